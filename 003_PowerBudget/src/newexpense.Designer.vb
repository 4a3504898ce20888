<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class newexpense
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Private mainMenu1 As System.Windows.Forms.MainMenu

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.mainMenu1 = New System.Windows.Forms.MainMenu()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.pnnewexpense = New System.Windows.Forms.Panel()
        Me.dttoday = New System.Windows.Forms.DateTimePicker()
        Me.lbadvancedpattern = New System.Windows.Forms.Label()
        Me.lbmonthly = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txbillname = New System.Windows.Forms.TextBox()
        Me.txbillamount = New System.Windows.Forms.TextBox()
        Me.cbbillaccount = New System.Windows.Forms.ComboBox()
        Me.cbbillfrequency = New System.Windows.Forms.ComboBox()
        Me.cbbillcategory = New System.Windows.Forms.ComboBox()
        Me.txbillnd = New System.Windows.Forms.DateTimePicker()
        Me.cbbillmethod = New System.Windows.Forms.ComboBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.txbillld = New System.Windows.Forms.DateTimePicker()
        Me.lbname = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.txinced = New System.Windows.Forms.DateTimePicker()
        Me.lbincomenotetitle = New System.Windows.Forms.Label()
        Me.txexpensenote = New System.Windows.Forms.TextBox()
        Me.pnnewexpense.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.Add(Me.MenuItem1)
        '
        'MenuItem1
        '
        Me.MenuItem1.Text = "Cancel"
        '
        'pnnewexpense
        '
        Me.pnnewexpense.BackColor = System.Drawing.Color.Salmon
        Me.pnnewexpense.Controls.Add(Me.dttoday)
        Me.pnnewexpense.Controls.Add(Me.lbadvancedpattern)
        Me.pnnewexpense.Controls.Add(Me.lbmonthly)
        Me.pnnewexpense.Controls.Add(Me.Label73)
        Me.pnnewexpense.Controls.Add(Me.Label6)
        Me.pnnewexpense.Controls.Add(Me.Label8)
        Me.pnnewexpense.Controls.Add(Me.Label13)
        Me.pnnewexpense.Controls.Add(Me.Label9)
        Me.pnnewexpense.Controls.Add(Me.Label10)
        Me.pnnewexpense.Controls.Add(Me.Label11)
        Me.pnnewexpense.Controls.Add(Me.txbillname)
        Me.pnnewexpense.Controls.Add(Me.txbillamount)
        Me.pnnewexpense.Controls.Add(Me.cbbillaccount)
        Me.pnnewexpense.Controls.Add(Me.cbbillfrequency)
        Me.pnnewexpense.Controls.Add(Me.cbbillcategory)
        Me.pnnewexpense.Controls.Add(Me.txbillnd)
        Me.pnnewexpense.Controls.Add(Me.cbbillmethod)
        Me.pnnewexpense.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnnewexpense.Location = New System.Drawing.Point(0, 0)
        Me.pnnewexpense.Name = "pnnewexpense"
        Me.pnnewexpense.Size = New System.Drawing.Size(240, 245)
        '
        'dttoday
        '
        Me.dttoday.Location = New System.Drawing.Point(211, 5)
        Me.dttoday.Name = "dttoday"
        Me.dttoday.Size = New System.Drawing.Size(0, 22)
        Me.dttoday.TabIndex = 119
        Me.dttoday.TabStop = False
        Me.dttoday.Visible = False
        '
        'lbadvancedpattern
        '
        Me.lbadvancedpattern.Location = New System.Drawing.Point(128, 122)
        Me.lbadvancedpattern.Name = "lbadvancedpattern"
        Me.lbadvancedpattern.Size = New System.Drawing.Size(0, 0)
        Me.lbadvancedpattern.Text = "Label3"
        Me.lbadvancedpattern.Visible = False
        '
        'lbmonthly
        '
        Me.lbmonthly.Location = New System.Drawing.Point(120, 113)
        Me.lbmonthly.Name = "lbmonthly"
        Me.lbmonthly.Size = New System.Drawing.Size(0, 0)
        Me.lbmonthly.Text = "Label2"
        '
        'Label73
        '
        Me.Label73.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label73.ForeColor = System.Drawing.Color.White
        Me.Label73.Location = New System.Drawing.Point(7, 121)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(65, 21)
        Me.Label73.Text = "Start Date:"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(8, 5)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(65, 21)
        Me.Label6.Text = "Expense:"
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(8, 144)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(65, 21)
        Me.Label8.Text = "Method:"
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(8, 52)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(65, 21)
        Me.Label13.Text = "Account:"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(8, 75)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(65, 21)
        Me.Label9.Text = "Frequency:"
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(8, 28)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(65, 21)
        Me.Label10.Text = "Amount:"
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(8, 98)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(65, 21)
        Me.Label11.Text = "Category:"
        '
        'txbillname
        '
        Me.txbillname.Location = New System.Drawing.Point(78, 3)
        Me.txbillname.Name = "txbillname"
        Me.txbillname.Size = New System.Drawing.Size(146, 21)
        Me.txbillname.TabIndex = 0
        '
        'txbillamount
        '
        Me.txbillamount.Location = New System.Drawing.Point(78, 26)
        Me.txbillamount.MaxLength = 10
        Me.txbillamount.Name = "txbillamount"
        Me.txbillamount.Size = New System.Drawing.Size(146, 21)
        Me.txbillamount.TabIndex = 1
        '
        'cbbillaccount
        '
        Me.cbbillaccount.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.cbbillaccount.Location = New System.Drawing.Point(78, 49)
        Me.cbbillaccount.Name = "cbbillaccount"
        Me.cbbillaccount.Size = New System.Drawing.Size(146, 22)
        Me.cbbillaccount.TabIndex = 2
        '
        'cbbillfrequency
        '
        Me.cbbillfrequency.Items.Add("Daily")
        Me.cbbillfrequency.Items.Add("Weekly")
        Me.cbbillfrequency.Items.Add("Monthly")
        Me.cbbillfrequency.Items.Add("Yearly")
        Me.cbbillfrequency.Items.Add("Advanced")
        Me.cbbillfrequency.Location = New System.Drawing.Point(78, 72)
        Me.cbbillfrequency.Name = "cbbillfrequency"
        Me.cbbillfrequency.Size = New System.Drawing.Size(146, 22)
        Me.cbbillfrequency.TabIndex = 3
        '
        'cbbillcategory
        '
        Me.cbbillcategory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbillcategory.Items.Add("Automobile")
        Me.cbbillcategory.Items.Add("Clothing")
        Me.cbbillcategory.Items.Add("Dining")
        Me.cbbillcategory.Items.Add("Entertainment")
        Me.cbbillcategory.Items.Add("Gifts")
        Me.cbbillcategory.Items.Add("Groceries")
        Me.cbbillcategory.Items.Add("Household")
        Me.cbbillcategory.Items.Add("Insurance")
        Me.cbbillcategory.Items.Add("Internet")
        Me.cbbillcategory.Items.Add("Loans")
        Me.cbbillcategory.Items.Add("Medical")
        Me.cbbillcategory.Items.Add("Mortgage")
        Me.cbbillcategory.Items.Add("Other")
        Me.cbbillcategory.Items.Add("Recreation")
        Me.cbbillcategory.Items.Add("Rent")
        Me.cbbillcategory.Items.Add("Sports")
        Me.cbbillcategory.Items.Add("Taxes")
        Me.cbbillcategory.Items.Add("Telephone")
        Me.cbbillcategory.Items.Add("Utilities")
        Me.cbbillcategory.Location = New System.Drawing.Point(78, 95)
        Me.cbbillcategory.Name = "cbbillcategory"
        Me.cbbillcategory.Size = New System.Drawing.Size(146, 22)
        Me.cbbillcategory.TabIndex = 4
        '
        'txbillnd
        '
        Me.txbillnd.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txbillnd.Location = New System.Drawing.Point(78, 118)
        Me.txbillnd.Name = "txbillnd"
        Me.txbillnd.Size = New System.Drawing.Size(146, 22)
        Me.txbillnd.TabIndex = 5
        Me.txbillnd.Value = New Date(2008, 5, 3, 17, 19, 8, 437)
        '
        'cbbillmethod
        '
        Me.cbbillmethod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.cbbillmethod.Location = New System.Drawing.Point(78, 142)
        Me.cbbillmethod.Name = "cbbillmethod"
        Me.cbbillmethod.Size = New System.Drawing.Size(146, 22)
        Me.cbbillmethod.TabIndex = 6
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(240, 268)
        Me.TabControl1.TabIndex = 7
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.pnnewexpense)
        Me.TabPage1.Location = New System.Drawing.Point(0, 0)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(240, 245)
        Me.TabPage1.Text = "Details"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.Salmon
        Me.TabPage2.Controls.Add(Me.Label66)
        Me.TabPage2.Controls.Add(Me.txbillld)
        Me.TabPage2.Controls.Add(Me.lbname)
        Me.TabPage2.Controls.Add(Me.Label65)
        Me.TabPage2.Controls.Add(Me.txinced)
        Me.TabPage2.Controls.Add(Me.lbincomenotetitle)
        Me.TabPage2.Controls.Add(Me.txexpensenote)
        Me.TabPage2.Location = New System.Drawing.Point(0, 0)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(232, 242)
        Me.TabPage2.Text = "Notes"
        '
        'Label66
        '
        Me.Label66.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label66.ForeColor = System.Drawing.Color.White
        Me.Label66.Location = New System.Drawing.Point(18, 147)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(0, 0)
        Me.Label66.Text = "Last Date:"
        '
        'txbillld
        '
        Me.txbillld.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txbillld.Location = New System.Drawing.Point(89, 129)
        Me.txbillld.Name = "txbillld"
        Me.txbillld.Size = New System.Drawing.Size(0, 22)
        Me.txbillld.TabIndex = 127
        Me.txbillld.TabStop = False
        Me.txbillld.Value = New Date(2008, 5, 3, 17, 19, 8, 442)
        '
        'lbname
        '
        Me.lbname.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbname.ForeColor = System.Drawing.Color.White
        Me.lbname.Location = New System.Drawing.Point(8, 5)
        Me.lbname.Name = "lbname"
        Me.lbname.Size = New System.Drawing.Size(229, 20)
        '
        'Label65
        '
        Me.Label65.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label65.ForeColor = System.Drawing.Color.White
        Me.Label65.Location = New System.Drawing.Point(18, 11)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(0, 0)
        Me.Label65.Text = "Last Date:"
        '
        'txinced
        '
        Me.txinced.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txinced.Location = New System.Drawing.Point(84, 10)
        Me.txinced.Name = "txinced"
        Me.txinced.Size = New System.Drawing.Size(0, 22)
        Me.txinced.TabIndex = 122
        Me.txinced.TabStop = False
        Me.txinced.Value = New Date(2008, 2, 1, 0, 0, 0, 0)
        '
        'lbincomenotetitle
        '
        Me.lbincomenotetitle.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbincomenotetitle.ForeColor = System.Drawing.Color.White
        Me.lbincomenotetitle.Location = New System.Drawing.Point(8, 28)
        Me.lbincomenotetitle.Name = "lbincomenotetitle"
        Me.lbincomenotetitle.Size = New System.Drawing.Size(41, 19)
        Me.lbincomenotetitle.Text = "Notes:"
        '
        'txexpensenote
        '
        Me.txexpensenote.Location = New System.Drawing.Point(8, 47)
        Me.txexpensenote.Multiline = True
        Me.txexpensenote.Name = "txexpensenote"
        Me.txexpensenote.Size = New System.Drawing.Size(225, 102)
        Me.txexpensenote.TabIndex = 8
        '
        'newexpense
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.TabControl1)
        Me.KeyPreview = True
        Me.Menu = Me.mainMenu1
        Me.MinimizeBox = False
        Me.Name = "newexpense"
        Me.Text = "Expense"
        Me.pnnewexpense.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnnewexpense As System.Windows.Forms.Panel
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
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
    Friend WithEvents cbbillfrequency As System.Windows.Forms.ComboBox
    Friend WithEvents txbillname As System.Windows.Forms.TextBox
    Friend WithEvents cbbillmethod As System.Windows.Forms.ComboBox
    Friend WithEvents cbbillaccount As System.Windows.Forms.ComboBox
    Friend WithEvents lbmonthly As System.Windows.Forms.Label
    Friend WithEvents dttoday As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbadvancedpattern As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents txbillld As System.Windows.Forms.DateTimePicker
    Friend WithEvents txexpensenote As System.Windows.Forms.TextBox
    Friend WithEvents lbname As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents txinced As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbincomenotetitle As System.Windows.Forms.Label
End Class
