<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class incomeitem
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
        Me.lbadvancedpattern = New System.Windows.Forms.Label
        Me.lbmonthly = New System.Windows.Forms.Label
        Me.lbincomenotetitle = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.cbincomemethod = New System.Windows.Forms.ComboBox
        Me.cbincomeaccount = New System.Windows.Forms.ComboBox
        Me.cbincomefrequency = New System.Windows.Forms.ComboBox
        Me.txincomeamount = New System.Windows.Forms.TextBox
        Me.cbincomecategory = New System.Windows.Forms.ComboBox
        Me.txinced = New System.Windows.Forms.DateTimePicker
        Me.txincsd = New System.Windows.Forms.DateTimePicker
        Me.txincomename = New System.Windows.Forms.TextBox
        Me.txincomenote = New System.Windows.Forms.TextBox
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
        Me.Label1.Location = New System.Drawing.Point(28, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(176, 42)
        Me.Label1.TabIndex = 49
        Me.Label1.Text = "Income Item"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbadvancedpattern
        '
        Me.lbadvancedpattern.Location = New System.Drawing.Point(258, 399)
        Me.lbadvancedpattern.Name = "lbadvancedpattern"
        Me.lbadvancedpattern.Size = New System.Drawing.Size(0, 0)
        Me.lbadvancedpattern.TabIndex = 111
        Me.lbadvancedpattern.Text = "Label3"
        '
        'lbmonthly
        '
        Me.lbmonthly.Location = New System.Drawing.Point(10, 399)
        Me.lbmonthly.Name = "lbmonthly"
        Me.lbmonthly.Size = New System.Drawing.Size(0, 0)
        Me.lbmonthly.TabIndex = 110
        Me.lbmonthly.Text = "Label2"
        '
        'lbincomenotetitle
        '
        Me.lbincomenotetitle.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbincomenotetitle.ForeColor = System.Drawing.Color.White
        Me.lbincomenotetitle.Location = New System.Drawing.Point(13, 289)
        Me.lbincomenotetitle.Name = "lbincomenotetitle"
        Me.lbincomenotetitle.Size = New System.Drawing.Size(59, 19)
        Me.lbincomenotetitle.TabIndex = 106
        Me.lbincomenotetitle.Text = "Notes:"
        Me.lbincomenotetitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label21.ForeColor = System.Drawing.Color.White
        Me.Label21.Location = New System.Drawing.Point(13, 66)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(64, 19)
        Me.Label21.TabIndex = 88
        Me.Label21.Text = "Income:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label20.ForeColor = System.Drawing.Color.White
        Me.Label20.Location = New System.Drawing.Point(13, 258)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(64, 19)
        Me.Label20.TabIndex = 87
        Me.Label20.Text = "Method:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label19.ForeColor = System.Drawing.Color.White
        Me.Label19.Location = New System.Drawing.Point(13, 130)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(64, 19)
        Me.Label19.TabIndex = 89
        Me.Label19.Text = "Account:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label18.ForeColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(13, 162)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(67, 19)
        Me.Label18.TabIndex = 91
        Me.Label18.Text = "Frequency:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label17.ForeColor = System.Drawing.Color.White
        Me.Label17.Location = New System.Drawing.Point(13, 98)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(64, 19)
        Me.Label17.TabIndex = 90
        Me.Label17.Text = "Amount:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label65
        '
        Me.Label65.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label65.ForeColor = System.Drawing.Color.White
        Me.Label65.Location = New System.Drawing.Point(13, 226)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(64, 19)
        Me.Label65.TabIndex = 84
        Me.Label65.Text = "Start Date:"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label58
        '
        Me.Label58.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label58.ForeColor = System.Drawing.Color.White
        Me.Label58.Location = New System.Drawing.Point(15, 231)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(0, 0)
        Me.Label58.TabIndex = 83
        Me.Label58.Text = "Next Date:"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(13, 194)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(64, 19)
        Me.Label16.TabIndex = 86
        Me.Label16.Text = "Category:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbincomemethod
        '
        Me.cbincomemethod.FormattingEnabled = True
        Me.cbincomemethod.Location = New System.Drawing.Point(84, 257)
        Me.cbincomemethod.Name = "cbincomemethod"
        Me.cbincomemethod.Size = New System.Drawing.Size(130, 21)
        Me.cbincomemethod.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.cbincomemethod, "Enter a method for receiving this Income.")
        '
        'cbincomeaccount
        '
        Me.cbincomeaccount.FormattingEnabled = True
        Me.cbincomeaccount.Location = New System.Drawing.Point(84, 130)
        Me.cbincomeaccount.MaxLength = 27
        Me.cbincomeaccount.Name = "cbincomeaccount"
        Me.cbincomeaccount.Size = New System.Drawing.Size(130, 21)
        Me.cbincomeaccount.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.cbincomeaccount, "Enter an account to receive this income")
        '
        'cbincomefrequency
        '
        Me.cbincomefrequency.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbincomefrequency.FormattingEnabled = True
        Me.cbincomefrequency.Items.AddRange(New Object() {"Daily", "Weekly", "Monthly", "Yearly", "Advanced"})
        Me.cbincomefrequency.Location = New System.Drawing.Point(84, 162)
        Me.cbincomefrequency.Name = "cbincomefrequency"
        Me.cbincomefrequency.Size = New System.Drawing.Size(130, 21)
        Me.cbincomefrequency.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.cbincomefrequency, "Enter a repeat pattern for this item.")
        '
        'txincomeamount
        '
        Me.txincomeamount.Location = New System.Drawing.Point(84, 97)
        Me.txincomeamount.MaxLength = 10
        Me.txincomeamount.Name = "txincomeamount"
        Me.txincomeamount.Size = New System.Drawing.Size(130, 20)
        Me.txincomeamount.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.txincomeamount, "Enter an amount for this Income.")
        '
        'cbincomecategory
        '
        Me.cbincomecategory.FormattingEnabled = True
        Me.cbincomecategory.Items.AddRange(New Object() {"Investment Income", "Other Income", "Salary/Wages"})
        Me.cbincomecategory.Location = New System.Drawing.Point(84, 193)
        Me.cbincomecategory.MaxLength = 27
        Me.cbincomecategory.Name = "cbincomecategory"
        Me.cbincomecategory.Size = New System.Drawing.Size(130, 21)
        Me.cbincomecategory.Sorted = True
        Me.cbincomecategory.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.cbincomecategory, "Enter a category that this Income item can belong to.")
        '
        'txinced
        '
        Me.txinced.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txinced.Location = New System.Drawing.Point(84, 225)
        Me.txinced.Name = "txinced"
        Me.txinced.Size = New System.Drawing.Size(0, 20)
        Me.txinced.TabIndex = 5
        Me.txinced.TabStop = False
        Me.ToolTip1.SetToolTip(Me.txinced, "Enter the next date that this Income will be received.")
        Me.txinced.Value = New Date(2008, 2, 1, 0, 0, 0, 0)
        '
        'txincsd
        '
        Me.txincsd.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txincsd.Location = New System.Drawing.Point(84, 225)
        Me.txincsd.Name = "txincsd"
        Me.txincsd.Size = New System.Drawing.Size(130, 20)
        Me.txincsd.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.txincsd, "Enter the next date that this Income will be received.")
        Me.txincsd.Value = New Date(2008, 2, 1, 0, 0, 0, 0)
        '
        'txincomename
        '
        Me.txincomename.Location = New System.Drawing.Point(84, 66)
        Me.txincomename.MaxLength = 27
        Me.txincomename.Name = "txincomename"
        Me.txincomename.Size = New System.Drawing.Size(130, 20)
        Me.txincomename.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.txincomename, "Enter an Income Name.")
        '
        'txincomenote
        '
        Me.txincomenote.Location = New System.Drawing.Point(84, 289)
        Me.txincomenote.Multiline = True
        Me.txincomenote.Name = "txincomenote"
        Me.txincomenote.Size = New System.Drawing.Size(131, 40)
        Me.txincomenote.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.txincomenote, "Enter any notes that apply (optional).")
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'dttoday
        '
        Me.dttoday.Location = New System.Drawing.Point(54, 19)
        Me.dttoday.Name = "dttoday"
        Me.dttoday.Size = New System.Drawing.Size(0, 20)
        Me.dttoday.TabIndex = 112
        Me.dttoday.TabStop = False
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(31, 347)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 117
        Me.Button2.Text = "Cancel"
        Me.ToolTip1.SetToolTip(Me.Button2, "Click to cancel changes.")
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(127, 347)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 8
        Me.Button1.Text = "Save"
        Me.ToolTip1.SetToolTip(Me.Button1, "Click to save changes.")
        Me.Button1.UseVisualStyleBackColor = True
        '
        'incomeitem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.SteelBlue
        Me.BackgroundImage = Global.DalroLor.My.Resources.Resources.incback3
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(233, 375)
        Me.Controls.Add(Me.txincomename)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.dttoday)
        Me.Controls.Add(Me.lbadvancedpattern)
        Me.Controls.Add(Me.lbmonthly)
        Me.Controls.Add(Me.lbincomenotetitle)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label65)
        Me.Controls.Add(Me.Label58)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cbincomemethod)
        Me.Controls.Add(Me.cbincomeaccount)
        Me.Controls.Add(Me.cbincomefrequency)
        Me.Controls.Add(Me.txincomeamount)
        Me.Controls.Add(Me.cbincomecategory)
        Me.Controls.Add(Me.txincomenote)
        Me.Controls.Add(Me.txincsd)
        Me.Controls.Add(Me.txinced)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "incomeitem"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Income Item"
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbadvancedpattern As System.Windows.Forms.Label
    Friend WithEvents lbmonthly As System.Windows.Forms.Label
    Friend WithEvents lbincomenotetitle As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents cbincomemethod As System.Windows.Forms.ComboBox
    Friend WithEvents cbincomeaccount As System.Windows.Forms.ComboBox
    Friend WithEvents cbincomefrequency As System.Windows.Forms.ComboBox
    Friend WithEvents txincomeamount As System.Windows.Forms.TextBox
    Friend WithEvents cbincomecategory As System.Windows.Forms.ComboBox
    Friend WithEvents txinced As System.Windows.Forms.DateTimePicker
    Friend WithEvents txincsd As System.Windows.Forms.DateTimePicker
    Friend WithEvents txincomename As System.Windows.Forms.TextBox
    Friend WithEvents txincomenote As System.Windows.Forms.TextBox
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents dttoday As System.Windows.Forms.DateTimePicker
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
