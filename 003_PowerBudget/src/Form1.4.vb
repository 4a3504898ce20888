Option Explicit On 
Imports System.data.oledb
Imports System.Windows.Forms
Imports System.Drawing
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim lvitmdisplay As System.Windows.Forms.ListViewItem
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        lvitmdisplay = New System.Windows.Forms.ListViewItem
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.mnleftbutton = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MenuItem12 = New System.Windows.Forms.MenuItem
        Me.MenuItem11 = New System.Windows.Forms.MenuItem
        Me.MenuItem18 = New System.Windows.Forms.MenuItem
        Me.mnreg = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.MenuItem25 = New System.Windows.Forms.MenuItem
        Me.MenuItem19 = New System.Windows.Forms.MenuItem
        Me.MenuItem8 = New System.Windows.Forms.MenuItem
        Me.mncalendar = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.mnbills = New System.Windows.Forms.MenuItem
        Me.mnincome = New System.Windows.Forms.MenuItem
        Me.mnshopping = New System.Windows.Forms.MenuItem
        Me.MenuItem17 = New System.Windows.Forms.MenuItem
        Me.mnfilter = New System.Windows.Forms.MenuItem
        Me.mnfiltercategory = New System.Windows.Forms.MenuItem
        Me.mnfilteraccount = New System.Windows.Forms.MenuItem
        Me.mnfilteritemsfor = New System.Windows.Forms.MenuItem
        Me.mnfilterstore = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.mnfilteroff = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.MenuItem13 = New System.Windows.Forms.MenuItem
        Me.mnnewexpense = New System.Windows.Forms.MenuItem
        Me.mnnewincome = New System.Windows.Forms.MenuItem
        Me.mnnewshop = New System.Windows.Forms.MenuItem
        Me.MenuItem7 = New System.Windows.Forms.MenuItem
        Me.cmeditbill = New System.Windows.Forms.ContextMenu
        Me.cmnedit = New System.Windows.Forms.MenuItem
        Me.cxmndelete = New System.Windows.Forms.MenuItem
        Me.pnoverview = New System.Windows.Forms.Panel
        Me.pncenter = New System.Windows.Forms.Panel
        Me.pnbot = New System.Windows.Forms.Panel
        Me.lbexp = New System.Windows.Forms.Label
        Me.pbexpenses = New System.Windows.Forms.PictureBox
        Me.lbinc = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.pbincome = New System.Windows.Forms.PictureBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.lbov = New System.Windows.Forms.Label
        Me.lbtotalincome = New System.Windows.Forms.Label
        Me.lbamountleft = New System.Windows.Forms.Label
        Me.lbtotalexpenses = New System.Windows.Forms.Label
        Me.ImageList1 = New System.Windows.Forms.ImageList
        Me.Timer1 = New System.Windows.Forms.Timer
        Me.pndatagrid = New System.Windows.Forms.Panel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.pbfilterclose = New System.Windows.Forms.PictureBox
        Me.cbofilterstring = New System.Windows.Forms.ComboBox
        Me.pbheaderr = New System.Windows.Forms.PictureBox
        Me.lvincbils = New System.Windows.Forms.ListView
        Me.itmicon = New System.Windows.Forms.ColumnHeader
        Me.itmname = New System.Windows.Forms.ColumnHeader
        Me.itmamount = New System.Windows.Forms.ColumnHeader
        Me.itmaccount = New System.Windows.Forms.ColumnHeader
        Me.itmmethod = New System.Windows.Forms.ColumnHeader
        Me.itmpattern = New System.Windows.Forms.ColumnHeader
        Me.itmcategory = New System.Windows.Forms.ColumnHeader
        Me.itmstartdate = New System.Windows.Forms.ColumnHeader
        Me.itmamt = New System.Windows.Forms.ColumnHeader
        Me.itmnotes = New System.Windows.Forms.ColumnHeader
        Me.lvdisplay = New System.Windows.Forms.ListView
        Me.cmbought = New System.Windows.Forms.ColumnHeader
        Me.cmitm = New System.Windows.Forms.ColumnHeader
        Me.cmquantity = New System.Windows.Forms.ColumnHeader
        Me.cmtotalcost = New System.Windows.Forms.ColumnHeader
        Me.cmstore = New System.Windows.Forms.ColumnHeader
        Me.cmcategory = New System.Windows.Forms.ColumnHeader
        Me.cmitemfor = New System.Windows.Forms.ColumnHeader
        Me.cmcost = New System.Windows.Forms.ColumnHeader
        Me.cmnotes = New System.Windows.Forms.ColumnHeader
        Me.cmeditshop = New System.Windows.Forms.ContextMenu
        Me.mntogglebought = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.mneditshop = New System.Windows.Forms.MenuItem
        Me.mndeleteshop = New System.Windows.Forms.MenuItem
        Me.MenuItem14 = New System.Windows.Forms.MenuItem
        Me.mnshopcheckall = New System.Windows.Forms.MenuItem
        Me.mnshopuncheckall = New System.Windows.Forms.MenuItem
        Me.MenuItem9 = New System.Windows.Forms.MenuItem
        Me.mnshopdelcheck = New System.Windows.Forms.MenuItem
        Me.shoppingstyle = New System.Windows.Forms.DataGridTableStyle
        Me.IncomeTableStyle = New System.Windows.Forms.DataGridTableStyle
        Me.billsStyle = New System.Windows.Forms.DataGridTableStyle
        Me.sb1 = New System.Windows.Forms.StatusBar
        Me.BillsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Ds = New Power_Budget.ds
        Me.IncomeBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ShoppingBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.calBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.dscal = New System.Data.DataSet
        Me.dcdate = New System.Data.DataColumn
        Me.DataColumn2 = New System.Data.DataColumn
        Me.DataColumn3 = New System.Data.DataColumn
        Me.DataColumn4 = New System.Data.DataColumn
        Me.DataColumn5 = New System.Data.DataColumn
        Me.DataColumn7 = New System.Data.DataColumn
        Me.tblcalendar = New System.Data.DataTable
        Me.DataColumn1 = New System.Data.DataColumn
        Me.Itemname = New System.Data.DataColumn
        Me.DataColumn8 = New System.Data.DataColumn
        Me.DataColumn6 = New System.Data.DataColumn
        Me.DataColumn9 = New System.Data.DataColumn
        Me.DataColumn10 = New System.Data.DataColumn
        Me.pnoverview.SuspendLayout()
        Me.pncenter.SuspendLayout()
        Me.pndatagrid.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.BillsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ds, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IncomeBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ShoppingBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dscal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblcalendar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.Add(Me.mnleftbutton)
        Me.MainMenu1.MenuItems.Add(Me.MenuItem2)
        '
        'mnleftbutton
        '
        Me.mnleftbutton.Text = ""
        '
        'MenuItem2
        '
        Me.MenuItem2.MenuItems.Add(Me.MenuItem12)
        Me.MenuItem2.MenuItems.Add(Me.MenuItem11)
        Me.MenuItem2.MenuItems.Add(Me.MenuItem18)
        Me.MenuItem2.MenuItems.Add(Me.mnreg)
        Me.MenuItem2.MenuItems.Add(Me.MenuItem6)
        Me.MenuItem2.MenuItems.Add(Me.MenuItem25)
        Me.MenuItem2.MenuItems.Add(Me.MenuItem19)
        Me.MenuItem2.MenuItems.Add(Me.MenuItem8)
        Me.MenuItem2.MenuItems.Add(Me.mncalendar)
        Me.MenuItem2.MenuItems.Add(Me.MenuItem4)
        Me.MenuItem2.MenuItems.Add(Me.mnbills)
        Me.MenuItem2.MenuItems.Add(Me.mnincome)
        Me.MenuItem2.MenuItems.Add(Me.mnshopping)
        Me.MenuItem2.MenuItems.Add(Me.MenuItem17)
        Me.MenuItem2.MenuItems.Add(Me.mnfilter)
        Me.MenuItem2.MenuItems.Add(Me.MenuItem3)
        Me.MenuItem2.MenuItems.Add(Me.MenuItem13)
        Me.MenuItem2.MenuItems.Add(Me.MenuItem7)
        Me.MenuItem2.Text = "Menu"
        '
        'MenuItem12
        '
        Me.MenuItem12.Text = "Quit"
        '
        'MenuItem11
        '
        Me.MenuItem11.Text = "-"
        '
        'MenuItem18
        '
        Me.MenuItem18.Text = "Settings"
        '
        'mnreg
        '
        Me.mnreg.Text = "Register"
        '
        'MenuItem6
        '
        Me.MenuItem6.Text = "-"
        '
        'MenuItem25
        '
        Me.MenuItem25.Text = "Profiles"
        '
        'MenuItem19
        '
        Me.MenuItem19.Text = "-"
        '
        'MenuItem8
        '
        Me.MenuItem8.Text = "Show Charts"
        '
        'mncalendar
        '
        Me.mncalendar.Text = "Show Calendar"
        '
        'MenuItem4
        '
        Me.MenuItem4.Text = "-"
        '
        'mnbills
        '
        Me.mnbills.Checked = True
        Me.mnbills.Text = "Expenses"
        '
        'mnincome
        '
        Me.mnincome.Text = "Income"
        '
        'mnshopping
        '
        Me.mnshopping.Text = "Shopping"
        '
        'MenuItem17
        '
        Me.MenuItem17.Text = "-"
        '
        'mnfilter
        '
        Me.mnfilter.MenuItems.Add(Me.mnfiltercategory)
        Me.mnfilter.MenuItems.Add(Me.mnfilteraccount)
        Me.mnfilter.MenuItems.Add(Me.mnfilteritemsfor)
        Me.mnfilter.MenuItems.Add(Me.mnfilterstore)
        Me.mnfilter.MenuItems.Add(Me.MenuItem1)
        Me.mnfilter.MenuItems.Add(Me.mnfilteroff)
        Me.mnfilter.Text = "Filter"
        '
        'mnfiltercategory
        '
        Me.mnfiltercategory.Text = "Category"
        '
        'mnfilteraccount
        '
        Me.mnfilteraccount.Text = "Account"
        '
        'mnfilteritemsfor
        '
        Me.mnfilteritemsfor.Text = "Items For"
        '
        'mnfilterstore
        '
        Me.mnfilterstore.Text = "Store"
        '
        'MenuItem1
        '
        Me.MenuItem1.Text = "-"
        '
        'mnfilteroff
        '
        Me.mnfilteroff.Enabled = False
        Me.mnfilteroff.Text = "Filter Off"
        '
        'MenuItem3
        '
        Me.MenuItem3.Text = "-"
        '
        'MenuItem13
        '
        Me.MenuItem13.MenuItems.Add(Me.mnnewexpense)
        Me.MenuItem13.MenuItems.Add(Me.mnnewincome)
        Me.MenuItem13.MenuItems.Add(Me.mnnewshop)
        Me.MenuItem13.Text = "Create New"
        '
        'mnnewexpense
        '
        Me.mnnewexpense.Text = "Expense Item"
        '
        'mnnewincome
        '
        Me.mnnewincome.Text = "Income Item"
        '
        'mnnewshop
        '
        Me.mnnewshop.Text = "Shopping Item"
        '
        'MenuItem7
        '
        Me.MenuItem7.Text = "Overview"
        '
        'cmeditbill
        '
        Me.cmeditbill.MenuItems.Add(Me.cmnedit)
        Me.cmeditbill.MenuItems.Add(Me.cxmndelete)
        '
        'cmnedit
        '
        Me.cmnedit.Text = "Edit Item"
        '
        'cxmndelete
        '
        Me.cxmndelete.Text = "Delete"
        '
        'pnoverview
        '
        Me.pnoverview.Controls.Add(Me.pncenter)
        Me.pnoverview.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnoverview.Location = New System.Drawing.Point(0, 0)
        Me.pnoverview.Name = "pnoverview"
        Me.pnoverview.Size = New System.Drawing.Size(240, 246)
        '
        'pncenter
        '
        Me.pncenter.Controls.Add(Me.pnbot)
        Me.pncenter.Controls.Add(Me.lbexp)
        Me.pncenter.Controls.Add(Me.pbexpenses)
        Me.pncenter.Controls.Add(Me.lbinc)
        Me.pncenter.Controls.Add(Me.Label9)
        Me.pncenter.Controls.Add(Me.Label10)
        Me.pncenter.Controls.Add(Me.pbincome)
        Me.pncenter.Controls.Add(Me.Label11)
        Me.pncenter.Controls.Add(Me.lbov)
        Me.pncenter.Controls.Add(Me.lbtotalincome)
        Me.pncenter.Controls.Add(Me.lbamountleft)
        Me.pncenter.Controls.Add(Me.lbtotalexpenses)
        Me.pncenter.Location = New System.Drawing.Point(3, 0)
        Me.pncenter.Name = "pncenter"
        Me.pncenter.Size = New System.Drawing.Size(234, 240)
        '
        'pnbot
        '
        Me.pnbot.BackColor = System.Drawing.Color.DimGray
        Me.pnbot.Location = New System.Drawing.Point(23, 199)
        Me.pnbot.Name = "pnbot"
        Me.pnbot.Size = New System.Drawing.Size(188, 2)
        '
        'lbexp
        '
        Me.lbexp.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lbexp.Location = New System.Drawing.Point(119, 201)
        Me.lbexp.Name = "lbexp"
        Me.lbexp.Size = New System.Drawing.Size(99, 20)
        Me.lbexp.Text = "Expenses"
        Me.lbexp.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'pbexpenses
        '
        Me.pbexpenses.BackColor = System.Drawing.Color.Red
        Me.pbexpenses.Image = CType(resources.GetObject("pbexpenses.Image"), System.Drawing.Image)
        Me.pbexpenses.Location = New System.Drawing.Point(129, 112)
        Me.pbexpenses.Name = "pbexpenses"
        Me.pbexpenses.Size = New System.Drawing.Size(78, 87)
        Me.pbexpenses.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'lbinc
        '
        Me.lbinc.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lbinc.Location = New System.Drawing.Point(16, 202)
        Me.lbinc.Name = "lbinc"
        Me.lbinc.Size = New System.Drawing.Size(99, 20)
        Me.lbinc.Text = "Income"
        Me.lbinc.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(14, 42)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(93, 20)
        Me.Label9.Text = "Total Income:"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(14, 63)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(93, 20)
        Me.Label10.Text = "Total Expenses:"
        '
        'pbincome
        '
        Me.pbincome.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pbincome.Image = CType(resources.GetObject("pbincome.Image"), System.Drawing.Image)
        Me.pbincome.Location = New System.Drawing.Point(26, 112)
        Me.pbincome.Name = "pbincome"
        Me.pbincome.Size = New System.Drawing.Size(78, 87)
        Me.pbincome.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(14, 85)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(93, 20)
        Me.Label11.Text = "Amount Left:"
        '
        'lbov
        '
        Me.lbov.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lbov.Location = New System.Drawing.Point(3, 12)
        Me.lbov.Name = "lbov"
        Me.lbov.Size = New System.Drawing.Size(228, 20)
        Me.lbov.Text = "Monthly Overview"
        Me.lbov.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbtotalincome
        '
        Me.lbtotalincome.Location = New System.Drawing.Point(108, 42)
        Me.lbtotalincome.Name = "lbtotalincome"
        Me.lbtotalincome.Size = New System.Drawing.Size(113, 20)
        Me.lbtotalincome.Text = "0.00"
        '
        'lbamountleft
        '
        Me.lbamountleft.Location = New System.Drawing.Point(108, 85)
        Me.lbamountleft.Name = "lbamountleft"
        Me.lbamountleft.Size = New System.Drawing.Size(113, 20)
        Me.lbamountleft.Text = "0.00"
        '
        'lbtotalexpenses
        '
        Me.lbtotalexpenses.Location = New System.Drawing.Point(108, 63)
        Me.lbtotalexpenses.Name = "lbtotalexpenses"
        Me.lbtotalexpenses.Size = New System.Drawing.Size(113, 20)
        Me.lbtotalexpenses.Text = "0.00"
        '
        'ImageList1
        '
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 17)
        Me.ImageList1.Images.Clear()
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource1"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource2"), System.Drawing.Image))
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 10000
        '
        'pndatagrid
        '
        Me.pndatagrid.BackColor = System.Drawing.SystemColors.Highlight
        Me.pndatagrid.Controls.Add(Me.Panel1)
        Me.pndatagrid.Controls.Add(Me.lvincbils)
        Me.pndatagrid.Controls.Add(Me.lvdisplay)
        Me.pndatagrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pndatagrid.Location = New System.Drawing.Point(0, 0)
        Me.pndatagrid.Name = "pndatagrid"
        Me.pndatagrid.Size = New System.Drawing.Size(240, 246)
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.MenuText
        Me.Panel1.Controls.Add(Me.pbfilterclose)
        Me.Panel1.Controls.Add(Me.cbofilterstring)
        Me.Panel1.Controls.Add(Me.pbheaderr)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(240, 25)
        '
        'pbfilterclose
        '
        Me.pbfilterclose.Image = CType(resources.GetObject("pbfilterclose.Image"), System.Drawing.Image)
        Me.pbfilterclose.Location = New System.Drawing.Point(218, 4)
        Me.pbfilterclose.Name = "pbfilterclose"
        Me.pbfilterclose.Size = New System.Drawing.Size(18, 16)
        Me.pbfilterclose.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbfilterclose.Visible = False
        '
        'cbofilterstring
        '
        Me.cbofilterstring.Location = New System.Drawing.Point(85, 2)
        Me.cbofilterstring.Name = "cbofilterstring"
        Me.cbofilterstring.Size = New System.Drawing.Size(130, 22)
        Me.cbofilterstring.TabIndex = 2
        '
        'pbheaderr
        '
        Me.pbheaderr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pbheaderr.Image = CType(resources.GetObject("pbheaderr.Image"), System.Drawing.Image)
        Me.pbheaderr.Location = New System.Drawing.Point(0, 0)
        Me.pbheaderr.Name = "pbheaderr"
        Me.pbheaderr.Size = New System.Drawing.Size(240, 25)
        Me.pbheaderr.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'lvincbils
        '
        Me.lvincbils.Columns.Add(Me.itmicon)
        Me.lvincbils.Columns.Add(Me.itmname)
        Me.lvincbils.Columns.Add(Me.itmamount)
        Me.lvincbils.Columns.Add(Me.itmaccount)
        Me.lvincbils.Columns.Add(Me.itmmethod)
        Me.lvincbils.Columns.Add(Me.itmpattern)
        Me.lvincbils.Columns.Add(Me.itmcategory)
        Me.lvincbils.Columns.Add(Me.itmstartdate)
        Me.lvincbils.Columns.Add(Me.itmamt)
        Me.lvincbils.Columns.Add(Me.itmnotes)
        Me.lvincbils.ContextMenu = Me.cmeditbill
        Me.lvincbils.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.lvincbils.FullRowSelect = True
        Me.lvincbils.Location = New System.Drawing.Point(0, 34)
        Me.lvincbils.Name = "lvincbils"
        Me.lvincbils.Size = New System.Drawing.Size(240, 234)
        Me.lvincbils.SmallImageList = Me.ImageList1
        Me.lvincbils.TabIndex = 3
        Me.lvincbils.View = System.Windows.Forms.View.Details
        '
        'itmicon
        '
        Me.itmicon.Text = ""
        Me.itmicon.Width = 22
        '
        'itmname
        '
        Me.itmname.Text = "Name"
        Me.itmname.Width = 115
        '
        'itmamount
        '
        Me.itmamount.Text = "Monthly"
        Me.itmamount.Width = 102
        '
        'itmaccount
        '
        Me.itmaccount.Text = "Account"
        Me.itmaccount.Width = 84
        '
        'itmmethod
        '
        Me.itmmethod.Text = "Method"
        Me.itmmethod.Width = 60
        '
        'itmpattern
        '
        Me.itmpattern.Text = "Pattern"
        Me.itmpattern.Width = 60
        '
        'itmcategory
        '
        Me.itmcategory.Text = "Category"
        Me.itmcategory.Width = 80
        '
        'itmstartdate
        '
        Me.itmstartdate.Text = "Start Date"
        Me.itmstartdate.Width = 80
        '
        'itmamt
        '
        Me.itmamt.Text = "Amount"
        Me.itmamt.Width = 60
        '
        'itmnotes
        '
        Me.itmnotes.Text = "Notes"
        Me.itmnotes.Width = 100
        '
        'lvdisplay
        '
        Me.lvdisplay.CheckBoxes = True
        Me.lvdisplay.Columns.Add(Me.cmbought)
        Me.lvdisplay.Columns.Add(Me.cmitm)
        Me.lvdisplay.Columns.Add(Me.cmquantity)
        Me.lvdisplay.Columns.Add(Me.cmtotalcost)
        Me.lvdisplay.Columns.Add(Me.cmstore)
        Me.lvdisplay.Columns.Add(Me.cmcategory)
        Me.lvdisplay.Columns.Add(Me.cmitemfor)
        Me.lvdisplay.Columns.Add(Me.cmcost)
        Me.lvdisplay.Columns.Add(Me.cmnotes)
        Me.lvdisplay.ContextMenu = Me.cmeditshop
        Me.lvdisplay.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.lvdisplay.FullRowSelect = True
        lvitmdisplay.ForeColor = System.Drawing.Color.LightGray
        lvitmdisplay.Text = "test"
        lvitmdisplay.SubItems.Add("tesdt")
        Me.lvdisplay.Items.Add(lvitmdisplay)
        Me.lvdisplay.Location = New System.Drawing.Point(0, 34)
        Me.lvdisplay.Name = "lvdisplay"
        Me.lvdisplay.Size = New System.Drawing.Size(240, 234)
        Me.lvdisplay.SmallImageList = Me.ImageList1
        Me.lvdisplay.TabIndex = 2
        Me.lvdisplay.View = System.Windows.Forms.View.Details
        '
        'cmbought
        '
        Me.cmbought.Text = ""
        Me.cmbought.Width = 39
        '
        'cmitm
        '
        Me.cmitm.Text = "Item"
        Me.cmitm.Width = 79
        '
        'cmquantity
        '
        Me.cmquantity.Text = "Quan"
        Me.cmquantity.Width = 41
        '
        'cmtotalcost
        '
        Me.cmtotalcost.Text = "Total Cost"
        Me.cmtotalcost.Width = 71
        '
        'cmstore
        '
        Me.cmstore.Text = "Store"
        Me.cmstore.Width = 60
        '
        'cmcategory
        '
        Me.cmcategory.Text = "Category"
        Me.cmcategory.Width = 60
        '
        'cmitemfor
        '
        Me.cmitemfor.Text = "Item For"
        Me.cmitemfor.Width = 60
        '
        'cmcost
        '
        Me.cmcost.Text = "Cost"
        Me.cmcost.Width = 60
        '
        'cmnotes
        '
        Me.cmnotes.Text = "Notes"
        Me.cmnotes.Width = 60
        '
        'cmeditshop
        '
        Me.cmeditshop.MenuItems.Add(Me.mntogglebought)
        Me.cmeditshop.MenuItems.Add(Me.MenuItem5)
        Me.cmeditshop.MenuItems.Add(Me.mneditshop)
        Me.cmeditshop.MenuItems.Add(Me.mndeleteshop)
        Me.cmeditshop.MenuItems.Add(Me.MenuItem14)
        Me.cmeditshop.MenuItems.Add(Me.mnshopcheckall)
        Me.cmeditshop.MenuItems.Add(Me.mnshopuncheckall)
        Me.cmeditshop.MenuItems.Add(Me.MenuItem9)
        Me.cmeditshop.MenuItems.Add(Me.mnshopdelcheck)
        '
        'mntogglebought
        '
        Me.mntogglebought.Text = "Set Bought"
        '
        'MenuItem5
        '
        Me.MenuItem5.Text = "-"
        '
        'mneditshop
        '
        Me.mneditshop.Text = "Edit Item"
        '
        'mndeleteshop
        '
        Me.mndeleteshop.Text = "Delete Item"
        '
        'MenuItem14
        '
        Me.MenuItem14.Text = "-"
        '
        'mnshopcheckall
        '
        Me.mnshopcheckall.Text = "Check all items"
        '
        'mnshopuncheckall
        '
        Me.mnshopuncheckall.Text = "Uncheck all Items"
        '
        'MenuItem9
        '
        Me.MenuItem9.Text = "-"
        '
        'mnshopdelcheck
        '
        Me.mnshopdelcheck.Text = "Delete Checked items"
        '
        'shoppingstyle
        '
        Me.shoppingstyle.MappingName = "Shopping"
        '
        'sb1
        '
        Me.sb1.Location = New System.Drawing.Point(0, 246)
        Me.sb1.Name = "sb1"
        Me.sb1.Size = New System.Drawing.Size(240, 22)
        '
        'BillsBindingSource
        '
        Me.BillsBindingSource.DataMember = "Bills"
        Me.BillsBindingSource.DataSource = Me.Ds
        '
        'Ds
        '
        Me.Ds.DataSetName = "ds"
        Me.Ds.Prefix = ""
        Me.Ds.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'IncomeBindingSource
        '
        Me.IncomeBindingSource.DataMember = "Income"
        Me.IncomeBindingSource.DataSource = Me.Ds
        '
        'ShoppingBindingSource
        '
        Me.ShoppingBindingSource.DataMember = "Shopping"
        Me.ShoppingBindingSource.DataSource = Me.Ds
        '
        'calBindingSource
        '
        Me.calBindingSource.DataMember = "tblcalendar"
        Me.calBindingSource.DataSource = Me.dscal
        '
        'dscal
        '
        Me.dscal.DataSetName = "dscal"
        Me.dscal.Namespace = ""
        Me.dscal.Prefix = ""
        Me.dscal.Tables.AddRange(New System.Data.DataTable() {Me.tblcalendar})
        Me.dscal.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'dcdate
        '
        Me.dcdate.ColumnMapping = System.Data.MappingType.Element
        Me.dcdate.ColumnName = "Date"
        Me.dcdate.DataType = GetType(Date)
        Me.dcdate.DateTimeMode = System.Data.DataSetDateTime.UnspecifiedLocal
        Me.dcdate.Expression = ""
        Me.dcdate.Prefix = ""
        '
        'DataColumn2
        '
        Me.DataColumn2.ColumnMapping = System.Data.MappingType.Element
        Me.DataColumn2.ColumnName = "Itemname"
        Me.DataColumn2.DataType = GetType(String)
        Me.DataColumn2.Expression = ""
        Me.DataColumn2.Prefix = ""
        '
        'DataColumn3
        '
        Me.DataColumn3.ColumnMapping = System.Data.MappingType.Element
        Me.DataColumn3.ColumnName = "Amount"
        Me.DataColumn3.DataType = GetType(Decimal)
        Me.DataColumn3.Expression = ""
        Me.DataColumn3.Prefix = ""
        '
        'DataColumn4
        '
        Me.DataColumn4.ColumnMapping = System.Data.MappingType.Element
        Me.DataColumn4.ColumnName = "Isincome"
        Me.DataColumn4.DataType = GetType(Boolean)
        Me.DataColumn4.Expression = ""
        Me.DataColumn4.Prefix = ""
        '
        'DataColumn5
        '
        Me.DataColumn5.Caption = "Account"
        Me.DataColumn5.ColumnMapping = System.Data.MappingType.Element
        Me.DataColumn5.ColumnName = "Account"
        Me.DataColumn5.DataType = GetType(String)
        Me.DataColumn5.Expression = ""
        Me.DataColumn5.Prefix = ""
        '
        'DataColumn7
        '
        Me.DataColumn7.ColumnMapping = System.Data.MappingType.Element
        Me.DataColumn7.ColumnName = "itmid"
        Me.DataColumn7.DataType = GetType(Long)
        Me.DataColumn7.Expression = ""
        Me.DataColumn7.Prefix = ""
        '
        'tblcalendar
        '
        Me.tblcalendar.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.Itemname, Me.DataColumn8, Me.DataColumn6, Me.DataColumn9, Me.DataColumn10})
        Me.tblcalendar.DisplayExpression = ""
        Me.tblcalendar.Prefix = ""
        Me.tblcalendar.TableName = "tblcalendar"
        '
        'DataColumn1
        '
        Me.DataColumn1.ColumnMapping = System.Data.MappingType.Element
        Me.DataColumn1.ColumnName = "Date"
        Me.DataColumn1.DataType = GetType(Date)
        Me.DataColumn1.DateTimeMode = System.Data.DataSetDateTime.UnspecifiedLocal
        Me.DataColumn1.Expression = ""
        Me.DataColumn1.Prefix = ""
        '
        'Itemname
        '
        Me.Itemname.ColumnMapping = System.Data.MappingType.Element
        Me.Itemname.ColumnName = "Itemname"
        Me.Itemname.DataType = GetType(String)
        Me.Itemname.Expression = ""
        Me.Itemname.Prefix = ""
        '
        'DataColumn8
        '
        Me.DataColumn8.ColumnMapping = System.Data.MappingType.Element
        Me.DataColumn8.ColumnName = "Amount"
        Me.DataColumn8.DataType = GetType(Decimal)
        Me.DataColumn8.Expression = ""
        Me.DataColumn8.Prefix = ""
        '
        'DataColumn6
        '
        Me.DataColumn6.ColumnMapping = System.Data.MappingType.Element
        Me.DataColumn6.ColumnName = "Isincome"
        Me.DataColumn6.DataType = GetType(Boolean)
        Me.DataColumn6.Expression = ""
        Me.DataColumn6.Prefix = ""
        '
        'DataColumn9
        '
        Me.DataColumn9.ColumnMapping = System.Data.MappingType.Element
        Me.DataColumn9.ColumnName = "Account"
        Me.DataColumn9.DataType = GetType(String)
        Me.DataColumn9.Expression = ""
        Me.DataColumn9.Prefix = ""
        '
        'DataColumn10
        '
        Me.DataColumn10.ColumnMapping = System.Data.MappingType.Element
        Me.DataColumn10.ColumnName = "itmid"
        Me.DataColumn10.DataType = GetType(Long)
        Me.DataColumn10.Expression = ""
        Me.DataColumn10.Prefix = ""
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.pndatagrid)
        Me.Controls.Add(Me.pnoverview)
        Me.Controls.Add(Me.sb1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Menu = Me.MainMenu1
        Me.Name = "Form1"
        Me.Text = "Power Budget"
        Me.pnoverview.ResumeLayout(False)
        Me.pncenter.ResumeLayout(False)
        Me.pndatagrid.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.BillsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ds, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IncomeBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ShoppingBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dscal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblcalendar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region


End Class
