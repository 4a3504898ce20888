<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Editor
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Editor))
        Me.mainMenu1 = New System.Windows.Forms.MainMenu()
        Me.mnaddlist = New System.Windows.Forms.MenuItem()
        Me.mnnewlist = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.mndeletelist = New System.Windows.Forms.MenuItem()
        Me.MenuItem5 = New System.Windows.Forms.MenuItem()
        Me.MenuItem4 = New System.Windows.Forms.MenuItem()
        Me.mnlists = New System.Windows.Forms.MenuItem()
        Me.MenuItem7 = New System.Windows.Forms.MenuItem()
        Me.MenuItem6 = New System.Windows.Forms.MenuItem()
        Me.mnadddelete = New System.Windows.Forms.MenuItem()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblist = New System.Windows.Forms.Label()
        Me.lbwords = New System.Windows.Forms.ListBox()
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.MenuItem3 = New System.Windows.Forms.MenuItem()
        Me.lbcat = New System.Windows.Forms.Label()
        Me.txnewword = New System.Windows.Forms.TextBox()
        Me.lbnw = New System.Windows.Forms.Label()
        Me.pnmain = New System.Windows.Forms.Panel()
        Me.sb = New System.Windows.Forms.Label()
        Me.pnmain.SuspendLayout()
        Me.SuspendLayout()
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.Add(Me.mnaddlist)
        Me.mainMenu1.MenuItems.Add(Me.mnadddelete)
        '
        'mnaddlist
        '
        Me.mnaddlist.MenuItems.Add(Me.mnnewlist)
        Me.mnaddlist.MenuItems.Add(Me.MenuItem2)
        Me.mnaddlist.MenuItems.Add(Me.mndeletelist)
        Me.mnaddlist.MenuItems.Add(Me.MenuItem5)
        Me.mnaddlist.MenuItems.Add(Me.MenuItem4)
        Me.mnaddlist.MenuItems.Add(Me.mnlists)
        Me.mnaddlist.MenuItems.Add(Me.MenuItem7)
        Me.mnaddlist.MenuItems.Add(Me.MenuItem6)
        Me.mnaddlist.Text = "Menu"
        '
        'mnnewlist
        '
        Me.mnnewlist.Text = "New List"
        '
        'MenuItem2
        '
        Me.MenuItem2.Text = "-"
        '
        'mndeletelist
        '
        Me.mndeletelist.Text = "Delete Category List"
        '
        'MenuItem5
        '
        Me.MenuItem5.Text = "-"
        '
        'MenuItem4
        '
        Me.MenuItem4.Text = "Rename Current List"
        '
        'mnlists
        '
        Me.mnlists.Text = "Show Category List"
        '
        'MenuItem7
        '
        Me.MenuItem7.Text = "-"
        '
        'MenuItem6
        '
        Me.MenuItem6.Text = "Add Words"
        '
        'mnadddelete
        '
        Me.mnadddelete.Text = "Delete Word"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(10, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(76, 20)
        Me.Label1.Text = "Category:"
        '
        'lblist
        '
        Me.lblist.Location = New System.Drawing.Point(3, 148)
        Me.lblist.Name = "lblist"
        Me.lblist.Size = New System.Drawing.Size(0, 0)
        Me.lblist.Text = "Label2"
        Me.lblist.Visible = False
        '
        'lbwords
        '
        Me.lbwords.ContextMenu = Me.ContextMenu1
        Me.lbwords.Location = New System.Drawing.Point(11, 71)
        Me.lbwords.Name = "lbwords"
        Me.lbwords.Size = New System.Drawing.Size(212, 156)
        Me.lbwords.TabIndex = 3
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.Add(Me.MenuItem1)
        Me.ContextMenu1.MenuItems.Add(Me.MenuItem3)
        '
        'MenuItem1
        '
        Me.MenuItem1.Text = "Refresh"
        '
        'MenuItem3
        '
        Me.MenuItem3.Text = "Delete Word"
        '
        'lbcat
        '
        Me.lbcat.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lbcat.ForeColor = System.Drawing.Color.White
        Me.lbcat.Location = New System.Drawing.Point(74, 5)
        Me.lbcat.Name = "lbcat"
        Me.lbcat.Size = New System.Drawing.Size(160, 20)
        Me.lbcat.Text = "Category"
        '
        'txnewword
        '
        Me.txnewword.Location = New System.Drawing.Point(11, 45)
        Me.txnewword.MaxLength = 15
        Me.txnewword.Name = "txnewword"
        Me.txnewword.Size = New System.Drawing.Size(212, 21)
        Me.txnewword.TabIndex = 0
        '
        'lbnw
        '
        Me.lbnw.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lbnw.Location = New System.Drawing.Point(10, 27)
        Me.lbnw.Name = "lbnw"
        Me.lbnw.Size = New System.Drawing.Size(213, 20)
        Me.lbnw.Text = "New Word (15 Characters Maximum)"
        '
        'pnmain
        '
        Me.pnmain.BackColor = System.Drawing.Color.CornflowerBlue
        Me.pnmain.Controls.Add(Me.sb)
        Me.pnmain.Controls.Add(Me.lbcat)
        Me.pnmain.Controls.Add(Me.lbwords)
        Me.pnmain.Controls.Add(Me.txnewword)
        Me.pnmain.Controls.Add(Me.Label1)
        Me.pnmain.Controls.Add(Me.lbnw)
        Me.pnmain.Location = New System.Drawing.Point(0, 0)
        Me.pnmain.Name = "pnmain"
        Me.pnmain.Size = New System.Drawing.Size(237, 267)
        '
        'sb
        '
        Me.sb.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.sb.ForeColor = System.Drawing.Color.White
        Me.sb.Location = New System.Drawing.Point(11, 230)
        Me.sb.Name = "sb"
        Me.sb.Size = New System.Drawing.Size(212, 20)
        '
        'Editor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.CornflowerBlue
        Me.ClientSize = New System.Drawing.Size(240, 269)
        Me.Controls.Add(Me.pnmain)
        Me.Controls.Add(Me.lblist)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.mainMenu1
        Me.Name = "Editor"
        Me.Text = "Category Editor"
        Me.pnmain.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Private mainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents mnaddlist As System.Windows.Forms.MenuItem
    Friend WithEvents mnadddelete As System.Windows.Forms.MenuItem
    Friend WithEvents lblist As System.Windows.Forms.Label
    Friend WithEvents lbwords As System.Windows.Forms.ListBox
    Friend WithEvents mnnewlist As System.Windows.Forms.MenuItem
    Friend WithEvents mndeletelist As System.Windows.Forms.MenuItem
    Friend WithEvents mnlists As System.Windows.Forms.MenuItem
    Friend WithEvents lbcat As System.Windows.Forms.Label
    Friend WithEvents txnewword As System.Windows.Forms.TextBox
    Friend WithEvents lbnw As System.Windows.Forms.Label
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents pnmain As System.Windows.Forms.Panel
    Friend WithEvents sb As System.Windows.Forms.Label
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
End Class
