<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class billitem
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Label1 = New System.Windows.Forms.Label
        Me.lbmonthly = New System.Windows.Forms.Label
        Me.lbadvancedpattern = New System.Windows.Forms.Label
        Me.lbexpensenotetitle = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.Label73 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.txbillamount = New System.Windows.Forms.TextBox
        Me.cbbillcategory = New System.Windows.Forms.ComboBox
        Me.txbillnd = New System.Windows.Forms.DateTimePicker
        Me.txbillld = New System.Windows.Forms.DateTimePicker
        Me.cbbillfrequency = New System.Windows.Forms.ComboBox
        Me.txbillname = New System.Windows.Forms.TextBox
        Me.cbbillmethod = New System.Windows.Forms.ComboBox
        Me.cbbillaccount = New System.Windows.Forms.ComboBox
        Me.txexpensenote = New System.Windows.Forms.TextBox
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.dttoday = New System.Windows.Forms.DateTimePicker
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(44, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(190, 42)
        Me.Label1.TabIndex = 49
        Me.Label1.Text = "Expense Item"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbmonthly
        '
        Me.lbmonthly.Location = New System.Drawing.Point(12, 405)
        Me.lbmonthly.Name = "lbmonthly"
        Me.lbmonthly.Size = New System.Drawing.Size(0, 0)
        Me.lbmonthly.TabIndex = 79
        Me.lbmonthly.Text = "Label2"
        '
        'lbadvancedpattern
        '
        Me.lbadvancedpattern.Location = New System.Drawing.Point(260, 405)
        Me.lbadvancedpattern.Name = "lbadvancedpattern"
        Me.lbadvancedpattern.Size = New System.Drawing.Size(0, 0)
        Me.lbadvancedpattern.TabIndex = 80
        Me.lbadvancedpattern.Text = "Label3"
        '
        'lbexpensenotetitle
        '
        Me.lbexpensenotetitle.BackColor = System.Drawing.Color.Transparent
        Me.lbexpensenotetitle.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbexpensenotetitle.ForeColor = System.Drawing.Color.White
        Me.lbexpensenotetitle.Location = New System.Drawing.Point(13, 289)
        Me.lbexpensenotetitle.Name = "lbexpensenotetitle"
        Me.lbexpensenotetitle.Size = New System.Drawing.Size(42, 19)
        Me.lbexpensenotetitle.TabIndex = 98
        Me.lbexpensenotetitle.Text = "Notes:"
        Me.lbexpensenotetitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label66
        '
        Me.Label66.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label66.ForeColor = System.Drawing.Color.White
        Me.Label66.Location = New System.Drawing.Point(35, 267)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(0, 0)
        Me.Label66.TabIndex = 96
        Me.Label66.Text = "Last Date:"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label73
        '
        Me.Label73.BackColor = System.Drawing.Color.Transparent
        Me.Label73.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label73.ForeColor = System.Drawing.Color.White
        Me.Label73.Location = New System.Drawing.Point(13, 226)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(65, 19)
        Me.Label73.TabIndex = 97
        Me.Label73.Text = "Start Date:"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(13, 66)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(65, 19)
        Me.Label6.TabIndex = 89
        Me.Label6.Text = "Expense:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(13, 258)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(65, 19)
        Me.Label8.TabIndex = 88
        Me.Label8.Text = "Method:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(13, 130)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(65, 19)
        Me.Label13.TabIndex = 83
        Me.Label13.Text = "Account:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(13, 162)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(68, 19)
        Me.Label9.TabIndex = 84
        Me.Label9.Text = "Frequency:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(13, 98)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(65, 19)
        Me.Label10.TabIndex = 85
        Me.Label10.Text = "Amount:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(13, 194)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(65, 19)
        Me.Label11.TabIndex = 87
        Me.Label11.Text = "Category:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txbillamount
        '
        Me.txbillamount.Location = New System.Drawing.Point(86, 97)
        Me.txbillamount.MaxLength = 10
        Me.txbillamount.Name = "txbillamount"
        Me.txbillamount.Size = New System.Drawing.Size(127, 20)
        Me.txbillamount.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.txbillamount, "Enter an amount for this expense.")
        '
        'cbbillcategory
        '
        Me.cbbillcategory.FormattingEnabled = True
        Me.cbbillcategory.Items.AddRange(New Object() {"Automobile", "Clothing", "Dining", "Entertainment", "Gifts", "Groceries", "Household", "Insurance", "Internet", "Loans", "Medical", "Mortgage", "Other", "Recreation", "Rent", "Sports", "Taxes", "Telephone", "Utilities"})
        Me.cbbillcategory.Location = New System.Drawing.Point(86, 193)
        Me.cbbillcategory.MaxLength = 27
        Me.cbbillcategory.Name = "cbbillcategory"
        Me.cbbillcategory.Size = New System.Drawing.Size(127, 21)
        Me.cbbillcategory.Sorted = True
        Me.cbbillcategory.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.cbbillcategory, "Enter a category that this Expense can belong to.")
        '
        'txbillnd
        '
        Me.txbillnd.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txbillnd.Location = New System.Drawing.Point(86, 225)
        Me.txbillnd.Name = "txbillnd"
        Me.txbillnd.Size = New System.Drawing.Size(127, 20)
        Me.txbillnd.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.txbillnd, "Enter the next date that this expense will be payed.")
        Me.txbillnd.Value = New Date(2008, 5, 3, 17, 19, 8, 437)
        '
        'txbillld
        '
        Me.txbillld.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txbillld.Location = New System.Drawing.Point(86, 289)
        Me.txbillld.Name = "txbillld"
        Me.txbillld.Size = New System.Drawing.Size(0, 20)
        Me.txbillld.TabIndex = 94
        Me.txbillld.TabStop = False
        Me.txbillld.Value = New Date(2008, 5, 3, 17, 19, 8, 442)
        '
        'cbbillfrequency
        '
        Me.cbbillfrequency.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbillfrequency.FormattingEnabled = True
        Me.cbbillfrequency.Items.AddRange(New Object() {"Daily", "Weekly", "Monthly", "Yearly", "Advanced"})
        Me.cbbillfrequency.Location = New System.Drawing.Point(86, 161)
        Me.cbbillfrequency.Name = "cbbillfrequency"
        Me.cbbillfrequency.Size = New System.Drawing.Size(127, 21)
        Me.cbbillfrequency.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.cbbillfrequency, "Enter a repeat pattern for this item.")
        '
        'txbillname
        '
        Me.txbillname.Location = New System.Drawing.Point(86, 65)
        Me.txbillname.MaxLength = 27
        Me.txbillname.Name = "txbillname"
        Me.txbillname.Size = New System.Drawing.Size(127, 20)
        Me.txbillname.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.txbillname, "Enter an Expense Name.")
        '
        'cbbillmethod
        '
        Me.cbbillmethod.FormattingEnabled = True
        Me.cbbillmethod.Location = New System.Drawing.Point(86, 257)
        Me.cbbillmethod.MaxLength = 27
        Me.cbbillmethod.Name = "cbbillmethod"
        Me.cbbillmethod.Size = New System.Drawing.Size(127, 21)
        Me.cbbillmethod.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.cbbillmethod, "Enter a method for paying this Expense.")
        '
        'cbbillaccount
        '
        Me.cbbillaccount.FormattingEnabled = True
        Me.cbbillaccount.Location = New System.Drawing.Point(86, 129)
        Me.cbbillaccount.MaxLength = 27
        Me.cbbillaccount.Name = "cbbillaccount"
        Me.cbbillaccount.Size = New System.Drawing.Size(127, 21)
        Me.cbbillaccount.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.cbbillaccount, "Enter an account to be responsible for this Expense.")
        '
        'txexpensenote
        '
        Me.txexpensenote.Location = New System.Drawing.Point(86, 289)
        Me.txexpensenote.Multiline = True
        Me.txexpensenote.Name = "txexpensenote"
        Me.txexpensenote.Size = New System.Drawing.Size(131, 42)
        Me.txexpensenote.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.txexpensenote, "Enter any notes that apply (optional).")
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'dttoday
        '
        Me.dttoday.Location = New System.Drawing.Point(59, 12)
        Me.dttoday.Name = "dttoday"
        Me.dttoday.Size = New System.Drawing.Size(0, 20)
        Me.dttoday.TabIndex = 99
        Me.dttoday.TabStop = False
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(31, 345)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 117
        Me.Button2.Text = "Cancel"
        Me.ToolTip1.SetToolTip(Me.Button2, "Click to cancel changes.")
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(127, 345)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 8
        Me.Button1.Text = "Save"
        Me.ToolTip1.SetToolTip(Me.Button1, "Click to save changes.")
        Me.Button1.UseVisualStyleBackColor = True
        '
        'billitem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.SteelBlue
        Me.BackgroundImage = My.Resources.Resources.billback2
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(233, 375)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.dttoday)
        Me.Controls.Add(Me.lbexpensenotetitle)
        Me.Controls.Add(Me.Label66)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.cbbillcategory)
        Me.Controls.Add(Me.txbillld)
        Me.Controls.Add(Me.cbbillfrequency)
        Me.Controls.Add(Me.txbillname)
        Me.Controls.Add(Me.cbbillaccount)
        Me.Controls.Add(Me.txexpensenote)
        Me.Controls.Add(Me.lbadvancedpattern)
        Me.Controls.Add(Me.lbmonthly)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label73)
        Me.Controls.Add(Me.txbillamount)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.cbbillmethod)
        Me.Controls.Add(Me.txbillnd)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "billitem"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Expense Item"
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbmonthly As System.Windows.Forms.Label
    Friend WithEvents lbadvancedpattern As System.Windows.Forms.Label
    Friend WithEvents lbexpensenotetitle As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txbillamount As System.Windows.Forms.TextBox
    Friend WithEvents cbbillcategory As System.Windows.Forms.ComboBox
    Friend WithEvents txbillnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents txbillld As System.Windows.Forms.DateTimePicker
    Friend WithEvents cbbillfrequency As System.Windows.Forms.ComboBox
    Friend WithEvents txbillname As System.Windows.Forms.TextBox
    Friend WithEvents cbbillmethod As System.Windows.Forms.ComboBox
    Friend WithEvents cbbillaccount As System.Windows.Forms.ComboBox
    Friend WithEvents txexpensenote As System.Windows.Forms.TextBox
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents dttoday As System.Windows.Forms.DateTimePicker
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
