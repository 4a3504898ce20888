' Drives the main form's overview screen, menu commands, record grids and their filters, all
' through shared form state. updateoverview turns the current month's income and expense totals
' into text and two bars sized against each other. The showing value held in currentshowing picks
' which grid and binding source each command acts on. The combo loaders collect distinct Category,
' Account, Store and similar values from the data set, and setfiltertype puts them into the filter
' combo. Picking an entry there calls createfilter, which builds a row filter on the column named
' in currentfilter.
Imports System.Data.SqlClient
Imports Microsoft.Win32


Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    Sub updateoverview()

        ' The display mode is set to monthly before totals are read, so the Select Case blocks
        ' below take their monthly branch on every call.
        showingtype = showtype.monthly
        ' getnowmonthtotals fills nowmonthincome and nowmonthexpenses, which are copied just
        ' below; it must run first or stale totals are shown.
        getnowmonthtotals()

        Dim incomeint As Decimal = nowmonthincome
        Dim expenseint As Decimal = nowmonthexpenses

        sb1.Visible = False

        ' Label positions come from the current client height, so layout is recomputed on every
        ' call. graphbottom is measured from these labels.
        lbexp.Top = Me.ClientSize.Height - (20 * vgaint)
        lbinc.Top = Me.ClientSize.Height - (20 * vgaint)

        ' The bars grow upward from graphbottom, two vga units above the labels, so they never
        ' cover the labels.
        graphbottom = lbexp.Top - (2 * vgaint)
        removechecks()
        Try
            Select Case showingtype
                Case showtype.monthly
                    ' The label shows the currency text cut to 17 characters by showelipse, while
                    ' Tag keeps the full formatted amount for the difference worked out below.
                    lbtotalexpenses.Text = showelipse(FormatCurrency(expenseint), 17)

                    lbtotalexpenses.Tag = FormatCurrency(expenseint)
                Case showtype.weekly
                    ' A weekly figure spreads twelve months over 52 weeks, so a monthly 520
                    ' becomes 520 * 12 / 52 = 120.
                    lbtotalexpenses.Text = showelipse(FormatCurrency(((expenseint * 12) / 52)), 17)
                    lbtotalexpenses.Tag = FormatCurrency(((expenseint * 12) / 52))
                Case showtype.yearly
                    lbtotalexpenses.Text = showelipse(FormatCurrency(expenseint * 12), 17)
                    lbtotalexpenses.Tag = FormatCurrency(expenseint * 12)
            End Select
            Select Case showingtype
                Case showtype.monthly
                    lbtotalincome.Text = showelipse(FormatCurrency(incomeint), 17)
                    lbtotalincome.Tag = FormatCurrency(incomeint)
                Case showtype.weekly
                    lbtotalincome.Text = showelipse(FormatCurrency(((incomeint * 12) / 52)), 17)
                    lbtotalincome.Tag = FormatCurrency(((incomeint * 12) / 52))
                Case showtype.yearly
                    lbtotalincome.Text = showelipse(FormatCurrency(incomeint * 12), 17)
                    lbtotalincome.Tag = FormatCurrency(incomeint * 12)
            End Select

            ' The amount left comes from the Tag values, which hold the unshortened formatted
            ' totals, so shortened label text never goes into the sum.
            lbamountleft.Text = showelipse(FormatCurrency(lbtotalincome.Tag - lbtotalexpenses.Tag), 17)

            ' The colour is judged on the raw monthly totals, so it matches the sign of the amount
            ' left in every mode.
            If incomeint - expenseint < 0 Then
                lbamountleft.ForeColor = Color.Red
            Else
                lbamountleft.ForeColor = Color.Black
            End If
        Catch ex As Exception

        End Try

        Try

            Dim totheigth As Integer
            Dim bheigthf, iheigthf As Decimal
            Dim bheigths, iheigths As Decimal
            ' The space the bars may fill is the client height minus the expense label's height
            ' and the bottom edge of the amount-left label; the larger total always gets all of
            ' it.
            totheigth = Me.ClientSize.Height - (lbexp.Height + lbamountleft.Bottom)
            ' Both totals zero: the bars get 1 pixel each, so they stay visible and no division by
            ' a zero total occurs.
            If incomeint = 0 And expenseint = 0 Then
                bheigths = incomeint
                iheigths = expenseint
                pbincome.Height = 1
                pbincome.Top = graphbottom - pbincome.Height
                pbexpenses.Height = 1
                pbexpenses.Top = graphbottom - pbexpenses.Height
            ElseIf incomeint = expenseint Then
                bheigths = incomeint
                iheigths = expenseint
                bheigthf = totheigth
                iheigthf = totheigth
                pbincome.Height = bheigthf
                pbincome.Top = graphbottom - pbincome.Height
                pbexpenses.Height = iheigthf
                pbexpenses.Top = graphbottom - pbexpenses.Height
            ElseIf incomeint > expenseint Then
                bheigths = incomeint
                iheigths = expenseint
                bheigthf = totheigth
                iheigthf = (totheigth / bheigths) * iheigths
                pbincome.Height = bheigthf
                pbincome.Top = graphbottom - pbincome.Height
                pbexpenses.Height = iheigthf
                pbexpenses.Top = graphbottom - pbexpenses.Height
            Else
                bheigths = expenseint
                iheigths = incomeint
                bheigthf = totheigth
                iheigthf = (totheigth / bheigths) * iheigths
                pbincome.Height = iheigthf
                pbexpenses.Height = bheigthf
                pbexpenses.Top = graphbottom - pbexpenses.Height
                pbincome.Top = graphbottom - pbincome.Height

            End If
        Catch ex As Exception

        End Try
        ' Every branch puts the income bar's Top at graphbottom minus its Height, so its Bottom is
        ' graphbottom and the bottom panel sits on the bars' baseline.
        pnbot.Top = pbincome.Bottom
        Me.Focus()
    End Sub

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnbills.Click
        showbillsgrid(True)
    End Sub


    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnshopping.Click
        showshoppinggrid(True)

    End Sub




    ''' <summary>
    ''' Opens the profile picker as a modal dialog and reloads data only if the loadprofilecanceled
    ''' flag is False once it closes.
    ''' </summary>
    Sub showopenprofile()



        Dim pf As New profile

        Try
            pf.ShowDialog()
            ' Exit Sub inside Try still runs the Finally block, so the dialog is disposed on the
            ' cancel path too.
            If loadprofilecanceled = True Then Exit Sub

            loaddata()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            pf.Dispose()
        End Try

    End Sub


    Private Sub MenuItem26_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub MenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem7.Click
        showoverview()
    End Sub

    ''' <summary>
    ''' The overview panel is sized to the whole form and brought to the front, and it is redrawn
    ''' with fresh totals each time it is shown.
    ''' </summary>
    Sub showoverview()
        pnoverview.Size = Me.Size
        pnoverview.Visible = True
        pnoverview.BringToFront()
        updateoverview()
        currentshowing = showing.overview
        ' leftbutton reads this caption to decide its action, so on the overview the left soft key
        ' closes the form.
        mnleftbutton.Text = "Quit"
        mnfilter.Enabled = False

    End Sub

    Private Sub cmnedit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnedit.Click
        edititem()
    End Sub


    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnincome.Click
        showincomegrid(True)
    End Sub


    ''' <summary>
    ''' The left soft key's action depends on its caption: "Quit" closes the form, and "New" creates
    ''' a record of the type of the grid in view. Any other caption, or "New" with no grid showing,
    ''' does nothing.
    ''' </summary>
    Sub leftbutton()

        Dim tstring As String
        tstring = mnleftbutton.Text


        If tstring = "Quit" Then
            Me.Close()
        ElseIf tstring = "New" Then
            Select Case currentshowing


                Case showing.billgrid
                    createnewexpense()
                Case showing.incomegrid
                    createnewincome()
                Case showing.shoppinggrid
                    createnewshop()

            End Select
        End If

    End Sub

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnleftbutton.Click
        leftbutton()
    End Sub

    ''' <summary>
    ''' Selecting a value applies it as a filter on the column named by currentfilter. This also
    ''' fires when code sets SelectedItem, as Showcategory does, so the filter takes effect at once.
    ''' </summary>
    Private Sub cbofilterstring_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbofilterstring.SelectedIndexChanged

        ' Changes made while the combo is disabled are ignored, so filling or clearing it by code
        ' does not apply a filter.
        If cbofilterstring.Enabled = True Then
        Else
            Exit Sub
        End If

        ' The > "" string test passes only for non-empty text, so a blank selection or a missing
        ' filter column applies nothing.
        If cbofilterstring.Text > "" Then

            Try

                If currentfilter > "" Then
                    createfilter(currentfilter, cbofilterstring.Text)
                End If
            Catch ex As Exception

            End Try
        End If


    End Sub

    Private Sub MenuItem3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        pndatagrid.BringToFront()
    End Sub

    ''' <summary>
    ''' activepanel points to the modal chart form while it is open and is cleared once it closes.
    ''' The cursor is then reset and hidden and the form repainted.
    ''' </summary>
    Private Sub MenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem8.Click
        Dim newform As New frmcharts

        activepanel = newform


        newform.ShowDialog()

        activepanel = Nothing
        newform.Dispose()

        Cursor.Current = Cursors.Default
        Cursor.Hide()
        Refresh()

    End Sub

    ''' <summary>
    ''' Moving the current cell selects its whole row, so the grid highlights full records, not
    ''' single cells.
    ''' </summary>
    Private Sub DataGrid1_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim grid As System.Windows.Forms.DataGrid
        grid = CType(sender, System.Windows.Forms.DataGrid)
        grid.Select(grid.CurrentRowIndex)
    End Sub

    Private Sub dgshopping_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)
        edititem()
    End Sub

    Private Sub dginfo_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim grid As System.Windows.Forms.DataGrid
        grid = CType(sender, System.Windows.Forms.DataGrid)
        grid.Select(grid.CurrentRowIndex)
    End Sub
    Private Sub pbexpenses_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbexpenses.Click
        showbillsgrid(True)
    End Sub

    Private Sub pbincome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbincome.Click

        showincomegrid(True)


    End Sub


    Private Sub MenuItem26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnfilteraccount.Click
        setfiltertype(filtertype.Account)
    End Sub

    Private Sub MenuItem25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnfiltercategory.Click
        setfiltertype(filtertype.Category)
        ' This runs after setfiltertype has filled the combo, so the text remains as a prompt in
        ' the box.
        cbofilterstring.Text = "Select Account"
    End Sub

    Private Sub MenuItem27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        createfilter("Account", "Alex's Account")




    End Sub

    Private Sub MenuItem28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub MenuItem30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        setfiltertype(filtertype.Pattern)

    End Sub

    Private Sub MenuItem27_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnfilteritemsfor.Click

        setfiltertype(filtertype.ItemFor)

    End Sub

    Private Sub MenuItem31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnfilterstore.Click

        setfiltertype(filtertype.Store)

    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbfilterclose.Click 'means you clicked the close button on the filter
        filteroff(True)

    End Sub

    Private Sub MenuItem14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnnewshop.Click
        createnewshop()
    End Sub

    Private Sub MenuItem15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnnewincome.Click
        createnewincome()
    End Sub

    Private Sub MenuItem16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnnewexpense.Click
        createnewexpense()
    End Sub

    ''' <summary>
    ''' Same modal pattern as the charts form: activepanel is set while the calendar is open and
    ''' cleared before it is disposed.
    ''' </summary>
    Private Sub MenuItem12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mncalendar.Click

        Dim showcal As New frmCalendar

        activepanel = showcal

        showcal.ShowDialog()

        activepanel = Nothing
        showcal.Dispose()

        Refresh()

    End Sub

    Private Sub cxmndelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cxmndelete.Click
        deleteitem()
    End Sub

    Private Sub MenuItem18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem18.Click
        showsettingsdialogue(False)
    End Sub

    ''' <summary>
    ''' Rebuilds the money and shopping column styles, then re-sorts the grid in view so it shows
    ''' the new styles.
    ''' </summary>
    Sub refrescolumns()
        setupmoneystyles()
        setupshoppingstyles()
        Select Case currentshowing
            Case showing.billgrid

                sortmoneyview()

            Case showing.incomegrid

                sortmoneyview()

            Case showing.shoppinggrid

                sortbought()

        End Select
    End Sub

    Private Sub MenuItem27_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs)
        checkupdated()
    End Sub

    ''' <summary>
    ''' Collects Category, Store and ItemFor values from every Shopping row into the lists that feed
    ''' the filter combo. Each column read has its own Try, so a failed read skips only that value.
    ''' A DBNull field becomes an empty string through ToString, so blanks can enter the lists.
    ''' </summary>
    Sub loadshoppingbombos()


        Dim shopdt As DataTable
        Dim shoprow As DataRow
        shopdt = Ds.Tables("Shopping")

        For Each shoprow In shopdt.Rows
            Dim itemindex As Integer = 0
            Dim tmpstr As String
            Try
                tmpstr = shoprow.Item("Category").ToString
                shopcategory.Add(tmpstr)

            Catch ex As Exception

            End Try

            Try
                tmpstr = shoprow.Item("Store").ToString
                storelist.Add(tmpstr)
            Catch ex As Exception

            End Try

            Try
                tmpstr = shoprow.Item("ItemFor").ToString
                itemforlist.Add(tmpstr)
            Catch ex As Exception

            End Try

            itemindex = itemindex + 1

        Next


        ' Duplicates are removed only after all rows are added, so each list ends with one entry
        ' per distinct value.
        removecomboduplicates(shopcategory)
        removecomboduplicates(itemforlist)
        removecomboduplicates(storelist)


    End Sub


    ''' <summary>
    ''' Reads Category, Account and Payment Method from each Income row. accountlist is shared with
    ''' loadbillcombos, so the account filter offers accounts from both tables.
    ''' </summary>
    Sub loadincomecombos()

        Dim shopdt As DataTable
        Dim shoprow As DataRow
        shopdt = Ds.Tables("Income")
        For Each shoprow In shopdt.Rows

            Dim tmpstr As String
            Try
                tmpstr = shoprow.Item("Category").ToString
                incomecategory.Add(tmpstr)

            Catch ex As Exception

            End Try

            Try
                tmpstr = shoprow.Item("Account").ToString
                accountlist.Add(tmpstr)

            Catch ex As Exception

            End Try

            Try
                tmpstr = shoprow.Item("Payment Method").ToString

                incomemethod.Add(tmpstr)
            Catch ex As Exception

            End Try
        Next

        ' The pattern list holds fixed names, not table values; the duplicate pass below keeps
        ' them single if this routine runs more than once.
        incomepattern.Add("Daily")
        incomepattern.Add("Weekly")
        incomepattern.Add("Fortnightly")
        incomepattern.Add("Monthly")
        incomepattern.Add("Quarterly")
        incomepattern.Add("Yearly")

        removecomboduplicates(incomemethod)
        removecomboduplicates(accountlist)
        removecomboduplicates(incomepattern)
        removecomboduplicates(incomecategory)
        removecomboduplicates(accountlist)


    End Sub
    ''' <summary>
    ''' Same collection as for income, applied to the Bills table: expense categories, the shared
    ''' account list, payment methods and the fixed payment pattern names.
    ''' </summary>
    Sub loadbillcombos()


        Dim billcdt As DataTable
        Dim billcrow As DataRow
        billcdt = Ds.Tables("Bills")

        For Each billcrow In billcdt.Rows


            Dim tmpstr As String

            Try
                tmpstr = billcrow.Item("Category").ToString
                expensecategory.Add(tmpstr)
            Catch ex As Exception

            End Try

            Try
                tmpstr = billcrow.Item("Account").ToString
                accountlist.Add(tmpstr)
            Catch ex As Exception

            End Try


            Try
                tmpstr = billcrow.Item("Payment Method").ToString
                Payment_Method.Add(tmpstr)

            Catch ex As Exception

            End Try

        Next
        Payment_Pattern.Add("Daily")
        Payment_Pattern.Add("Weekly")
        Payment_Pattern.Add("Fortnightly")
        Payment_Pattern.Add("Monthly")
        Payment_Pattern.Add("Quarterly")
        Payment_Pattern.Add("Yearly")
        removecomboduplicates(expensecategory)
        removecomboduplicates(accountlist)
        removecomboduplicates(Payment_Pattern)
        removecomboduplicates(Payment_Method)
    End Sub


    ''' <summary>
    ''' Builds a row filter of the form Column = 'value' and applies it only to the binding source
    ''' of the grid in view; the other two sources keep their filters.
    ''' </summary>
    Sub createfilter(ByVal columntofilter As String, ByVal filterstring As String)

        Try
            ' Single quotes are doubled so the value stays inside the quoted literal of the filter
            ' expression; Kid's becomes Category = 'Kid''s'.
            filterstring = filterstring.Replace("'", "''")
        Catch ex As Exception

        End Try

        columntofilter = columntofilter.Replace("'", "''")

        Select Case currentshowing

            Case showing.billgrid
                BillsBindingSource.Filter = "" & columntofilter & " = '" & filterstring & "'"
                sortmoneyview()
            Case showing.incomegrid
                IncomeBindingSource.Filter = "" & columntofilter & " = '" & filterstring & "'"
                sortmoneyview()
            Case showing.shoppinggrid
                ShoppingBindingSource.Filter = "" & columntofilter & " = '" & filterstring & "'"
                ' The shopping grid refreshes its column layout before sorting, while the money
                ' grids only re-sort.
                updateshoppingcolums()
                sortbought()

        End Select


        ' filteron is set even when no grid case matched, and the status bar is refreshed from it.
        filteron = True
        updatestatusbar()
    End Sub


    ''' <summary>
    ''' Opens a grid from a chart selection and filters it to the chosen slice. The slice text is
    ''' cut at its last colon, so "Food: 25%" becomes "Food". Text with no colon gives -1 from
    ''' LastIndexOf, and Substring then throws.
    ''' </summary>
    Sub Showcategory(ByVal chartstring As String, ByVal filterstring As String, ByVal showgrid As Boolean)
        Dim tinteger As Integer
        tinteger = filterstring.LastIndexOf(":")
        filterstring = filterstring.Substring(0, tinteger)
        Select Case chartstring
            Case "Expenses by Account"
                showbillsgrid(showgrid)
                setfiltertype(filtertype.Account)

                ' setfiltertype has already filled the combo and set currentfilter, so setting
                ' SelectedItem fires the selection handler and applies the filter; a value missing
                ' from the list selects nothing.
                cbofilterstring.SelectedItem = filterstring
            Case "Income by Account"
                showincomegrid(showgrid)
                setfiltertype(filtertype.Account)

                cbofilterstring.SelectedItem = filterstring
            Case "Shopping by Category"
                showshoppinggrid(showgrid)
                setfiltertype(filtertype.Category)
                cbofilterstring.SelectedItem = filterstring
            Case "Expenses by Category"
                showbillsgrid(showgrid)
                setfiltertype(filtertype.Category)
                cbofilterstring.SelectedItem = filterstring
            Case "Income by Category"
                showincomegrid(showgrid)
                setfiltertype(filtertype.Category)
                cbofilterstring.SelectedItem = filterstring
            Case "Items For"
                showshoppinggrid(showgrid)
                setfiltertype(filtertype.ItemFor)
                cbofilterstring.SelectedItem = filterstring
            Case "Shopping"
                showshoppinggrid(showgrid)
            Case "Expenses"
                showbillsgrid(showgrid)
            Case "Income"
                showincomegrid(showgrid)
            Case "Shopping by Store"
                showshoppinggrid(showgrid)
                setfiltertype(filtertype.Store)
                cbofilterstring.SelectedItem = filterstring
        End Select


        ' With showgrid False the grid is prepared and filtered but the data grid panel is not
        ' brought forward.
        If showgrid Then pndatagrid.BringToFront()

    End Sub

    ''' <summary>
    ''' Clears any active filter, then fills the combo with the value list for the grid in view and
    ''' the requested filter type. currentfilter is set to the column name that createfilter will
    ''' use. A type the grid has no case for leaves the combo empty and currentfilter as it was.
    ''' </summary>
    Sub setfiltertype(ByVal cbfiltertype As filtertype)
        filteroff(True)

        Try

            cbofilterstring.Items.Clear()

            Select Case currentshowing

                Case showing.billgrid
                    Select Case cbfiltertype

                        Case filtertype.Account
                            fillcombo(cbofilterstring, accountlist.ToArray)
                            currentfilter = "Account"
                        Case filtertype.Category
                            fillcombo(cbofilterstring, expensecategory.ToArray)
                            currentfilter = "Category"
                        Case filtertype.Pattern

                            fillcombo(cbofilterstring, Payment_Pattern.ToArray)
                            currentfilter = "Pattern"
                    End Select
                Case showing.incomegrid
                    Select Case cbfiltertype
                        Case filtertype.Account
                            fillcombo(cbofilterstring, accountlist.ToArray)
                            currentfilter = "Account"
                        Case filtertype.Category
                            fillcombo(cbofilterstring, incomecategory.ToArray)
                            currentfilter = "Category"
                        Case filtertype.Pattern
                            currentfilter = "Pattern"
                            fillcombo(cbofilterstring, incomepattern.ToArray)
                    End Select
                Case showing.shoppinggrid
                    Select Case cbfiltertype
                        Case filtertype.ItemFor
                            currentfilter = "ItemFor"
                            fillcombo(cbofilterstring, itemforlist.ToArray)
                        Case filtertype.Category
                            currentfilter = "Category"
                            fillcombo(cbofilterstring, shopcategory.ToArray)
                        Case filtertype.Store
                            currentfilter = "Store"
                            fillcombo(cbofilterstring, storelist.ToArray)
                    End Select
            End Select
            ' The filter panel, combo and close button are shown even when no case matched, so the
            ' user sees an empty list.
            Panel1.Visible = True
            Panel1.BringToFront()
            cbofilterstring.Visible = True
            pbfilterclose.Visible = True
            mnfilteroff.Enabled = True

            cbofilterstring.Focus()


        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Clears the filters of all three binding sources, whatever grid is showing, and hides the
    ''' filter controls. currentfilter is left unchanged; setfiltertype overwrites it when a value
    ''' list is filled.
    ''' </summary>
    Sub filteroff(ByVal refreshview As Boolean)
        IncomeBindingSource.Filter = ""

        ShoppingBindingSource.Filter = ""
        BillsBindingSource.Filter = ""
        filteron = False

        ' The data source, bindings and items are all cleared, so the next setfiltertype starts
        ' with an empty combo.
        cbofilterstring.DataSource = Nothing
        cbofilterstring.DataBindings.Clear()
        cbofilterstring.Items.Clear()

        cbofilterstring.Visible = False
        pbfilterclose.Visible = False


        mnfilteroff.Enabled = False

        ' Callers pass False when they will redraw the grid themselves; True re-sorts the grid in
        ' view and repaints the header.
        If refreshview Then
            Select Case currentshowing
                Case showing.billgrid
                    sortmoneyview()
                Case showing.incomegrid
                    sortmoneyview()
                Case showing.shoppinggrid
                    sortbought()
            End Select
            pbheaderr.Refresh()
        End If

    End Sub

    ''' <summary>
    ''' Sorts the table behind the grid in view when its column header is left-clicked; clicks
    ''' anywhere else are ignored.
    ''' </summary>
    Sub SortDataGrid(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

        Dim sortcolumn As String
        Dim sortedgrid As System.Windows.Forms.DataGrid
        If e.Button <> Windows.Forms.MouseButtons.Left Then
            Exit Sub
        End If
        sortedgrid = sender
        Dim newsort As System.Data.DataView
        Dim hti As System.Windows.Forms.DataGrid.HitTestInfo = sortedgrid.HitTest(e.X, e.Y)
        Dim ShoppingDT As DataTable
        If hti.Type = DataGrid.HitTestType.ColumnHeader Then
            Select Case currentshowing
                Case showing.billgrid
                    ShoppingDT = Ds.Tables("Bills")
                Case showing.incomegrid
                    ShoppingDT = Ds.Tables("Income")
                Case showing.shoppinggrid
                    ShoppingDT = Ds.Tables("Shopping")
            End Select
            ' The sort goes on the table's DefaultView, which the grid presents, so no data is
            ' copied or moved.
            newsort = ShoppingDT.DefaultView
            If Not sortedgrid.TableStyles.Count = 0 Then
                ' With a table style the column name comes from that style's mapping name at the
                ' clicked position, because styled columns may differ in order or number from the
                ' table's columns.
                sortcolumn = sortedgrid.TableStyles(0).GridColumnStyles(hti.Column).MappingName
            Else
                sortcolumn = ShoppingDT.Columns(hti.Column).ColumnName
            End If
            ' Clicking the same header again flips the order: first "Amount", then "Amount DESC",
            ' and a third click goes back to "Amount" because "Amount DESC" no longer equals the
            ' plain name.
            If newsort.Sort = sortcolumn Then
                newsort.Sort = sortcolumn & " DESC"
            Else
                newsort.Sort = sortcolumn
            End If

        End If
    End Sub

End Class
