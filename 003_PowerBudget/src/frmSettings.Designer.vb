<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSettings
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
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
        Me.mainMenu1 = New System.Windows.Forms.MainMenu
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.reginfo = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.pnregister = New System.Windows.Forms.Panel
        Me.txregisterkey = New System.Windows.Forms.TextBox
        Me.txregistername = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.Label9 = New System.Windows.Forms.Label
        Me.lbregisterinfo = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.cbprofiletoload = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.chshopdelete = New System.Windows.Forms.CheckBox
        Me.chincomeworkdays = New System.Windows.Forms.CheckBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage5.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.pnregister.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.Label10)
        Me.TabPage5.Controls.Add(Me.Label8)
        Me.TabPage5.Controls.Add(Me.Label3)
        Me.TabPage5.Controls.Add(Me.reginfo)
        Me.TabPage5.Location = New System.Drawing.Point(0, 0)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(232, 242)
        Me.TabPage5.Text = "About"
        '
        'reginfo
        '
        Me.reginfo.ForeColor = System.Drawing.Color.Red
        Me.reginfo.Location = New System.Drawing.Point(6, 112)
        Me.reginfo.Name = "reginfo"
        Me.reginfo.Size = New System.Drawing.Size(231, 34)
        Me.reginfo.Text = "Unregistered Version"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.Location = New System.Drawing.Point(3, 10)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(181, 33)
        Me.Label3.Text = "Minedex Power Budget"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(6, 51)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(226, 21)
        Me.Label8.Text = "Version: 1"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(6, 80)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(197, 24)
        Me.Label10.Text = "Copyright Minedex Design 2008"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.lbregisterinfo)
        Me.TabPage4.Controls.Add(Me.Label9)
        Me.TabPage4.Controls.Add(Me.pnregister)
        Me.TabPage4.Location = New System.Drawing.Point(0, 0)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(232, 242)
        Me.TabPage4.Text = "Register"
        '
        'pnregister
        '
        Me.pnregister.Controls.Add(Me.LinkLabel1)
        Me.pnregister.Controls.Add(Me.Label12)
        Me.pnregister.Controls.Add(Me.Label11)
        Me.pnregister.Controls.Add(Me.txregistername)
        Me.pnregister.Controls.Add(Me.txregisterkey)
        Me.pnregister.Location = New System.Drawing.Point(6, 72)
        Me.pnregister.Name = "pnregister"
        Me.pnregister.Size = New System.Drawing.Size(227, 87)
        '
        'txregisterkey
        '
        Me.txregisterkey.Location = New System.Drawing.Point(101, 34)
        Me.txregisterkey.Name = "txregisterkey"
        Me.txregisterkey.Size = New System.Drawing.Size(114, 21)
        Me.txregisterkey.TabIndex = 1
        '
        'txregistername
        '
        Me.txregistername.Location = New System.Drawing.Point(101, 9)
        Me.txregistername.Name = "txregistername"
        Me.txregistername.ReadOnly = True
        Me.txregistername.Size = New System.Drawing.Size(114, 21)
        Me.txregistername.TabIndex = 1
        Me.txregistername.TabStop = False
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(3, 12)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(80, 13)
        Me.Label11.Text = "Username:"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(3, 37)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(92, 13)
        Me.Label12.Text = "Serial Number:"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.Location = New System.Drawing.Point(16, 64)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(194, 28)
        Me.LinkLabel1.TabIndex = 4
        Me.LinkLabel1.Text = "Purchase Now for serial Number"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label9.Location = New System.Drawing.Point(3, 10)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(98, 29)
        Me.Label9.Text = "Registration"
        '
        'lbregisterinfo
        '
        Me.lbregisterinfo.Location = New System.Drawing.Point(3, 33)
        Me.lbregisterinfo.Name = "lbregisterinfo"
        Me.lbregisterinfo.Size = New System.Drawing.Size(230, 38)
        Me.lbregisterinfo.Text = "Unregistered version" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Register for use of all fe" & _
            "atures"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.SystemColors.Highlight
        Me.TabPage2.Controls.Add(Me.Label1)
        Me.TabPage2.Controls.Add(Me.cbprofiletoload)
        Me.TabPage2.Location = New System.Drawing.Point(0, 0)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(232, 242)
        Me.TabPage2.Text = "Profiles"
        '
        'cbprofiletoload
        '
        Me.cbprofiletoload.Location = New System.Drawing.Point(17, 66)
        Me.cbprofiletoload.Name = "cbprofiletoload"
        Me.cbprofiletoload.Size = New System.Drawing.Size(121, 22)
        Me.cbprofiletoload.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(17, 34)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(169, 16)
        Me.Label1.Text = "Profile to Load at Start-up:"
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.Highlight
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.CheckBox1)
        Me.TabPage1.Controls.Add(Me.chincomeworkdays)
        Me.TabPage1.Controls.Add(Me.chshopdelete)
        Me.TabPage1.Location = New System.Drawing.Point(0, 0)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(240, 245)
        Me.TabPage1.Text = "General"
        '
        'chshopdelete
        '
        Me.chshopdelete.ForeColor = System.Drawing.Color.White
        Me.chshopdelete.Location = New System.Drawing.Point(7, 71)
        Me.chshopdelete.Name = "chshopdelete"
        Me.chshopdelete.Size = New System.Drawing.Size(188, 17)
        Me.chshopdelete.TabIndex = 2
        Me.chshopdelete.Text = "Show delete confirmation"
        '
        'chincomeworkdays
        '
        Me.chincomeworkdays.Checked = True
        Me.chincomeworkdays.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chincomeworkdays.ForeColor = System.Drawing.Color.White
        Me.chincomeworkdays.Location = New System.Drawing.Point(7, 143)
        Me.chincomeworkdays.Name = "chincomeworkdays"
        Me.chincomeworkdays.Size = New System.Drawing.Size(214, 17)
        Me.chincomeworkdays.TabIndex = 4
        Me.chincomeworkdays.Text = "New items 'Working Days only'"
        '
        'CheckBox1
        '
        Me.CheckBox1.ForeColor = System.Drawing.Color.White
        Me.CheckBox1.Location = New System.Drawing.Point(7, 45)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(200, 20)
        Me.CheckBox1.TabIndex = 1
        Me.CheckBox1.Text = "Show all Datagrid Columns"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.Location = New System.Drawing.Point(7, 120)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(133, 20)
        Me.Label2.Text = "Income/Expenses"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.Location = New System.Drawing.Point(7, 19)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(133, 20)
        Me.Label4.Text = "General"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(240, 268)
        Me.TabControl1.TabIndex = 0
        '
        'frmSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.TabControl1)
        Me.Menu = Me.mainMenu1
        Me.Name = "frmSettings"
        Me.Text = "Settings"
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.pnregister.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents reginfo As System.Windows.Forms.Label
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents lbregisterinfo As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents pnregister As System.Windows.Forms.Panel
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txregistername As System.Windows.Forms.TextBox
    Friend WithEvents txregisterkey As System.Windows.Forms.TextBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbprofiletoload As System.Windows.Forms.ComboBox
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents chincomeworkdays As System.Windows.Forms.CheckBox
    Friend WithEvents chshopdelete As System.Windows.Forms.CheckBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
End Class
