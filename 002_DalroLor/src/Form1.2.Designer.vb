Partial Class Form1
    Inherits System.Windows.Forms.Form


    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TreeView1.Scrollable = False
        Me.TreeView1.SelectedImageIndex = 4
        Me.TreeView1.ShowLines = False
        Me.TreeView1.ShowPlusMinus = False
        Me.TreeView1.Size = New System.Drawing.Size(180, 426)
        Me.TreeView1.TabIndex = 0
        Me.tt.SetToolTip(Me.TreeView1, "Select a report to view")
        '
        'ImageList1
        '
        Me.ImageList1.Images.AddRange(New System.Drawing.Image() {My.Resources.icoincome, My.Resources.icoexpense, My.Resources.icoshop, My.Resources.imggraph, My.Resources.file})
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "icoincome.gif")
        Me.ImageList1.Images.SetKeyName(1, "icoexpense.gif")
        Me.ImageList1.Images.SetKeyName(2, "icoshop.gif")
        Me.ImageList1.Images.SetKeyName(3, "icochart.gif")
        Me.ImageList1.Images.SetKeyName(4, "nn.png")
        '
        'pnaddshopitm
        '
        Me.pnaddshopitm.Controls.Add(Me.lbnotetotle)
        Me.pnaddshopitm.Controls.Add(Me.btnaddshopitm)
        Me.pnaddshopitm.Controls.Add(Me.Label57)
        Me.pnaddshopitm.Controls.Add(Me.Label56)
        Me.pnaddshopitm.Controls.Add(Me.Label74)
        Me.pnaddshopitm.Controls.Add(Me.Label55)
        Me.pnaddshopitm.Controls.Add(Me.Label54)
        Me.pnaddshopitm.Controls.Add(Me.Label77)
        Me.pnaddshopitm.Controls.Add(Me.lbshitemfor)
        Me.pnaddshopitm.Controls.Add(Me.lbshopcategory)
        Me.pnaddshopitm.Controls.Add(Me.lbshopprice)
        Me.pnaddshopitm.Controls.Add(Me.lbstorename)
        Me.pnaddshopitm.Controls.Add(Me.lbshquantity)
        Me.pnaddshopitm.Controls.Add(Me.lbshopitmname)
        Me.pnaddshopitm.Controls.Add(Me.lbshopnotes)
        Me.pnaddshopitm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnaddshopitm.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.pnaddshopitm.Location = New System.Drawing.Point(0, 0)
        Me.pnaddshopitm.Name = "pnaddshopitm"
        Me.pnaddshopitm.Size = New System.Drawing.Size(180, 426)
        Me.pnaddshopitm.TabIndex = 11
        '
        'lbnotetotle
        '
        Me.lbnotetotle.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbnotetotle.ForeColor = System.Drawing.Color.White
        Me.lbnotetotle.Location = New System.Drawing.Point(1, 207)
        Me.lbnotetotle.Name = "lbnotetotle"
        Me.lbnotetotle.Size = New System.Drawing.Size(42, 19)
        Me.lbnotetotle.TabIndex = 37
        Me.lbnotetotle.Text = "Notes:"
        Me.lbnotetotle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbnotetotle.Visible = False
        '
        'btnaddshopitm
        '
        Me.btnaddshopitm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnaddshopitm.Location = New System.Drawing.Point(4, 411)
        Me.btnaddshopitm.Name = "btnaddshopitm"
        Me.btnaddshopitm.Size = New System.Drawing.Size(0, 0)
        Me.btnaddshopitm.TabIndex = 12
        Me.btnaddshopitm.Text = "Save Shopping Item"
        Me.btnaddshopitm.UseVisualStyleBackColor = True
        Me.btnaddshopitm.Visible = False
        '
        'Label57
        '
        Me.Label57.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label57.ForeColor = System.Drawing.Color.White
        Me.Label57.Location = New System.Drawing.Point(0, 9)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(61, 19)
        Me.Label57.TabIndex = 2
        Me.Label57.Text = "Item:"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label56
        '
        Me.Label56.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label56.ForeColor = System.Drawing.Color.White
        Me.Label56.Location = New System.Drawing.Point(0, 75)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(65, 19)
        Me.Label56.TabIndex = 2
        Me.Label56.Text = "Store:"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label74
        '
        Me.Label74.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label74.ForeColor = System.Drawing.Color.White
        Me.Label74.Location = New System.Drawing.Point(0, 42)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(65, 19)
        Me.Label74.TabIndex = 10
        Me.Label74.Text = "Quantity:"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label55
        '
        Me.Label55.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label55.ForeColor = System.Drawing.Color.White
        Me.Label55.Location = New System.Drawing.Point(0, 108)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(68, 19)
        Me.Label55.TabIndex = 2
        Me.Label55.Text = "Unit Cost:"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label54
        '
        Me.Label54.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label54.ForeColor = System.Drawing.Color.White
        Me.Label54.Location = New System.Drawing.Point(0, 141)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(65, 19)
        Me.Label54.TabIndex = 2
        Me.Label54.Text = "Category:"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label77
        '
        Me.Label77.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label77.ForeColor = System.Drawing.Color.White
        Me.Label77.Location = New System.Drawing.Point(0, 174)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(65, 19)
        Me.Label77.TabIndex = 2
        Me.Label77.Text = "Item for:"
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbshitemfor
        '
        Me.lbshitemfor.AutoEllipsis = True
        Me.lbshitemfor.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ShoppingBindingSource, "ItemFor", True))
        Me.lbshitemfor.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lbshitemfor.ForeColor = System.Drawing.Color.White
        Me.lbshitemfor.Location = New System.Drawing.Point(67, 172)
        Me.lbshitemfor.Name = "lbshitemfor"
        Me.lbshitemfor.Size = New System.Drawing.Size(101, 22)
        Me.lbshitemfor.TabIndex = 34
        Me.lbshitemfor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ShoppingBindingSource
        '
        Me.ShoppingBindingSource.DataMember = "Shopping"
        Me.ShoppingBindingSource.DataSource = Me.Ds
        '
        'lbshopcategory
        '
        Me.lbshopcategory.AutoEllipsis = True
        Me.lbshopcategory.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ShoppingBindingSource, "Category", True))
        Me.lbshopcategory.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lbshopcategory.ForeColor = System.Drawing.Color.White
        Me.lbshopcategory.Location = New System.Drawing.Point(67, 139)
        Me.lbshopcategory.Name = "lbshopcategory"
        Me.lbshopcategory.Size = New System.Drawing.Size(101, 22)
        Me.lbshopcategory.TabIndex = 30
        Me.lbshopcategory.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbshopprice
        '
        Me.lbshopprice.AutoEllipsis = True
        Me.lbshopprice.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ShoppingBindingSource, "Price", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "C2"))
        Me.lbshopprice.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lbshopprice.ForeColor = System.Drawing.Color.White
        Me.lbshopprice.Location = New System.Drawing.Point(67, 107)
        Me.lbshopprice.Name = "lbshopprice"
        Me.lbshopprice.Size = New System.Drawing.Size(101, 21)
        Me.lbshopprice.TabIndex = 32
        Me.lbshopprice.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbstorename
        '
        Me.lbstorename.AutoEllipsis = True
        Me.lbstorename.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ShoppingBindingSource, "Store", True))
        Me.lbstorename.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lbstorename.ForeColor = System.Drawing.Color.White
        Me.lbstorename.Location = New System.Drawing.Point(67, 73)
        Me.lbstorename.Name = "lbstorename"
        Me.lbstorename.Size = New System.Drawing.Size(101, 22)
        Me.lbstorename.TabIndex = 31
        Me.lbstorename.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbshquantity
        '
        Me.lbshquantity.AutoEllipsis = True
        Me.lbshquantity.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ShoppingBindingSource, "Quantity", True))
        Me.lbshquantity.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lbshquantity.ForeColor = System.Drawing.Color.White
        Me.lbshquantity.Location = New System.Drawing.Point(67, 41)
        Me.lbshquantity.Name = "lbshquantity"
        Me.lbshquantity.Size = New System.Drawing.Size(101, 21)
        Me.lbshquantity.TabIndex = 33
        Me.lbshquantity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbshopitmname
        '
        Me.lbshopitmname.AutoEllipsis = True
        Me.lbshopitmname.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ShoppingBindingSource, "Item", True))
        Me.lbshopitmname.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lbshopitmname.ForeColor = System.Drawing.Color.White
        Me.lbshopitmname.Location = New System.Drawing.Point(67, 8)
        Me.lbshopitmname.Name = "lbshopitmname"
        Me.lbshopitmname.Size = New System.Drawing.Size(101, 21)
        Me.lbshopitmname.TabIndex = 36
        Me.lbshopitmname.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbshopnotes
        '
        Me.lbshopnotes.AutoEllipsis = True
        Me.lbshopnotes.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ShoppingBindingSource, "Notes", True))
        Me.lbshopnotes.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lbshopnotes.ForeColor = System.Drawing.Color.White
        Me.lbshopnotes.Location = New System.Drawing.Point(49, 209)
        Me.lbshopnotes.Name = "lbshopnotes"
        Me.lbshopnotes.Size = New System.Drawing.Size(125, 48)
        Me.lbshopnotes.TabIndex = 39
        '
        'dgbills
        '
        Me.dgbills.AllowUserToAddRows = False
        Me.dgbills.AllowUserToOrderColumns = True
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.AliceBlue
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.SteelBlue
        Me.dgbills.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgbills.AutoGenerateColumns = False
        Me.dgbills.BackgroundColor = System.Drawing.Color.LightSteelBlue
        Me.dgbills.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgbills.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Sunken
        Me.dgbills.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.ActiveCaption
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgbills.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgbills.ColumnHeadersHeight = 32
        Me.dgbills.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgbills.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.billsicon, Me.billsname, Me.billsamount, Me.billsaccount, Me.billsmethod, Me.billspattern, Me.billsmonthly, Me.billscategory, Me.billsstart, Me.billsend, Me.billsnotes, Me.billslastupdated, Me.billsadvancedpattern, Me.billsid})
        Me.dgbills.ContextMenuStrip = Me.expensemenu
        Me.dgbills.DataSource = Me.BillsBindingSource
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle25.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle25.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle25.SelectionBackColor = System.Drawing.Color.SteelBlue
        DataGridViewCellStyle25.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle25.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgbills.DefaultCellStyle = DataGridViewCellStyle25
        Me.dgbills.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgbills.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        ' Mono edits a clicked cell despite EditProgrammatically; read-only, it does not.
        Me.dgbills.ReadOnly = True
        Me.dgbills.GridColor = System.Drawing.Color.Silver
        Me.dgbills.Location = New System.Drawing.Point(0, 0)
        Me.dgbills.MultiSelect = False
        Me.dgbills.Name = "dgbills"
        Me.dgbills.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle26.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle26.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle26.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle26.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle26.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgbills.RowHeadersDefaultCellStyle = DataGridViewCellStyle26
        Me.dgbills.RowHeadersVisible = False
        Me.dgbills.RowTemplate.Height = 18
        Me.dgbills.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgbills.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgbills.ShowCellToolTips = False
        Me.dgbills.ShowEditingIcon = False
        Me.dgbills.Size = New System.Drawing.Size(693, 426)
        Me.dgbills.TabIndex = 5
        '
        'billsicon
        '
        Me.billsicon.FillWeight = 22.0!
        Me.billsicon.HeaderText = ""
        Me.billsicon.Image = My.Resources.Resources.icoexpense
        Me.billsicon.ImageLayout = System.Windows.Forms.DataGridViewImageCellLayout.Stretch
        Me.billsicon.Name = "billsicon"
        Me.billsicon.ReadOnly = True
        Me.billsicon.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.billsicon.Width = 20
        '
        'billsname
        '
        Me.billsname.DataPropertyName = "Name"
        Me.billsname.HeaderText = "Name"
        Me.billsname.Name = "billsname"
        '
        'billsamount
        '
        Me.billsamount.DataPropertyName = "Amount"
        DataGridViewCellStyle13.Format = "C2"
        DataGridViewCellStyle13.NullValue = Nothing
        Me.billsamount.DefaultCellStyle = DataGridViewCellStyle13
        Me.billsamount.HeaderText = "Amount"
        Me.billsamount.Name = "billsamount"
        '
        'billsaccount
        '
        Me.billsaccount.DataPropertyName = "Account"
        Me.billsaccount.HeaderText = "Account"
        Me.billsaccount.Name = "billsaccount"
        '
        'billsmethod
        '
        Me.billsmethod.DataPropertyName = "Payment Method"
        Me.billsmethod.HeaderText = "Method"
        Me.billsmethod.Name = "billsmethod"
        '
        'billspattern
        '
        Me.billspattern.DataPropertyName = "Pattern"
        Me.billspattern.HeaderText = "Pattern"
        Me.billspattern.Name = "billspattern"
        Me.billspattern.Width = 71
        '
        'billsmonthly
        '
        Me.billsmonthly.DataPropertyName = "Monthly Amount"
        DataGridViewCellStyle14.Format = "C2"
        DataGridViewCellStyle14.NullValue = Nothing
        Me.billsmonthly.DefaultCellStyle = DataGridViewCellStyle14
        Me.billsmonthly.HeaderText = "Monthly"
        Me.billsmonthly.Name = "billsmonthly"
        '
        'billscategory
        '
        Me.billscategory.DataPropertyName = "Category"
        Me.billscategory.HeaderText = "Category"
        Me.billscategory.Name = "billscategory"
        '
        'billsstart
        '
        Me.billsstart.DataPropertyName = "Start Date"
        Me.billsstart.HeaderText = "Start Date"
        Me.billsstart.Name = "billsstart"
        Me.billsstart.Visible = False
        '
        'billsend
        '
        Me.billsend.DataPropertyName = "End Date"
        Me.billsend.HeaderText = "End Date"
        Me.billsend.Name = "billsend"
        Me.billsend.Visible = False
        '
        'billsnotes
        '
        Me.billsnotes.DataPropertyName = "Notes"
        Me.billsnotes.HeaderText = "Notes"
        Me.billsnotes.Name = "billsnotes"
        Me.billsnotes.Visible = False
        '
        'billslastupdated
        '
        Me.billslastupdated.DataPropertyName = "last_updated"
        Me.billslastupdated.HeaderText = "last_updated"
        Me.billslastupdated.Name = "billslastupdated"
        Me.billslastupdated.Visible = False
        '
        'billsadvancedpattern
        '
        Me.billsadvancedpattern.DataPropertyName = "advancedpattern"
        Me.billsadvancedpattern.HeaderText = "advancedpattern"
        Me.billsadvancedpattern.Name = "billsadvancedpattern"
        Me.billsadvancedpattern.Visible = False
        '
        'billsid
        '
        Me.billsid.DataPropertyName = "ID"
        Me.billsid.HeaderText = "ID"
        Me.billsid.Name = "billsid"
        Me.billsid.ReadOnly = True
        Me.billsid.Visible = False
        '
        'expensemenu
        '
        Me.expensemenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EditItemToolStripMenuItem, Me.DeleteItemToolStripMenuItem})
        Me.expensemenu.Name = "expensemenu"
        Me.expensemenu.Size = New System.Drawing.Size(135, 48)
        '
        'EditItemToolStripMenuItem
        '
        Me.EditItemToolStripMenuItem.Name = "EditItemToolStripMenuItem"
        Me.EditItemToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.EditItemToolStripMenuItem.Text = "Edit Item"
        '
        'DeleteItemToolStripMenuItem
        '
        Me.DeleteItemToolStripMenuItem.Name = "DeleteItemToolStripMenuItem"
        Me.DeleteItemToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.DeleteItemToolStripMenuItem.Text = "Delete item"
        '
        'pnoverview
        '
        Me.pnoverview.AutoScroll = True
        Me.pnoverview.BackColor = System.Drawing.Color.White
        Me.pnoverview.BackgroundImage = My.Resources.Resources.ov_Background
        Me.pnoverview.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pnoverview.Controls.Add(Me.dgupcoming)
        Me.pnoverview.Controls.Add(Me.rbyear)
        Me.pnoverview.Controls.Add(Me.rbmonth)
        Me.pnoverview.Controls.Add(Me.rbweek)
        Me.pnoverview.Controls.Add(Me.Label1)
        Me.pnoverview.Controls.Add(Me.lbexp)
        Me.pnoverview.Controls.Add(Me.ComboBox1)
        Me.pnoverview.Controls.Add(Me.lbexpenseamount)
        Me.pnoverview.Controls.Add(Me.lbincomeamount)
        Me.pnoverview.Controls.Add(Me.lbleftover)
        Me.pnoverview.Controls.Add(Me.lbex)
        Me.pnoverview.Controls.Add(Me.lbin)
        Me.pnoverview.Controls.Add(Me.lbinc)
        Me.pnoverview.Controls.Add(Me.pbincome)
        Me.pnoverview.Controls.Add(Me.pbexpenses)
        Me.pnoverview.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnoverview.Location = New System.Drawing.Point(0, 0)
        Me.pnoverview.Name = "pnoverview"
        Me.pnoverview.Size = New System.Drawing.Size(693, 426)
        Me.pnoverview.TabIndex = 16
        '
        'dgupcoming
        '
        Me.dgupcoming.AllowUserToAddRows = False
        Me.dgupcoming.AllowUserToDeleteRows = False
        Me.dgupcoming.AllowUserToResizeRows = False
        Me.dgupcoming.AutoGenerateColumns = False
        Me.dgupcoming.BackgroundColor = System.Drawing.Color.SteelBlue
        Me.dgupcoming.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.RaisedHorizontal
        Me.dgupcoming.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgupcoming.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DateDataGridViewTextBoxColumn, Me.ItemnameDataGridViewTextBoxColumn, Me.DataGridViewTextBoxColumn25, Me.IsincomeDataGridViewCheckBoxColumn, Me.DataGridViewTextBoxColumn26, Me.ItmidDataGridViewTextBoxColumn})
        Me.dgupcoming.DataSource = Me.calBindingSource
        Me.dgupcoming.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgupcoming.Location = New System.Drawing.Point(334, 80)
        Me.dgupcoming.MultiSelect = False
        Me.dgupcoming.Name = "dgupcoming"
        Me.dgupcoming.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.dgupcoming.RowHeadersVisible = False
        Me.dgupcoming.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgupcoming.ShowEditingIcon = False
        Me.dgupcoming.Size = New System.Drawing.Size(349, 256)
        Me.dgupcoming.TabIndex = 13
        Me.dgupcoming.Visible = False
        '
        'DateDataGridViewTextBoxColumn
        '
        Me.DateDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DateDataGridViewTextBoxColumn.DataPropertyName = "Date"
        Me.DateDataGridViewTextBoxColumn.HeaderText = "Date"
        Me.DateDataGridViewTextBoxColumn.Name = "DateDataGridViewTextBoxColumn"
        '
        'ItemnameDataGridViewTextBoxColumn
        '
        Me.ItemnameDataGridViewTextBoxColumn.DataPropertyName = "Itemname"
        Me.ItemnameDataGridViewTextBoxColumn.HeaderText = "Itemname"
        Me.ItemnameDataGridViewTextBoxColumn.Name = "ItemnameDataGridViewTextBoxColumn"
        Me.ItemnameDataGridViewTextBoxColumn.Width = 80
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.DataPropertyName = "Amount"
        DataGridViewCellStyle27.Format = "C2"
        DataGridViewCellStyle27.NullValue = Nothing
        Me.DataGridViewTextBoxColumn25.DefaultCellStyle = DataGridViewCellStyle27
        Me.DataGridViewTextBoxColumn25.HeaderText = "Amount"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.Width = 60
        '
        'IsincomeDataGridViewCheckBoxColumn
        '
        Me.IsincomeDataGridViewCheckBoxColumn.DataPropertyName = "Isincome"
        Me.IsincomeDataGridViewCheckBoxColumn.HeaderText = "I"
        Me.IsincomeDataGridViewCheckBoxColumn.Name = "IsincomeDataGridViewCheckBoxColumn"
        Me.IsincomeDataGridViewCheckBoxColumn.Visible = False
        Me.IsincomeDataGridViewCheckBoxColumn.Width = 20
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.DataPropertyName = "Account"
        Me.DataGridViewTextBoxColumn26.HeaderText = "Account"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.Visible = False
        '
        'ItmidDataGridViewTextBoxColumn
        '
        Me.ItmidDataGridViewTextBoxColumn.DataPropertyName = "itmid"
        Me.ItmidDataGridViewTextBoxColumn.HeaderText = "itmid"
        Me.ItmidDataGridViewTextBoxColumn.Name = "ItmidDataGridViewTextBoxColumn"
        Me.ItmidDataGridViewTextBoxColumn.Visible = False
        '
        'calBindingSource
        '
        Me.calBindingSource.DataMember = "tblcalendar"
        Me.calBindingSource.DataSource = Me.dscal
        Me.calBindingSource.Sort = ""
        '
        'dscal
        '
        Me.dscal.DataSetName = "dscal"
        Me.dscal.Tables.AddRange(New System.Data.DataTable() {Me.tblcalendar})
        '
        'tblcalendar
        '
        Me.tblcalendar.Columns.AddRange(New System.Data.DataColumn() {Me.dcdate, Me.DataColumn2, Me.DataColumn3, Me.DataColumn4, Me.DataColumn5, Me.DataColumn7})
        Me.tblcalendar.Locale = New System.Globalization.CultureInfo("")
        Me.tblcalendar.TableName = "tblcalendar"
        '
        'dcdate
        '
        Me.dcdate.ColumnName = "Date"
        Me.dcdate.DataType = GetType(Date)
        Me.dcdate.DateTimeMode = System.Data.DataSetDateTime.Utc
        '
        'DataColumn2
        '
        Me.DataColumn2.ColumnName = "Itemname"
        '
        'DataColumn3
        '
        Me.DataColumn3.ColumnName = "Amount"
        Me.DataColumn3.DataType = GetType(Decimal)
        '
        'DataColumn4
        '
        Me.DataColumn4.ColumnName = "Isincome"
        Me.DataColumn4.DataType = GetType(Boolean)
        '
        'DataColumn5
        '
        Me.DataColumn5.Caption = "Account"
        Me.DataColumn5.ColumnName = "Account"
        '
        'DataColumn7
        '
        Me.DataColumn7.ColumnName = "itmid"
        Me.DataColumn7.DataType = GetType(Long)
        '
        'rbyear
        '
        Me.rbyear.AutoSize = True
        Me.rbyear.BackColor = System.Drawing.Color.Transparent
        Me.rbyear.Location = New System.Drawing.Point(392, 50)
        Me.rbyear.Name = "rbyear"
        Me.rbyear.Size = New System.Drawing.Size(54, 17)
        Me.rbyear.TabIndex = 3
        Me.rbyear.Text = "Yearly"
        Me.tt.SetToolTip(Me.rbyear, "Select yearly Overview")
        Me.rbyear.UseVisualStyleBackColor = False
        '
        'rbmonth
        '
        Me.rbmonth.AutoSize = True
        Me.rbmonth.BackColor = System.Drawing.Color.Transparent
        Me.rbmonth.Checked = True
        Me.rbmonth.Location = New System.Drawing.Point(322, 50)
        Me.rbmonth.Name = "rbmonth"
        Me.rbmonth.Size = New System.Drawing.Size(62, 17)
        Me.rbmonth.TabIndex = 2
        Me.rbmonth.TabStop = True
        Me.rbmonth.Text = "Monthly"
        Me.tt.SetToolTip(Me.rbmonth, "Select Monthly Overview")
        Me.rbmonth.UseVisualStyleBackColor = False
        '
        'rbweek
        '
        Me.rbweek.AutoSize = True
        Me.rbweek.BackColor = System.Drawing.Color.Transparent
        Me.rbweek.Location = New System.Drawing.Point(246, 50)
        Me.rbweek.Name = "rbweek"
        Me.rbweek.Size = New System.Drawing.Size(61, 17)
        Me.rbweek.TabIndex = 1
        Me.rbweek.Text = "Weekly"
        Me.tt.SetToolTip(Me.rbweek, "Select Weekly Overview")
        Me.rbweek.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Calibri", 20.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(233, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(226, 33)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Monthly Overview"
        '
        'lbexp
        '
        Me.lbexp.BackColor = System.Drawing.Color.Transparent
        Me.lbexp.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbexp.ForeColor = System.Drawing.Color.Black
        Me.lbexp.Location = New System.Drawing.Point(535, 351)
        Me.lbexp.Name = "lbexp"
        Me.lbexp.Size = New System.Drawing.Size(121, 19)
        Me.lbexp.TabIndex = 12
        Me.lbexp.Text = "Expenses"
        Me.lbexp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboBox1
        '
        Me.ComboBox1.BackColor = System.Drawing.Color.White
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"All Accounts"})
        Me.ComboBox1.Location = New System.Drawing.Point(180, 94)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(132, 27)
        Me.ComboBox1.TabIndex = 0
        Me.tt.SetToolTip(Me.ComboBox1, "Select account for overview")
        '
        'lbexpenseamount
        '
        Me.lbexpenseamount.AutoEllipsis = True
        Me.lbexpenseamount.BackColor = System.Drawing.Color.Transparent
        Me.lbexpenseamount.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbexpenseamount.ForeColor = System.Drawing.Color.Black
        Me.lbexpenseamount.Location = New System.Drawing.Point(170, 217)
        Me.lbexpenseamount.Name = "lbexpenseamount"
        Me.lbexpenseamount.Size = New System.Drawing.Size(202, 23)
        Me.lbexpenseamount.TabIndex = 9
        Me.lbexpenseamount.Text = "43.22"
        Me.lbexpenseamount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbincomeamount
        '
        Me.lbincomeamount.AutoEllipsis = True
        Me.lbincomeamount.BackColor = System.Drawing.Color.Transparent
        Me.lbincomeamount.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbincomeamount.ForeColor = System.Drawing.Color.Black
        Me.lbincomeamount.Location = New System.Drawing.Point(170, 167)
        Me.lbincomeamount.Name = "lbincomeamount"
        Me.lbincomeamount.Size = New System.Drawing.Size(202, 23)
        Me.lbincomeamount.TabIndex = 8
        Me.lbincomeamount.Text = "43.22"
        Me.lbincomeamount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbleftover
        '
        Me.lbleftover.AutoEllipsis = True
        Me.lbleftover.BackColor = System.Drawing.Color.Transparent
        Me.lbleftover.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbleftover.ForeColor = System.Drawing.Color.Black
        Me.lbleftover.Location = New System.Drawing.Point(189, 309)
        Me.lbleftover.Name = "lbleftover"
        Me.lbleftover.Size = New System.Drawing.Size(188, 39)
        Me.lbleftover.TabIndex = 7
        Me.lbleftover.Text = "43.22"
        Me.lbleftover.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbex
        '
        Me.lbex.BackColor = System.Drawing.Color.Firebrick
        Me.lbex.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbex.ForeColor = System.Drawing.Color.MistyRose
        Me.lbex.Location = New System.Drawing.Point(538, 199)
        Me.lbex.Margin = New System.Windows.Forms.Padding(0)
        Me.lbex.Name = "lbex"
        Me.lbex.Size = New System.Drawing.Size(115, 14)
        Me.lbex.TabIndex = 6
        Me.lbex.Text = "Income"
        Me.lbex.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbin
        '
        Me.lbin.BackColor = System.Drawing.Color.ForestGreen
        Me.lbin.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbin.ForeColor = System.Drawing.Color.Honeydew
        Me.lbin.Location = New System.Drawing.Point(402, 197)
        Me.lbin.Margin = New System.Windows.Forms.Padding(0)
        Me.lbin.Name = "lbin"
        Me.lbin.Size = New System.Drawing.Size(115, 14)
        Me.lbin.TabIndex = 5
        Me.lbin.Text = "Income"
        Me.lbin.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbinc
        '
        Me.lbinc.BackColor = System.Drawing.Color.Transparent
        Me.lbinc.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbinc.ForeColor = System.Drawing.Color.Black
        Me.lbinc.Location = New System.Drawing.Point(401, 351)
        Me.lbinc.Name = "lbinc"
        Me.lbinc.Size = New System.Drawing.Size(121, 19)
        Me.lbinc.TabIndex = 11
        Me.lbinc.Text = "Income"
        Me.lbinc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pbincome
        '
        Me.pbincome.BackColor = System.Drawing.Color.ForestGreen
        Me.pbincome.Location = New System.Drawing.Point(399, 107)
        Me.pbincome.Name = "pbincome"
        Me.pbincome.Size = New System.Drawing.Size(121, 237)
        Me.pbincome.TabIndex = 8
        Me.pbincome.TabStop = False
        '
        'pbexpenses
        '
        Me.pbexpenses.BackColor = System.Drawing.Color.Firebrick
        Me.pbexpenses.Location = New System.Drawing.Point(535, 107)
        Me.pbexpenses.Name = "pbexpenses"
        Me.pbexpenses.Size = New System.Drawing.Size(121, 237)
        Me.pbexpenses.TabIndex = 8
        Me.pbexpenses.TabStop = False
        '
        'dgincome
        '
        Me.dgincome.AllowUserToAddRows = False
        Me.dgincome.AllowUserToOrderColumns = True
        DataGridViewCellStyle28.BackColor = System.Drawing.Color.MintCream
        DataGridViewCellStyle28.SelectionBackColor = System.Drawing.Color.SteelBlue
        Me.dgincome.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle28
        Me.dgincome.AutoGenerateColumns = False
        Me.dgincome.BackgroundColor = System.Drawing.Color.LightSteelBlue
        Me.dgincome.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgincome.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Sunken
        Me.dgincome.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle29.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle29.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle29.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle29.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle29.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgincome.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle29
        Me.dgincome.ColumnHeadersHeight = 32
        Me.dgincome.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.imgincome, Me.colincomename, Me.colincamount, Me.colincomeaccount, Me.colincomemethod, Me.colincomepatterb, Me.colincomemonthly, Me.colincomecategory, Me.colincomestartdate, Me.colincomeenddate, Me.colincomenotes, Me.colincomelastupdate, Me.colincomeadvancedpattern, Me.colincomeid})
        Me.dgincome.ContextMenuStrip = Me.incomemmenu
        Me.dgincome.DataSource = Me.IncomeBindingSource
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.SteelBlue
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgincome.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgincome.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgincome.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        ' Mono edits a clicked cell despite EditProgrammatically; read-only, it does not.
        Me.dgincome.ReadOnly = True
        Me.dgincome.GridColor = System.Drawing.Color.Silver
        Me.dgincome.Location = New System.Drawing.Point(0, 0)
        Me.dgincome.MultiSelect = False
        Me.dgincome.Name = "dgincome"
        Me.dgincome.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgincome.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.dgincome.RowHeadersVisible = False
        Me.dgincome.RowTemplate.Height = 18
        Me.dgincome.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgincome.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgincome.ShowCellToolTips = False
        Me.dgincome.ShowEditingIcon = False
        Me.dgincome.Size = New System.Drawing.Size(693, 426)
        Me.dgincome.TabIndex = 6
        '
        'imgincome
        '
        Me.imgincome.FillWeight = 20.0!
        Me.imgincome.HeaderText = ""
        Me.imgincome.Image = My.Resources.Resources.icoincome
        Me.imgincome.ImageLayout = System.Windows.Forms.DataGridViewImageCellLayout.Stretch
        Me.imgincome.MinimumWidth = 20
        Me.imgincome.Name = "imgincome"
        Me.imgincome.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.imgincome.Width = 20
        '
        'colincomename
        '
        Me.colincomename.DataPropertyName = "Name"
        Me.colincomename.HeaderText = "Name"
        Me.colincomename.Name = "colincomename"
        '
        'colincamount
        '
        Me.colincamount.DataPropertyName = "Amount"
        DataGridViewCellStyle4.Format = "C2"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.colincamount.DefaultCellStyle = DataGridViewCellStyle4
        Me.colincamount.HeaderText = "Amount"
        Me.colincamount.Name = "colincamount"
        '
        'colincomeaccount
        '
        Me.colincomeaccount.DataPropertyName = "Account"
        Me.colincomeaccount.HeaderText = "Account"
        Me.colincomeaccount.Name = "colincomeaccount"
        '
        'colincomemethod
        '
        Me.colincomemethod.DataPropertyName = "Payment Method"
        Me.colincomemethod.HeaderText = "Method"
        Me.colincomemethod.Name = "colincomemethod"
        '
        'colincomepatterb
        '
        Me.colincomepatterb.DataPropertyName = "Pattern"
        Me.colincomepatterb.HeaderText = "Pattern"
        Me.colincomepatterb.Name = "colincomepatterb"
        Me.colincomepatterb.Width = 71
        '
        'colincomemonthly
        '
        Me.colincomemonthly.DataPropertyName = "Monthly Amount"
        DataGridViewCellStyle5.Format = "C2"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.colincomemonthly.DefaultCellStyle = DataGridViewCellStyle5
        Me.colincomemonthly.HeaderText = "Monthly"
        Me.colincomemonthly.Name = "colincomemonthly"
        '
        'colincomecategory
        '
        Me.colincomecategory.DataPropertyName = "Category"
        Me.colincomecategory.HeaderText = "Category"
        Me.colincomecategory.Name = "colincomecategory"
        '
        'colincomestartdate
        '
        Me.colincomestartdate.DataPropertyName = "Start Date"
        Me.colincomestartdate.HeaderText = "Start Date"
        Me.colincomestartdate.Name = "colincomestartdate"
        Me.colincomestartdate.Visible = False
        '
        'colincomeenddate
        '
        Me.colincomeenddate.DataPropertyName = "End Date"
        Me.colincomeenddate.HeaderText = "End Date"
        Me.colincomeenddate.Name = "colincomeenddate"
        Me.colincomeenddate.Visible = False
        '
        'colincomenotes
        '
        Me.colincomenotes.DataPropertyName = "Notes"
        Me.colincomenotes.HeaderText = "Notes"
        Me.colincomenotes.Name = "colincomenotes"
        Me.colincomenotes.Visible = False
        '
        'colincomelastupdate
        '
        Me.colincomelastupdate.DataPropertyName = "last_updated"
        Me.colincomelastupdate.HeaderText = "last_updated"
        Me.colincomelastupdate.Name = "colincomelastupdate"
        Me.colincomelastupdate.Visible = False
        '
        'colincomeadvancedpattern
        '
        Me.colincomeadvancedpattern.DataPropertyName = "advancedpattern"
        Me.colincomeadvancedpattern.HeaderText = "advancedpattern"
        Me.colincomeadvancedpattern.Name = "colincomeadvancedpattern"
        Me.colincomeadvancedpattern.Visible = False
        '
        'colincomeid
        '
        Me.colincomeid.DataPropertyName = "ID"
        Me.colincomeid.HeaderText = "ID"
        Me.colincomeid.Name = "colincomeid"
        Me.colincomeid.Visible = False
        '
        'incomemmenu
        '
        Me.incomemmenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem3, Me.ToolStripMenuItem4})
        Me.incomemmenu.Name = "expensemenu"
        Me.incomemmenu.Size = New System.Drawing.Size(135, 48)
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(134, 22)
        Me.ToolStripMenuItem3.Text = "Edit Item"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(134, 22)
        Me.ToolStripMenuItem4.Text = "Delete item"
        '
        'Pnbills
        '
        Me.Pnbills.BackColor = System.Drawing.Color.AliceBlue
        Me.Pnbills.Location = New System.Drawing.Point(156, 418)
        Me.Pnbills.Name = "Pnbills"
        Me.Pnbills.Size = New System.Drawing.Size(0, 0)
        Me.Pnbills.TabIndex = 13
        '
        'dgshopping
        '
        Me.dgshopping.AllowUserToAddRows = False
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.AliceBlue
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.SteelBlue
        Me.dgshopping.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle7
        Me.dgshopping.AutoGenerateColumns = False
        Me.dgshopping.BackgroundColor = System.Drawing.Color.LightSteelBlue
        Me.dgshopping.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgshopping.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Sunken
        Me.dgshopping.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgshopping.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.dgshopping.ColumnHeadersHeight = 32
        Me.dgshopping.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgshopping.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.shopicon, Me.shopbought, Me.shopitm, Me.shopquantity, Me.shopstore, Me.shopitmcategory, Me.shopprice, Me.shopitemfor, Me.shoptotalcost, Me.shopnotes, Me.shoplastupdated, Me.shopitmid})
        Me.dgshopping.ContextMenuStrip = Me.shopmenu
        Me.dgshopping.DataSource = Me.ShoppingBindingSource
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.Color.SteelBlue
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgshopping.DefaultCellStyle = DataGridViewCellStyle9
        Me.dgshopping.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgshopping.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        ' Mono edits a clicked cell despite EditProgrammatically; read-only, it does not.
        Me.dgshopping.ReadOnly = True
        Me.dgshopping.GridColor = System.Drawing.Color.Silver
        Me.dgshopping.Location = New System.Drawing.Point(0, 0)
        Me.dgshopping.MultiSelect = False
        Me.dgshopping.Name = "dgshopping"
        Me.dgshopping.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgshopping.RowHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.dgshopping.RowHeadersVisible = False
        Me.dgshopping.RowTemplate.Height = 20
        Me.dgshopping.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgshopping.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgshopping.ShowCellToolTips = False
        Me.dgshopping.ShowEditingIcon = False
        Me.dgshopping.Size = New System.Drawing.Size(693, 426)
        Me.dgshopping.TabIndex = 6
        '
        'shopicon
        '
        Me.shopicon.FillWeight = 20.0!
        Me.shopicon.HeaderText = ""
        Me.shopicon.Image = My.Resources.Resources.icoshop
        Me.shopicon.ImageLayout = System.Windows.Forms.DataGridViewImageCellLayout.Stretch
        Me.shopicon.MinimumWidth = 20
        Me.shopicon.Name = "shopicon"
        Me.shopicon.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.shopicon.Width = 20
        '
        'shopbought
        '
        Me.shopbought.DataPropertyName = "Bought"
        Me.shopbought.HeaderText = ""
        Me.shopbought.MinimumWidth = 22
        Me.shopbought.Name = "shopbought"
        Me.shopbought.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.shopbought.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.shopbought.Width = 22
        '
        'shopitm
        '
        Me.shopitm.DataPropertyName = "Item"
        Me.shopitm.HeaderText = "Item"
        Me.shopitm.Name = "shopitm"
        Me.shopitm.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.shopitm.Width = 110
        '
        'shopquantity
        '
        Me.shopquantity.DataPropertyName = "Quantity"
        Me.shopquantity.FillWeight = 50.0!
        Me.shopquantity.HeaderText = "Quantity"
        Me.shopquantity.Name = "shopquantity"
        Me.shopquantity.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.shopquantity.Width = 60
        '
        'shopstore
        '
        Me.shopstore.DataPropertyName = "Store"
        Me.shopstore.HeaderText = "Store"
        Me.shopstore.Name = "shopstore"
        Me.shopstore.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'shopitmcategory
        '
        Me.shopitmcategory.DataPropertyName = "Category"
        Me.shopitmcategory.HeaderText = "Category"
        Me.shopitmcategory.Name = "shopitmcategory"
        Me.shopitmcategory.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'shopprice
        '
        Me.shopprice.DataPropertyName = "Price"
        DataGridViewCellStyle11.Format = "C2"
        DataGridViewCellStyle11.NullValue = Nothing
        Me.shopprice.DefaultCellStyle = DataGridViewCellStyle11
        Me.shopprice.HeaderText = "Price"
        Me.shopprice.Name = "shopprice"
        Me.shopprice.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.shopprice.Width = 80
        '
        'shopitemfor
        '
        Me.shopitemfor.DataPropertyName = "ItemFor"
        Me.shopitemfor.FillWeight = 60.0!
        Me.shopitemfor.HeaderText = "Recipient"
        Me.shopitemfor.Name = "shopitemfor"
        Me.shopitemfor.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.shopitemfor.Width = 98
        '
        'shoptotalcost
        '
        Me.shoptotalcost.DataPropertyName = "TotalCost"
        DataGridViewCellStyle12.Format = "C2"
        DataGridViewCellStyle12.NullValue = Nothing
        Me.shoptotalcost.DefaultCellStyle = DataGridViewCellStyle12
        Me.shoptotalcost.HeaderText = "TotalCost"
        Me.shoptotalcost.Name = "shoptotalcost"
        Me.shoptotalcost.ReadOnly = True
        Me.shoptotalcost.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'shopnotes
        '
        Me.shopnotes.DataPropertyName = "Notes"
        Me.shopnotes.HeaderText = "Notes"
        Me.shopnotes.Name = "shopnotes"
        Me.shopnotes.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.shopnotes.Visible = False
        '
        'shoplastupdated
        '
        Me.shoplastupdated.DataPropertyName = "last_updated"
        Me.shoplastupdated.HeaderText = "last_updated"
        Me.shoplastupdated.Name = "shoplastupdated"
        Me.shoplastupdated.Visible = False
        '
        'shopitmid
        '
        Me.shopitmid.DataPropertyName = "ID"
        Me.shopitmid.HeaderText = "ID"
        Me.shopitmid.Name = "shopitmid"
        Me.shopitmid.ReadOnly = True
        Me.shopitmid.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.shopitmid.Visible = False
        '
        'shopmenu
        '
        Me.shopmenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripMenuItem2, Me.ToolStripSeparator13, Me.DeleteAllCheckedItemsToolStripMenuItem})
        Me.shopmenu.Name = "expensemenu"
        Me.shopmenu.Size = New System.Drawing.Size(207, 76)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(206, 22)
        Me.ToolStripMenuItem1.Text = "Edit Item"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(206, 22)
        Me.ToolStripMenuItem2.Text = "Delete item"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(203, 6)
        '
        'DeleteAllCheckedItemsToolStripMenuItem
        '
        Me.DeleteAllCheckedItemsToolStripMenuItem.Name = "DeleteAllCheckedItemsToolStripMenuItem"
        Me.DeleteAllCheckedItemsToolStripMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.DeleteAllCheckedItemsToolStripMenuItem.Text = "Delete all  Checked items"
        '
        'calendarback
        '
        Me.calendarback.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Inset
        Me.calendarback.ColumnCount = 7
        Me.calendarback.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.calendarback.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.calendarback.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.calendarback.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.calendarback.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.43124!))
        Me.calendarback.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.09168!))
        Me.calendarback.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.calendarback.Controls.Add(Me.mon, 0, 0)
        Me.calendarback.Controls.Add(Me.tues, 1, 0)
        Me.calendarback.Controls.Add(Me.wed, 2, 0)
        Me.calendarback.Controls.Add(Me.thur, 3, 0)
        Me.calendarback.Controls.Add(Me.fri, 4, 0)
        Me.calendarback.Controls.Add(Me.sat, 5, 0)
        Me.calendarback.Controls.Add(Me.sun, 6, 0)
        Me.calendarback.Dock = System.Windows.Forms.DockStyle.Fill
        Me.calendarback.Location = New System.Drawing.Point(0, 0)
        Me.calendarback.Name = "calendarback"
        Me.calendarback.RowCount = 6
        Me.calendarback.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.calendarback.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66611!))
        Me.calendarback.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66611!))
        Me.calendarback.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66611!))
        Me.calendarback.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66611!))
        Me.calendarback.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66611!))
        Me.calendarback.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66944!))
        Me.calendarback.Size = New System.Drawing.Size(693, 426)
        Me.calendarback.TabIndex = 0
        '
        'mon
        '
        Me.mon.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                   Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.mon.AutoSize = True
        Me.mon.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    End Sub


End Class
