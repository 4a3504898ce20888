<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmcharts
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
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
    Private mainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents pncharts As System.Windows.Forms.Panel
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnchart10 As System.Windows.Forms.MenuItem
    Friend WithEvents mnchart9 As System.Windows.Forms.MenuItem
    Friend WithEvents mnchart8 As System.Windows.Forms.MenuItem
    Friend WithEvents mnchart7 As System.Windows.Forms.MenuItem
    Friend WithEvents mnchart6 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents mnchart5 As System.Windows.Forms.MenuItem
    Friend WithEvents mnchart4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents mnchart3 As System.Windows.Forms.MenuItem
    Friend WithEvents mnchart2 As System.Windows.Forms.MenuItem
    Friend WithEvents mnchart1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmcharts))
        Me.mainMenu1 = New System.Windows.Forms.MainMenu()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.mnchart10 = New System.Windows.Forms.MenuItem()
        Me.mnchart9 = New System.Windows.Forms.MenuItem()
        Me.mnchart8 = New System.Windows.Forms.MenuItem()
        Me.MenuItem4 = New System.Windows.Forms.MenuItem()
        Me.mnchart7 = New System.Windows.Forms.MenuItem()
        Me.mnchart6 = New System.Windows.Forms.MenuItem()
        Me.MenuItem3 = New System.Windows.Forms.MenuItem()
        Me.mnchart5 = New System.Windows.Forms.MenuItem()
        Me.mnchart4 = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.mnchart3 = New System.Windows.Forms.MenuItem()
        Me.mnchart2 = New System.Windows.Forms.MenuItem()
        Me.mnchart1 = New System.Windows.Forms.MenuItem()
        Me.MenuItem6 = New System.Windows.Forms.MenuItem()
        Me.MenuItem7 = New System.Windows.Forms.MenuItem()
        Me.MenuItem5 = New System.Windows.Forms.MenuItem()
        Me.pncharts = New System.Windows.Forms.Panel()
        Me.ImageList1 = New System.Windows.Forms.ImageList()
        Me.SuspendLayout()
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.Add(Me.MenuItem1)
        Me.mainMenu1.MenuItems.Add(Me.MenuItem5)
        '
        'MenuItem1
        '
        Me.MenuItem1.MenuItems.Add(Me.mnchart10)
        Me.MenuItem1.MenuItems.Add(Me.mnchart9)
        Me.MenuItem1.MenuItems.Add(Me.mnchart8)
        Me.MenuItem1.MenuItems.Add(Me.MenuItem4)
        Me.MenuItem1.MenuItems.Add(Me.mnchart7)
        Me.MenuItem1.MenuItems.Add(Me.mnchart6)
        Me.MenuItem1.MenuItems.Add(Me.MenuItem3)
        Me.MenuItem1.MenuItems.Add(Me.mnchart5)
        Me.MenuItem1.MenuItems.Add(Me.mnchart4)
        Me.MenuItem1.MenuItems.Add(Me.MenuItem2)
        Me.MenuItem1.MenuItems.Add(Me.mnchart3)
        Me.MenuItem1.MenuItems.Add(Me.mnchart2)
        Me.MenuItem1.MenuItems.Add(Me.mnchart1)
        Me.MenuItem1.MenuItems.Add(Me.MenuItem6)
        Me.MenuItem1.MenuItems.Add(Me.MenuItem7)
        Me.MenuItem1.Text = "Select Chart"
        '
        'mnchart10
        '
        Me.mnchart10.Text = "Shopping by Category"
        '
        'mnchart9
        '
        Me.mnchart9.Text = "Shopping by Store"
        '
        'mnchart8
        '
        Me.mnchart8.Text = "Shopping - Recipients"
        '
        'MenuItem4
        '
        Me.MenuItem4.Text = "-"
        '
        'mnchart7
        '
        Me.mnchart7.Text = "Income by Account"
        '
        'mnchart6
        '
        Me.mnchart6.Text = "Income by Category"
        '
        'MenuItem3
        '
        Me.MenuItem3.Text = "-"
        '
        'mnchart5
        '
        Me.mnchart5.Text = "Expense by Account"
        '
        'mnchart4
        '
        Me.mnchart4.Text = "Expense by Category"
        '
        'MenuItem2
        '
        Me.MenuItem2.Text = "-"
        '
        'mnchart3
        '
        Me.mnchart3.Text = "Income"
        '
        'mnchart2
        '
        Me.mnchart2.Text = "Shopping"
        '
        'mnchart1
        '
        Me.mnchart1.Text = "Expenses"
        '
        'MenuItem6
        '
        Me.MenuItem6.Text = "-"
        '
        'MenuItem7
        '
        Me.MenuItem7.Checked = True
        Me.MenuItem7.Text = "Income Vs Expenses"
        '
        'MenuItem5
        '
        Me.MenuItem5.Text = "Show legend"
        '
        'pncharts
        '
        Me.pncharts.BackColor = System.Drawing.SystemColors.Highlight
        Me.pncharts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pncharts.Location = New System.Drawing.Point(0, 0)
        Me.pncharts.Name = "pncharts"
        Me.pncharts.Size = New System.Drawing.Size(240, 268)
        '
        'ImageList1
        '
        Me.ImageList1.ImageSize = New System.Drawing.Size(79, 99)
        Me.ImageList1.Images.Clear()
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource1"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource2"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource3"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource4"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource5"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource6"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource7"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource8"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource9"), System.Drawing.Image))
        '
        'frmcharts
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.pncharts)
        Me.KeyPreview = True
        Me.Menu = Me.mainMenu1
        Me.MinimizeBox = False
        Me.Name = "frmcharts"
        Me.Text = "Charts"
        Me.ResumeLayout(False)

    End Sub
End Class
