<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmabout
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

  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.  
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmabout))
    Me.mainMenu1 = New System.Windows.Forms.MainMenu()
    Me.MenuItem1 = New System.Windows.Forms.MenuItem()
    Me.MenuItem5 = New System.Windows.Forms.MenuItem()
    Me.MenuItem3 = New System.Windows.Forms.MenuItem()
    Me.MenuItem4 = New System.Windows.Forms.MenuItem()
    Me.Label1 = New System.Windows.Forms.Label()
    Me.Label3 = New System.Windows.Forms.Label()
    Me.lbreginfo = New System.Windows.Forms.Label()
    Me.Label4 = New System.Windows.Forms.Label()
    Me.lbowner = New System.Windows.Forms.Label()
    Me.reginfo = New System.Windows.Forms.Label()
    Me.TextBox1 = New System.Windows.Forms.TextBox()
    Me.Label6 = New System.Windows.Forms.Label()
    Me.SuspendLayout()
    '
    'mainMenu1
    '
    Me.mainMenu1.MenuItems.Add(Me.MenuItem1)
    '
    'MenuItem1
    '
    Me.MenuItem1.MenuItems.Add(Me.MenuItem5)
    Me.MenuItem1.MenuItems.Add(Me.MenuItem3)
    Me.MenuItem1.MenuItems.Add(Me.MenuItem4)
    Me.MenuItem1.Text = "Menu"
    '
    'MenuItem5
    '
    Me.MenuItem5.Text = "More Products"
    '
    'MenuItem3
    '
    Me.MenuItem3.Text = "-"
    '
    'MenuItem4
    '
    Me.MenuItem4.Text = "Purchase"
    '
    'Label1
    '
    Me.Label1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
    Me.Label1.ForeColor = System.Drawing.Color.White
    Me.Label1.Location = New System.Drawing.Point(14, 7)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(196, 28)
    Me.Label1.Text = "IxvoTix v1"
    '
    'Label3
    '
    Me.Label3.Location = New System.Drawing.Point(15, 57)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(84, 20)
    Me.Label3.Text = "Registration:"
    '
    'lbreginfo
    '
    Me.lbreginfo.Location = New System.Drawing.Point(94, 57)
    Me.lbreginfo.Name = "lbreginfo"
    Me.lbreginfo.Size = New System.Drawing.Size(100, 20)
    Me.lbreginfo.Text = "Not Registered"
    '
    'Label4
    '
    Me.Label4.Location = New System.Drawing.Point(15, 35)
    Me.Label4.Name = "Label4"
    Me.Label4.Size = New System.Drawing.Size(52, 20)
    Me.Label4.Text = "Owner:"
    '
    'lbowner
    '
    Me.lbowner.Location = New System.Drawing.Point(64, 35)
    Me.lbowner.Name = "lbowner"
    Me.lbowner.Size = New System.Drawing.Size(173, 20)
    Me.lbowner.Text = "Owner Name"
    '
    'reginfo
    '
    Me.reginfo.ForeColor = System.Drawing.Color.WhiteSmoke
    Me.reginfo.Location = New System.Drawing.Point(14, 120)
    Me.reginfo.Name = "reginfo"
    Me.reginfo.Size = New System.Drawing.Size(207, 53)
    Me.reginfo.Text = "This application will need to be registered for you to make full use of it's feat" & _
        "ures"
    '
    'TextBox1
    '
    Me.TextBox1.Location = New System.Drawing.Point(61, 80)
    Me.TextBox1.MaxLength = 5
    Me.TextBox1.Name = "TextBox1"
    Me.TextBox1.Size = New System.Drawing.Size(116, 21)
    Me.TextBox1.TabIndex = 7
    '
    'Label6
    '
    Me.Label6.Location = New System.Drawing.Point(15, 82)
    Me.Label6.Name = "Label6"
    Me.Label6.Size = New System.Drawing.Size(52, 20)
    Me.Label6.Text = "Seriel:"
    '
    'frmabout
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
    Me.AutoScroll = True
    Me.BackColor = System.Drawing.Color.CornflowerBlue
    Me.ClientSize = New System.Drawing.Size(240, 268)
    Me.Controls.Add(Me.TextBox1)
    Me.Controls.Add(Me.reginfo)
    Me.Controls.Add(Me.lbowner)
    Me.Controls.Add(Me.lbreginfo)
    Me.Controls.Add(Me.Label6)
    Me.Controls.Add(Me.Label4)
    Me.Controls.Add(Me.Label3)
    Me.Controls.Add(Me.Label1)
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.Menu = Me.mainMenu1
    Me.Name = "frmabout"
    Me.Text = "About"
    Me.ResumeLayout(False)

  End Sub
  Private mainMenu1 As System.Windows.Forms.MainMenu
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents Label3 As System.Windows.Forms.Label
  Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
  Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
  Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
  Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
  Friend WithEvents lbreginfo As System.Windows.Forms.Label
  Friend WithEvents Label4 As System.Windows.Forms.Label
  Friend WithEvents lbowner As System.Windows.Forms.Label
  Friend WithEvents reginfo As System.Windows.Forms.Label
  Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
  Friend WithEvents Label6 As System.Windows.Forms.Label

End Class
