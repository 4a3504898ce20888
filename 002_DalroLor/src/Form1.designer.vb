Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Dim TreeNode1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Income vs Expenses", 3, 3)
        Dim TreeNode2 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Expenses by Account", 1, 1)
        Dim TreeNode3 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Expenses by Category", 1, 1)
        Dim TreeNode4 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("All Expenses", 1, 1)
        Dim TreeNode5 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Expenses", 4, 4, New System.Windows.Forms.TreeNode() {TreeNode2, TreeNode3, TreeNode4})
        Dim TreeNode6 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Income by Account", 0, 0)
        Dim TreeNode7 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Income by Category", 0, 0)
        Dim TreeNode8 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("All Income", 0, 0)
        Dim TreeNode9 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Income", 4, 4, New System.Windows.Forms.TreeNode() {TreeNode6, TreeNode7, TreeNode8})
        Dim TreeNode10 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Shopping Recipients", 2, 2)
        Dim TreeNode11 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Shopping Stores", 2, 2)
        Dim TreeNode12 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Shopping Categories", 2, 2)
        Dim TreeNode13 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Shopping Items", 2, 2)
        Dim TreeNode14 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Shopping", 4, 4, New System.Windows.Forms.TreeNode() {TreeNode10, TreeNode11, TreeNode12, TreeNode13})
        Me.BillsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Ds = New DalroLor.ds()
        Me.IncomeBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.mainsplitter = New System.Windows.Forms.SplitContainer()
        Me.filterstrip = New System.Windows.Forms.ToolStrip()
        Me.btnnew = New System.Windows.Forms.ToolStripButton()
        Me.btnedit = New System.Windows.Forms.ToolStripButton()
        Me.btndelete = New System.Windows.Forms.ToolStripButton()
        Me.btnfilter = New System.Windows.Forms.ToolStripButton()
        Me.pnaddbillitm = New System.Windows.Forms.Panel()
        Me.lbexpensenotetitle = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.btnsavebill = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lbbillfrequency = New System.Windows.Forms.Label()
        Me.lbbillamount = New System.Windows.Forms.Label()
        Me.lbbillcategory = New System.Windows.Forms.Label()
        Me.lbbillnd = New System.Windows.Forms.Label()
        Me.lbbillld = New System.Windows.Forms.Label()
        Me.lbbillname = New System.Windows.Forms.Label()
        Me.lbbillmethod = New System.Windows.Forms.Label()
        Me.lbbillaccount = New System.Windows.Forms.Label()
        Me.lbexpensenote = New System.Windows.Forms.Label()
        Me.lbladdnewitem = New System.Windows.Forms.Label()
        Me.pnaddincome = New System.Windows.Forms.Panel()
        Me.lbincomenotetitle = New System.Windows.Forms.Label()
        Me.btnnewincome = New System.Windows.Forms.Button()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lbincomemethod = New System.Windows.Forms.Label()
        Me.lbincomeaccount = New System.Windows.Forms.Label()
        Me.lbincomefrequency = New System.Windows.Forms.Label()
        Me.lbbincomeamount = New System.Windows.Forms.Label()
        Me.lbincomecategory = New System.Windows.Forms.Label()
        Me.lbincsd = New System.Windows.Forms.Label()
        Me.lbinced = New System.Windows.Forms.Label()
        Me.lbincomename = New System.Windows.Forms.Label()
        Me.lbincomenote = New System.Windows.Forms.Label()
        Me.pncalcontrol = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.tsaccounts = New System.Windows.Forms.ToolStrip()
        Me.tsaccheader = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStrip5 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel5 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsshowexpenses = New System.Windows.Forms.ToolStripButton()
        Me.tsshowincome = New System.Windows.Forms.ToolStripButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rbviewcalname = New System.Windows.Forms.RadioButton()
        Me.rbviewcalamount = New System.Windows.Forms.RadioButton()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.pnstart = New System.Windows.Forms.Panel()
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsnewprofile = New System.Windows.Forms.ToolStripButton()
        Me.tsopenprofile = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmonthoutlook = New System.Windows.Forms.ToolStripButton()
        Me.tsexpensebycategory = New System.Windows.Forms.ToolStripButton()
        Me.tsincomebycategory = New System.Windows.Forms.ToolStripButton()
        Me.tsshoppingbystory = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsnewexpense = New System.Windows.Forms.ToolStripButton()
        Me.tsnewincome = New System.Windows.Forms.ToolStripButton()
        Me.tsnewshopitm = New System.Windows.Forms.ToolStripButton()
        Me.pnreportbrowser = New System.Windows.Forms.Panel()
        Me.TreeView1 = New System.Windows.Forms.TreeView()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.pnaddshopitm = New System.Windows.Forms.Panel()
        Me.lbnotetotle = New System.Windows.Forms.Label()
        Me.btnaddshopitm = New System.Windows.Forms.Button()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.lbshitemfor = New System.Windows.Forms.Label()
        Me.ShoppingBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.lbshopcategory = New System.Windows.Forms.Label()
        Me.lbshopprice = New System.Windows.Forms.Label()
        Me.lbstorename = New System.Windows.Forms.Label()
        Me.lbshquantity = New System.Windows.Forms.Label()
        Me.lbshopitmname = New System.Windows.Forms.Label()
        Me.lbshopnotes = New System.Windows.Forms.Label()
        Me.dgbills = New System.Windows.Forms.DataGridView()
        Me.billsicon = New System.Windows.Forms.DataGridViewImageColumn()
        Me.billsname = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.billsamount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.billsaccount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.billsmethod = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.billspattern = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.billsmonthly = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.billscategory = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.billsstart = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.billsend = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.billsnotes = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.billslastupdated = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.billsadvancedpattern = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.billsid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.expensemenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.EditItemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteItemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.pnoverview = New System.Windows.Forms.Panel()
        Me.dgupcoming = New System.Windows.Forms.DataGridView()
        Me.DateDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemnameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IsincomeDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItmidDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.calBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.dscal = New System.Data.DataSet()
        Me.tblcalendar = New System.Data.DataTable()
        Me.dcdate = New System.Data.DataColumn()
        Me.DataColumn2 = New System.Data.DataColumn()
        Me.DataColumn3 = New System.Data.DataColumn()
        Me.DataColumn4 = New System.Data.DataColumn()
        Me.DataColumn5 = New System.Data.DataColumn()
        Me.DataColumn7 = New System.Data.DataColumn()
        Me.rbyear = New System.Windows.Forms.RadioButton()
        Me.rbmonth = New System.Windows.Forms.RadioButton()
        Me.rbweek = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lbexp = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.lbexpenseamount = New System.Windows.Forms.Label()
        Me.lbincomeamount = New System.Windows.Forms.Label()
        Me.lbleftover = New System.Windows.Forms.Label()
        Me.lbex = New System.Windows.Forms.Label()
        Me.lbin = New System.Windows.Forms.Label()
        Me.lbinc = New System.Windows.Forms.Label()
        Me.pbincome = New System.Windows.Forms.PictureBox()
        Me.pbexpenses = New System.Windows.Forms.PictureBox()
        Me.dgincome = New System.Windows.Forms.DataGridView()
        Me.imgincome = New System.Windows.Forms.DataGridViewImageColumn()
        Me.colincomename = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colincamount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colincomeaccount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colincomemethod = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colincomepatterb = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colincomemonthly = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colincomecategory = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colincomestartdate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colincomeenddate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colincomenotes = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colincomelastupdate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colincomeadvancedpattern = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colincomeid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.incomemmenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Pnbills = New System.Windows.Forms.Panel()
        Me.dgshopping = New System.Windows.Forms.DataGridView()
        Me.shopicon = New System.Windows.Forms.DataGridViewImageColumn()
        Me.shopbought = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.shopitm = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.shopquantity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.shopstore = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.shopitmcategory = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.shopprice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.shopitemfor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.shoptotalcost = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.shopnotes = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.shoplastupdated = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.shopitmid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.shopmenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.DeleteAllCheckedItemsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.calendarback = New System.Windows.Forms.TableLayoutPanel()
        Me.mon = New System.Windows.Forms.Label()
        Me.tues = New System.Windows.Forms.Label()
        Me.wed = New System.Windows.Forms.Label()
        Me.thur = New System.Windows.Forms.Label()
        Me.fri = New System.Windows.Forms.Label()
        Me.sat = New System.Windows.Forms.Label()
        Me.sun = New System.Windows.Forms.Label()
        Me.pnnoitems = New System.Windows.Forms.Panel()
        Me.btnnewitm = New System.Windows.Forms.Button()
        Me.lbnoitms = New System.Windows.Forms.Label()
        Me.pnreports = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.fb1 = New System.Windows.Forms.OpenFileDialog()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewCheckBoxColumn1 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewImageColumn1 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewCheckBoxColumn2 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnheader = New System.Windows.Forms.Panel()
        Me.btnfilteroff = New System.Windows.Forms.Button()
        Me.cbfiltertype = New System.Windows.Forms.ComboBox()
        Me.cbofilterstring = New System.Windows.Forms.ComboBox()
        Me.ToolStrip8 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel8 = New System.Windows.Forms.ToolStripLabel()
        Me.lbshowing = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel()
        Me.lbshowonly = New System.Windows.Forms.ToolStripButton()
        Me.lbcaldate = New System.Windows.Forms.ToolStripLabel()
        Me.calendarlink = New System.Windows.Forms.PictureBox()
        Me.btnsettings = New System.Windows.Forms.PictureBox()
        Me.overviewlink = New System.Windows.Forms.PictureBox()
        Me.expenseslink = New System.Windows.Forms.PictureBox()
        Me.reportslink = New System.Windows.Forms.PictureBox()
        Me.incomelink = New System.Windows.Forms.PictureBox()
        Me.syncbutton = New System.Windows.Forms.PictureBox()
        Me.shoppinglink = New System.Windows.Forms.PictureBox()
        Me.body = New System.Windows.Forms.SplitContainer()
        Me.statusbar = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.sb1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tsregistered = New System.Windows.Forms.ToolStripStatusLabel()
        Me.DataGridViewImageColumn2 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.DataGridViewImageColumn3 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.tt = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.cmshopcols = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmshicn = New System.Windows.Forms.ToolStripMenuItem()
        Me.BoughtToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ItemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.QuantityToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StoreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CategoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PriceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RecipientToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TotalCostToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NotesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.SizeToFitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FillToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.DefaultViewToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmbillcolums = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.IconToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExpeenseNameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AmountToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AccountToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MethodToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PatternToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MonthlyAmountToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CategoryToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.StartDateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NotesToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbillsizetofit = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbillfill = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.DefaultViewToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmincomecols = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.IconToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.IncomeNameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AmountToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AccountToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MethodToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PatternToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MonthlyAmountToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CategoryToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.StartDateToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.NotesToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsincomefit = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsincomefill = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.DefaultViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataGridViewImageColumn4 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.DataGridViewImageColumn5 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.DataGridViewImageColumn6 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        CType(Me.BillsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ds, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IncomeBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mainsplitter.Panel1.SuspendLayout()
        Me.mainsplitter.Panel2.SuspendLayout()
        Me.mainsplitter.SuspendLayout()
        Me.filterstrip.SuspendLayout()
        Me.pnaddbillitm.SuspendLayout()
        Me.pnaddincome.SuspendLayout()
        Me.pncalcontrol.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.tsaccounts.SuspendLayout()
        Me.ToolStrip5.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.pnstart.SuspendLayout()
        Me.ToolStrip3.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.pnreportbrowser.SuspendLayout()
        Me.pnaddshopitm.SuspendLayout()
        CType(Me.ShoppingBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgbills, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.expensemenu.SuspendLayout()
        Me.pnoverview.SuspendLayout()
        CType(Me.dgupcoming, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dscal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblcalendar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbincome, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbexpenses, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgincome, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.incomemmenu.SuspendLayout()
        CType(Me.dgshopping, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.shopmenu.SuspendLayout()
        Me.calendarback.SuspendLayout()
        Me.pnnoitems.SuspendLayout()
        Me.pnheader.SuspendLayout()
        Me.ToolStrip8.SuspendLayout()
        CType(Me.calendarlink, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnsettings, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.overviewlink, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.expenseslink, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.reportslink, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.incomelink, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.syncbutton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.shoppinglink, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.body.Panel1.SuspendLayout()
        Me.body.Panel2.SuspendLayout()
        Me.body.SuspendLayout()
        Me.statusbar.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmshopcols.SuspendLayout()
        Me.cmbillcolums.SuspendLayout()
        Me.cmincomecols.SuspendLayout()
        Me.SuspendLayout()
        '
        'BillsBindingSource
        '
        Me.BillsBindingSource.DataMember = "Bills"
        Me.BillsBindingSource.DataSource = Me.Ds
        '
        'Ds
        '
        Me.Ds.DataSetName = "ds"
        Me.Ds.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'IncomeBindingSource
        '
        Me.IncomeBindingSource.DataMember = "Income"
        Me.IncomeBindingSource.DataSource = Me.Ds
        '
        'mainsplitter
        '
        Me.mainsplitter.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.mainsplitter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.mainsplitter.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.mainsplitter.IsSplitterFixed = True
        Me.mainsplitter.Location = New System.Drawing.Point(0, 0)
        Me.mainsplitter.Margin = New System.Windows.Forms.Padding(0)
        Me.mainsplitter.Name = "mainsplitter"
        '
        'mainsplitter.Panel1
        '
        Me.mainsplitter.Panel1.AutoScroll = True
        Me.mainsplitter.Panel1.BackColor = System.Drawing.Color.SteelBlue
        Me.mainsplitter.Panel1.Controls.Add(Me.filterstrip)
        Me.mainsplitter.Panel1.Controls.Add(Me.pnstart)
        Me.mainsplitter.Panel1.Controls.Add(Me.pnreportbrowser)
        Me.mainsplitter.Panel1.Controls.Add(Me.pnaddshopitm)
        Me.mainsplitter.Panel1.Controls.Add(Me.pnaddbillitm)
        Me.mainsplitter.Panel1.Controls.Add(Me.pnaddincome)
        Me.mainsplitter.Panel1.Controls.Add(Me.pncalcontrol)
        '
        'mainsplitter.Panel2
        '
        Me.mainsplitter.Panel2.AutoScroll = True
        Me.mainsplitter.Panel2.BackColor = System.Drawing.Color.Lavender
        Me.mainsplitter.Panel2.Controls.Add(Me.dgbills)
        Me.mainsplitter.Panel2.Controls.Add(Me.pnoverview)
        Me.mainsplitter.Panel2.Controls.Add(Me.dgincome)
        Me.mainsplitter.Panel2.Controls.Add(Me.Pnbills)
        Me.mainsplitter.Panel2.Controls.Add(Me.dgshopping)
        Me.mainsplitter.Panel2.Controls.Add(Me.calendarback)
        Me.mainsplitter.Panel2.Controls.Add(Me.pnnoitems)
        Me.mainsplitter.Panel2.Controls.Add(Me.pnreports)
        Me.mainsplitter.Size = New System.Drawing.Size(882, 430)
        Me.mainsplitter.SplitterDistance = 184
        Me.mainsplitter.SplitterWidth = 1
        Me.mainsplitter.TabIndex = 14
        '
        'filterstrip
        '
        Me.filterstrip.BackColor = System.Drawing.Color.LightSteelBlue
        Me.filterstrip.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.filterstrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.filterstrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnnew, Me.btnedit, Me.btndelete, Me.btnfilter})
        Me.filterstrip.Location = New System.Drawing.Point(0, 0)
        Me.filterstrip.Name = "filterstrip"
        Me.filterstrip.Size = New System.Drawing.Size(180, 53)
        Me.filterstrip.TabIndex = 0
        Me.filterstrip.Text = "ToolStrip4"
        '
        'btnnew
        '
        Me.btnnew.AutoSize = False
        Me.btnnew.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnnew.Image = My.Resources.Resources.newitm1
        Me.btnnew.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnnew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnnew.Name = "btnnew"
        Me.btnnew.Size = New System.Drawing.Size(41, 50)
        Me.btnnew.Text = "&New"
        Me.btnnew.ToolTipText = "Create a new item"
        '
        'btnedit
        '
        Me.btnedit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnedit.Image = My.Resources.Resources.edit1
        Me.btnedit.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnedit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnedit.Name = "btnedit"
        Me.btnedit.Size = New System.Drawing.Size(41, 50)
        Me.btnedit.Text = "ToolStripButton10"
        Me.btnedit.ToolTipText = "Edit the current item"
        '
        'btndelete
        '
        Me.btndelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btndelete.Image = My.Resources.Resources.delete3
        Me.btndelete.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btndelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btndelete.Name = "btndelete"
        Me.btndelete.Size = New System.Drawing.Size(41, 50)
        Me.btndelete.Text = "ToolStripButton11"
        Me.btndelete.ToolTipText = "Delete the current item"
        '
        'btnfilter
        '
        Me.btnfilter.CheckOnClick = True
        Me.btnfilter.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnfilter.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnfilter.Image = My.Resources.Resources.filteroff1
        Me.btnfilter.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnfilter.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnfilter.Name = "btnfilter"
        Me.btnfilter.Size = New System.Drawing.Size(41, 50)
        Me.btnfilter.Text = "Filter"
        Me.btnfilter.ToolTipText = "Create a Filter"
        '
        'pnaddbillitm
        '
        Me.pnaddbillitm.Controls.Add(Me.lbexpensenotetitle)
        Me.pnaddbillitm.Controls.Add(Me.Label66)
        Me.pnaddbillitm.Controls.Add(Me.Label73)
        Me.pnaddbillitm.Controls.Add(Me.btnsavebill)
        Me.pnaddbillitm.Controls.Add(Me.Label6)
        Me.pnaddbillitm.Controls.Add(Me.Label8)
        Me.pnaddbillitm.Controls.Add(Me.Label13)
        Me.pnaddbillitm.Controls.Add(Me.Label9)
        Me.pnaddbillitm.Controls.Add(Me.Label10)
        Me.pnaddbillitm.Controls.Add(Me.Label11)
        Me.pnaddbillitm.Controls.Add(Me.lbbillfrequency)
        Me.pnaddbillitm.Controls.Add(Me.lbbillamount)
        Me.pnaddbillitm.Controls.Add(Me.lbbillcategory)
        Me.pnaddbillitm.Controls.Add(Me.lbbillnd)
        Me.pnaddbillitm.Controls.Add(Me.lbbillld)
        Me.pnaddbillitm.Controls.Add(Me.lbbillname)
        Me.pnaddbillitm.Controls.Add(Me.lbbillmethod)
        Me.pnaddbillitm.Controls.Add(Me.lbbillaccount)
        Me.pnaddbillitm.Controls.Add(Me.lbexpensenote)
        Me.pnaddbillitm.Controls.Add(Me.lbladdnewitem)
        Me.pnaddbillitm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnaddbillitm.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.pnaddbillitm.Location = New System.Drawing.Point(0, 0)
        Me.pnaddbillitm.Name = "pnaddbillitm"
        Me.pnaddbillitm.Size = New System.Drawing.Size(180, 426)
        Me.pnaddbillitm.TabIndex = 13
        '
        'lbexpensenotetitle
        '
        Me.lbexpensenotetitle.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbexpensenotetitle.ForeColor = System.Drawing.Color.White
        Me.lbexpensenotetitle.Location = New System.Drawing.Point(0, 234)
        Me.lbexpensenotetitle.Name = "lbexpensenotetitle"
        Me.lbexpensenotetitle.Size = New System.Drawing.Size(42, 19)
        Me.lbexpensenotetitle.TabIndex = 41
        Me.lbexpensenotetitle.Text = "Notes:"
        Me.lbexpensenotetitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbexpensenotetitle.Visible = False
        '
        'Label66
        '
        Me.Label66.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label66.ForeColor = System.Drawing.Color.White
        Me.Label66.Location = New System.Drawing.Point(0, 233)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(0, 0)
        Me.Label66.TabIndex = 16
        Me.Label66.Text = "Last Date:"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label73
        '
        Me.Label73.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label73.ForeColor = System.Drawing.Color.White
        Me.Label73.Location = New System.Drawing.Point(-1, 201)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(65, 19)
        Me.Label73.TabIndex = 17
        Me.Label73.Text = "Start Date:"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnsavebill
        '
        Me.btnsavebill.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnsavebill.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnsavebill.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnsavebill.Location = New System.Drawing.Point(4, 386)
        Me.btnsavebill.Name = "btnsavebill"
        Me.btnsavebill.Size = New System.Drawing.Size(0, 0)
        Me.btnsavebill.TabIndex = 9
        Me.btnsavebill.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(0, 9)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(65, 19)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Expense:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(0, 41)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(65, 19)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "Method:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(0, 73)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(65, 19)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "Account:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(0, 105)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(68, 19)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "Frequency:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(0, 137)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(65, 19)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "Amount:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(0, 169)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(65, 19)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "Category:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbbillfrequency
        '
        Me.lbbillfrequency.AutoEllipsis = True
        Me.lbbillfrequency.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BillsBindingSource, "Pattern", True))
        Me.lbbillfrequency.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lbbillfrequency.ForeColor = System.Drawing.Color.White
        Me.lbbillfrequency.Location = New System.Drawing.Point(68, 104)
        Me.lbbillfrequency.Name = "lbbillfrequency"
        Me.lbbillfrequency.Size = New System.Drawing.Size(101, 21)
        Me.lbbillfrequency.TabIndex = 21
        Me.lbbillfrequency.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbbillamount
        '
        Me.lbbillamount.AutoEllipsis = True
        Me.lbbillamount.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BillsBindingSource, "Amount", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "C2"))
        Me.lbbillamount.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lbbillamount.ForeColor = System.Drawing.Color.White
        Me.lbbillamount.Location = New System.Drawing.Point(68, 136)
        Me.lbbillamount.Name = "lbbillamount"
        Me.lbbillamount.Size = New System.Drawing.Size(101, 20)
        Me.lbbillamount.TabIndex = 21
        Me.lbbillamount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbbillcategory
        '
        Me.lbbillcategory.AutoEllipsis = True
        Me.lbbillcategory.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BillsBindingSource, "Category", True))
        Me.lbbillcategory.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lbbillcategory.ForeColor = System.Drawing.Color.White
        Me.lbbillcategory.Location = New System.Drawing.Point(68, 168)
        Me.lbbillcategory.Name = "lbbillcategory"
        Me.lbbillcategory.Size = New System.Drawing.Size(101, 21)
        Me.lbbillcategory.TabIndex = 21
        Me.lbbillcategory.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbbillnd
        '
        Me.lbbillnd.AutoEllipsis = True
        Me.lbbillnd.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BillsBindingSource, "Start Date", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "d"))
        Me.lbbillnd.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lbbillnd.ForeColor = System.Drawing.Color.White
        Me.lbbillnd.Location = New System.Drawing.Point(68, 200)
        Me.lbbillnd.Name = "lbbillnd"
        Me.lbbillnd.Size = New System.Drawing.Size(101, 20)
        Me.lbbillnd.TabIndex = 21
        Me.lbbillnd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbbillld
        '
        Me.lbbillld.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lbbillld.ForeColor = System.Drawing.Color.White
        Me.lbbillld.Location = New System.Drawing.Point(67, 232)
        Me.lbbillld.Name = "lbbillld"
        Me.lbbillld.Size = New System.Drawing.Size(0, 0)
        Me.lbbillld.TabIndex = 21
        Me.lbbillld.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbbillname
        '
        Me.lbbillname.AutoEllipsis = True
        Me.lbbillname.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BillsBindingSource, "Name", True))
        Me.lbbillname.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lbbillname.ForeColor = System.Drawing.Color.White
        Me.lbbillname.Location = New System.Drawing.Point(68, 8)
        Me.lbbillname.Name = "lbbillname"
        Me.lbbillname.Size = New System.Drawing.Size(101, 20)
        Me.lbbillname.TabIndex = 20
        Me.lbbillname.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbbillmethod
        '
        Me.lbbillmethod.AutoEllipsis = True
        Me.lbbillmethod.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BillsBindingSource, "Payment Method", True))
        Me.lbbillmethod.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lbbillmethod.ForeColor = System.Drawing.Color.White
        Me.lbbillmethod.Location = New System.Drawing.Point(68, 40)
        Me.lbbillmethod.Name = "lbbillmethod"
        Me.lbbillmethod.Size = New System.Drawing.Size(101, 21)
        Me.lbbillmethod.TabIndex = 21
        Me.lbbillmethod.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbbillaccount
        '
        Me.lbbillaccount.AutoEllipsis = True
        Me.lbbillaccount.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BillsBindingSource, "Account", True))
        Me.lbbillaccount.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lbbillaccount.ForeColor = System.Drawing.Color.White
        Me.lbbillaccount.Location = New System.Drawing.Point(68, 72)
        Me.lbbillaccount.Name = "lbbillaccount"
        Me.lbbillaccount.Size = New System.Drawing.Size(101, 21)
        Me.lbbillaccount.TabIndex = 21
        Me.lbbillaccount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbexpensenote
        '
        Me.lbexpensenote.AutoEllipsis = True
        Me.lbexpensenote.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BillsBindingSource, "Notes", True))
        Me.lbexpensenote.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lbexpensenote.ForeColor = System.Drawing.Color.White
        Me.lbexpensenote.Location = New System.Drawing.Point(48, 236)
        Me.lbexpensenote.Name = "lbexpensenote"
        Me.lbexpensenote.Size = New System.Drawing.Size(119, 48)
        Me.lbexpensenote.TabIndex = 42
        '
        'lbladdnewitem
        '
        Me.lbladdnewitem.ForeColor = System.Drawing.Color.White
        Me.lbladdnewitem.Location = New System.Drawing.Point(0, 0)
        Me.lbladdnewitem.Name = "lbladdnewitem"
        Me.lbladdnewitem.Size = New System.Drawing.Size(180, 16)
        Me.lbladdnewitem.TabIndex = 43
        Me.lbladdnewitem.Text = "Click 'New' to add a new Expense"
        '
        'pnaddincome
        '
        Me.pnaddincome.Controls.Add(Me.lbincomenotetitle)
        Me.pnaddincome.Controls.Add(Me.btnnewincome)
        Me.pnaddincome.Controls.Add(Me.Label21)
        Me.pnaddincome.Controls.Add(Me.Label20)
        Me.pnaddincome.Controls.Add(Me.Label19)
        Me.pnaddincome.Controls.Add(Me.Label18)
        Me.pnaddincome.Controls.Add(Me.Label17)
        Me.pnaddincome.Controls.Add(Me.Label65)
        Me.pnaddincome.Controls.Add(Me.Label58)
        Me.pnaddincome.Controls.Add(Me.Label16)
        Me.pnaddincome.Controls.Add(Me.lbincomemethod)
        Me.pnaddincome.Controls.Add(Me.lbincomeaccount)
        Me.pnaddincome.Controls.Add(Me.lbincomefrequency)
        Me.pnaddincome.Controls.Add(Me.lbbincomeamount)
        Me.pnaddincome.Controls.Add(Me.lbincomecategory)
        Me.pnaddincome.Controls.Add(Me.lbincsd)
        Me.pnaddincome.Controls.Add(Me.lbinced)
        Me.pnaddincome.Controls.Add(Me.lbincomename)
        Me.pnaddincome.Controls.Add(Me.lbincomenote)
        Me.pnaddincome.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnaddincome.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.pnaddincome.Location = New System.Drawing.Point(0, 0)
        Me.pnaddincome.Name = "pnaddincome"
        Me.pnaddincome.Size = New System.Drawing.Size(180, 426)
        Me.pnaddincome.TabIndex = 10
        '
        'lbincomenotetitle
        '
        Me.lbincomenotetitle.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbincomenotetitle.ForeColor = System.Drawing.Color.White
        Me.lbincomenotetitle.Location = New System.Drawing.Point(0, 234)
        Me.lbincomenotetitle.Name = "lbincomenotetitle"
        Me.lbincomenotetitle.Size = New System.Drawing.Size(42, 19)
        Me.lbincomenotetitle.TabIndex = 41
        Me.lbincomenotetitle.Text = "Notes:"
        Me.lbincomenotetitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbincomenotetitle.Visible = False
        '
        'btnnewincome
        '
        Me.btnnewincome.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnnewincome.Location = New System.Drawing.Point(6, 411)
        Me.btnnewincome.Name = "btnnewincome"
        Me.btnnewincome.Size = New System.Drawing.Size(0, 0)
        Me.btnnewincome.TabIndex = 11
        Me.btnnewincome.Text = "Save Income Item"
        Me.btnnewincome.UseVisualStyleBackColor = True
        Me.btnnewincome.Visible = False
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label21.ForeColor = System.Drawing.Color.White
        Me.Label21.Location = New System.Drawing.Point(0, 9)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(65, 19)
        Me.Label21.TabIndex = 2
        Me.Label21.Text = "Income:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label20.ForeColor = System.Drawing.Color.White
        Me.Label20.Location = New System.Drawing.Point(0, 41)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(65, 19)
        Me.Label20.TabIndex = 2
        Me.Label20.Text = "Method:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label19.ForeColor = System.Drawing.Color.White
        Me.Label19.Location = New System.Drawing.Point(0, 73)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(65, 19)
        Me.Label19.TabIndex = 2
        Me.Label19.Text = "Account:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label18.ForeColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(0, 105)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(68, 19)
        Me.Label18.TabIndex = 2
        Me.Label18.Text = "Frequency:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label17.ForeColor = System.Drawing.Color.White
        Me.Label17.Location = New System.Drawing.Point(0, 137)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(65, 19)
        Me.Label17.TabIndex = 2
        Me.Label17.Text = "Amount:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label65
        '
        Me.Label65.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label65.ForeColor = System.Drawing.Color.White
        Me.Label65.Location = New System.Drawing.Point(0, 233)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(0, 0)
        Me.Label65.TabIndex = 2
        Me.Label65.Text = "Last Date:"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label58
        '
        Me.Label58.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label58.ForeColor = System.Drawing.Color.White
        Me.Label58.Location = New System.Drawing.Point(-1, 201)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(65, 19)
        Me.Label58.TabIndex = 2
        Me.Label58.Text = "Start Date:"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(0, 169)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(65, 19)
        Me.Label16.TabIndex = 2
        Me.Label16.Text = "Category:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbincomemethod
        '
        Me.lbincomemethod.AutoEllipsis = True
        Me.lbincomemethod.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.IncomeBindingSource, "Payment Method", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.lbincomemethod.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbincomemethod.ForeColor = System.Drawing.Color.White
        Me.lbincomemethod.Location = New System.Drawing.Point(68, 40)
        Me.lbincomemethod.Name = "lbincomemethod"
        Me.lbincomemethod.Size = New System.Drawing.Size(101, 21)
        Me.lbincomemethod.TabIndex = 27
        Me.lbincomemethod.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbincomeaccount
        '
        Me.lbincomeaccount.AutoEllipsis = True
        Me.lbincomeaccount.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.IncomeBindingSource, "Account", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.lbincomeaccount.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbincomeaccount.ForeColor = System.Drawing.Color.White
        Me.lbincomeaccount.Location = New System.Drawing.Point(68, 72)
        Me.lbincomeaccount.Name = "lbincomeaccount"
        Me.lbincomeaccount.Size = New System.Drawing.Size(101, 21)
        Me.lbincomeaccount.TabIndex = 28
        Me.lbincomeaccount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbincomefrequency
        '
        Me.lbincomefrequency.AutoEllipsis = True
        Me.lbincomefrequency.DataBindings.Add(New System.Windows.Forms.Binding("Tag", Me.IncomeBindingSource, "advancedpattern", True))
        Me.lbincomefrequency.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.IncomeBindingSource, "Pattern", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.lbincomefrequency.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbincomefrequency.ForeColor = System.Drawing.Color.White
        Me.lbincomefrequency.Location = New System.Drawing.Point(68, 104)
        Me.lbincomefrequency.Name = "lbincomefrequency"
        Me.lbincomefrequency.Size = New System.Drawing.Size(101, 21)
        Me.lbincomefrequency.TabIndex = 25
        Me.lbincomefrequency.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbbincomeamount
        '
        Me.lbbincomeamount.AutoEllipsis = True
        Me.lbbincomeamount.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.IncomeBindingSource, "Amount", True, System.Windows.Forms.DataSourceUpdateMode.Never, Nothing, "C2"))
        Me.lbbincomeamount.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbbincomeamount.ForeColor = System.Drawing.Color.White
        Me.lbbincomeamount.Location = New System.Drawing.Point(68, 136)
        Me.lbbincomeamount.Name = "lbbincomeamount"
        Me.lbbincomeamount.Size = New System.Drawing.Size(101, 20)
        Me.lbbincomeamount.TabIndex = 23
        Me.lbbincomeamount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbincomecategory
        '
        Me.lbincomecategory.AutoEllipsis = True
        Me.lbincomecategory.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.IncomeBindingSource, "Category", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.lbincomecategory.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbincomecategory.ForeColor = System.Drawing.Color.White
        Me.lbincomecategory.Location = New System.Drawing.Point(68, 168)
        Me.lbincomecategory.Name = "lbincomecategory"
        Me.lbincomecategory.Size = New System.Drawing.Size(101, 21)
        Me.lbincomecategory.TabIndex = 24
        Me.lbincomecategory.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbincsd
        '
        Me.lbincsd.AutoEllipsis = True
        Me.lbincsd.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.IncomeBindingSource, "Start Date", True, System.Windows.Forms.DataSourceUpdateMode.Never, Nothing, "d"))
        Me.lbincsd.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbincsd.ForeColor = System.Drawing.Color.White
        Me.lbincsd.Location = New System.Drawing.Point(68, 200)
        Me.lbincsd.Name = "lbincsd"
        Me.lbincsd.Size = New System.Drawing.Size(101, 20)
        Me.lbincsd.TabIndex = 26
        Me.lbincsd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbinced
        '
        Me.lbinced.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lbinced.ForeColor = System.Drawing.Color.White
        Me.lbinced.Location = New System.Drawing.Point(66, 232)
        Me.lbinced.Name = "lbinced"
        Me.lbinced.Size = New System.Drawing.Size(0, 0)
        Me.lbinced.TabIndex = 29
        Me.lbinced.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbincomename
        '
        Me.lbincomename.AutoEllipsis = True
        Me.lbincomename.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.IncomeBindingSource, "Name", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.lbincomename.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbincomename.ForeColor = System.Drawing.Color.White
        Me.lbincomename.Location = New System.Drawing.Point(68, 8)
        Me.lbincomename.Name = "lbincomename"
        Me.lbincomename.Size = New System.Drawing.Size(101, 20)
        Me.lbincomename.TabIndex = 22
        Me.lbincomename.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbincomenote
        '
        Me.lbincomenote.AutoEllipsis = True
        Me.lbincomenote.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.IncomeBindingSource, "Notes", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.lbincomenote.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbincomenote.ForeColor = System.Drawing.Color.White
        Me.lbincomenote.Location = New System.Drawing.Point(48, 236)
        Me.lbincomenote.Name = "lbincomenote"
        Me.lbincomenote.Size = New System.Drawing.Size(121, 48)
        Me.lbincomenote.TabIndex = 42
        '
        'pncalcontrol
        '
        Me.pncalcontrol.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.pncalcontrol.BackColor = System.Drawing.Color.SteelBlue
        Me.pncalcontrol.Controls.Add(Me.Panel2)
        Me.pncalcontrol.Controls.Add(Me.ToolStrip5)
        Me.pncalcontrol.Controls.Add(Me.Panel1)
        Me.pncalcontrol.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pncalcontrol.Location = New System.Drawing.Point(0, 0)
        Me.pncalcontrol.Name = "pncalcontrol"
        Me.pncalcontrol.Size = New System.Drawing.Size(180, 426)
        Me.pncalcontrol.TabIndex = 16
        '
        'Panel2
        '
        Me.Panel2.AutoScroll = True
        Me.Panel2.AutoSize = True
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.tsaccounts)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 79)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(180, 35)
        Me.Panel2.TabIndex = 6
        '
        'tsaccounts
        '
        Me.tsaccounts.AllowMerge = False
        Me.tsaccounts.BackColor = System.Drawing.Color.SteelBlue
        Me.tsaccounts.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tsaccounts.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsaccounts.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsaccounts.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsaccheader, Me.ToolStripSeparator4})
        Me.tsaccounts.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.tsaccounts.Location = New System.Drawing.Point(0, 0)
        Me.tsaccounts.Name = "tsaccounts"
        Me.tsaccounts.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.tsaccounts.Size = New System.Drawing.Size(178, 33)
        Me.tsaccounts.TabIndex = 2
        Me.tsaccounts.Text = "tsaccounts"
        Me.tt.SetToolTip(Me.tsaccounts, "Select accounts to show/hide")
        '
        'tsaccheader
        '
        Me.tsaccheader.AutoSize = False
        Me.tsaccheader.BackgroundImage = CType(resources.GetObject("tsaccheader.BackgroundImage"), System.Drawing.Image)
        Me.tsaccheader.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsaccheader.ForeColor = System.Drawing.Color.White
        Me.tsaccheader.Name = "tsaccheader"
        Me.tsaccheader.Size = New System.Drawing.Size(186, 22)
        Me.tsaccheader.Text = "Account to Show"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(176, 6)
        '
        'ToolStrip5
        '
        Me.ToolStrip5.BackColor = System.Drawing.Color.SteelBlue
        Me.ToolStrip5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStrip5.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip5.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip5.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel5, Me.ToolStripSeparator6, Me.tsshowexpenses, Me.tsshowincome})
        Me.ToolStrip5.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.ToolStrip5.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip5.Name = "ToolStrip5"
        Me.ToolStrip5.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip5.Size = New System.Drawing.Size(180, 79)
        Me.ToolStrip5.TabIndex = 1
        Me.ToolStrip5.Text = "ToolStrip5"
        '
        'ToolStripLabel5
        '
        Me.ToolStripLabel5.AutoSize = False
        Me.ToolStripLabel5.BackgroundImage = CType(resources.GetObject("ToolStripLabel5.BackgroundImage"), System.Drawing.Image)
        Me.ToolStripLabel5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripLabel5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel5.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.ToolStripLabel5.Name = "ToolStripLabel5"
        Me.ToolStripLabel5.Size = New System.Drawing.Size(186, 22)
        Me.ToolStripLabel5.Text = "Filter"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(178, 6)
        '
        'tsshowexpenses
        '
        Me.tsshowexpenses.BackColor = System.Drawing.Color.SteelBlue
        Me.tsshowexpenses.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.tsshowexpenses.ForeColor = System.Drawing.Color.White
        Me.tsshowexpenses.Image = CType(resources.GetObject("tsshowexpenses.Image"), System.Drawing.Image)
        Me.tsshowexpenses.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tsshowexpenses.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsshowexpenses.Margin = New System.Windows.Forms.Padding(6, 1, 0, 2)
        Me.tsshowexpenses.Name = "tsshowexpenses"
        Me.tsshowexpenses.Size = New System.Drawing.Size(172, 20)
        Me.tsshowexpenses.Text = "Expenses"
        Me.tsshowexpenses.ToolTipText = "Show/hide Expenses"
        '
        'tsshowincome
        '
        Me.tsshowincome.BackColor = System.Drawing.Color.SteelBlue
        Me.tsshowincome.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.tsshowincome.ForeColor = System.Drawing.Color.White
        Me.tsshowincome.Image = CType(resources.GetObject("tsshowincome.Image"), System.Drawing.Image)
        Me.tsshowincome.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tsshowincome.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsshowincome.Margin = New System.Windows.Forms.Padding(6, 1, 0, 2)
        Me.tsshowincome.Name = "tsshowincome"
        Me.tsshowincome.Size = New System.Drawing.Size(172, 20)
        Me.tsshowincome.Text = "Income"
        Me.tsshowincome.ToolTipText = "Show/hide Income"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.DateTimePicker1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 299)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(180, 127)
        Me.Panel1.TabIndex = 5
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbviewcalname)
        Me.GroupBox1.Controls.Add(Me.rbviewcalamount)
        Me.GroupBox1.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.White
        Me.GroupBox1.Location = New System.Drawing.Point(3, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(171, 76)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "View Mode"
        '
        'rbviewcalname
        '
        Me.rbviewcalname.AutoSize = True
        Me.rbviewcalname.Checked = True
        Me.rbviewcalname.Location = New System.Drawing.Point(7, 22)
        Me.rbviewcalname.Name = "rbviewcalname"
        Me.rbviewcalname.Size = New System.Drawing.Size(112, 19)
        Me.rbviewcalname.TabIndex = 1
        Me.rbviewcalname.TabStop = True
        Me.rbviewcalname.Text = "View Item Name"
        Me.tt.SetToolTip(Me.rbviewcalname, "view Calendar items by Name")
        Me.rbviewcalname.UseVisualStyleBackColor = True
        '
        'rbviewcalamount
        '
        Me.rbviewcalamount.AutoSize = True
        Me.rbviewcalamount.Location = New System.Drawing.Point(7, 48)
        Me.rbviewcalamount.Name = "rbviewcalamount"
        Me.rbviewcalamount.Size = New System.Drawing.Size(123, 19)
        Me.rbviewcalamount.TabIndex = 0
        Me.rbviewcalamount.Text = "View Item Amount"
        Me.tt.SetToolTip(Me.rbviewcalamount, "view Calendar items by Amount")
        Me.rbviewcalamount.UseVisualStyleBackColor = True
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker1.Location = New System.Drawing.Point(6, 100)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(165, 23)
        Me.DateTimePicker1.TabIndex = 3
        Me.tt.SetToolTip(Me.DateTimePicker1, "Change calendar date")
        '
        'pnstart
        '
        Me.pnstart.BackColor = System.Drawing.Color.SteelBlue
        Me.pnstart.Controls.Add(Me.ToolStrip3)
        Me.pnstart.Controls.Add(Me.ToolStrip2)
        Me.pnstart.Controls.Add(Me.ToolStrip1)
        Me.pnstart.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnstart.Location = New System.Drawing.Point(0, 0)
        Me.pnstart.Name = "pnstart"
        Me.pnstart.Size = New System.Drawing.Size(180, 426)
        Me.pnstart.TabIndex = 15
        '
        'ToolStrip3
        '
        Me.ToolStrip3.BackColor = System.Drawing.Color.SteelBlue
        Me.ToolStrip3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStrip3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip3.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel3, Me.ToolStripSeparator5, Me.tsnewprofile, Me.tsopenprofile})
        Me.ToolStrip3.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.ToolStrip3.Location = New System.Drawing.Point(0, 227)
        Me.ToolStrip3.Name = "ToolStrip3"
        Me.ToolStrip3.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip3.Size = New System.Drawing.Size(180, 95)
        Me.ToolStrip3.TabIndex = 2
        Me.ToolStrip3.Text = "ToolStrip3"
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.AutoSize = False
        Me.ToolStripLabel3.BackgroundImage = CType(resources.GetObject("ToolStripLabel3.BackgroundImage"), System.Drawing.Image)
        Me.ToolStripLabel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripLabel3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel3.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.ToolStripLabel3.Margin = New System.Windows.Forms.Padding(0)
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Size = New System.Drawing.Size(186, 22)
        Me.ToolStripLabel3.Text = "Profiles"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(178, 6)
        '
        'tsnewprofile
        '
        Me.tsnewprofile.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsnewprofile.ForeColor = System.Drawing.Color.White
        Me.tsnewprofile.Image = CType(resources.GetObject("tsnewprofile.Image"), System.Drawing.Image)
        Me.tsnewprofile.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tsnewprofile.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsnewprofile.Margin = New System.Windows.Forms.Padding(6, 1, 0, 2)
        Me.tsnewprofile.Name = "tsnewprofile"
        Me.tsnewprofile.Size = New System.Drawing.Size(172, 20)
        Me.tsnewprofile.Text = "New &Profile"
        Me.tsnewprofile.ToolTipText = "Create a New Profile"
        '
        'tsopenprofile
        '
        Me.tsopenprofile.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsopenprofile.ForeColor = System.Drawing.Color.White
        Me.tsopenprofile.Image = CType(resources.GetObject("tsopenprofile.Image"), System.Drawing.Image)
        Me.tsopenprofile.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tsopenprofile.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsopenprofile.Margin = New System.Windows.Forms.Padding(6, 1, 0, 2)
        Me.tsopenprofile.Name = "tsopenprofile"
        Me.tsopenprofile.Size = New System.Drawing.Size(172, 20)
        Me.tsopenprofile.Text = "&Open Profile"
        Me.tsopenprofile.ToolTipText = "Open another Profile"
        '
        'ToolStrip2
        '
        Me.ToolStrip2.BackColor = System.Drawing.Color.SteelBlue
        Me.ToolStrip2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStrip2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel2, Me.ToolStripSeparator3, Me.tsmonthoutlook, Me.tsexpensebycategory, Me.tsincomebycategory, Me.tsshoppingbystory})
        Me.ToolStrip2.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 102)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip2.Size = New System.Drawing.Size(180, 125)
        Me.ToolStrip2.TabIndex = 1
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.AutoSize = False
        Me.ToolStripLabel2.BackgroundImage = CType(resources.GetObject("ToolStripLabel2.BackgroundImage"), System.Drawing.Image)
        Me.ToolStripLabel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripLabel2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel2.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(186, 22)
        Me.ToolStripLabel2.Text = "View Reports"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(178, 6)
        '
        'tsmonthoutlook
        '
        Me.tsmonthoutlook.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.tsmonthoutlook.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.tsmonthoutlook.Image = My.Resources.Resources.chart1
        Me.tsmonthoutlook.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tsmonthoutlook.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsmonthoutlook.Margin = New System.Windows.Forms.Padding(6, 1, 0, 2)
        Me.tsmonthoutlook.Name = "tsmonthoutlook"
        Me.tsmonthoutlook.Size = New System.Drawing.Size(172, 20)
        Me.tsmonthoutlook.Tag = "Monthly Outlook"
        Me.tsmonthoutlook.Text = "Monthly &Outlook"
        Me.tsmonthoutlook.ToolTipText = "View Monthly Outlook report"
        '
        'tsexpensebycategory
        '
        Me.tsexpensebycategory.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsexpensebycategory.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.tsexpensebycategory.Image = CType(resources.GetObject("tsexpensebycategory.Image"), System.Drawing.Image)
        Me.tsexpensebycategory.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tsexpensebycategory.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsexpensebycategory.Margin = New System.Windows.Forms.Padding(6, 1, 0, 2)
        Me.tsexpensebycategory.Name = "tsexpensebycategory"
        Me.tsexpensebycategory.Size = New System.Drawing.Size(172, 20)
        Me.tsexpensebycategory.Text = "Expenses by &Category"
        Me.tsexpensebycategory.ToolTipText = "View Expenses by Category report"
        '
        'tsincomebycategory
        '
        Me.tsincomebycategory.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsincomebycategory.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.tsincomebycategory.Image = CType(resources.GetObject("tsincomebycategory.Image"), System.Drawing.Image)
        Me.tsincomebycategory.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tsincomebycategory.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsincomebycategory.Margin = New System.Windows.Forms.Padding(6, 1, 0, 2)
        Me.tsincomebycategory.Name = "tsincomebycategory"
        Me.tsincomebycategory.Size = New System.Drawing.Size(172, 20)
        Me.tsincomebycategory.Text = "Income by &Account"
        Me.tsincomebycategory.ToolTipText = "View Income by Account report"
        '
        'tsshoppingbystory
        '
        Me.tsshoppingbystory.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsshoppingbystory.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.tsshoppingbystory.Image = CType(resources.GetObject("tsshoppingbystory.Image"), System.Drawing.Image)
        Me.tsshoppingbystory.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tsshoppingbystory.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsshoppingbystory.Margin = New System.Windows.Forms.Padding(6, 1, 0, 2)
        Me.tsshoppingbystory.Name = "tsshoppingbystory"
        Me.tsshoppingbystory.Size = New System.Drawing.Size(172, 20)
        Me.tsshoppingbystory.Text = "Shopping by S&tores"
        Me.tsshoppingbystory.ToolTipText = "View Shopping by Stores report"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.SteelBlue
        Me.ToolStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1, Me.ToolStripSeparator1, Me.tsnewexpense, Me.tsnewincome, Me.tsnewshopitm})
        Me.ToolStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip1.Size = New System.Drawing.Size(180, 102)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.AutoSize = False
        Me.ToolStripLabel1.BackgroundImage = CType(resources.GetObject("ToolStripLabel1.BackgroundImage"), System.Drawing.Image)
        Me.ToolStripLabel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripLabel1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel1.ForeColor = System.Drawing.Color.White
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(186, 22)
        Me.ToolStripLabel1.Text = "Create New Item"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(178, 6)
        '
        'tsnewexpense
        '
        Me.tsnewexpense.DoubleClickEnabled = True
        Me.tsnewexpense.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsnewexpense.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.tsnewexpense.Image = CType(resources.GetObject("tsnewexpense.Image"), System.Drawing.Image)
        Me.tsnewexpense.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tsnewexpense.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsnewexpense.Margin = New System.Windows.Forms.Padding(6, 1, 0, 2)
        Me.tsnewexpense.Name = "tsnewexpense"
        Me.tsnewexpense.Size = New System.Drawing.Size(172, 20)
        Me.tsnewexpense.Text = "New &Expense"
        Me.tsnewexpense.ToolTipText = "Create a new Expense"
        '
        'tsnewincome
        '
        Me.tsnewincome.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsnewincome.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.tsnewincome.Image = CType(resources.GetObject("tsnewincome.Image"), System.Drawing.Image)
        Me.tsnewincome.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tsnewincome.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsnewincome.Margin = New System.Windows.Forms.Padding(6, 1, 0, 2)
        Me.tsnewincome.Name = "tsnewincome"
        Me.tsnewincome.Size = New System.Drawing.Size(172, 20)
        Me.tsnewincome.Text = "New &Income"
        Me.tsnewincome.ToolTipText = "Create a new Income item"
        '
        'tsnewshopitm
        '
        Me.tsnewshopitm.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsnewshopitm.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.tsnewshopitm.Image = CType(resources.GetObject("tsnewshopitm.Image"), System.Drawing.Image)
        Me.tsnewshopitm.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tsnewshopitm.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsnewshopitm.Margin = New System.Windows.Forms.Padding(6, 1, 0, 2)
        Me.tsnewshopitm.Name = "tsnewshopitm"
        Me.tsnewshopitm.Size = New System.Drawing.Size(172, 20)
        Me.tsnewshopitm.Text = "New  &Shopping Item"
        Me.tsnewshopitm.ToolTipText = "Create a new Shopping Item"
        '
        'pnreportbrowser
        '
        Me.pnreportbrowser.Controls.Add(Me.TreeView1)
        Me.pnreportbrowser.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnreportbrowser.Location = New System.Drawing.Point(0, 0)
        Me.pnreportbrowser.Name = "pnreportbrowser"
        Me.pnreportbrowser.Size = New System.Drawing.Size(180, 426)
        Me.pnreportbrowser.TabIndex = 14
        '
        'TreeView1
        '
        Me.TreeView1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TreeView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeView1.Font = New System.Drawing.Font("Calibri", 9.2!)
        Me.TreeView1.HideSelection = False
        Me.TreeView1.ImageIndex = 4
        Me.TreeView1.ImageList = Me.ImageList1
        Me.TreeView1.Indent = 15
        Me.TreeView1.ItemHeight = 25
        Me.TreeView1.Location = New System.Drawing.Point(0, 0)
        Me.TreeView1.Name = "TreeView1"
        TreeNode1.ImageIndex = 3
        TreeNode1.Name = "ive"
        TreeNode1.SelectedImageIndex = 3
        TreeNode1.Text = "Income vs Expenses"
        TreeNode2.ImageIndex = 1
        TreeNode2.Name = "ndexpencebyamount"
        TreeNode2.SelectedImageIndex = 1
        TreeNode2.Text = "Expenses by Account"
        TreeNode3.ImageIndex = 1
        TreeNode3.Name = "ndexpencebycategory"
        TreeNode3.SelectedImageIndex = 1
        TreeNode3.Text = "Expenses by Category"
        TreeNode4.ImageIndex = 1
        TreeNode4.Name = "ndallexpenses"
        TreeNode4.SelectedImageIndex = 1
        TreeNode4.Text = "All Expenses"
        TreeNode5.ImageIndex = 4
        TreeNode5.Name = "nodebill"
        TreeNode5.NodeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode5.SelectedImageIndex = 4
        TreeNode5.Text = "Expenses"
        TreeNode6.ImageIndex = 0
        TreeNode6.Name = "ndincomebyaccount"
        TreeNode6.SelectedImageIndex = 0
        TreeNode6.Text = "Income by Account"
        TreeNode7.ImageIndex = 0
        TreeNode7.Name = "ndincomebycategory"
        TreeNode7.SelectedImageIndex = 0
        TreeNode7.Text = "Income by Category"
        TreeNode8.ImageIndex = 0
        TreeNode8.Name = "ndallincome"
        TreeNode8.SelectedImageIndex = 0
        TreeNode8.Text = "All Income"
        TreeNode9.ImageIndex = 4
        TreeNode9.Name = "Node7"
        TreeNode9.NodeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode9.SelectedImageIndex = 4
        TreeNode9.Text = "Income"
        TreeNode10.ImageIndex = 2
        TreeNode10.Name = "Node3"
        TreeNode10.SelectedImageIndex = 2
        TreeNode10.Text = "Shopping Recipients"
        TreeNode11.ImageIndex = 2
        TreeNode11.Name = "c"
        TreeNode11.SelectedImageIndex = 2
        TreeNode11.Text = "Shopping Stores"
        TreeNode12.ImageIndex = 2
        TreeNode12.Name = "Node2"
        TreeNode12.SelectedImageIndex = 2
        TreeNode12.Text = "Shopping Categories"
        TreeNode13.ImageIndex = 2
        TreeNode13.Name = "Node0"
        TreeNode13.SelectedImageIndex = 2
        TreeNode13.Text = "Shopping Items"
        TreeNode14.ImageIndex = 4
        TreeNode14.Name = "nodeshop"
        TreeNode14.NodeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode14.SelectedImageIndex = 4
        TreeNode14.Text = "Shopping"
        Me.TreeView1.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode1, TreeNode5, TreeNode9, TreeNode14})
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub
End Class
