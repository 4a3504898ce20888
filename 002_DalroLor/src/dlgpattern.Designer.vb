<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgpattern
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.mon = New System.Windows.Forms.Button
        Me.tues = New System.Windows.Forms.Button
        Me.wed = New System.Windows.Forms.Button
        Me.thur = New System.Windows.Forms.Button
        Me.fri = New System.Windows.Forms.Button
        Me.sat = New System.Windows.Forms.Button
        Me.sun = New System.Windows.Forms.Button
        Me.pndays = New System.Windows.Forms.Panel
        Me.chworkdaysonly = New System.Windows.Forms.CheckBox
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.pndays.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(268, 157)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(72, 63)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 5)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(66, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(3, 37)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(66, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Cancel"
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(14, 15)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(48, 17)
        Me.RadioButton1.TabIndex = 2
        Me.RadioButton1.Text = "Daily"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Checked = True
        Me.RadioButton2.Location = New System.Drawing.Point(14, 38)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(61, 17)
        Me.RadioButton2.TabIndex = 2
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "Weekly"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(14, 61)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(62, 17)
        Me.RadioButton3.TabIndex = 2
        Me.RadioButton3.Text = "Monthly"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(14, 84)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(54, 17)
        Me.RadioButton4.TabIndex = 2
        Me.RadioButton4.Text = "Yearly"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDown1.Location = New System.Drawing.Point(111, 25)
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(66, 22)
        Me.NumericUpDown1.TabIndex = 3
        Me.NumericUpDown1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(185, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 16)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Weeks"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(9, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 16)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Re-occur every"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.NumericUpDown1)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Location = New System.Drawing.Point(96, 24)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(241, 77)
        Me.Panel2.TabIndex = 8
        '
        'mon
        '
        Me.mon.BackColor = System.Drawing.SystemColors.Control
        Me.mon.Location = New System.Drawing.Point(5, 3)
        Me.mon.Name = "mon"
        Me.mon.Size = New System.Drawing.Size(29, 23)
        Me.mon.TabIndex = 9
        Me.mon.Tag = "0"
        Me.mon.Text = "M"
        Me.mon.UseVisualStyleBackColor = False
        '
        'tues
        '
        Me.tues.BackColor = System.Drawing.SystemColors.Control
        Me.tues.Location = New System.Drawing.Point(36, 3)
        Me.tues.Name = "tues"
        Me.tues.Size = New System.Drawing.Size(29, 23)
        Me.tues.TabIndex = 9
        Me.tues.Tag = "1"
        Me.tues.Text = "T"
        Me.tues.UseVisualStyleBackColor = False
        '
        'wed
        '
        Me.wed.BackColor = System.Drawing.SystemColors.Control
        Me.wed.Location = New System.Drawing.Point(67, 3)
        Me.wed.Name = "wed"
        Me.wed.Size = New System.Drawing.Size(29, 23)
        Me.wed.TabIndex = 9
        Me.wed.Tag = "2"
        Me.wed.Text = "W"
        Me.wed.UseVisualStyleBackColor = False
        '
        'thur
        '
        Me.thur.BackColor = System.Drawing.SystemColors.Control
        Me.thur.Location = New System.Drawing.Point(98, 3)
        Me.thur.Name = "thur"
        Me.thur.Size = New System.Drawing.Size(29, 23)
        Me.thur.TabIndex = 9
        Me.thur.Tag = "3"
        Me.thur.Text = "T"
        Me.thur.UseVisualStyleBackColor = False
        '
        'fri
        '
        Me.fri.BackColor = System.Drawing.SystemColors.Control
        Me.fri.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.fri.FlatAppearance.BorderSize = 3
        Me.fri.Location = New System.Drawing.Point(129, 3)
        Me.fri.Name = "fri"
        Me.fri.Size = New System.Drawing.Size(29, 23)
        Me.fri.TabIndex = 9
        Me.fri.Tag = "4"
        Me.fri.Text = "F"
        Me.fri.UseVisualStyleBackColor = False
        '
        'sat
        '
        Me.sat.BackColor = System.Drawing.SystemColors.Control
        Me.sat.Location = New System.Drawing.Point(160, 3)
        Me.sat.Name = "sat"
        Me.sat.Size = New System.Drawing.Size(29, 23)
        Me.sat.TabIndex = 9
        Me.sat.Tag = "5"
        Me.sat.Text = "S"
        Me.sat.UseVisualStyleBackColor = False
        '
        'sun
        '
        Me.sun.BackColor = System.Drawing.SystemColors.Control
        Me.sun.Location = New System.Drawing.Point(191, 3)
        Me.sun.Name = "sun"
        Me.sun.Size = New System.Drawing.Size(29, 23)
        Me.sun.TabIndex = 9
        Me.sun.Tag = "6"
        Me.sun.Text = "S"
        Me.sun.UseVisualStyleBackColor = False
        '
        'pndays
        '
        Me.pndays.Controls.Add(Me.sun)
        Me.pndays.Controls.Add(Me.sat)
        Me.pndays.Controls.Add(Me.mon)
        Me.pndays.Controls.Add(Me.fri)
        Me.pndays.Controls.Add(Me.tues)
        Me.pndays.Controls.Add(Me.thur)
        Me.pndays.Controls.Add(Me.wed)
        Me.pndays.Location = New System.Drawing.Point(96, 107)
        Me.pndays.Name = "pndays"
        Me.pndays.Size = New System.Drawing.Size(227, 30)
        Me.pndays.TabIndex = 10
        '
        'chworkdaysonly
        '
        Me.chworkdaysonly.AutoSize = True
        Me.chworkdaysonly.Location = New System.Drawing.Point(13, 166)
        Me.chworkdaysonly.Name = "chworkdaysonly"
        Me.chworkdaysonly.Size = New System.Drawing.Size(117, 17)
        Me.chworkdaysonly.TabIndex = 11
        Me.chworkdaysonly.Text = "Working Days Only"
        Me.chworkdaysonly.UseVisualStyleBackColor = True
        '
        'dlgpattern
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(352, 228)
        Me.Controls.Add(Me.chworkdaysonly)
        Me.Controls.Add(Me.RadioButton4)
        Me.Controls.Add(Me.RadioButton3)
        Me.Controls.Add(Me.RadioButton2)
        Me.Controls.Add(Me.RadioButton1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.pndays)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgpattern"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Re-occurance"
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.pndays.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents mon As System.Windows.Forms.Button
    Friend WithEvents tues As System.Windows.Forms.Button
    Friend WithEvents wed As System.Windows.Forms.Button
    Friend WithEvents thur As System.Windows.Forms.Button
    Friend WithEvents fri As System.Windows.Forms.Button
    Friend WithEvents sat As System.Windows.Forms.Button
    Friend WithEvents sun As System.Windows.Forms.Button
    Friend WithEvents pndays As System.Windows.Forms.Panel
    Friend WithEvents chworkdaysonly As System.Windows.Forms.CheckBox
End Class
