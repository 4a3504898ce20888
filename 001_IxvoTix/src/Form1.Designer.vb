<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.mainMenu1 = New System.Windows.Forms.MainMenu()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.MenuItem3 = New System.Windows.Forms.MenuItem()
        Me.MenuItem6 = New System.Windows.Forms.MenuItem()
        Me.MenuItem10 = New System.Windows.Forms.MenuItem()
        Me.MenuItem8 = New System.Windows.Forms.MenuItem()
        Me.MenuItem9 = New System.Windows.Forms.MenuItem()
        Me.MenuItem4 = New System.Windows.Forms.MenuItem()
        Me.MenuItem7 = New System.Windows.Forms.MenuItem()
        Me.MenuItem5 = New System.Windows.Forms.MenuItem()
        Me.mncat = New System.Windows.Forms.MenuItem()
        Me.la = New System.Windows.Forms.Button()
        Me.lb = New System.Windows.Forms.Button()
        Me.lc = New System.Windows.Forms.Button()
        Me.ld = New System.Windows.Forms.Button()
        Me.le = New System.Windows.Forms.Button()
        Me.lf = New System.Windows.Forms.Button()
        Me.lh = New System.Windows.Forms.Button()
        Me.lg = New System.Windows.Forms.Button()
        Me.li = New System.Windows.Forms.Button()
        Me.lj = New System.Windows.Forms.Button()
        Me.lk = New System.Windows.Forms.Button()
        Me.ll = New System.Windows.Forms.Button()
        Me.lm = New System.Windows.Forms.Button()
        Me.ln = New System.Windows.Forms.Button()
        Me.lp = New System.Windows.Forms.Button()
        Me.lo = New System.Windows.Forms.Button()
        Me.lq = New System.Windows.Forms.Button()
        Me.lr = New System.Windows.Forms.Button()
        Me.ls = New System.Windows.Forms.Button()
        Me.lt = New System.Windows.Forms.Button()
        Me.lu = New System.Windows.Forms.Button()
        Me.lv = New System.Windows.Forms.Button()
        Me.lx = New System.Windows.Forms.Button()
        Me.lw = New System.Windows.Forms.Button()
        Me.ly = New System.Windows.Forms.Button()
        Me.lz = New System.Windows.Forms.Button()
        Me.backpanel = New System.Windows.Forms.PictureBox()
        Me.pnguesses = New System.Windows.Forms.Panel()
        Me.pnword = New System.Windows.Forms.Panel()
        Me.l7 = New System.Windows.Forms.Label()
        Me.l1 = New System.Windows.Forms.Label()
        Me.l15 = New System.Windows.Forms.Label()
        Me.l2 = New System.Windows.Forms.Label()
        Me.l8 = New System.Windows.Forms.Label()
        Me.l9 = New System.Windows.Forms.Label()
        Me.l12 = New System.Windows.Forms.Label()
        Me.l5 = New System.Windows.Forms.Label()
        Me.l10 = New System.Windows.Forms.Label()
        Me.l14 = New System.Windows.Forms.Label()
        Me.l3 = New System.Windows.Forms.Label()
        Me.l4 = New System.Windows.Forms.Label()
        Me.l13 = New System.Windows.Forms.Label()
        Me.l11 = New System.Windows.Forms.Label()
        Me.l6 = New System.Windows.Forms.Label()
        Me.pnlives = New System.Windows.Forms.Panel()
        Me.t4 = New System.Windows.Forms.Panel()
        Me.t2 = New System.Windows.Forms.Panel()
        Me.t5 = New System.Windows.Forms.Panel()
        Me.t3 = New System.Windows.Forms.Panel()
        Me.t6 = New System.Windows.Forms.Panel()
        Me.t1 = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lbtype = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.cbotype = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pnmain = New System.Windows.Forms.Panel()
        Me.pnwordtry = New System.Windows.Forms.Panel()
        Me.pnback = New System.Windows.Forms.Panel()
        Me.pnguesses.SuspendLayout()
        Me.pnword.SuspendLayout()
        Me.pnlives.SuspendLayout()
        Me.pnmain.SuspendLayout()
        Me.pnwordtry.SuspendLayout()
        Me.pnback.SuspendLayout()
        Me.SuspendLayout()
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.Add(Me.MenuItem1)
        Me.mainMenu1.MenuItems.Add(Me.MenuItem2)
        '
        'MenuItem1
        '
        Me.MenuItem1.Text = "New Game"
        '
        'MenuItem2
        '
        Me.MenuItem2.MenuItems.Add(Me.MenuItem3)
        Me.MenuItem2.MenuItems.Add(Me.MenuItem6)
        Me.MenuItem2.MenuItems.Add(Me.MenuItem10)
        Me.MenuItem2.MenuItems.Add(Me.MenuItem8)
        Me.MenuItem2.MenuItems.Add(Me.MenuItem9)
        Me.MenuItem2.MenuItems.Add(Me.MenuItem4)
        Me.MenuItem2.MenuItems.Add(Me.MenuItem7)
        Me.MenuItem2.MenuItems.Add(Me.MenuItem5)
        Me.MenuItem2.MenuItems.Add(Me.mncat)
        Me.MenuItem2.Text = "Menu"
        '
        'MenuItem3
        '
        Me.MenuItem3.Text = "Quit"
        '
        'MenuItem6
        '
        Me.MenuItem6.Text = "-"
        '
        'MenuItem10
        '
        Me.MenuItem10.Text = "About/Registration"
        '
        'MenuItem8
        '
        Me.MenuItem8.Text = "Settings"
        '
        'MenuItem9
        '
        Me.MenuItem9.Text = "-"
        '
        'MenuItem4
        '
        Me.MenuItem4.Text = "Scores"
        '
        'MenuItem7
        '
        Me.MenuItem7.Text = "-"
        '
        'MenuItem5
        '
        Me.MenuItem5.Text = "Category Editor"
        '
        'mncat
        '
        Me.mncat.Text = "Show Categories"
        '
        'la
        '
        Me.la.BackColor = System.Drawing.Color.ForestGreen
        Me.la.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.la.ForeColor = System.Drawing.Color.Snow
        Me.la.Location = New System.Drawing.Point(12, 29)
        Me.la.Name = "la"
        Me.la.Size = New System.Drawing.Size(24, 24)
        Me.la.TabIndex = 11
        Me.la.Text = "A"
        '
        'lb
        '
        Me.lb.BackColor = System.Drawing.Color.ForestGreen
        Me.lb.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lb.ForeColor = System.Drawing.Color.Snow
        Me.lb.Location = New System.Drawing.Point(132, 56)
        Me.lb.Name = "lb"
        Me.lb.Size = New System.Drawing.Size(24, 24)
        Me.lb.TabIndex = 24
        Me.lb.Text = "B"
        '
        'lc
        '
        Me.lc.BackColor = System.Drawing.Color.ForestGreen
        Me.lc.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lc.ForeColor = System.Drawing.Color.Snow
        Me.lc.Location = New System.Drawing.Point(84, 56)
        Me.lc.Name = "lc"
        Me.lc.Size = New System.Drawing.Size(24, 24)
        Me.lc.TabIndex = 22
        Me.lc.Text = "C"
        '
        'ld
        '
        Me.ld.BackColor = System.Drawing.Color.ForestGreen
        Me.ld.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ld.ForeColor = System.Drawing.Color.Snow
        Me.ld.Location = New System.Drawing.Point(60, 29)
        Me.ld.Name = "ld"
        Me.ld.Size = New System.Drawing.Size(24, 24)
        Me.ld.TabIndex = 13
        Me.ld.Text = "D"
        '
        'le
        '
        Me.le.BackColor = System.Drawing.Color.ForestGreen
        Me.le.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.le.ForeColor = System.Drawing.Color.Snow
        Me.le.Location = New System.Drawing.Point(48, 2)
        Me.le.Name = "le"
        Me.le.Size = New System.Drawing.Size(24, 24)
        Me.le.TabIndex = 3
        Me.le.Text = "E"
        '
        'lf
        '
        Me.lf.BackColor = System.Drawing.Color.ForestGreen
        Me.lf.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lf.ForeColor = System.Drawing.Color.Snow
        Me.lf.Location = New System.Drawing.Point(84, 29)
        Me.lf.Name = "lf"
        Me.lf.Size = New System.Drawing.Size(24, 24)
        Me.lf.TabIndex = 14
        Me.lf.Text = "F"
        '
        'lh
        '
        Me.lh.BackColor = System.Drawing.Color.ForestGreen
        Me.lh.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lh.ForeColor = System.Drawing.Color.Snow
        Me.lh.Location = New System.Drawing.Point(132, 29)
        Me.lh.Name = "lh"
        Me.lh.Size = New System.Drawing.Size(24, 24)
        Me.lh.TabIndex = 16
        Me.lh.Text = "H"
        '
        'lg
        '
        Me.lg.BackColor = System.Drawing.Color.ForestGreen
        Me.lg.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lg.ForeColor = System.Drawing.Color.Snow
        Me.lg.Location = New System.Drawing.Point(108, 29)
        Me.lg.Name = "lg"
        Me.lg.Size = New System.Drawing.Size(24, 24)
        Me.lg.TabIndex = 15
        Me.lg.Text = "G"
        '
        'li
        '
        Me.li.BackColor = System.Drawing.Color.ForestGreen
        Me.li.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.li.ForeColor = System.Drawing.Color.Snow
        Me.li.Location = New System.Drawing.Point(168, 2)
        Me.li.Name = "li"
        Me.li.Size = New System.Drawing.Size(24, 24)
        Me.li.TabIndex = 8
        Me.li.Text = "I"
        '
        'lj
        '
        Me.lj.BackColor = System.Drawing.Color.ForestGreen
        Me.lj.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lj.ForeColor = System.Drawing.Color.Snow
        Me.lj.Location = New System.Drawing.Point(156, 29)
        Me.lj.Name = "lj"
        Me.lj.Size = New System.Drawing.Size(24, 24)
        Me.lj.TabIndex = 17
        Me.lj.Text = "J"
        '
        'lk
        '
        Me.lk.BackColor = System.Drawing.Color.ForestGreen
        Me.lk.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lk.ForeColor = System.Drawing.Color.Snow
        Me.lk.Location = New System.Drawing.Point(180, 29)
        Me.lk.Name = "lk"
        Me.lk.Size = New System.Drawing.Size(24, 24)
        Me.lk.TabIndex = 18
        Me.lk.Text = "K"
        '
        'll
        '
        Me.ll.BackColor = System.Drawing.Color.ForestGreen
        Me.ll.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ll.ForeColor = System.Drawing.Color.Snow
        Me.ll.Location = New System.Drawing.Point(204, 29)
        Me.ll.Name = "ll"
        Me.ll.Size = New System.Drawing.Size(24, 24)
        Me.ll.TabIndex = 19
        Me.ll.Text = "L"
        '
        'lm
        '
        Me.lm.BackColor = System.Drawing.Color.ForestGreen
        Me.lm.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lm.ForeColor = System.Drawing.Color.Snow
        Me.lm.Location = New System.Drawing.Point(180, 56)
        Me.lm.Name = "lm"
        Me.lm.Size = New System.Drawing.Size(24, 24)
        Me.lm.TabIndex = 26
        Me.lm.Text = "M"
        '
        'ln
        '
        Me.ln.BackColor = System.Drawing.Color.ForestGreen
        Me.ln.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ln.ForeColor = System.Drawing.Color.Snow
        Me.ln.Location = New System.Drawing.Point(156, 56)
        Me.ln.Name = "ln"
        Me.ln.Size = New System.Drawing.Size(24, 24)
        Me.ln.TabIndex = 25
        Me.ln.Text = "N"
        '
        'lp
        '
        Me.lp.BackColor = System.Drawing.Color.ForestGreen
        Me.lp.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lp.ForeColor = System.Drawing.Color.Snow
        Me.lp.Location = New System.Drawing.Point(216, 2)
        Me.lp.Name = "lp"
        Me.lp.Size = New System.Drawing.Size(24, 24)
        Me.lp.TabIndex = 10
        Me.lp.Text = "P"
        '
        'lo
        '
        Me.lo.BackColor = System.Drawing.Color.ForestGreen
        Me.lo.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lo.ForeColor = System.Drawing.Color.Snow
        Me.lo.Location = New System.Drawing.Point(192, 2)
        Me.lo.Name = "lo"
        Me.lo.Size = New System.Drawing.Size(24, 24)
        Me.lo.TabIndex = 9
        Me.lo.Text = "O"
        '
        'lq
        '
        Me.lq.BackColor = System.Drawing.Color.ForestGreen
        Me.lq.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lq.ForeColor = System.Drawing.Color.Snow
        Me.lq.Location = New System.Drawing.Point(0, 2)
        Me.lq.Name = "lq"
        Me.lq.Size = New System.Drawing.Size(24, 24)
        Me.lq.TabIndex = 1
        Me.lq.Text = "Q"
        '
        'lr
        '
        Me.lr.BackColor = System.Drawing.Color.ForestGreen
        Me.lr.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lr.ForeColor = System.Drawing.Color.Snow
        Me.lr.Location = New System.Drawing.Point(72, 2)
        Me.lr.Name = "lr"
        Me.lr.Size = New System.Drawing.Size(24, 24)
        Me.lr.TabIndex = 4
        Me.lr.Text = "R"
        '
        'ls
        '
        Me.ls.BackColor = System.Drawing.Color.ForestGreen
        Me.ls.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ls.ForeColor = System.Drawing.Color.Snow
        Me.ls.Location = New System.Drawing.Point(36, 29)
        Me.ls.Name = "ls"
        Me.ls.Size = New System.Drawing.Size(24, 24)
        Me.ls.TabIndex = 12
        Me.ls.Text = "S"
        '
        'lt
        '
        Me.lt.BackColor = System.Drawing.Color.ForestGreen
        Me.lt.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lt.ForeColor = System.Drawing.Color.Snow
        Me.lt.Location = New System.Drawing.Point(96, 2)
        Me.lt.Name = "lt"
        Me.lt.Size = New System.Drawing.Size(24, 24)
        Me.lt.TabIndex = 5
        Me.lt.Text = "T"
        '
        'lu
        '
        Me.lu.BackColor = System.Drawing.Color.ForestGreen
        Me.lu.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lu.ForeColor = System.Drawing.Color.Snow
        Me.lu.Location = New System.Drawing.Point(144, 2)
        Me.lu.Name = "lu"
        Me.lu.Size = New System.Drawing.Size(24, 24)
        Me.lu.TabIndex = 7
        Me.lu.Text = "U"
        '
        'lv
        '
        Me.lv.BackColor = System.Drawing.Color.ForestGreen
        Me.lv.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lv.ForeColor = System.Drawing.Color.Snow
        Me.lv.Location = New System.Drawing.Point(108, 56)
        Me.lv.Name = "lv"
        Me.lv.Size = New System.Drawing.Size(24, 24)
        Me.lv.TabIndex = 23
        Me.lv.Text = "V"
        '
        'lx
        '
        Me.lx.BackColor = System.Drawing.Color.ForestGreen
        Me.lx.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lx.ForeColor = System.Drawing.Color.Snow
        Me.lx.Location = New System.Drawing.Point(60, 56)
        Me.lx.Name = "lx"
        Me.lx.Size = New System.Drawing.Size(24, 24)
        Me.lx.TabIndex = 21
        Me.lx.Text = "X"
        '
        'lw
        '
        Me.lw.BackColor = System.Drawing.Color.ForestGreen
        Me.lw.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lw.ForeColor = System.Drawing.Color.Snow
        Me.lw.Location = New System.Drawing.Point(24, 2)
        Me.lw.Name = "lw"
        Me.lw.Size = New System.Drawing.Size(24, 24)
        Me.lw.TabIndex = 2
        Me.lw.Text = "W"
        '
        'ly
        '
        Me.ly.BackColor = System.Drawing.Color.ForestGreen
        Me.ly.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ly.ForeColor = System.Drawing.Color.Snow
        Me.ly.Location = New System.Drawing.Point(120, 2)
        Me.ly.Name = "ly"
        Me.ly.Size = New System.Drawing.Size(24, 24)
        Me.ly.TabIndex = 6
        Me.ly.Text = "Y"
        '
        'lz
        '
        Me.lz.BackColor = System.Drawing.Color.ForestGreen
        Me.lz.Font = New System.Drawing.Font("Tahoma", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.lz.ForeColor = System.Drawing.Color.Snow
        Me.lz.Location = New System.Drawing.Point(36, 56)
        Me.lz.Name = "lz"
        Me.lz.Size = New System.Drawing.Size(24, 24)
        Me.lz.TabIndex = 20
        Me.lz.Text = "Z"
        '
        'backpanel
        '
        Me.backpanel.Image = CType(resources.GetObject("backpanel.Image"), System.Drawing.Image)
        Me.backpanel.Location = New System.Drawing.Point(0, -2)
        Me.backpanel.Name = "backpanel"
        Me.backpanel.Size = New System.Drawing.Size(240, 36)
        Me.backpanel.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'pnguesses
        '
        Me.pnguesses.BackColor = System.Drawing.Color.CornflowerBlue
        Me.pnguesses.Controls.Add(Me.lw)
        Me.pnguesses.Controls.Add(Me.lz)
        Me.pnguesses.Controls.Add(Me.lo)
        Me.pnguesses.Controls.Add(Me.la)
        Me.pnguesses.Controls.Add(Me.lx)
        Me.pnguesses.Controls.Add(Me.lb)
        Me.pnguesses.Controls.Add(Me.lg)
        Me.pnguesses.Controls.Add(Me.li)
        Me.pnguesses.Controls.Add(Me.lv)
        Me.pnguesses.Controls.Add(Me.lc)
        Me.pnguesses.Controls.Add(Me.lp)
        Me.pnguesses.Controls.Add(Me.lq)
        Me.pnguesses.Controls.Add(Me.ln)
        Me.pnguesses.Controls.Add(Me.lj)
        Me.pnguesses.Controls.Add(Me.ld)
        Me.pnguesses.Controls.Add(Me.lu)
        Me.pnguesses.Controls.Add(Me.lr)
        Me.pnguesses.Controls.Add(Me.lh)
        Me.pnguesses.Controls.Add(Me.lk)
        Me.pnguesses.Controls.Add(Me.ly)
        Me.pnguesses.Controls.Add(Me.le)
        Me.pnguesses.Controls.Add(Me.lm)
        Me.pnguesses.Controls.Add(Me.ls)
        Me.pnguesses.Controls.Add(Me.lt)
        Me.pnguesses.Controls.Add(Me.ll)
        Me.pnguesses.Controls.Add(Me.lf)
        Me.pnguesses.Location = New System.Drawing.Point(0, 78)
        Me.pnguesses.Name = "pnguesses"
        Me.pnguesses.Size = New System.Drawing.Size(240, 86)
        '
        'pnword
        '
        Me.pnword.BackColor = System.Drawing.Color.Black
        Me.pnword.Controls.Add(Me.l7)
        Me.pnword.Controls.Add(Me.l1)
        Me.pnword.Controls.Add(Me.l15)
        Me.pnword.Controls.Add(Me.l2)
        Me.pnword.Controls.Add(Me.l8)
        Me.pnword.Controls.Add(Me.l9)
        Me.pnword.Controls.Add(Me.l12)
        Me.pnword.Controls.Add(Me.l5)
        Me.pnword.Controls.Add(Me.l10)
        Me.pnword.Controls.Add(Me.l14)
        Me.pnword.Controls.Add(Me.l3)
        Me.pnword.Controls.Add(Me.l4)
        Me.pnword.Controls.Add(Me.l13)
        Me.pnword.Controls.Add(Me.l11)
        Me.pnword.Controls.Add(Me.l6)
        Me.pnword.Location = New System.Drawing.Point(0, 4)
        Me.pnword.Name = "pnword"
        Me.pnword.Size = New System.Drawing.Size(240, 28)
        '
        'l7
        '
        Me.l7.BackColor = System.Drawing.Color.Black
        Me.l7.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.l7.ForeColor = System.Drawing.Color.White
        Me.l7.Location = New System.Drawing.Point(98, 3)
        Me.l7.Name = "l7"
        Me.l7.Size = New System.Drawing.Size(16, 22)
        Me.l7.Text = "d"
        Me.l7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'l1
        '
        Me.l1.BackColor = System.Drawing.Color.Black
        Me.l1.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.l1.ForeColor = System.Drawing.Color.White
        Me.l1.Location = New System.Drawing.Point(2, 3)
        Me.l1.Name = "l1"
        Me.l1.Size = New System.Drawing.Size(16, 22)
        Me.l1.Text = "N"
        Me.l1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'l15
        '
        Me.l15.BackColor = System.Drawing.Color.Black
        Me.l15.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.l15.ForeColor = System.Drawing.Color.White
        Me.l15.Location = New System.Drawing.Point(226, 3)
        Me.l15.Name = "l15"
        Me.l15.Size = New System.Drawing.Size(16, 22)
        Me.l15.Text = "d"
        Me.l15.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'l2
        '
        Me.l2.BackColor = System.Drawing.Color.Black
        Me.l2.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.l2.ForeColor = System.Drawing.Color.White
        Me.l2.Location = New System.Drawing.Point(18, 3)
        Me.l2.Name = "l2"
        Me.l2.Size = New System.Drawing.Size(16, 22)
        Me.l2.Text = "o"
        Me.l2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'l8
        '
        Me.l8.BackColor = System.Drawing.Color.Black
        Me.l8.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.l8.ForeColor = System.Drawing.Color.White
        Me.l8.Location = New System.Drawing.Point(114, 3)
        Me.l8.Name = "l8"
        Me.l8.Size = New System.Drawing.Size(16, 22)
        Me.l8.Text = "s"
        Me.l8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'l9
        '
        Me.l9.BackColor = System.Drawing.Color.Black
        Me.l9.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.l9.ForeColor = System.Drawing.Color.White
        Me.l9.Location = New System.Drawing.Point(130, 3)
        Me.l9.Name = "l9"
        Me.l9.Size = New System.Drawing.Size(16, 22)
        Me.l9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'l12
        '
        Me.l12.BackColor = System.Drawing.Color.Black
        Me.l12.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.l12.ForeColor = System.Drawing.Color.White
        Me.l12.Location = New System.Drawing.Point(178, 3)
        Me.l12.Name = "l12"
        Me.l12.Size = New System.Drawing.Size(16, 22)
        Me.l12.Text = "a"
        Me.l12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'l5
        '
        Me.l5.BackColor = System.Drawing.Color.Black
        Me.l5.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.l5.ForeColor = System.Drawing.Color.White
        Me.l5.Location = New System.Drawing.Point(66, 3)
        Me.l5.Name = "l5"
        Me.l5.Size = New System.Drawing.Size(16, 22)
        Me.l5.Text = "o"
        Me.l5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'l10
        '
        Me.l10.BackColor = System.Drawing.Color.Black
        Me.l10.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.l10.ForeColor = System.Drawing.Color.White
        Me.l10.Location = New System.Drawing.Point(146, 3)
        Me.l10.Name = "l10"
        Me.l10.Size = New System.Drawing.Size(16, 22)
        Me.l10.Text = "L"
        Me.l10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'l14
        '
        Me.l14.BackColor = System.Drawing.Color.Black
        Me.l14.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.l14.ForeColor = System.Drawing.Color.White
        Me.l14.Location = New System.Drawing.Point(210, 3)
        Me.l14.Name = "l14"
        Me.l14.Size = New System.Drawing.Size(16, 22)
        Me.l14.Text = "e"
        Me.l14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'l3
        '
        Me.l3.BackColor = System.Drawing.Color.Black
        Me.l3.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.l3.ForeColor = System.Drawing.Color.White
        Me.l3.Location = New System.Drawing.Point(34, 3)
        Me.l3.Name = "l3"
        Me.l3.Size = New System.Drawing.Size(16, 22)
        Me.l3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'l4
        '
        Me.l4.BackColor = System.Drawing.Color.Black
        Me.l4.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.l4.ForeColor = System.Drawing.Color.White
        Me.l4.Location = New System.Drawing.Point(50, 3)
        Me.l4.Name = "l4"
        Me.l4.Size = New System.Drawing.Size(16, 22)
        Me.l4.Text = "W"
        Me.l4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'l13
        '
        Me.l13.BackColor = System.Drawing.Color.Black
        Me.l13.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.l13.ForeColor = System.Drawing.Color.White
        Me.l13.Location = New System.Drawing.Point(194, 3)
        Me.l13.Name = "l13"
        Me.l13.Size = New System.Drawing.Size(16, 22)
        Me.l13.Text = "d"
        Me.l13.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'l11
        '
        Me.l11.BackColor = System.Drawing.Color.Black
        Me.l11.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.l11.ForeColor = System.Drawing.Color.White
        Me.l11.Location = New System.Drawing.Point(162, 3)
        Me.l11.Name = "l11"
        Me.l11.Size = New System.Drawing.Size(16, 22)
        Me.l11.Text = "o"
        Me.l11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'l6
        '
        Me.l6.BackColor = System.Drawing.Color.Black
        Me.l6.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.l6.ForeColor = System.Drawing.Color.White
        Me.l6.Location = New System.Drawing.Point(82, 3)
        Me.l6.Name = "l6"
        Me.l6.Size = New System.Drawing.Size(16, 22)
        Me.l6.Text = "r"
        Me.l6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'pnlives
        '
        Me.pnlives.BackColor = System.Drawing.Color.ForestGreen
        Me.pnlives.Controls.Add(Me.t4)
        Me.pnlives.Controls.Add(Me.t2)
        Me.pnlives.Controls.Add(Me.t5)
        Me.pnlives.Controls.Add(Me.t3)
        Me.pnlives.Controls.Add(Me.t6)
        Me.pnlives.Controls.Add(Me.t1)
        Me.pnlives.Controls.Add(Me.PictureBox1)
        Me.pnlives.Location = New System.Drawing.Point(2, 213)
        Me.pnlives.Name = "pnlives"
        Me.pnlives.Size = New System.Drawing.Size(236, 19)
        '
        't4
        '
        Me.t4.BackColor = System.Drawing.Color.ForestGreen
        Me.t4.Location = New System.Drawing.Point(82, 4)
        Me.t4.Name = "t4"
        Me.t4.Size = New System.Drawing.Size(35, 10)
        '
        't2
        '
        Me.t2.BackColor = System.Drawing.Color.ForestGreen
        Me.t2.Location = New System.Drawing.Point(158, 4)
        Me.t2.Name = "t2"
        Me.t2.Size = New System.Drawing.Size(35, 10)
        '
        't5
        '
        Me.t5.BackColor = System.Drawing.Color.ForestGreen
        Me.t5.Location = New System.Drawing.Point(44, 4)
        Me.t5.Name = "t5"
        Me.t5.Size = New System.Drawing.Size(35, 10)
        '
        't3
        '
        Me.t3.BackColor = System.Drawing.Color.ForestGreen
        Me.t3.Location = New System.Drawing.Point(120, 4)
        Me.t3.Name = "t3"
        Me.t3.Size = New System.Drawing.Size(35, 10)
        '
        't6
        '
        Me.t6.BackColor = System.Drawing.Color.ForestGreen
        Me.t6.Location = New System.Drawing.Point(6, 4)
        Me.t6.Name = "t6"
        Me.t6.Size = New System.Drawing.Size(35, 10)
        '
        't1
        '
        Me.t1.BackColor = System.Drawing.Color.Gray
        Me.t1.Location = New System.Drawing.Point(196, 4)
        Me.t1.Name = "t1"
        Me.t1.Size = New System.Drawing.Size(35, 10)
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.ForestGreen
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(236, 19)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'lbtype
        '
        Me.lbtype.Font = New System.Drawing.Font("Tahoma", 13.0!, System.Drawing.FontStyle.Bold)
        Me.lbtype.ForeColor = System.Drawing.Color.White
        Me.lbtype.Location = New System.Drawing.Point(0, 0)
        Me.lbtype.Name = "lbtype"
        Me.lbtype.Size = New System.Drawing.Size(240, 29)
        Me.lbtype.Text = "TV SHOW"
        Me.lbtype.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CheckBox1
        '
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Location = New System.Drawing.Point(2, 144)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(100, 20)
        Me.CheckBox1.TabIndex = 11
        Me.CheckBox1.Text = "Random"
        Me.CheckBox1.Visible = False
        '
        'cbotype
        '
        Me.cbotype.Location = New System.Drawing.Point(4, 25)
        Me.cbotype.Name = "cbotype"
        Me.cbotype.Size = New System.Drawing.Size(128, 22)
        Me.cbotype.TabIndex = 12
        Me.cbotype.Visible = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(3, 192)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(158, 20)
        Me.Label1.Text = "Guesses Remaining"
        '
        'pnmain
        '
        Me.pnmain.BackColor = System.Drawing.Color.CornflowerBlue
        Me.pnmain.Controls.Add(Me.pnwordtry)
        Me.pnmain.Controls.Add(Me.lbtype)
        Me.pnmain.Controls.Add(Me.pnlives)
        Me.pnmain.Controls.Add(Me.Label1)
        Me.pnmain.Controls.Add(Me.cbotype)
        Me.pnmain.Controls.Add(Me.pnguesses)
        Me.pnmain.Controls.Add(Me.CheckBox1)
        Me.pnmain.Location = New System.Drawing.Point(0, 0)
        Me.pnmain.Name = "pnmain"
        Me.pnmain.Size = New System.Drawing.Size(627, 476)
        '
        'pnwordtry
        '
        Me.pnwordtry.BackColor = System.Drawing.Color.Black
        Me.pnwordtry.Controls.Add(Me.pnword)
        Me.pnwordtry.Controls.Add(Me.backpanel)
        Me.pnwordtry.Location = New System.Drawing.Point(0, 24)
        Me.pnwordtry.Name = "pnwordtry"
        Me.pnwordtry.Size = New System.Drawing.Size(240, 36)
        '
        'pnback
        '
        Me.pnback.BackColor = System.Drawing.Color.CornflowerBlue
        Me.pnback.Controls.Add(Me.pnmain)
        Me.pnback.Location = New System.Drawing.Point(0, 0)
        Me.pnback.Name = "pnback"
        Me.pnback.Size = New System.Drawing.Size(239, 180)
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.CornflowerBlue
        Me.ClientSize = New System.Drawing.Size(251, 169)
        Me.Controls.Add(Me.pnback)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.mainMenu1
        Me.Name = "Form1"
        Me.Text = "IxvoTix"
        Me.pnguesses.ResumeLayout(False)
        Me.pnword.ResumeLayout(False)
        Me.pnlives.ResumeLayout(False)
        Me.pnmain.ResumeLayout(False)
        Me.pnwordtry.ResumeLayout(False)
        Me.pnback.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents la As System.Windows.Forms.Button
    Friend WithEvents lb As System.Windows.Forms.Button
    Friend WithEvents lc As System.Windows.Forms.Button
    Friend WithEvents ld As System.Windows.Forms.Button
    Friend WithEvents le As System.Windows.Forms.Button
    Friend WithEvents lf As System.Windows.Forms.Button
    Friend WithEvents lh As System.Windows.Forms.Button
    Friend WithEvents lg As System.Windows.Forms.Button
    Friend WithEvents li As System.Windows.Forms.Button
    Friend WithEvents lj As System.Windows.Forms.Button
    Friend WithEvents lk As System.Windows.Forms.Button
    Friend WithEvents ll As System.Windows.Forms.Button
    Friend WithEvents lm As System.Windows.Forms.Button
    Friend WithEvents ln As System.Windows.Forms.Button
    Friend WithEvents lp As System.Windows.Forms.Button
    Friend WithEvents lo As System.Windows.Forms.Button
    Friend WithEvents lq As System.Windows.Forms.Button
    Friend WithEvents lr As System.Windows.Forms.Button
    Friend WithEvents ls As System.Windows.Forms.Button
    Friend WithEvents lt As System.Windows.Forms.Button
    Friend WithEvents lu As System.Windows.Forms.Button
    Friend WithEvents lv As System.Windows.Forms.Button
    Friend WithEvents lx As System.Windows.Forms.Button
    Friend WithEvents lw As System.Windows.Forms.Button
    Friend WithEvents ly As System.Windows.Forms.Button
    Friend WithEvents lz As System.Windows.Forms.Button
    Friend WithEvents backpanel As System.Windows.Forms.PictureBox
    Friend WithEvents pnguesses As System.Windows.Forms.Panel
    Friend WithEvents pnword As System.Windows.Forms.Panel
    Friend WithEvents l7 As System.Windows.Forms.Label
    Friend WithEvents l1 As System.Windows.Forms.Label
    Friend WithEvents l15 As System.Windows.Forms.Label
    Friend WithEvents l2 As System.Windows.Forms.Label
    Friend WithEvents l8 As System.Windows.Forms.Label
    Friend WithEvents l9 As System.Windows.Forms.Label
    Friend WithEvents l12 As System.Windows.Forms.Label
    Friend WithEvents l5 As System.Windows.Forms.Label
    Friend WithEvents l10 As System.Windows.Forms.Label
    Friend WithEvents l14 As System.Windows.Forms.Label
    Friend WithEvents l3 As System.Windows.Forms.Label
    Friend WithEvents l4 As System.Windows.Forms.Label
    Friend WithEvents l13 As System.Windows.Forms.Label
    Friend WithEvents l11 As System.Windows.Forms.Label
    Friend WithEvents l6 As System.Windows.Forms.Label
    Friend WithEvents pnlives As System.Windows.Forms.Panel
    Friend WithEvents lbtype As System.Windows.Forms.Label
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents cbotype As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents mncat As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents pnmain As System.Windows.Forms.Panel
    Friend WithEvents pnwordtry As System.Windows.Forms.Panel
    Friend WithEvents t6 As System.Windows.Forms.Panel
    Friend WithEvents t4 As System.Windows.Forms.Panel
    Friend WithEvents t2 As System.Windows.Forms.Panel
    Friend WithEvents t5 As System.Windows.Forms.Panel
    Friend WithEvents t3 As System.Windows.Forms.Panel
    Friend WithEvents t1 As System.Windows.Forms.Panel
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents pnback As System.Windows.Forms.Panel
    Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem

End Class
