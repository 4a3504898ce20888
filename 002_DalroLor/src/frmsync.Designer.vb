<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmsync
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
        Me.pbsync = New System.Windows.Forms.ProgressBar
        Me.Label1 = New System.Windows.Forms.Label
        Me.lbstatus = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblastsync = New System.Windows.Forms.Label
        Me.lm = New System.Windows.Forms.Label
        Me.lastmodified = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.devicefolder = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.lbdevmodified = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.lbsyncmode = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.SteelBlue
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(237, 274)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.BackColor = System.Drawing.SystemColors.Control
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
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
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Cancel"
        Me.Cancel_Button.UseVisualStyleBackColor = False
        '
        'pbsync
        '
        Me.pbsync.Location = New System.Drawing.Point(20, 161)
        Me.pbsync.Maximum = 10
        Me.pbsync.Name = "pbsync"
        Me.pbsync.Size = New System.Drawing.Size(363, 23)
        Me.pbsync.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(17, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(132, 19)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Pocket PC Sync"
        '
        'lbstatus
        '
        Me.lbstatus.AutoSize = True
        Me.lbstatus.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbstatus.ForeColor = System.Drawing.Color.White
        Me.lbstatus.Location = New System.Drawing.Point(23, 200)
        Me.lbstatus.Name = "lbstatus"
        Me.lbstatus.Size = New System.Drawing.Size(346, 16)
        Me.lbstatus.TabIndex = 5
        Me.lbstatus.Text = "Click the 'OK' button to begin syncing data with this device"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(25, 68)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(71, 16)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Last Sync:"
        '
        'lblastsync
        '
        Me.lblastsync.AutoSize = True
        Me.lblastsync.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblastsync.ForeColor = System.Drawing.Color.White
        Me.lblastsync.Location = New System.Drawing.Point(102, 68)
        Me.lblastsync.Name = "lblastsync"
        Me.lblastsync.Size = New System.Drawing.Size(0, 16)
        Me.lblastsync.TabIndex = 7
        '
        'lm
        '
        Me.lm.AutoSize = True
        Me.lm.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lm.ForeColor = System.Drawing.Color.White
        Me.lm.Location = New System.Drawing.Point(25, 259)
        Me.lm.Name = "lm"
        Me.lm.Size = New System.Drawing.Size(89, 16)
        Me.lm.TabIndex = 6
        Me.lm.Text = "Last Modified:"
        Me.lm.Visible = False
        '
        'lastmodified
        '
        Me.lastmodified.AutoSize = True
        Me.lastmodified.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lastmodified.ForeColor = System.Drawing.Color.White
        Me.lastmodified.Location = New System.Drawing.Point(129, 259)
        Me.lastmodified.Name = "lastmodified"
        Me.lastmodified.Size = New System.Drawing.Size(56, 16)
        Me.lastmodified.TabIndex = 7
        Me.lastmodified.Text = "Desktop"
        Me.lastmodified.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(18, 248)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(0, 16)
        Me.Label2.TabIndex = 6
        Me.Label2.Visible = False
        '
        'devicefolder
        '
        Me.devicefolder.AutoSize = True
        Me.devicefolder.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.devicefolder.ForeColor = System.Drawing.Color.White
        Me.devicefolder.Location = New System.Drawing.Point(123, 248)
        Me.devicefolder.Name = "devicefolder"
        Me.devicefolder.Size = New System.Drawing.Size(0, 16)
        Me.devicefolder.TabIndex = 7
        Me.devicefolder.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(25, 233)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(102, 16)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Device Modified:"
        Me.Label7.Visible = False
        '
        'lbdevmodified
        '
        Me.lbdevmodified.AutoSize = True
        Me.lbdevmodified.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbdevmodified.ForeColor = System.Drawing.Color.White
        Me.lbdevmodified.Location = New System.Drawing.Point(129, 233)
        Me.lbdevmodified.Name = "lbdevmodified"
        Me.lbdevmodified.Size = New System.Drawing.Size(56, 16)
        Me.lbdevmodified.TabIndex = 7
        Me.lbdevmodified.Text = "Desktop"
        Me.lbdevmodified.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = Global.DalroLor.My.Resources.Resources.synclid
        Me.PictureBox1.Location = New System.Drawing.Point(277, 6)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(103, 100)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 8
        Me.PictureBox1.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(25, 110)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(78, 16)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Sync Mode:"
        '
        'lbsyncmode
        '
        Me.lbsyncmode.AutoSize = True
        Me.lbsyncmode.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbsyncmode.ForeColor = System.Drawing.Color.White
        Me.lbsyncmode.Location = New System.Drawing.Point(102, 110)
        Me.lbsyncmode.Name = "lbsyncmode"
        Me.lbsyncmode.Size = New System.Drawing.Size(0, 16)
        Me.lbsyncmode.TabIndex = 6
        '
        'frmsync
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.SteelBlue
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(395, 315)
        Me.Controls.Add(Me.lbdevmodified)
        Me.Controls.Add(Me.lastmodified)
        Me.Controls.Add(Me.devicefolder)
        Me.Controls.Add(Me.lblastsync)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.lm)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lbsyncmode)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lbstatus)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.pbsync)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmsync"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Sync with Pocket PC"
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents pbsync As System.Windows.Forms.ProgressBar
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbstatus As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblastsync As System.Windows.Forms.Label
    Friend WithEvents lm As System.Windows.Forms.Label
    Friend WithEvents lastmodified As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents devicefolder As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lbdevmodified As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbsyncmode As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

End Class
