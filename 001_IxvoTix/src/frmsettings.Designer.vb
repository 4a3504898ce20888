<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmsettings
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmsettings))
        Me.mainMenu1 = New System.Windows.Forms.MainMenu()
        Me.Chshow = New System.Windows.Forms.CheckBox()
        Me.btnregcolor = New System.Windows.Forms.Button()
        Me.clorangered = New System.Windows.Forms.Button()
        Me.cldodgeblue = New System.Windows.Forms.Button()
        Me.cldarkgreen = New System.Windows.Forms.Button()
        Me.clgold = New System.Windows.Forms.Button()
        Me.cllightsg = New System.Windows.Forms.Button()
        Me.cllime = New System.Windows.Forms.Button()
        Me.clmedorchid = New System.Windows.Forms.Button()
        Me.clviolet = New System.Windows.Forms.Button()
        Me.clsilver = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.clblack = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.lbscores = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Chshow
        '
        Me.Chshow.Checked = True
        Me.Chshow.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Chshow.ForeColor = System.Drawing.Color.White
        Me.Chshow.Location = New System.Drawing.Point(12, 22)
        Me.Chshow.Name = "Chshow"
        Me.Chshow.Size = New System.Drawing.Size(225, 20)
        Me.Chshow.TabIndex = 0
        Me.Chshow.Text = "Show answer after game is lost"
        '
        'btnregcolor
        '
        Me.btnregcolor.BackColor = System.Drawing.Color.OrangeRed
        Me.btnregcolor.Location = New System.Drawing.Point(12, 86)
        Me.btnregcolor.Name = "btnregcolor"
        Me.btnregcolor.Size = New System.Drawing.Size(27, 25)
        Me.btnregcolor.TabIndex = 1
        '
        'clorangered
        '
        Me.clorangered.BackColor = System.Drawing.Color.DodgerBlue
        Me.clorangered.Location = New System.Drawing.Point(47, 86)
        Me.clorangered.Name = "clorangered"
        Me.clorangered.Size = New System.Drawing.Size(27, 25)
        Me.clorangered.TabIndex = 2
        '
        'cldodgeblue
        '
        Me.cldodgeblue.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cldodgeblue.Location = New System.Drawing.Point(82, 86)
        Me.cldodgeblue.Name = "cldodgeblue"
        Me.cldodgeblue.Size = New System.Drawing.Size(27, 25)
        Me.cldodgeblue.TabIndex = 3
        '
        'cldarkgreen
        '
        Me.cldarkgreen.BackColor = System.Drawing.Color.MediumTurquoise
        Me.cldarkgreen.Location = New System.Drawing.Point(117, 86)
        Me.cldarkgreen.Name = "cldarkgreen"
        Me.cldarkgreen.Size = New System.Drawing.Size(27, 25)
        Me.cldarkgreen.TabIndex = 4
        '
        'clgold
        '
        Me.clgold.BackColor = System.Drawing.Color.LimeGreen
        Me.clgold.Location = New System.Drawing.Point(152, 86)
        Me.clgold.Name = "clgold"
        Me.clgold.Size = New System.Drawing.Size(27, 25)
        Me.clgold.TabIndex = 5
        '
        'cllightsg
        '
        Me.cllightsg.BackColor = System.Drawing.Color.Goldenrod
        Me.cllightsg.Location = New System.Drawing.Point(187, 86)
        Me.cllightsg.Name = "cllightsg"
        Me.cllightsg.Size = New System.Drawing.Size(27, 25)
        Me.cllightsg.TabIndex = 6
        '
        'cllime
        '
        Me.cllime.BackColor = System.Drawing.Color.RosyBrown
        Me.cllime.Location = New System.Drawing.Point(12, 117)
        Me.cllime.Name = "cllime"
        Me.cllime.Size = New System.Drawing.Size(27, 25)
        Me.cllime.TabIndex = 7
        '
        'clmedorchid
        '
        Me.clmedorchid.BackColor = System.Drawing.Color.MediumBlue
        Me.clmedorchid.Location = New System.Drawing.Point(47, 117)
        Me.clmedorchid.Name = "clmedorchid"
        Me.clmedorchid.Size = New System.Drawing.Size(27, 25)
        Me.clmedorchid.TabIndex = 8
        '
        'clviolet
        '
        Me.clviolet.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.clviolet.Location = New System.Drawing.Point(82, 117)
        Me.clviolet.Name = "clviolet"
        Me.clviolet.Size = New System.Drawing.Size(27, 25)
        Me.clviolet.TabIndex = 9
        '
        'clsilver
        '
        Me.clsilver.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.clsilver.Location = New System.Drawing.Point(117, 117)
        Me.clsilver.Name = "clsilver"
        Me.clsilver.Size = New System.Drawing.Size(27, 25)
        Me.clsilver.TabIndex = 10
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button1.Location = New System.Drawing.Point(152, 117)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(27, 25)
        Me.Button1.TabIndex = 11
        '
        'clblack
        '
        Me.clblack.BackColor = System.Drawing.Color.Gray
        Me.clblack.Location = New System.Drawing.Point(187, 117)
        Me.clblack.Name = "clblack"
        Me.clblack.Size = New System.Drawing.Size(27, 25)
        Me.clblack.TabIndex = 12
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(12, 64)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(225, 22)
        Me.Label1.Text = "Click to change puzzle Color Scheme"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.Location = New System.Drawing.Point(12, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 20)
        Me.Label2.Text = "Puzzle Colors"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.Location = New System.Drawing.Point(12, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 20)
        Me.Label3.Text = "Game Play"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(12, 163)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(97, 20)
        Me.Button2.TabIndex = 14
        Me.Button2.Text = "Reset Scores"
        '
        'lbscores
        '
        Me.lbscores.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lbscores.Location = New System.Drawing.Point(12, 145)
        Me.lbscores.Name = "lbscores"
        Me.lbscores.Size = New System.Drawing.Size(100, 20)
        Me.lbscores.Text = "Scores"
        '
        'frmsettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.CornflowerBlue
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lbscores)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Chshow)
        Me.Controls.Add(Me.btnregcolor)
        Me.Controls.Add(Me.clorangered)
        Me.Controls.Add(Me.cldodgeblue)
        Me.Controls.Add(Me.cldarkgreen)
        Me.Controls.Add(Me.clgold)
        Me.Controls.Add(Me.cllightsg)
        Me.Controls.Add(Me.cllime)
        Me.Controls.Add(Me.clmedorchid)
        Me.Controls.Add(Me.clviolet)
        Me.Controls.Add(Me.clsilver)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.clblack)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.mainMenu1
        Me.Name = "frmsettings"
        Me.Text = "Settings"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Chshow As System.Windows.Forms.CheckBox
    Friend WithEvents clorangered As System.Windows.Forms.Button
    Friend WithEvents cldodgeblue As System.Windows.Forms.Button
    Friend WithEvents cldarkgreen As System.Windows.Forms.Button
    Friend WithEvents clgold As System.Windows.Forms.Button
    Friend WithEvents cllightsg As System.Windows.Forms.Button
    Friend WithEvents cllime As System.Windows.Forms.Button
    Friend WithEvents clmedorchid As System.Windows.Forms.Button
    Friend WithEvents clviolet As System.Windows.Forms.Button
    Friend WithEvents clsilver As System.Windows.Forms.Button
    Friend WithEvents clblack As System.Windows.Forms.Button
    Friend WithEvents btnregcolor As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents lbscores As System.Windows.Forms.Label
End Class
