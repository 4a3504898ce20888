<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmCalendar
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
        Dim ListViewItem1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem
        Dim ListViewItem2 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCalendar))
        Me.mainMenu1 = New System.Windows.Forms.MainMenu
        Me.pncal = New System.Windows.Forms.Panel
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me.lbcalexpense = New System.Windows.Forms.Label
        Me.lbcalincome = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lvcalitms = New System.Windows.Forms.ListView
        Me.calname = New System.Windows.Forms.ColumnHeader
        Me.calamount = New System.Windows.Forms.ColumnHeader
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.pncal.SuspendLayout()
        Me.SuspendLayout()
        '
        'pncal
        '
        Me.pncal.BackColor = System.Drawing.Color.Lavender
        Me.pncal.Controls.Add(Me.DateTimePicker1)
        Me.pncal.Controls.Add(Me.lbcalexpense)
        Me.pncal.Controls.Add(Me.lbcalincome)
        Me.pncal.Controls.Add(Me.Label2)
        Me.pncal.Controls.Add(Me.Label1)
        Me.pncal.Controls.Add(Me.Label3)
        Me.pncal.Controls.Add(Me.lvcalitms)
        Me.pncal.Controls.Add(Me.PictureBox2)
        Me.pncal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pncal.Location = New System.Drawing.Point(0, 0)
        Me.pncal.Name = "pncal"
        Me.pncal.Size = New System.Drawing.Size(240, 268)
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Location = New System.Drawing.Point(53, 35)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(177, 22)
        Me.DateTimePicker1.TabIndex = 2
        '
        'lbcalexpense
        '
        Me.lbcalexpense.Location = New System.Drawing.Point(114, 162)
        Me.lbcalexpense.Name = "lbcalexpense"
        Me.lbcalexpense.Size = New System.Drawing.Size(104, 20)
        Me.lbcalexpense.Text = "£8220.00"
        '
        'lbcalincome
        '
        Me.lbcalincome.ForeColor = System.Drawing.Color.Black
        Me.lbcalincome.Location = New System.Drawing.Point(114, 147)
        Me.lbcalincome.Name = "lbcalincome"
        Me.lbcalincome.Size = New System.Drawing.Size(104, 20)
        Me.lbcalincome.Text = "£884.00"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(7, 163)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(94, 20)
        Me.Label2.Text = "Daily Expenses:"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(7, 147)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(82, 20)
        Me.Label1.Text = "Daily Income:"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.Location = New System.Drawing.Point(6, 37)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(95, 20)
        Me.Label3.Text = "Date:"
        '
        'lvcalitms
        '
        Me.lvcalitms.Columns.Add(Me.calname)
        Me.lvcalitms.Columns.Add(Me.calamount)
        Me.lvcalitms.FullRowSelect = True
        Me.lvcalitms.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        ListViewItem1.ImageIndex = 0
        ListViewItem1.Text = "mgage"
        ListViewItem1.SubItems.Add("884")
        ListViewItem2.ImageIndex = 1
        ListViewItem2.Text = "sdasd"
        ListViewItem2.SubItems.Add("8220")
        Me.lvcalitms.Items.Add(ListViewItem1)
        Me.lvcalitms.Items.Add(ListViewItem2)
        Me.lvcalitms.Location = New System.Drawing.Point(7, 62)
        Me.lvcalitms.Name = "lvcalitms"
        Me.lvcalitms.Size = New System.Drawing.Size(223, 82)
        Me.lvcalitms.TabIndex = 5
        Me.lvcalitms.View = System.Windows.Forms.View.Details
        '
        'calname
        '
        Me.calname.Text = "Name"
        Me.calname.Width = 105
        '
        'calamount
        '
        Me.calamount.Text = "Amount"
        Me.calamount.Width = 115
        '
        'PictureBox2
        '
        Me.PictureBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(240, 25)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'frmCalendar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.KeyPreview = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.pncal)
        Me.Menu = Me.mainMenu1
        Me.Name = "frmCalendar"
        Me.Text = "Calendar"
        Me.pncal.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pncal As System.Windows.Forms.Panel
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbcalexpense As System.Windows.Forms.Label
    Friend WithEvents lbcalincome As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lvcalitms As System.Windows.Forms.ListView
    Friend WithEvents calname As System.Windows.Forms.ColumnHeader
    Friend WithEvents calamount As System.Windows.Forms.ColumnHeader
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
End Class
