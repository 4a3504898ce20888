' Drives the main window's switching between the overview, income, expense, shopping, report and
' calendar views. Each show routine sets currentshowing, refreshes its data, sets up or clears the
' filter, and calls hidepanels. currentshowing is the state most routines share: setfiltertype
' picks its filter list from it, selectreport only runs in the charts view, and resettopbuttons
' picks each link's image from it, so it must be set before those calls. Reports are built by
' loading embedded RDLC resources into the viewer with named data sources, cut to three rows per
' table when the program is unregistered. It also converts a repeat pattern into a monthly amount
' and handles clicks on calendar day panels.
Imports Microsoft.Reporting.WinForms

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Converts an amount that repeats on a pattern into its average monthly share: it counts the
    ''' occurrences in a year and divides by 12. The result of getpatternstring is read as index 0 =
    ''' the repeat interval, 1 = the unit, 2 = a flag that only matters for day units. A unit that
    ''' matches no branch leaves monthly at zero. Any exception is swallowed, so the function ends
    ''' without Return and yields the Decimal default of zero.
    ''' </summary>
    Public Function getmonthlyamount(amount As Decimal, advancedstring As String) As Decimal
        Try
            Dim patternstring As Object()
            patternstring = getpatternstring(advancedstring)
            Dim monthly As Decimal
            ' For day and week units the yearly count is stored in an Integer, so the
            ' division is rounded to a whole number. Every 3 days gives 365 / 3 = 121.67, rounded
            ' to 122, and 60 * 122 / 12 = 610 a month.
            If patternstring(1) = repeatpattern.repeattype.days Then
                ' Day patterns count against 365 days a year, or 260 when the flag in index 2 is
                ' True; every 5 days with the flag set gives 260 / 5 = 52 occurrences.
                Dim AddInt As Integer = 365
                If patternstring(2) = True Then
                    AddInt = 260
                End If

                ' The Integer conversion rounds halves to even, so every 2 days gives 182.5, which
                ' is stored as 182.
                Dim occurences As Integer = AddInt / patternstring(0)
                monthly = (amount * occurences) / 12
            ElseIf patternstring(1) = repeatpattern.repeattype.weeks Then
                ' Every 2 weeks gives 52 / 2 = 26, so 100 a fortnight is 100 * 26 / 12 = 216.67 a
                ' month; every 8 weeks gives 6.5, which half-to-even rounding stores as 6.
                Dim occurences As Integer = 52 / patternstring(0)
                monthly = (amount * occurences) / 12
            ElseIf patternstring(1) = repeatpattern.repeattype.months Then
                ' Months use a Decimal count, so nothing is rounded: every 3 months gives 12 / 3 =
                ' 4, and 300 * 4 / 12 = 100 a month, which is simply amount divided by the
                ' interval.
                Dim occurences As Decimal = 12 / patternstring(0)
                monthly = (amount * occurences) / 12
            ElseIf patternstring(1) = repeatpattern.repeattype.years Then
                ' Every 2 years gives 0.5 occurrences, so 2400 becomes 2400 * 0.5 / 12 = 100 a
                ' month.
                Dim occurences As Decimal = 1 / patternstring(0)
                monthly = (amount * occurences) / 12
            End If

            Return monthly
        Catch ex As Exception

        End Try
    End Function
    
    ''' <summary>
    ''' Switches to the overview panel: it clears the filter, marks the view as overview before
    ''' updateoverview and hidepanels run, and puts the remembered overviewaccount back into the
    ''' account combo.
    ''' </summary>
    Public Sub showoverview()
        pnnoitems.Visible = False
        filteroff()
        lbshowing.Text = "Overview"
        currentshowing = showing.overview
        updateoverview()
        hidepanels(windowpanel.overview)
        pnstart.BringToFront()
        Try
            ' Assigning Text here can raise the SelectedIndexChanged event of ComboBox1, which
            ' reads the text back into overviewaccount and recalculates the overview.
            ComboBox1.Text = overviewaccount
        Catch ex As Exception
            ' If the assignment fails, the combo is given -1, which late binding turns into the
            ' text "-1".
            ComboBox1.Text = -1
        End Try
        updatestatusbar()
        ' The overview link gets its highlighted image directly, not through resettopbuttons.
        overviewlink.Image = My.Resources.imgoverview
        ComboBox1.Focus()
    End Sub

    Private Sub PictureBox9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles overviewlink.Click
        showoverview()
    End Sub

    Private Sub PictureBox6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles expenseslink.Click
        showexpenses(False, "")
    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles incomelink.Click
        showincome(False, "")
    End Sub

    ''' <summary>
    ''' Shows the income grid. With filt True it turns on an account filter for filterstrg;
    ''' otherwise it resets overviewaccount to all accounts and clears the filter. currentshowing is
    ''' set first because setfiltertype chooses its filter list from it.
    ''' </summary>
    Public Sub showincome(ByVal filt As Boolean, Optional ByVal filterstrg As String = Nothing)
        pnnoitems.Visible = False
        currentshowing = showing.incomegrid
        updateincomedata()
        lbshowing.Text = "Income"
        selectincomeitm()
        If filt = True Then
            filteron = True
            showfilter()
            cbfiltertype.Text = "Account"
            setfiltertype(filtertype.Account)
            ' SelectedItem only changes when filterstrg is in the account list just bound;
            ' createfilter then uses whatever text the combo ends up with.
            cbofilterstring.SelectedItem = filterstrg
            createfilter(currentfilter, cbofilterstring.Text)
        Else
            overviewaccount = "All Accounts"
            filteroff()
        End If
        hidepanels(windowpanel.income)
        updatestatusbar()
        dgincome.Focus()
    End Sub

    ''' <summary>
    ''' Follows the same flow as showincome for the expenses grid, and also turns bill editing off
    ''' and brings the add-item panel to the front.
    ''' </summary>
    Public Sub showexpenses(ByVal filt As Boolean, Optional ByVal filterstrg As String = Nothing)
        pnnoitems.Visible = False
        currentshowing = showing.billgrid
        updatebilldata()
        lbshowing.Text = "Expenses"
        billeditoff()
        selectbillitm()
        If filt = True Then
            filteron = True
            showfilter()
            cbfiltertype.Text = "Account"
            setfiltertype(filtertype.Account)
            cbofilterstring.SelectedItem = filterstrg
            createfilter(currentfilter, cbofilterstring.Text)
        Else
            overviewaccount = "All Accounts"
            filteroff()
        End If
        pnaddbillitm.BringToFront()
        hidepanels(windowpanel.bills)
        updatestatusbar()
        dgbills.Focus()
    End Sub
    ''' <summary>
    ''' Shows the shopping grid with the filter always off; unlike the income and expense views
    ''' there is no account filter path here.
    ''' </summary>
    Public Sub showshop()
        pnnoitems.Visible = False
        filteroff()
        selectshopitem()
        currentshowing = showing.shoppinggrid
        updateshoppingdata()
        lbshowing.Text = "Shopping"
        hidepanels(windowpanel.shopping)
        dgshopping.BringToFront()
        pnaddshopitm.BringToFront()
        updatestatusbar()
        dgshopping.Focus()
    End Sub

    Private Sub shoppinglinkclick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shoppinglink.Click
        showshop()
    End Sub
    ''' <summary>
    ''' Restores each top-bar link to its normal image, except the link for the current view, which
    ''' keeps its highlighted image. The mouse-leave handlers call this, so a hover highlight goes
    ''' away unless that link is the active view. The sync and settings buttons always get their
    ''' default images.
    ''' </summary>
    Public Sub resettopbuttons()
        If currentshowing <> showing.shoppinggrid Then
            shoppinglink.Image = My.Resources.Shopping
        Else
            shoppinglink.Image = My.Resources.imgshop
        End If
        If currentshowing <> showing.charts Then
            reportslink.Image = My.Resources.Reports1
        Else
            reportslink.Image = My.Resources.imggraph
        End If
        If currentshowing <> showing.incomegrid Then
            incomelink.Image = My.Resources.Income
        Else
            incomelink.Image = My.Resources.imgincime
        End If
        If currentshowing <> showing.billgrid Then
            expenseslink.Image = My.Resources.expenses1
        Else
            expenseslink.Image = My.Resources.bills
        End If
        If currentshowing <> showing.overview Then
            overviewlink.Image = My.Resources.Overview
        Else
            overviewlink.Image = My.Resources.imgoverview
        End If
        If currentshowing <> showing.calendar Then
            calendarlink.Image = My.Resources.calendar1
        Else
            calendarlink.Image = My.Resources.calendarlid
        End If

        syncbutton.Image = My.Resources.sync3
        btnsettings.Image = My.Resources.Settings1
    End Sub

    ''' <summary>
    ''' Adds a shopping row through a modal dialog. When three or more shopping rows already exist
    ''' and the program is not registered, it shows the register message and adds nothing.
    ''' loader.newitm stays True for as long as the dialog is open. A confirmed dialog commits the
    ''' row, saves, and reloads the shopping data and combos; a cancelled dialog deletes the new
    ''' row.
    ''' </summary>
    Public Sub createshoppingitem()
        If Ds.Shopping.Count > 2 Then
            If StartUpTest.checkregistered() = False Then
                StartUpTest.registermessage(True)
                Return
            End If
        End If
        loader.newitm = True
        Dim newDRV As DataRowView
        Dim newForm As New shopitem
        ' AddNew returns the new row as a DataRowView, which stays in edit until EndEdit or Delete
        ' below.
        newDRV = ShoppingBindingSource.AddNew
        ' The dialog's date picker can't show an empty date under Mono.
        newDRV("last_updated") = Now
        ' Mono's binding source does not always move to the row it adds, which the dialog edits.
        ShoppingBindingSource.Position = ShoppingBindingSource.IndexOf(newDRV)
        If (newForm.ShowDialog = System.Windows.Forms.DialogResult.OK) Then
            ShoppingBindingSource.EndEdit()
            ' Mono's grid keeps a stray unbound row after AddNew and EndEdit until its rows are rebuilt.
            ShoppingBindingSource.ResetBindings(False)
            savechanges()
            editmode = False
            updateshoppingdata()
            loadshoppingbombos()
        Else
            newDRV.Delete()
        End If
        ' Bindings are removed from the dialog whether it was confirmed or cancelled.
        newForm.removebindings()
        loader.newitm = False
    End Sub

    ''' <summary>
    ''' Applies a filter taken from a chart label, then optionally shows the grid for the current
    ''' view. filterstring must contain a colon, because the text before the last colon is the
    ''' filter value: "Food: 120" gives "Food". With no colon, LastIndexOf returns -1 and Substring
    ''' throws.
    ''' </summary>
    Public Sub Showcategory(ByVal chartstring As String, ByVal filterstring As String, ByVal showgrid As Boolean)
        Dim capos As Integer = filterstring.LastIndexOf(":")
        filterstring = filterstring.Substring(0, capos)

        ' The chart title picks the filter type; "Shopping", "Expenses" and "Income" match but
        ' change nothing. setfiltertype picks its list by currentshowing, so the values only load
        ' when currentshowing names one of the three grids.
        Select Case chartstring
            Case "Expenses by Account"
                setfiltertype(filtertype.Account)
                cbofilterstring.SelectedItem = filterstring
            Case "Income by Account"
                setfiltertype(filtertype.Account)
                cbofilterstring.SelectedItem = filterstring
            Case "Shopping by Category"
                setfiltertype(filtertype.Category)
                cbofilterstring.SelectedItem = filterstring
            Case "Expenses by Category"
                setfiltertype(filtertype.Category)
                cbofilterstring.SelectedItem = filterstring
            Case "Income by Category"
                setfiltertype(filtertype.Category)
                cbofilterstring.SelectedItem = filterstring
            Case "Items For"
                setfiltertype(filtertype.ItemFor)
                cbofilterstring.SelectedItem = filterstring
            Case "Shopping"
            Case "Expenses"
            Case "Income"
            Case "Shopping by Store"
                setfiltertype(filtertype.Store)
                cbofilterstring.SelectedItem = filterstring
        End Select

        ' Only the three grid views are handled here; any other currentshowing leaves the panels
        ' as they are.
        If showgrid = True Then
            Select Case currentshowing
                Case showing.billgrid
                    hidepanels(windowpanel.bills)
                Case showing.incomegrid
                    hidepanels(windowpanel.income)
                Case showing.shoppinggrid
                    hidepanels(windowpanel.shopping)

            End Select
        End If


    End Sub


    ''' <summary>
    ''' Rebinds cbofilterstring to the list for the given filter type and the current grid, and
    ''' records the type's name in currentfilter, which createfilter is later given. Inside this
    ''' method the name cbfiltertype means the parameter, not the combo box of the same name. A type
    ''' with no case for the current view, such as Pattern on shopping, leaves the list and
    ''' currentfilter unchanged but still shows the combo. Exceptions are swallowed.
    ''' </summary>
    Public Sub setfiltertype(ByVal cbfiltertype As filtertype)
        Try
            cbofilterstring.DataBindings.Clear()
            Select Case currentshowing
                Case showing.billgrid

                    Select Case cbfiltertype
                        Case filtertype.Account
                            cbofilterstring.DataSource = loader.accountlist
                            currentfilter = "Account"
                        Case filtertype.Category
                            cbofilterstring.DataSource = loader.expensecategory
                            currentfilter = "Category"
                        Case filtertype.Pattern
                            cbofilterstring.DataSource = loader.Payment_Pattern
                            currentfilter = "Pattern"
                    End Select
                Case showing.incomegrid
                    Select Case cbfiltertype
                        Case filtertype.Account
                            cbofilterstring.DataSource = loader.accountlist
                            currentfilter = "Account"
                        Case filtertype.Category
                            cbofilterstring.DataSource = loader.incomecategory
                            currentfilter = "Category"
                        Case filtertype.Pattern
                            currentfilter = "Pattern"
                            cbofilterstring.DataSource = loader.incomepattern
                    End Select
                Case showing.shoppinggrid
                    Select Case cbfiltertype
                        Case filtertype.ItemFor
                            currentfilter = "ItemFor"
                            cbofilterstring.DataSource = loader.itemforlist
                        Case filtertype.Category
                            currentfilter = "Category"
                            cbofilterstring.DataSource = loader.shopcategory
                        Case filtertype.Store
                            currentfilter = "Store"
                            cbofilterstring.DataSource = loader.storelist
                    End Select
            End Select
            cbofilterstring.Visible = True

            ' Unregistered copies get filterunregistered applied after every change of list.
            If StartUpTest.registered = False Then
                filterunregistered()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Reports whether a report has nothing to show, by checking the grid for that item type, and
    ''' shows or hides the "no items" panel to match. An empty grid shows the panel with text for
    ''' that type and returns True.
    ''' </summary>
    Public Function isemptyreport(ByVal reptype As reporttype) As Boolean
        Dim thegrid As DataGridView
        Select Case reptype
            Case reporttype.expense
                thegrid = dgbills
            Case reporttype.income
                thegrid = dgincome
            Case reporttype.shopping
                thegrid = dgshopping
        End Select
        If thegrid.RowCount < 1 Then
            Select Case reptype
                Case reporttype.expense
                    lbnoitms.Text = "No Expense Items have been added yet."
                    btnnewitm.Text = "New Expense Item"
                Case reporttype.income
                    lbnoitms.Text = "No Income Items have been added yet."
                    btnnewitm.Text = "New Income Item"
                Case reporttype.shopping
                    lbnoitms.Text = "No Shopping Items have been added yet."
                    btnnewitm.Text = "New Shopping Item"
            End Select
            pnnoitems.Visible = True
            pnnoitems.BringToFront()

            Return True
        End If
        ' For shopping, a grid where every row's shopbought cell is True also counts as empty; the
        ' first unbought row hides the panel and returns False. Income and expense grids with at
        ' least one row always count as not empty.
        If reptype = Form1.reporttype.shopping Then
            For Each row As DataGridViewRow In dgshopping.Rows
                Dim checkboxcell As DataGridViewCheckBoxCell = row.Cells("shopbought")

                If checkboxcell.Value = False Then
                    pnnoitems.Visible = False
                    Return False
                End If
            Next
            lbnoitms.Text = "No Shopping Items have been added yet."
            btnnewitm.Text = "New Shopping Item"
            pnnoitems.Visible = True
            pnnoitems.BringToFront()
            Return True
        Else
            pnnoitems.Visible = False
            Return False
        End If
    End Function

    ''' <summary>
    ''' Loads the named report into the viewer, and only while the charts view is current. Each
    ''' branch first checks the needed grids with isemptyreport, then resets the viewer. It binds
    ''' the tables under the names ds_Bills, ds_Income or ds_Shopping that the embedded RDLC report
    ''' reads, and refreshes. A title that matches no case does nothing.
    ''' </summary>
    Public Sub selectreport(ByVal reporttitle As String)
        If currentshowing <> showing.charts Then
            Return
        End If

        Dim BillsDataSourceName As String = "ds_Bills"
        Dim billitms As Object = Ds.Bills
        Dim incomeitms As Object = Ds.Income
        Dim shoppingitms As Object = Ds.Shopping

        Dim IncomeDataSourceName As String = "ds_Income"
        Dim ShoppingDataSourceName As String = "ds_Shopping"
        Dim itmsnewdataset As New ds

        ' Unregistered copies report on a separate dataset, read from the schema file beside the
        ' executable and from the profile file, and keep only the first three rows of each table.
        ' A failed profile read is swallowed, which leaves the tables empty. Registered copies use
        ' the live Ds tables.
        If StartUpTest.registered = False Then
            itmsnewdataset.ReadXmlSchema(Application.StartupPath & "\SHM.lpb")
            If IO.File.Exists(loader.profiletoload) Then
                Try
                    itmsnewdataset.ReadXml(loader.profiletoload)
                Catch ex As Exception

                End Try
            End If
            Dim dt As DataTable = itmsnewdataset.Bills
            ' Walking from the last row down keeps the indexes still to be visited valid while
            ' rows are deleted; with ten bills, indexes 9 down to 3 go and rows 0 to 2 stay.
            For i As Integer = dt.Rows.Count - 1 To 0 Step -1
                If i > 2 Then
                    dt.Rows(i).Delete()
                End If
            Next
            dt = itmsnewdataset.Shopping
            For i As Integer = dt.Rows.Count - 1 To 0 Step -1
                If i > 2 Then
                    Dim shopitemname As String = dt.Rows(i).Item("Item").ToString
                    dt.Rows(i).Delete()
                End If
            Next
            dt = itmsnewdataset.Income
            For i As Integer = dt.Rows.Count - 1 To 0 Step -1
                If i > 2 Then
                    Dim incitemname As String = dt.Rows(i).Item("Name").ToString
                    dt.Rows(i).Delete()
                End If
            Next

            billitms = itmsnewdataset.Bills
            incomeitms = itmsnewdataset.Income
            shoppingitms = itmsnewdataset.Shopping
        End If

        ' The emptiness checks below look at the grids on screen, not at the tables handed to the
        ' report.
        Dim BillDS As New ReportDataSource
        Select Case reporttitle
            Case "Income vs Expenses"
                ' The expense grid is checked first, so when both are empty only the expense
                ' message is shown.
                If isemptyreport(Form1.reporttype.expense) = True Then
                    Return
                End If
                If isemptyreport(Form1.reporttype.income) = True Then
                    Return
                End If
                ' Reset clears the previous report before the new sources and resource are
                ' attached.
                pnreports.Reset()
                BillDS.Name = BillsDataSourceName
                BillDS.Value = billitms
                Dim IncomeDS As New ReportDataSource
                IncomeDS.Name = IncomeDataSourceName
                IncomeDS.Value = incomeitms
                pnreports.LocalReport.DataSources.Add(BillDS)
                pnreports.LocalReport.DataSources.Add(IncomeDS)
                ' The resource name must match the embedded RDLC's name exactly, spaces included.
                pnreports.LocalReport.ReportEmbeddedResource = "DalroLor.Income vs Expenses.rdlc"
                pnreports.RefreshReport()

            Case "Expenses by Category"
                If isemptyreport(Form1.reporttype.expense) = True Then
                    Return
                End If

                pnreports.Reset()

                BillDS.Name = BillsDataSourceName
                BillDS.Value = billitms
                pnreports.LocalReport.DataSources.Add(BillDS)
                pnreports.LocalReport.ReportEmbeddedResource = "DalroLor.Expenses by Category.rdlc"
                pnreports.RefreshReport()
            Case "Expenses by Account"
                If isemptyreport(Form1.reporttype.expense) = True Then
                    Return
                End If
                pnreports.Reset()
                pnreports.LocalReport.DataSources.Clear()


                BillDS.Name = BillsDataSourceName
                BillDS.Value = billitms
                pnreports.LocalReport.DataSources.Add(BillDS)
                pnreports.LocalReport.ReportEmbeddedResource = "DalroLor.Expenses by Account.rdlc"
                pnreports.RefreshReport()
            Case "All Expenses"
                If isemptyreport(Form1.reporttype.expense) = True Then
                    Return
                End If
                pnreports.Reset()
                pnreports.LocalReport.DataSources.Clear()

                BillDS.Name = BillsDataSourceName
                BillDS.Value = billitms
                pnreports.LocalReport.DataSources.Add(BillDS)
                pnreports.LocalReport.ReportEmbeddedResource = "DalroLor.All Expenses.rdlc"
                pnreports.RefreshReport()
            Case "All Income"
                If isemptyreport(Form1.reporttype.income) = True Then
                    Return
                End If

                pnreports.Reset()
                pnreports.LocalReport.DataSources.Clear()


                ' The same ReportDataSource object is reused for income, now under the income
                ' dataset's name.
                BillDS.Name = IncomeDataSourceName
                BillDS.Value = incomeitms


                pnreports.LocalReport.ReportEmbeddedResource = "DalroLor.incchart.rdlc"

                pnreports.LocalReport.DataSources.Add(BillDS)
                pnreports.RefreshReport()
            Case "Income by Account"
                If isemptyreport(Form1.reporttype.income) = True Then
                    Return
                End If
                pnreports.Reset()
                pnreports.LocalReport.DataSources.Clear()

                BillDS.Name = IncomeDataSourceName
                BillDS.Value = incomeitms
                pnreports.LocalReport.ReportEmbeddedResource = "DalroLor.Income by Account.rdlc"
                pnreports.LocalReport.DataSources.Add(BillDS)
                pnreports.RefreshReport()
            Case "Income by Category"
                If isemptyreport(Form1.reporttype.income) = True Then
                    Return
                End If
                pnreports.Reset()
                pnreports.LocalReport.DataSources.Clear()

                BillDS.Name = IncomeDataSourceName
                BillDS.Value = incomeitms
                pnreports.LocalReport.ReportEmbeddedResource = "DalroLor.IncomeCategory.rdlc"
                pnreports.LocalReport.DataSources.Add(BillDS)
                pnreports.RefreshReport()
            Case "Shopping Items"
                If isemptyreport(Form1.reporttype.shopping) = True Then
                    Return
                End If

                pnreports.Reset()
                pnreports.LocalReport.DataSources.Clear()

                BillDS.Name = ShoppingDataSourceName
                BillDS.Value = shoppingitms
                pnreports.LocalReport.ReportEmbeddedResource = "DalroLor.All_Shopping.rdlc"

                pnreports.LocalReport.DataSources.Add(BillDS)
                pnreports.RefreshReport()

            Case "Shopping Categories"
                If isemptyreport(Form1.reporttype.shopping) = True Then
                    Return
                End If
                pnreports.Reset()
                pnreports.LocalReport.DataSources.Clear()
                pnreports.LocalReport.DataSources.Clear()

                BillDS.Name = ShoppingDataSourceName
                BillDS.Value = shoppingitms
                pnreports.LocalReport.ReportEmbeddedResource = "DalroLor.Shopping Categories.rdlc"


                pnreports.LocalReport.DataSources.Add(BillDS)
                pnreports.RefreshReport()

            Case "Shopping Recipients"
                If isemptyreport(Form1.reporttype.shopping) = True Then
                    Return
                End If
                pnreports.Reset()
                pnreports.LocalReport.DataSources.Clear()
                pnreports.LocalReport.DataSources.Clear()

                BillDS.Name = ShoppingDataSourceName
                BillDS.Value = shoppingitms
                pnreports.LocalReport.ReportEmbeddedResource = "DalroLor.Shopping Items For.rdlc"


                pnreports.LocalReport.DataSources.Add(BillDS)
                pnreports.RefreshReport()
            Case "Shopping Stores"
                If isemptyreport(Form1.reporttype.shopping) = True Then
                    Return
                End If
                pnreports.Reset()
                pnreports.LocalReport.DataSources.Clear()
                pnreports.LocalReport.DataSources.Clear()

                BillDS.Name = ShoppingDataSourceName
                BillDS.Value = shoppingitms
                pnreports.LocalReport.ReportEmbeddedResource = "DalroLor.Shopping Stores.rdlc"
                pnreports.LocalReport.DataSources.Add(BillDS)
                pnreports.RefreshReport()
                ' Only this branch also calls hidepanels for the charts view.
                hidepanels(windowpanel.charts)
        End Select
    End Sub

    ''' <summary>
    ''' Opens the reports view. currentshowing has to be set to charts before selectreport, which
    ''' returns early otherwise. With no tree node selected it falls back to selectincomevsexpenses.
    ''' Errors while the report is built are swallowed, so the charts panel is still shown.
    ''' </summary>
    Public Sub showreports()
        pnreports.Reset()
        overviewaccount = "All Accounts"
        filteroff()
        lbshowing.Text = "Reports"
        currentshowing = showing.charts
        updatestatusbar()
        Try
            If TreeView1.SelectedNode Is Nothing Then
                selectincomevsexpenses()
            Else
                selectreport(TreeView1.SelectedNode.Text)
            End If
        Catch ex As Exception
        End Try
        hidepanels(windowpanel.charts)
        TreeView1.Focus()
    End Sub

    Private Sub PictureBox10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles reportslink.Click
        showreports()
    End Sub



    Private Sub PictureBox9_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles overviewlink.MouseEnter
        overviewlink.Image = My.Resources.imgoverview
    End Sub

    Private Sub PictureBox9_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles overviewlink.MouseLeave
        resettopbuttons()
    End Sub

    Private Sub PictureBox6_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles expenseslink.MouseEnter
        expenseslink.Image = My.Resources.bills
    End Sub

    Private Sub PictureBox6_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles expenseslink.MouseLeave
        resettopbuttons()
    End Sub

    Private Sub PictureBox2_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles incomelink.MouseEnter
        incomelink.Image = My.Resources.imgincime
    End Sub

    Private Sub PictureBox2_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles incomelink.MouseLeave
        resettopbuttons()
    End Sub



    Private Sub PictureBox10_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles reportslink.MouseEnter
        reportslink.Image = My.Resources.imggraph
    End Sub

    Private Sub PictureBox10_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles reportslink.MouseLeave
        resettopbuttons()
    End Sub

    Private Sub PictureBox11_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shoppinglink.MouseEnter
        shoppinglink.Image = My.Resources.imgshop
    End Sub

    Private Sub PictureBox11_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shoppinglink.MouseLeave
        resettopbuttons()
    End Sub


    ''' <summary>
    ''' Keeps overviewaccount in step with the account combo and recalculates the overview. Empty
    ''' text selects the first item, which can raise this event again, and is treated as all
    ''' accounts.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        If ComboBox1.Text = "All Accounts" Then
            overviewaccount = "All Accounts"
        ElseIf ComboBox1.Text = "" Then
            ComboBox1.SelectedIndex = 0
            overviewaccount = "All Accounts"
        Else
            overviewaccount = ComboBox1.Text
        End If

        updateoverview()
    End Sub

    Private Sub Button7_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        savechanges()
    End Sub

    ''' <summary>
    ''' Each toolbar new-item button first shows its view with the filter off, then starts the
    ''' matching new-item flow.
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsnewexpense.Click
        showexpenses(False, "")
        createnewexpense()
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsnewincome.Click
        showincome(False, "")
        createnewincome()
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsnewshopitm.Click
        showshop()
        createshoppingitem()
    End Sub

    ''' <summary>
    ''' Handles a click on a calendar day panel. The panel's Tag holds the day of the month, which
    ''' is combined with the year and month of DateTimePicker1: Tag 15 with the picker in month 3
    ''' gives the 15th of March of that year. A Tag past the month's last day makes the DateTime
    ''' constructor throw.
    ''' </summary>
    Public Sub loadcalday(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim clickedpanel As Panel = sender
        Dim clickedday As New DateTime(DateTimePicker1.Value.Year, DateTimePicker1.Value.Month, clickedpanel.Tag)
        ' Every panel gets its normal colour back before the clicked one is highlighted, so only
        ' one day shows SteelBlue.
        resetpanels()

        currentcalday = clickedday
        clickedpanel.BackColor = Color.SteelBlue
        getdaydata(clickedday, clickedpanel)
    End Sub
    ''' <summary>
    ''' Paints each calendar panel in its unselected colour; today's panel gets a lighter steel blue
    ''' so it stays distinct.
    ''' </summary>
    Public Sub resetpanels()
        For Each calpanel As Panel In calpnls
            If calpanel Is todaypanel Then
                calpanel.BackColor = getLighterColor(Color.SteelBlue)
            Else
                calpanel.BackColor = Color.LightSteelBlue
            End If
        Next
    End Sub
End Class
