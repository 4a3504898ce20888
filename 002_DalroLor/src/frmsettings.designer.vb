<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmsettings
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.tbabout = New System.Windows.Forms.TabPage
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel4 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.tbregister = New System.Windows.Forms.TabPage
        Me.PictureBox9 = New System.Windows.Forms.PictureBox
        Me.lbregisterinfo = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.pnregister = New System.Windows.Forms.Panel
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.txregistername = New System.Windows.Forms.TextBox
        Me.txregisterkey = New System.Windows.Forms.TextBox
        Me.tbsync = New System.Windows.Forms.TabPage
        Me.PictureBox11 = New System.Windows.Forms.PictureBox
        Me.PictureBox8 = New System.Windows.Forms.PictureBox
        Me.PictureBox7 = New System.Windows.Forms.PictureBox
        Me.chenablesync = New System.Windows.Forms.CheckBox
        Me.rbdefaultsync = New System.Windows.Forms.RadioButton
        Me.rbreplacenewer = New System.Windows.Forms.RadioButton
        Me.rbreplacedesktop = New System.Windows.Forms.RadioButton
        Me.rbreplacedevice = New System.Windows.Forms.RadioButton
        Me.Label8 = New System.Windows.Forms.Label
        Me.btninstalldeviceapp = New System.Windows.Forms.Button
        Me.tbprofiles = New System.Windows.Forms.TabPage
        Me.chshowprofile = New System.Windows.Forms.CheckBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.cbprofiletoload = New System.Windows.Forms.ComboBox
        Me.PictureBox12 = New System.Windows.Forms.PictureBox
        Me.PictureBox10 = New System.Windows.Forms.PictureBox
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.tbgeneral = New System.Windows.Forms.TabPage
        Me.chtooltips = New System.Windows.Forms.CheckBox
        Me.PictureBox15 = New System.Windows.Forms.PictureBox
        Me.PictureBox14 = New System.Windows.Forms.PictureBox
        Me.PictureBox13 = New System.Windows.Forms.PictureBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.chexpenseworkdays = New System.Windows.Forms.CheckBox
        Me.chincomeworkdays = New System.Windows.Forms.CheckBox
        Me.chexpensedelete = New System.Windows.Forms.CheckBox
        Me.chincomedelete = New System.Windows.Forms.CheckBox
        Me.chshopdelete = New System.Windows.Forms.CheckBox
        Me.tabs = New System.Windows.Forms.TabControl
        Me.ttsettinngs = New System.Windows.Forms.ToolTip(Me.components)
        Me.TableLayoutPanel1.SuspendLayout()
        Me.tbabout.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbregister.SuspendLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnregister.SuspendLayout()
        Me.tbsync.SuspendLayout()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbprofiles.SuspendLayout()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbgeneral.SuspendLayout()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabs.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(367, 415)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 10
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.BackColor = System.Drawing.SystemColors.Control
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 10
        Me.OK_Button.Text = "OK"
        Me.OK_Button.UseVisualStyleBackColor = False
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.BackColor = System.Drawing.SystemColors.Control
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 11
        Me.Cancel_Button.Text = "Cancel"
        Me.Cancel_Button.UseVisualStyleBackColor = False
        '
        'tbabout
        '
        Me.tbabout.Controls.Add(Me.LinkLabel3)
        Me.tbabout.Controls.Add(Me.LinkLabel4)
        Me.tbabout.Controls.Add(Me.LinkLabel2)
        Me.tbabout.Controls.Add(Me.Label15)
        Me.tbabout.Controls.Add(Me.Label16)
        Me.tbabout.Controls.Add(Me.Label14)
        Me.tbabout.Controls.Add(Me.Label13)
        Me.tbabout.Controls.Add(Me.Label10)
        Me.tbabout.Controls.Add(Me.PictureBox1)
        Me.tbabout.Location = New System.Drawing.Point(4, 22)
        Me.tbabout.Name = "tbabout"
        Me.tbabout.Size = New System.Drawing.Size(517, 386)
        Me.tbabout.TabIndex = 4
        Me.tbabout.Text = "About"
        Me.tbabout.UseVisualStyleBackColor = True
        '
        'LinkLabel3
        '
        Me.LinkLabel3.AutoSize = True
        Me.LinkLabel3.Location = New System.Drawing.Point(292, 131)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(110, 13)
        Me.LinkLabel3.TabIndex = 0
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Text = "info@softvendor.example"
        '
        'LinkLabel4
        '
        Me.LinkLabel4.AutoSize = True
        Me.LinkLabel4.Location = New System.Drawing.Point(292, 269)
        Me.LinkLabel4.Name = "LinkLabel4"
        Me.LinkLabel4.Size = New System.Drawing.Size(156, 13)
        Me.LinkLabel4.TabIndex = 2
        Me.LinkLabel4.TabStop = True
        Me.LinkLabel4.Text = "www.softvendor.example/Products"
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Location = New System.Drawing.Point(292, 196)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(109, 13)
        Me.LinkLabel2.TabIndex = 1
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "www.softvendor.example"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(292, 108)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(91, 13)
        Me.Label15.TabIndex = 2
        Me.Label15.Text = "Customer Support"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(292, 246)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(75, 13)
        Me.Label16.TabIndex = 2
        Me.Label16.Text = "More products"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(292, 173)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(87, 13)
        Me.Label14.TabIndex = 2
        Me.Label14.Text = "Website Address"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(292, 58)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(63, 13)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "Version: 1.0"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(292, 27)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(138, 13)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "Minedex Design Power Budget"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.screenshot
        Me.PictureBox1.Location = New System.Drawing.Point(0, 15)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(277, 350)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'tbregister
        '
        Me.tbregister.BackColor = System.Drawing.Color.SteelBlue
        Me.tbregister.Controls.Add(Me.PictureBox9)
        Me.tbregister.Controls.Add(Me.lbregisterinfo)
        Me.tbregister.Controls.Add(Me.Label9)
        Me.tbregister.Controls.Add(Me.pnregister)
        Me.tbregister.Location = New System.Drawing.Point(4, 22)
        Me.tbregister.Name = "tbregister"
        Me.tbregister.Size = New System.Drawing.Size(517, 386)
        Me.tbregister.TabIndex = 5
        Me.tbregister.Text = "Register"
        '
        'PictureBox9
        '
        Me.PictureBox9.Image = My.Resources.Resources.registeer
        Me.PictureBox9.Location = New System.Drawing.Point(8, 40)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(59, 54)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox9.TabIndex = 4
        Me.PictureBox9.TabStop = False
        '
        'lbregisterinfo
        '
        Me.lbregisterinfo.AutoSize = True
        Me.lbregisterinfo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbregisterinfo.ForeColor = System.Drawing.Color.White
        Me.lbregisterinfo.Location = New System.Drawing.Point(82, 70)
        Me.lbregisterinfo.Name = "lbregisterinfo"
        Me.lbregisterinfo.Size = New System.Drawing.Size(309, 16)
        Me.lbregisterinfo.TabIndex = 0
        Me.lbregisterinfo.Text = "Unregistered version - Register for use of all features"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(82, 41)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(77, 16)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Registration"
        '
        'pnregister
        '
        Me.pnregister.Controls.Add(Me.LinkLabel1)
        Me.pnregister.Controls.Add(Me.Label12)
        Me.pnregister.Controls.Add(Me.Label11)
        Me.pnregister.Controls.Add(Me.txregistername)
        Me.pnregister.Controls.Add(Me.txregisterkey)
        Me.pnregister.Location = New System.Drawing.Point(85, 109)
        Me.pnregister.Name = "pnregister"
        Me.pnregister.Size = New System.Drawing.Size(250, 154)
        Me.pnregister.TabIndex = 3
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.LinkColor = System.Drawing.Color.Yellow
        Me.LinkLabel1.Location = New System.Drawing.Point(3, 115)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(213, 16)
        Me.LinkLabel1.TabIndex = 2
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Purchase Now for serial Number"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(3, 57)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(94, 16)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "Serial Number:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(3, 18)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(71, 16)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "Username:"
        '
        'txregistername
        '
        Me.txregistername.Location = New System.Drawing.Point(100, 15)
        Me.txregistername.Name = "txregistername"
        Me.txregistername.Size = New System.Drawing.Size(121, 20)
        Me.txregistername.TabIndex = 0
        Me.ttsettinngs.SetToolTip(Me.txregistername, "Enter your Username")
        '
        'txregisterkey
        '
        Me.txregisterkey.Location = New System.Drawing.Point(100, 54)
        Me.txregisterkey.Name = "txregisterkey"
        Me.txregisterkey.Size = New System.Drawing.Size(121, 20)
        Me.txregisterkey.TabIndex = 1
        Me.ttsettinngs.SetToolTip(Me.txregisterkey, "Enter your seriel Number that you have been given when you registered your applic" & _
                "ation.")
        '
        'tbsync
        '
        Me.tbsync.BackColor = System.Drawing.Color.SteelBlue
        Me.tbsync.Controls.Add(Me.PictureBox11)
        Me.tbsync.Controls.Add(Me.PictureBox8)
        Me.tbsync.Controls.Add(Me.PictureBox7)
        Me.tbsync.Controls.Add(Me.chenablesync)
        Me.tbsync.Controls.Add(Me.rbdefaultsync)
        Me.tbsync.Controls.Add(Me.rbreplacenewer)
        Me.tbsync.Controls.Add(Me.rbreplacedesktop)
        Me.tbsync.Controls.Add(Me.rbreplacedevice)
        Me.tbsync.Controls.Add(Me.Label8)
        Me.tbsync.Controls.Add(Me.btninstalldeviceapp)
        Me.tbsync.Location = New System.Drawing.Point(4, 22)
        Me.tbsync.Name = "tbsync"
        Me.tbsync.Size = New System.Drawing.Size(517, 386)
        Me.tbsync.TabIndex = 3
        Me.tbsync.Text = "Device Sync"
        '
        'PictureBox11
        '
        Me.PictureBox11.Image = My.Resources.Resources.sep
        Me.PictureBox11.Location = New System.Drawing.Point(8, 216)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(466, 15)
        Me.PictureBox11.TabIndex = 12
        Me.PictureBox11.TabStop = False
        '
        'PictureBox8
        '
        Me.PictureBox8.Image = My.Resources.Resources.installapp
        Me.PictureBox8.Location = New System.Drawing.Point(8, 263)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(59, 54)
        Me.PictureBox8.TabIndex = 6
        Me.PictureBox8.TabStop = False
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = My.Resources.Resources.sync
        Me.PictureBox7.Location = New System.Drawing.Point(8, 26)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(59, 54)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox7.TabIndex = 5
        Me.PictureBox7.TabStop = False
        '
        'chenablesync
        '
        Me.chenablesync.AutoSize = True
        Me.chenablesync.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chenablesync.ForeColor = System.Drawing.Color.White
        Me.chenablesync.Location = New System.Drawing.Point(76, 42)
        Me.chenablesync.Name = "chenablesync"
        Me.chenablesync.Size = New System.Drawing.Size(195, 20)
        Me.chenablesync.TabIndex = 0
        Me.chenablesync.Text = "Enable Sync with Pocket PC"
        Me.ttsettinngs.SetToolTip(Me.chenablesync, "View or hide the sync button on the application.")
        Me.chenablesync.UseVisualStyleBackColor = True
        '
        'rbdefaultsync
        '
        Me.rbdefaultsync.AutoSize = True
        Me.rbdefaultsync.Checked = True
        Me.rbdefaultsync.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbdefaultsync.ForeColor = System.Drawing.Color.White
        Me.rbdefaultsync.Location = New System.Drawing.Point(76, 115)
        Me.rbdefaultsync.Name = "rbdefaultsync"
        Me.rbdefaultsync.Size = New System.Drawing.Size(259, 20)
        Me.rbdefaultsync.TabIndex = 1
        Me.rbdefaultsync.TabStop = True
        Me.rbdefaultsync.Text = "Sync items from both platforms (Default)"
        Me.ttsettinngs.SetToolTip(Me.rbdefaultsync, "Sync Items from both platforms" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Select to sync items from both platforms." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "This o" & _
                "ption will ensure that changes on both devices are saved and merged into one fil" & _
                "e.")
        Me.rbdefaultsync.UseVisualStyleBackColor = True
        '
        'rbreplacenewer
        '
        Me.rbreplacenewer.AutoSize = True
        Me.rbreplacenewer.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbreplacenewer.ForeColor = System.Drawing.Color.White
        Me.rbreplacenewer.Location = New System.Drawing.Point(76, 184)
        Me.rbreplacenewer.Name = "rbreplacenewer"
        Me.rbreplacenewer.Size = New System.Drawing.Size(131, 20)
        Me.rbreplacenewer.TabIndex = 4
        Me.rbreplacenewer.Text = "Replace newer file"
        Me.ttsettinngs.SetToolTip(Me.rbreplacenewer, "Replace newer file" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "This Opt" & _
                "ion will copy the file which has last been modified." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Note: this will replace the copy on the other " & _
                "device and changes could be lost.")
        Me.rbreplacenewer.UseVisualStyleBackColor = True
        '
        'rbreplacedesktop
        '
        Me.rbreplacedesktop.AutoSize = True
        Me.rbreplacedesktop.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbreplacedesktop.ForeColor = System.Drawing.Color.White
        Me.rbreplacedesktop.Location = New System.Drawing.Point(76, 161)
        Me.rbreplacedesktop.Name = "rbreplacedesktop"
        Me.rbreplacedesktop.Size = New System.Drawing.Size(179, 20)
        Me.rbreplacedesktop.TabIndex = 3
        Me.rbreplacedesktop.Text = "Replace Items on Desktop"
        Me.ttsettinngs.SetToolTip(Me.rbreplacedesktop, "Replace Items on Desktop" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "THis optio" & _
                "n will copy the file from the Pocket PC. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Note: this will replace the data already store" & _
                "d on the Desktop/Notebook PC. ")
        Me.rbreplacedesktop.UseVisualStyleBackColor = True
        '
        'rbreplacedevice
        '
        Me.rbreplacedevice.AutoSize = True
        Me.rbreplacedevice.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbreplacedevice.ForeColor = System.Drawing.Color.White
        Me.rbreplacedevice.Location = New System.Drawing.Point(76, 138)
        Me.rbreplacedevice.Name = "rbreplacedevice"
        Me.rbreplacedevice.Size = New System.Drawing.Size(169, 20)
        Me.rbreplacedevice.TabIndex = 2
        Me.rbreplacedevice.Text = "Replace Items on Device"
        Me.ttsettinngs.SetToolTip(Me.rbreplacedevice, "Replace Items on Device" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "This optio" & _
                "n will replace the data on the Pocket PC with the file on the Desktop/Notebook P" & _
                "C.")
        Me.rbreplacedevice.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(73, 77)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(82, 16)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "Sync Mode:"
        '
        'btninstalldeviceapp
        '
        Me.btninstalldeviceapp.Location = New System.Drawing.Point(76, 273)
        Me.btninstalldeviceapp.Name = "btninstalldeviceapp"
        Me.btninstalldeviceapp.Size = New System.Drawing.Size(119, 23)
        Me.btninstalldeviceapp.TabIndex = 5
        Me.btninstalldeviceapp.Text = "Install on Device"
        Me.ttsettinngs.SetToolTip(Me.btninstalldeviceapp, "Install on device" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Insta" & _
                "ll 'Pocket Power Budget' on your connected Pocket PC.")
        Me.btninstalldeviceapp.UseVisualStyleBackColor = True
        '
        'tbprofiles
        '
        Me.tbprofiles.BackColor = System.Drawing.Color.SteelBlue
        Me.tbprofiles.Controls.Add(Me.chshowprofile)
        Me.tbprofiles.Controls.Add(Me.Label17)
        Me.tbprofiles.Controls.Add(Me.Label1)
        Me.tbprofiles.Controls.Add(Me.cbprofiletoload)
        Me.tbprofiles.Controls.Add(Me.PictureBox12)
        Me.tbprofiles.Controls.Add(Me.PictureBox10)
        Me.tbprofiles.Controls.Add(Me.PictureBox5)
        Me.tbprofiles.Location = New System.Drawing.Point(4, 22)
        Me.tbprofiles.Name = "tbprofiles"
        Me.tbprofiles.Padding = New System.Windows.Forms.Padding(3)
        Me.tbprofiles.Size = New System.Drawing.Size(517, 386)
        Me.tbprofiles.TabIndex = 1
        Me.tbprofiles.Text = "Profiles"
        '
        'chshowprofile
        '
        Me.chshowprofile.AutoSize = True
        Me.chshowprofile.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.chshowprofile.ForeColor = System.Drawing.Color.White
        Me.chshowprofile.Location = New System.Drawing.Point(17, 332)
        Me.chshowprofile.Name = "chshowprofile"
        Me.chshowprofile.Size = New System.Drawing.Size(215, 20)
        Me.chshowprofile.TabIndex = 5
        Me.chshowprofile.Text = "Show Profile name on status bar"
        Me.ttsettinngs.SetToolTip(Me.chshowprofile, "Show the current Profile name on status bar")
        Me.chshowprofile.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Label17.ForeColor = System.Drawing.Color.White
        Me.Label17.Location = New System.Drawing.Point(14, 163)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(324, 14)
        Me.Label17.TabIndex = 2
        Me.Label17.Text = "This is the profile that will load each time you start this application."
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(14, 129)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(160, 16)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Profile to Load at Start-up:"
        '
        'cbprofiletoload
        '
        Me.cbprofiletoload.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbprofiletoload.ForeColor = System.Drawing.Color.Black
        Me.cbprofiletoload.FormattingEnabled = True
        Me.cbprofiletoload.Location = New System.Drawing.Point(180, 125)
        Me.cbprofiletoload.Name = "cbprofiletoload"
        Me.cbprofiletoload.Size = New System.Drawing.Size(138, 24)
        Me.cbprofiletoload.TabIndex = 0
        Me.ttsettinngs.SetToolTip(Me.cbprofiletoload, "Select the profile that you would like to load automatically when you start the a" & _
                "pplication.")
        '
        'PictureBox12
        '
        Me.PictureBox12.Image = My.Resources.Resources.sep
        Me.PictureBox12.Location = New System.Drawing.Point(8, 302)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(466, 15)
        Me.PictureBox12.TabIndex = 11
        Me.PictureBox12.TabStop = False
        '
        'PictureBox10
        '
        Me.PictureBox10.Image = My.Resources.Resources.sep
        Me.PictureBox10.Location = New System.Drawing.Point(6, 97)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(468, 8)
        Me.PictureBox10.TabIndex = 11
        Me.PictureBox10.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = My.Resources.Resources.file
        Me.PictureBox5.Location = New System.Drawing.Point(17, 19)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(59, 54)
        Me.PictureBox5.TabIndex = 9
        Me.PictureBox5.TabStop = False
        '
        'tbgeneral
        '
        Me.tbgeneral.BackColor = System.Drawing.Color.SteelBlue
        Me.tbgeneral.Controls.Add(Me.chtooltips)
        Me.tbgeneral.Controls.Add(Me.PictureBox15)
        Me.tbgeneral.Controls.Add(Me.PictureBox14)
        Me.tbgeneral.Controls.Add(Me.PictureBox13)
        Me.tbgeneral.Controls.Add(Me.PictureBox4)
        Me.tbgeneral.Controls.Add(Me.PictureBox3)
        Me.tbgeneral.Controls.Add(Me.PictureBox2)
        Me.tbgeneral.Controls.Add(Me.Label4)
        Me.tbgeneral.Controls.Add(Me.Label3)
        Me.tbgeneral.Controls.Add(Me.Label2)
        Me.tbgeneral.Controls.Add(Me.chexpenseworkdays)
        Me.tbgeneral.Controls.Add(Me.chincomeworkdays)
        Me.tbgeneral.Controls.Add(Me.chexpensedelete)
        Me.tbgeneral.Controls.Add(Me.chincomedelete)
        Me.tbgeneral.Controls.Add(Me.chshopdelete)
        Me.tbgeneral.Location = New System.Drawing.Point(4, 22)
        Me.tbgeneral.Name = "tbgeneral"
        Me.tbgeneral.Padding = New System.Windows.Forms.Padding(3)
        Me.tbgeneral.Size = New System.Drawing.Size(517, 386)
        Me.tbgeneral.TabIndex = 0
        Me.tbgeneral.Text = "General"
        '
        'chtooltips
        '
        Me.chtooltips.AutoSize = True
        Me.chtooltips.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.chtooltips.ForeColor = System.Drawing.Color.White
        Me.chtooltips.Location = New System.Drawing.Point(84, 349)
        Me.chtooltips.Name = "chtooltips"
        Me.chtooltips.Size = New System.Drawing.Size(123, 20)
        Me.chtooltips.TabIndex = 15
        Me.chtooltips.Text = "Display Tool tips"
        Me.ttsettinngs.SetToolTip(Me.chtooltips, "Enable or disable helpful tooltips in the main appliaction.")
        Me.chtooltips.UseVisualStyleBackColor = True
        '
        'PictureBox15
        '
        Me.PictureBox15.Image = My.Resources.Resources.sep
        Me.PictureBox15.Location = New System.Drawing.Point(8, 329)
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.Size = New System.Drawing.Size(468, 8)
        Me.PictureBox15.TabIndex = 14
        Me.PictureBox15.TabStop = False
        '
        'PictureBox14
        '
        Me.PictureBox14.Image = My.Resources.Resources.sep
        Me.PictureBox14.Location = New System.Drawing.Point(8, 218)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(468, 8)
        Me.PictureBox14.TabIndex = 13
        Me.PictureBox14.TabStop = False
        '
        'PictureBox13
        '
        Me.PictureBox13.Image = My.Resources.Resources.sep
        Me.PictureBox13.Location = New System.Drawing.Point(8, 104)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(468, 8)
        Me.PictureBox13.TabIndex = 12
        Me.PictureBox13.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = My.Resources.Resources.expense
        Me.PictureBox4.Location = New System.Drawing.Point(8, 257)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(59, 54)
        Me.PictureBox4.TabIndex = 2
        Me.PictureBox4.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = My.Resources.Resources.income11
        Me.PictureBox3.Location = New System.Drawing.Point(8, 130)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(59, 63)
        Me.PictureBox3.TabIndex = 2
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.shop
        Me.PictureBox2.Location = New System.Drawing.Point(8, 28)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(59, 54)
        Me.PictureBox2.TabIndex = 2
        Me.PictureBox2.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(82, 236)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(68, 16)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "Expenses"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(82, 118)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(55, 16)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Income"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(81, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(69, 16)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Shopping"
        '
        'chexpenseworkdays
        '
        Me.chexpenseworkdays.AutoSize = True
        Me.chexpenseworkdays.Checked = True
        Me.chexpenseworkdays.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chexpenseworkdays.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chexpenseworkdays.ForeColor = System.Drawing.Color.White
        Me.chexpenseworkdays.Location = New System.Drawing.Point(85, 271)
        Me.chexpenseworkdays.Name = "chexpenseworkdays"
        Me.chexpenseworkdays.Size = New System.Drawing.Size(206, 20)
        Me.chexpenseworkdays.TabIndex = 4
        Me.chexpenseworkdays.Text = "New items 'Working Days only'"
        Me.ttsettinngs.SetToolTip(Me.chexpenseworkdays, "Check to make new expenses only occur on a working day and not a weekend day.")
        Me.chexpenseworkdays.UseVisualStyleBackColor = True
        '
        'chincomeworkdays
        '
        Me.chincomeworkdays.AutoSize = True
        Me.chincomeworkdays.Checked = True
        Me.chincomeworkdays.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chincomeworkdays.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chincomeworkdays.ForeColor = System.Drawing.Color.White
        Me.chincomeworkdays.Location = New System.Drawing.Point(85, 153)
        Me.chincomeworkdays.Name = "chincomeworkdays"
        Me.chincomeworkdays.Size = New System.Drawing.Size(206, 20)
        Me.chincomeworkdays.TabIndex = 2
        Me.chincomeworkdays.Text = "New items 'Working Days only'"
        Me.ttsettinngs.SetToolTip(Me.chincomeworkdays, "Check to make new Income items only occur on a working day and not a weekend day." & _
                "")
        Me.chincomeworkdays.UseVisualStyleBackColor = True
        '
        'chexpensedelete
        '
        Me.chexpensedelete.AutoSize = True
        Me.chexpensedelete.Checked = True
        Me.chexpensedelete.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chexpensedelete.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chexpensedelete.ForeColor = System.Drawing.Color.White
        Me.chexpensedelete.Location = New System.Drawing.Point(85, 303)
        Me.chexpensedelete.Name = "chexpensedelete"
        Me.chexpensedelete.Size = New System.Drawing.Size(172, 20)
        Me.chexpensedelete.TabIndex = 5
        Me.chexpensedelete.Text = "Show delete confirmation"
        Me.ttsettinngs.SetToolTip(Me.chexpensedelete, "Show or hide the delete confirmation when removing an item from the Expense list")
        Me.chexpensedelete.UseVisualStyleBackColor = True
        '
        'chincomedelete
        '
        Me.chincomedelete.AutoSize = True
        Me.chincomedelete.Checked = True
        Me.chincomedelete.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chincomedelete.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chincomedelete.ForeColor = System.Drawing.Color.White
        Me.chincomedelete.Location = New System.Drawing.Point(85, 185)
        Me.chincomedelete.Name = "chincomedelete"
        Me.chincomedelete.Size = New System.Drawing.Size(172, 20)
        Me.chincomedelete.TabIndex = 3
        Me.chincomedelete.Text = "Show delete confirmation"
        Me.ttsettinngs.SetToolTip(Me.chincomedelete, "Show or hide the delete confirmation when removing an item from the Income list")
        Me.chincomedelete.UseVisualStyleBackColor = True
        '
        'chshopdelete
        '
        Me.chshopdelete.AutoSize = True
        Me.chshopdelete.Checked = True
        Me.chshopdelete.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chshopdelete.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chshopdelete.ForeColor = System.Drawing.Color.White
        Me.chshopdelete.Location = New System.Drawing.Point(84, 52)
        Me.chshopdelete.Name = "chshopdelete"
        Me.chshopdelete.Size = New System.Drawing.Size(172, 20)
        Me.chshopdelete.TabIndex = 1
        Me.chshopdelete.Text = "Show delete confirmation"
        Me.ttsettinngs.SetToolTip(Me.chshopdelete, "Show or hide the delete confirmation when removing an item from the Shopping list")
        Me.chshopdelete.UseVisualStyleBackColor = True
        '
        'tabs
        '
        Me.tabs.Controls.Add(Me.tbgeneral)
        Me.tabs.Controls.Add(Me.tbprofiles)
        Me.tabs.Controls.Add(Me.tbsync)
        Me.tabs.Controls.Add(Me.tbregister)
        Me.tabs.Controls.Add(Me.tbabout)
        Me.tabs.Dock = System.Windows.Forms.DockStyle.Top
        Me.tabs.Location = New System.Drawing.Point(0, 0)
        Me.tabs.Name = "tabs"
        Me.tabs.SelectedIndex = 0
        Me.tabs.Size = New System.Drawing.Size(525, 412)
        Me.tabs.TabIndex = 1
        '
        'frmsettings
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(525, 456)
        Me.Controls.Add(Me.tabs)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmsettings"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Settings"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.tbabout.ResumeLayout(False)
        Me.tbabout.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbregister.ResumeLayout(False)
        Me.tbregister.PerformLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnregister.ResumeLayout(False)
        Me.pnregister.PerformLayout()
        Me.tbsync.ResumeLayout(False)
        Me.tbsync.PerformLayout()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbprofiles.ResumeLayout(False)
        Me.tbprofiles.PerformLayout()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbgeneral.ResumeLayout(False)
        Me.tbgeneral.PerformLayout()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabs.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents tbabout As System.Windows.Forms.TabPage
    Friend WithEvents LinkLabel3 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel4 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents tbregister As System.Windows.Forms.TabPage
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents lbregisterinfo As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents pnregister As System.Windows.Forms.Panel
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txregistername As System.Windows.Forms.TextBox
    Friend WithEvents txregisterkey As System.Windows.Forms.TextBox
    Friend WithEvents tbsync As System.Windows.Forms.TabPage
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents chenablesync As System.Windows.Forms.CheckBox
    Friend WithEvents rbdefaultsync As System.Windows.Forms.RadioButton
    Friend WithEvents rbreplacenewer As System.Windows.Forms.RadioButton
    Friend WithEvents rbreplacedesktop As System.Windows.Forms.RadioButton
    Friend WithEvents rbreplacedevice As System.Windows.Forms.RadioButton
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btninstalldeviceapp As System.Windows.Forms.Button
    Friend WithEvents tbprofiles As System.Windows.Forms.TabPage
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbprofiletoload As System.Windows.Forms.ComboBox
    Friend WithEvents tbgeneral As System.Windows.Forms.TabPage
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents chexpenseworkdays As System.Windows.Forms.CheckBox
    Friend WithEvents chincomeworkdays As System.Windows.Forms.CheckBox
    Friend WithEvents chexpensedelete As System.Windows.Forms.CheckBox
    Friend WithEvents chincomedelete As System.Windows.Forms.CheckBox
    Friend WithEvents chshopdelete As System.Windows.Forms.CheckBox
    Friend WithEvents tabs As System.Windows.Forms.TabControl
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents chshowprofile As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox14 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox13 As System.Windows.Forms.PictureBox
    Friend WithEvents chtooltips As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox15 As System.Windows.Forms.PictureBox
    Friend WithEvents ttsettinngs As System.Windows.Forms.ToolTip

End Class
