Imports System.Data.OleDb
Imports Microsoft.Reporting.WinForms
Imports System.Globalization


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Dim ReportDataSource9 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource
        Dim ReportDataSource10 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        '
        'mon
        '
        Me.mon.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mon.ForeColor = System.Drawing.Color.White
        Me.mon.Image = CType(resources.GetObject("mon.Image"), System.Drawing.Image)
        Me.mon.Location = New System.Drawing.Point(5, 2)
        Me.mon.Name = "mon"
        Me.mon.Size = New System.Drawing.Size(90, 20)
        Me.mon.TabIndex = 0
        Me.mon.Text = "Mon"
        Me.mon.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tues
        '
        Me.tues.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tues.AutoSize = True
        Me.tues.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.tues.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tues.ForeColor = System.Drawing.Color.White
        Me.tues.Image = CType(resources.GetObject("tues.Image"), System.Drawing.Image)
        Me.tues.Location = New System.Drawing.Point(103, 2)
        Me.tues.Name = "tues"
        Me.tues.Size = New System.Drawing.Size(90, 20)
        Me.tues.TabIndex = 0
        Me.tues.Text = "Tues"
        Me.tues.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'wed
        '
        Me.wed.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.wed.AutoSize = True
        Me.wed.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.wed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wed.ForeColor = System.Drawing.Color.White
        Me.wed.Image = CType(resources.GetObject("wed.Image"), System.Drawing.Image)
        Me.wed.Location = New System.Drawing.Point(201, 2)
        Me.wed.Name = "wed"
        Me.wed.Size = New System.Drawing.Size(90, 20)
        Me.wed.TabIndex = 0
        Me.wed.Text = "Wed"
        Me.wed.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'thur
        '
        Me.thur.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.thur.AutoSize = True
        Me.thur.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.thur.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.thur.ForeColor = System.Drawing.Color.White
        Me.thur.Image = CType(resources.GetObject("thur.Image"), System.Drawing.Image)
        Me.thur.Location = New System.Drawing.Point(299, 2)
        Me.thur.Name = "thur"
        Me.thur.Size = New System.Drawing.Size(90, 20)
        Me.thur.TabIndex = 0
        Me.thur.Text = "Thur"
        Me.thur.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'fri
        '
        Me.fri.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fri.AutoSize = True
        Me.fri.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fri.ForeColor = System.Drawing.Color.White
        Me.fri.Image = CType(resources.GetObject("fri.Image"), System.Drawing.Image)
        Me.fri.Location = New System.Drawing.Point(397, 2)
        Me.fri.Name = "fri"
        Me.fri.Size = New System.Drawing.Size(91, 20)
        Me.fri.TabIndex = 0
        Me.fri.Text = "Fri"
        Me.fri.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'sat
        '
        Me.sat.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.sat.AutoSize = True
        Me.sat.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.sat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sat.ForeColor = System.Drawing.Color.White
        Me.sat.Image = CType(resources.GetObject("sat.Image"), System.Drawing.Image)
        Me.sat.Location = New System.Drawing.Point(496, 2)
        Me.sat.Name = "sat"
        Me.sat.Size = New System.Drawing.Size(89, 20)
        Me.sat.TabIndex = 0
        Me.sat.Text = "Sat"
        Me.sat.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'sun
        '
        Me.sun.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.sun.AutoSize = True
        Me.sun.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.sun.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sun.ForeColor = System.Drawing.Color.White
        Me.sun.Image = CType(resources.GetObject("sun.Image"), System.Drawing.Image)
        Me.sun.Location = New System.Drawing.Point(593, 2)
        Me.sun.Name = "sun"
        Me.sun.Size = New System.Drawing.Size(95, 20)
        Me.sun.TabIndex = 0
        Me.sun.Text = "Sun"
        Me.sun.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnnoitems
        '
        Me.pnnoitems.Controls.Add(Me.btnnewitm)
        Me.pnnoitems.Controls.Add(Me.lbnoitms)
        Me.pnnoitems.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnnoitems.Location = New System.Drawing.Point(0, 0)
        Me.pnnoitems.Name = "pnnoitems"
        Me.pnnoitems.Size = New System.Drawing.Size(693, 426)
        Me.pnnoitems.TabIndex = 16
        Me.pnnoitems.Visible = False
        '
        'btnnewitm
        '
        Me.btnnewitm.Location = New System.Drawing.Point(291, 153)
        Me.btnnewitm.Name = "btnnewitm"
        Me.btnnewitm.Size = New System.Drawing.Size(148, 23)
        Me.btnnewitm.TabIndex = 1
        Me.btnnewitm.Text = "Create a New Expense"
        Me.tt.SetToolTip(Me.btnnewitm, "Create a New Item")
        Me.btnnewitm.UseVisualStyleBackColor = True
        '
        'lbnoitms
        '
        Me.lbnoitms.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbnoitms.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbnoitms.Location = New System.Drawing.Point(0, 0)
        Me.lbnoitms.Name = "lbnoitms"
        Me.lbnoitms.Size = New System.Drawing.Size(693, 187)
        Me.lbnoitms.TabIndex = 0
        Me.lbnoitms.Text = "No Expense Items have been added yet."
        Me.lbnoitms.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnreports
        '
        Me.pnreports.Dock = System.Windows.Forms.DockStyle.Fill
        ReportDataSource9.Name = "ds_Bills"
        ReportDataSource9.Value = Me.BillsBindingSource
        ReportDataSource10.Name = "ds_Income"
        ReportDataSource10.Value = Me.IncomeBindingSource
        Me.pnreports.LocalReport.DataSources.Add(ReportDataSource9)
        Me.pnreports.LocalReport.DataSources.Add(ReportDataSource10)
        Me.pnreports.LocalReport.ReportEmbeddedResource = "DalroLor.Income vs Expenses.rdlc"
        Me.pnreports.Location = New System.Drawing.Point(0, 0)
        Me.pnreports.Margin = New System.Windows.Forms.Padding(0)
        Me.pnreports.Name = "pnreports"
        Me.pnreports.ShowBackButton = False
        Me.pnreports.ShowCredentialPrompts = False
        Me.pnreports.ShowDocumentMapButton = False
        Me.pnreports.ShowFindControls = False
        Me.pnreports.ShowParameterPrompts = False
        Me.pnreports.ShowProgress = False
        Me.pnreports.ShowPromptAreaButton = False
        Me.pnreports.ShowRefreshButton = False
        Me.pnreports.ShowStopButton = False
        Me.pnreports.ShowZoomControl = False
        Me.pnreports.Size = New System.Drawing.Size(693, 426)
        Me.pnreports.TabIndex = 11
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Bill Name"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Bill Amount"
        DataGridViewCellStyle7.Format = "C2"
        DataGridViewCellStyle7.NullValue = Nothing
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn2.HeaderText = "Amount"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 50
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Bill Account"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Account"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Width = 60
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Bill Payment Method"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Payment Method"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 110
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Bill Pattern"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Frequency"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        '
        'DataGridViewCheckBoxColumn1
        '
        Me.DataGridViewCheckBoxColumn1.DataPropertyName = "Shopping Bought?"
        Me.DataGridViewCheckBoxColumn1.HeaderText = ""
        Me.DataGridViewCheckBoxColumn1.Name = "DataGridViewCheckBoxColumn1"
        '
        'DataGridViewImageColumn1
        '
        Me.DataGridViewImageColumn1.DataPropertyName = "Shopping Image"
        Me.DataGridViewImageColumn1.HeaderText = ""
        Me.DataGridViewImageColumn1.Name = "DataGridViewImageColumn1"
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "Shopping Item"
        Me.DataGridViewTextBoxColumn15.HeaderText = "Item"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.DataPropertyName = "Shopping Quantity"
        Me.DataGridViewTextBoxColumn16.HeaderText = "Quantity"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "Shopping Store"
        Me.DataGridViewTextBoxColumn17.HeaderText = "Store"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        '
        'DataGridViewCheckBoxColumn2
        '
        Me.DataGridViewCheckBoxColumn2.DataPropertyName = "Shopping Bought?"
        Me.DataGridViewCheckBoxColumn2.HeaderText = "Shopping Bought?"
        Me.DataGridViewCheckBoxColumn2.Name = "DataGridViewCheckBoxColumn2"
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Income Name"
        Me.DataGridViewTextBoxColumn6.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Width = 80
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "Income Amount"
        DataGridViewCellStyle8.Format = "C2"
        DataGridViewCellStyle8.NullValue = Nothing
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn7.HeaderText = "Amount"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Width = 60
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "Income Account"
        Me.DataGridViewTextBoxColumn8.HeaderText = "Account"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.Width = 80
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "Income Method"
        Me.DataGridViewTextBoxColumn9.HeaderText = "Method"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.Width = 80
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "Income Pattern"
        Me.DataGridViewTextBoxColumn10.HeaderText = "Pattern"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.Width = 80
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "Income Category"
        Me.DataGridViewTextBoxColumn11.HeaderText = "Category"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.Width = 80
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "Income Start Date"
        Me.DataGridViewTextBoxColumn12.HeaderText = "Start Date"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.Visible = False
        '
        'pnheader
        '
        Me.pnheader.BackColor = System.Drawing.Color.SteelBlue
        Me.pnheader.Controls.Add(Me.btnfilteroff)
        Me.pnheader.Controls.Add(Me.cbfiltertype)
        Me.pnheader.Controls.Add(Me.cbofilterstring)
        Me.pnheader.Controls.Add(Me.ToolStrip8)
        Me.pnheader.Controls.Add(Me.calendarlink)
        Me.pnheader.Controls.Add(Me.btnsettings)
        Me.pnheader.Controls.Add(Me.overviewlink)
        Me.pnheader.Controls.Add(Me.expenseslink)
        Me.pnheader.Controls.Add(Me.reportslink)
        Me.pnheader.Controls.Add(Me.incomelink)
        Me.pnheader.Controls.Add(Me.syncbutton)
        Me.pnheader.Controls.Add(Me.shoppinglink)
        Me.pnheader.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnheader.Location = New System.Drawing.Point(0, 0)
        Me.pnheader.Name = "pnheader"
        Me.pnheader.Size = New System.Drawing.Size(882, 106)
        Me.pnheader.TabIndex = 29
        '
        'btnfilteroff
        '
        Me.btnfilteroff.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnfilteroff.ForeColor = System.Drawing.Color.White
        Me.btnfilteroff.Location = New System.Drawing.Point(563, 78)
        Me.btnfilteroff.Name = "btnfilteroff"
        Me.btnfilteroff.Size = New System.Drawing.Size(35, 22)
        Me.btnfilteroff.TabIndex = 2
        Me.btnfilteroff.Text = "X"
        Me.tt.SetToolTip(Me.btnfilteroff, "Turn off the filter")
        Me.btnfilteroff.UseVisualStyleBackColor = False
        '
        'cbfiltertype
        '
        Me.cbfiltertype.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbfiltertype.Font = New System.Drawing.Font("Calibri", 9.0!)
        Me.cbfiltertype.FormattingEnabled = True
        Me.cbfiltertype.Items.AddRange(New Object() {"Account", "Category", "Store", "Item For"})
        Me.cbfiltertype.Location = New System.Drawing.Point(252, 78)
        Me.cbfiltertype.Name = "cbfiltertype"
        Me.cbfiltertype.Size = New System.Drawing.Size(113, 22)
        Me.cbfiltertype.TabIndex = 0
        Me.tt.SetToolTip(Me.cbfiltertype, "Select a filter type")
        '
        'cbofilterstring
        '
        Me.cbofilterstring.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbofilterstring.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbofilterstring.FormattingEnabled = True
        Me.cbofilterstring.Location = New System.Drawing.Point(435, 78)
        Me.cbofilterstring.Name = "cbofilterstring"
        Me.cbofilterstring.Size = New System.Drawing.Size(126, 22)
        Me.cbofilterstring.TabIndex = 1
        Me.tt.SetToolTip(Me.cbofilterstring, "Choose what you want to filter by")
        '
        'ToolStrip8
        '
        Me.ToolStrip8.AutoSize = False
        Me.ToolStrip8.BackgroundImage = My.Resources.Resources.header
        Me.ToolStrip8.CanOverflow = False
        Me.ToolStrip8.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolStrip8.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip8.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel8, Me.lbshowing, Me.ToolStripSeparator2, Me.ToolStripLabel4, Me.lbshowonly, Me.lbcaldate})
        Me.ToolStrip8.Location = New System.Drawing.Point(0, 71)
        Me.ToolStrip8.Name = "ToolStrip8"
        Me.ToolStrip8.Size = New System.Drawing.Size(882, 35)
        Me.ToolStrip8.Stretch = True
        Me.ToolStrip8.TabIndex = 31
        Me.ToolStrip8.Text = "ToolStrip8"
        '
        'ToolStripLabel8
        '
        Me.ToolStripLabel8.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel8.Name = "ToolStripLabel8"
        Me.ToolStripLabel8.Size = New System.Drawing.Size(19, 32)
        Me.ToolStripLabel8.Text = "    "
        '
        'lbshowing
        '
        Me.lbshowing.AutoSize = False
        Me.lbshowing.Font = New System.Drawing.Font("Calibri", 14.0!, System.Drawing.FontStyle.Bold)
        Me.lbshowing.ForeColor = System.Drawing.Color.White
        Me.lbshowing.Name = "lbshowing"
        Me.lbshowing.Size = New System.Drawing.Size(180, 27)
        Me.lbshowing.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 35)
        '
        'ToolStripLabel4
        '
        Me.ToolStripLabel4.AutoSize = False
        Me.ToolStripLabel4.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel4.ForeColor = System.Drawing.Color.White
        Me.ToolStripLabel4.Margin = New System.Windows.Forms.Padding(0)
        Me.ToolStripLabel4.Name = "ToolStripLabel4"
        Me.ToolStripLabel4.Size = New System.Drawing.Size(180, 27)
        Me.ToolStripLabel4.Text = "Filter Type"
        Me.ToolStripLabel4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbshowonly
        '
        Me.lbshowonly.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.lbshowonly.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbshowonly.ForeColor = System.Drawing.Color.White
        Me.lbshowonly.Image = CType(resources.GetObject("lbshowonly.Image"), System.Drawing.Image)
        Me.lbshowonly.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.lbshowonly.Name = "lbshowonly"
        Me.lbshowonly.Size = New System.Drawing.Size(71, 32)
        Me.lbshowonly.Text = "Show only:"
        '
        'lbcaldate
        '
        Me.lbcaldate.AutoSize = False
        Me.lbcaldate.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbcaldate.ForeColor = System.Drawing.Color.White
        Me.lbcaldate.Name = "lbcaldate"
        Me.lbcaldate.Size = New System.Drawing.Size(90, 27)
        Me.lbcaldate.Text = "March 2008"
        '
        'calendarlink
        '
        Me.calendarlink.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.calendarlink.Image = My.Resources.Resources.calendar1
        Me.calendarlink.Location = New System.Drawing.Point(624, 0)
        Me.calendarlink.Name = "calendarlink"
        Me.calendarlink.Size = New System.Drawing.Size(75, 73)
        Me.calendarlink.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.calendarlink.TabIndex = 28
        Me.calendarlink.TabStop = False
        Me.tt.SetToolTip(Me.calendarlink, "Show Calendar")
        '
        'btnsettings
        '
        Me.btnsettings.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnsettings.Image = CType(resources.GetObject("btnsettings.Image"), System.Drawing.Image)
        Me.btnsettings.Location = New System.Drawing.Point(798, 0)
        Me.btnsettings.Name = "btnsettings"
        Me.btnsettings.Size = New System.Drawing.Size(75, 73)
        Me.btnsettings.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btnsettings.TabIndex = 28
        Me.btnsettings.TabStop = False
        Me.tt.SetToolTip(Me.btnsettings, "Change Settings")
        '
        'overviewlink
        '
        Me.overviewlink.BackgroundImage = CType(resources.GetObject("overviewlink.BackgroundImage"), System.Drawing.Image)
        Me.overviewlink.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.overviewlink.Image = CType(resources.GetObject("overviewlink.Image"), System.Drawing.Image)
        Me.overviewlink.Location = New System.Drawing.Point(189, 0)
        Me.overviewlink.Name = "overviewlink"
        Me.overviewlink.Size = New System.Drawing.Size(75, 73)
        Me.overviewlink.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.overviewlink.TabIndex = 25
        Me.overviewlink.TabStop = False
        Me.tt.SetToolTip(Me.overviewlink, "Show Overview")
        '
        'expenseslink
        '
        Me.expenseslink.BackgroundImage = CType(resources.GetObject("expenseslink.BackgroundImage"), System.Drawing.Image)
        Me.expenseslink.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.expenseslink.Image = CType(resources.GetObject("expenseslink.Image"), System.Drawing.Image)
        Me.expenseslink.Location = New System.Drawing.Point(276, 0)
        Me.expenseslink.Name = "expenseslink"
        Me.expenseslink.Size = New System.Drawing.Size(75, 73)
        Me.expenseslink.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.expenseslink.TabIndex = 23
        Me.expenseslink.TabStop = False
        Me.tt.SetToolTip(Me.expenseslink, "Show Expenses")
        '
        'reportslink
        '
        Me.reportslink.BackgroundImage = CType(resources.GetObject("reportslink.BackgroundImage"), System.Drawing.Image)
        Me.reportslink.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.reportslink.Image = CType(resources.GetObject("reportslink.Image"), System.Drawing.Image)
        Me.reportslink.Location = New System.Drawing.Point(537, 0)
        Me.reportslink.Name = "reportslink"
        Me.reportslink.Size = New System.Drawing.Size(75, 73)
        Me.reportslink.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.reportslink.TabIndex = 26
        Me.reportslink.TabStop = False
        Me.tt.SetToolTip(Me.reportslink, "Show Reports")
        '
        'incomelink
        '
        Me.incomelink.BackgroundImage = CType(resources.GetObject("incomelink.BackgroundImage"), System.Drawing.Image)
        Me.incomelink.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.incomelink.Image = CType(resources.GetObject("incomelink.Image"), System.Drawing.Image)
        Me.incomelink.Location = New System.Drawing.Point(363, 0)
        Me.incomelink.Name = "incomelink"
        Me.incomelink.Size = New System.Drawing.Size(75, 73)
        Me.incomelink.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.incomelink.TabIndex = 21
        Me.incomelink.TabStop = False
        Me.tt.SetToolTip(Me.incomelink, "Show Income")
        '
        'syncbutton
        '
        Me.syncbutton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.syncbutton.Image = My.Resources.Resources.sync3
        Me.syncbutton.Location = New System.Drawing.Point(711, 0)
        Me.syncbutton.Name = "syncbutton"
        Me.syncbutton.Size = New System.Drawing.Size(75, 73)
        Me.syncbutton.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.syncbutton.TabIndex = 28
        Me.syncbutton.TabStop = False
        Me.tt.SetToolTip(Me.syncbutton, "Sync with Windows Mobile Pocket PC")
        '
        'shoppinglink
        '
        Me.shoppinglink.BackgroundImage = CType(resources.GetObject("shoppinglink.BackgroundImage"), System.Drawing.Image)
        Me.shoppinglink.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.shoppinglink.Image = CType(resources.GetObject("shoppinglink.Image"), System.Drawing.Image)
        Me.shoppinglink.Location = New System.Drawing.Point(450, 0)
        Me.shoppinglink.Name = "shoppinglink"
        Me.shoppinglink.Size = New System.Drawing.Size(75, 73)
        Me.shoppinglink.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.shoppinglink.TabIndex = 27
        Me.shoppinglink.TabStop = False
        Me.tt.SetToolTip(Me.shoppinglink, "Show shopping")
        '
        'body
        '
        Me.body.Dock = System.Windows.Forms.DockStyle.Fill
        Me.body.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.body.IsSplitterFixed = True
        Me.body.Location = New System.Drawing.Point(0, 0)
        Me.body.Margin = New System.Windows.Forms.Padding(0)
        Me.body.Name = "body"
        Me.body.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'body.Panel1
        '
        Me.body.Panel1.Controls.Add(Me.pnheader)
        '
        'body.Panel2
        '
        Me.body.Panel2.AutoScroll = True
        Me.body.Panel2.Controls.Add(Me.mainsplitter)
        Me.body.Panel2.Controls.Add(Me.statusbar)
        Me.body.Size = New System.Drawing.Size(882, 554)
        Me.body.SplitterDistance = 101
        Me.body.SplitterWidth = 1
        Me.body.TabIndex = 30
        '
        'statusbar
        '
        Me.statusbar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.sb1, Me.tsregistered})
        Me.statusbar.Location = New System.Drawing.Point(0, 430)
        Me.statusbar.Name = "statusbar"
        Me.statusbar.Size = New System.Drawing.Size(882, 22)
        Me.statusbar.SizingGrip = False
        Me.statusbar.TabIndex = 15
        Me.statusbar.Text = "Totals"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(190, 17)
        Me.ToolStripStatusLabel1.Text = "                                                             "
        '
        'sb1
        '
        Me.sb1.BackColor = System.Drawing.Color.Transparent
        Me.sb1.Name = "sb1"
        Me.sb1.Size = New System.Drawing.Size(0, 17)
        '
        'tsregistered
        '
        Me.tsregistered.BackColor = System.Drawing.Color.Transparent
        Me.tsregistered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsregistered.Name = "tsregistered"
        Me.tsregistered.Size = New System.Drawing.Size(677, 17)
        Me.tsregistered.Spring = True
        Me.tsregistered.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DataGridViewImageColumn2
        '
        Me.DataGridViewImageColumn2.HeaderText = ""
        Me.DataGridViewImageColumn2.Name = "DataGridViewImageColumn2"
        Me.DataGridViewImageColumn2.Width = 22
        '
        'DataGridViewImageColumn3
        '
        Me.DataGridViewImageColumn3.HeaderText = ""
        Me.DataGridViewImageColumn3.Name = "DataGridViewImageColumn3"
        Me.DataGridViewImageColumn3.Width = 11
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.InsetDouble
        Me.TableLayoutPanel1.ColumnCount = 7
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label40, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Label40
        '
        Me.Label40.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label40.AutoSize = True
        Me.Label40.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label40.ForeColor = System.Drawing.Color.White
        Me.Label40.Image = CType(resources.GetObject("Label40.Image"), System.Drawing.Image)
        Me.Label40.Location = New System.Drawing.Point(6, 3)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(19, 94)
        Me.Label40.TabIndex = 0
        Me.Label40.Text = "Monday"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.InsetDouble
        Me.TableLayoutPanel2.ColumnCount = 7
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.TableLayoutPanel2.Controls.Add(Me.Label78, 0, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'Label78
        '
        Me.Label78.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label78.AutoSize = True
        Me.Label78.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label78.ForeColor = System.Drawing.Color.White
        Me.Label78.Image = CType(resources.GetObject("Label78.Image"), System.Drawing.Image)
        Me.Label78.Location = New System.Drawing.Point(6, 3)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(19, 94)
        Me.Label78.TabIndex = 0
        Me.Label78.Text = "Monday"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tt
        '
        Me.tt.AutoPopDelay = 5000
        Me.tt.BackColor = System.Drawing.Color.LightBlue
        Me.tt.InitialDelay = 800
        Me.tt.ReshowDelay = 100
        '
        'ToolStripButton7
        '
        Me.ToolStripButton7.Name = "ToolStripButton7"
        Me.ToolStripButton7.Size = New System.Drawing.Size(23, 23)
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'cmshopcols
        '
        Me.cmshopcols.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmshicn, Me.BoughtToolStripMenuItem, Me.ItemToolStripMenuItem, Me.QuantityToolStripMenuItem, Me.StoreToolStripMenuItem, Me.CategoryToolStripMenuItem, Me.PriceToolStripMenuItem, Me.RecipientToolStripMenuItem, Me.TotalCostToolStripMenuItem, Me.NotesToolStripMenuItem, Me.ToolStripSeparator7, Me.SizeToFitToolStripMenuItem, Me.FillToolStripMenuItem, Me.ToolStripSeparator12, Me.DefaultViewToolStripMenuItem2})
        Me.cmshopcols.Name = "cmshopcols"
        Me.cmshopcols.Size = New System.Drawing.Size(176, 302)
        '
        'cmshicn
        '
        Me.cmshicn.Checked = True
        Me.cmshicn.CheckOnClick = True
        Me.cmshicn.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cmshicn.Name = "cmshicn"
        Me.cmshicn.Size = New System.Drawing.Size(175, 22)
        Me.cmshicn.Text = "Icon"
        '
        'BoughtToolStripMenuItem
        '
        Me.BoughtToolStripMenuItem.Checked = True
        Me.BoughtToolStripMenuItem.CheckOnClick = True
        Me.BoughtToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.BoughtToolStripMenuItem.Name = "BoughtToolStripMenuItem"
        Me.BoughtToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.BoughtToolStripMenuItem.Text = "Bought"
        '
        'ItemToolStripMenuItem
        '
        Me.ItemToolStripMenuItem.Checked = True
        Me.ItemToolStripMenuItem.CheckOnClick = True
        Me.ItemToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ItemToolStripMenuItem.Enabled = False
        Me.ItemToolStripMenuItem.Name = "ItemToolStripMenuItem"
        Me.ItemToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.ItemToolStripMenuItem.Text = "Item"
        '
        'QuantityToolStripMenuItem
        '
        Me.QuantityToolStripMenuItem.Checked = True
        Me.QuantityToolStripMenuItem.CheckOnClick = True
        Me.QuantityToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.QuantityToolStripMenuItem.Name = "QuantityToolStripMenuItem"
        Me.QuantityToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.QuantityToolStripMenuItem.Text = "Quantity"
        '
        'StoreToolStripMenuItem
        '
        Me.StoreToolStripMenuItem.Checked = True
        Me.StoreToolStripMenuItem.CheckOnClick = True
        Me.StoreToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.StoreToolStripMenuItem.Name = "StoreToolStripMenuItem"
        Me.StoreToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.StoreToolStripMenuItem.Text = "Store"
        '
        'CategoryToolStripMenuItem
        '
        Me.CategoryToolStripMenuItem.Checked = True
        Me.CategoryToolStripMenuItem.CheckOnClick = True
        Me.CategoryToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CategoryToolStripMenuItem.Name = "CategoryToolStripMenuItem"
        Me.CategoryToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.CategoryToolStripMenuItem.Text = "Category"
        '
        'PriceToolStripMenuItem
        '
        Me.PriceToolStripMenuItem.Checked = True
        Me.PriceToolStripMenuItem.CheckOnClick = True
        Me.PriceToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.PriceToolStripMenuItem.Name = "PriceToolStripMenuItem"
        Me.PriceToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.PriceToolStripMenuItem.Text = "Price"
        '
        'RecipientToolStripMenuItem
        '
        Me.RecipientToolStripMenuItem.Checked = True
        Me.RecipientToolStripMenuItem.CheckOnClick = True
        Me.RecipientToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.RecipientToolStripMenuItem.Name = "RecipientToolStripMenuItem"
        Me.RecipientToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.RecipientToolStripMenuItem.Text = "Recipient"
        '
        'TotalCostToolStripMenuItem
        '
        Me.TotalCostToolStripMenuItem.Checked = True
        Me.TotalCostToolStripMenuItem.CheckOnClick = True
        Me.TotalCostToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.TotalCostToolStripMenuItem.Name = "TotalCostToolStripMenuItem"
        Me.TotalCostToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.TotalCostToolStripMenuItem.Text = "Total Cost"
        '
        'NotesToolStripMenuItem
        '
        Me.NotesToolStripMenuItem.CheckOnClick = True
        Me.NotesToolStripMenuItem.Name = "NotesToolStripMenuItem"
        Me.NotesToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.NotesToolStripMenuItem.Text = "Notes"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(172, 6)
        '
        'SizeToFitToolStripMenuItem
        '
        Me.SizeToFitToolStripMenuItem.Name = "SizeToFitToolStripMenuItem"
        Me.SizeToFitToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.SizeToFitToolStripMenuItem.Text = "Size Columns to Fit"
        '
        'FillToolStripMenuItem
        '
        Me.FillToolStripMenuItem.Name = "FillToolStripMenuItem"
        Me.FillToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.FillToolStripMenuItem.Text = "Fill Columns"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(172, 6)
        '
        'DefaultViewToolStripMenuItem2
        '
        Me.DefaultViewToolStripMenuItem2.Name = "DefaultViewToolStripMenuItem2"
        Me.DefaultViewToolStripMenuItem2.Size = New System.Drawing.Size(175, 22)
        Me.DefaultViewToolStripMenuItem2.Text = "Default View"
        '
        'cmbillcolums
        '
        Me.cmbillcolums.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.IconToolStripMenuItem, Me.ExpeenseNameToolStripMenuItem, Me.AmountToolStripMenuItem, Me.AccountToolStripMenuItem, Me.MethodToolStripMenuItem, Me.PatternToolStripMenuItem, Me.MonthlyAmountToolStripMenuItem, Me.CategoryToolStripMenuItem1, Me.StartDateToolStripMenuItem, Me.NotesToolStripMenuItem1, Me.ToolStripSeparator8, Me.tsbillsizetofit, Me.tsbillfill, Me.ToolStripSeparator11, Me.DefaultViewToolStripMenuItem1})
        Me.cmbillcolums.Name = "cmbillcolums"
        Me.cmbillcolums.Size = New System.Drawing.Size(176, 302)
        '
        'IconToolStripMenuItem
        '
        Me.IconToolStripMenuItem.Checked = True
        Me.IconToolStripMenuItem.CheckOnClick = True
        Me.IconToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.IconToolStripMenuItem.Name = "IconToolStripMenuItem"
        Me.IconToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.IconToolStripMenuItem.Text = "Icon"
        '
        'ExpeenseNameToolStripMenuItem
        '
        Me.ExpeenseNameToolStripMenuItem.Checked = True
        Me.ExpeenseNameToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ExpeenseNameToolStripMenuItem.Enabled = False
        Me.ExpeenseNameToolStripMenuItem.Name = "ExpeenseNameToolStripMenuItem"
        Me.ExpeenseNameToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.ExpeenseNameToolStripMenuItem.Text = "Expense Name"
        '
        'AmountToolStripMenuItem
        '
        Me.AmountToolStripMenuItem.Checked = True
        Me.AmountToolStripMenuItem.CheckOnClick = True
        Me.AmountToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.AmountToolStripMenuItem.Name = "AmountToolStripMenuItem"
        Me.AmountToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.AmountToolStripMenuItem.Text = "Amount"
        '
        'AccountToolStripMenuItem
        '
        Me.AccountToolStripMenuItem.Checked = True
        Me.AccountToolStripMenuItem.CheckOnClick = True
        Me.AccountToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.AccountToolStripMenuItem.Name = "AccountToolStripMenuItem"
        Me.AccountToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.AccountToolStripMenuItem.Text = "Account"
        '
        'MethodToolStripMenuItem
        '
        Me.MethodToolStripMenuItem.Checked = True
        Me.MethodToolStripMenuItem.CheckOnClick = True
        Me.MethodToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MethodToolStripMenuItem.Name = "MethodToolStripMenuItem"
        Me.MethodToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.MethodToolStripMenuItem.Text = "Method"
        '
        'PatternToolStripMenuItem
        '
        Me.PatternToolStripMenuItem.Checked = True
        Me.PatternToolStripMenuItem.CheckOnClick = True
        Me.PatternToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.PatternToolStripMenuItem.Name = "PatternToolStripMenuItem"
        Me.PatternToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.PatternToolStripMenuItem.Text = "Pattern"
        '
        'MonthlyAmountToolStripMenuItem
        '
        Me.MonthlyAmountToolStripMenuItem.Checked = True
        Me.MonthlyAmountToolStripMenuItem.CheckOnClick = True
        Me.MonthlyAmountToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MonthlyAmountToolStripMenuItem.Name = "MonthlyAmountToolStripMenuItem"
        Me.MonthlyAmountToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.MonthlyAmountToolStripMenuItem.Text = "Monthly Amount"
        '
        'CategoryToolStripMenuItem1
        '
        Me.CategoryToolStripMenuItem1.Checked = True
        Me.CategoryToolStripMenuItem1.CheckOnClick = True
        Me.CategoryToolStripMenuItem1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CategoryToolStripMenuItem1.Name = "CategoryToolStripMenuItem1"
        Me.CategoryToolStripMenuItem1.Size = New System.Drawing.Size(175, 22)
        Me.CategoryToolStripMenuItem1.Text = "Category"
        '
        'StartDateToolStripMenuItem
        '
        Me.StartDateToolStripMenuItem.CheckOnClick = True
        Me.StartDateToolStripMenuItem.Name = "StartDateToolStripMenuItem"
        Me.StartDateToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.StartDateToolStripMenuItem.Text = "Start Date"
        '
        'NotesToolStripMenuItem1
        '
        Me.NotesToolStripMenuItem1.CheckOnClick = True
        Me.NotesToolStripMenuItem1.Name = "NotesToolStripMenuItem1"
        Me.NotesToolStripMenuItem1.Size = New System.Drawing.Size(175, 22)
        Me.NotesToolStripMenuItem1.Text = "Notes"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(172, 6)
        '
        'tsbillsizetofit
        '
        Me.tsbillsizetofit.Name = "tsbillsizetofit"
        Me.tsbillsizetofit.Size = New System.Drawing.Size(175, 22)
        Me.tsbillsizetofit.Text = "Size Columns to Fit"
        '
        'tsbillfill
        '
        Me.tsbillfill.Name = "tsbillfill"
        Me.tsbillfill.Size = New System.Drawing.Size(175, 22)
        Me.tsbillfill.Text = "Fill Columns"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(172, 6)
    End Sub

End Class
