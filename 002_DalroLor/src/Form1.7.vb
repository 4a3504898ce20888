' Drives the shopping, expense and income views of the main form and the month calendar built from
' them. Each view has a routine for an empty grid, which disables edit, delete and filter and
' docks the shared prompt label over that view's panel, and a routine for a selected row, which
' switches the save button to "Update". The update routines walk the grid rows to total them into
' the shared status text sb1, and the expense update also places pay dates on the calendar while
' it is showing. The load routines gather category, account, store and method values into loader's
' lists and remove repeats. A toolbar button's White forecolour is the "on" state that menupress
' toggles and updatebilldata reads, and both calendar routines dispose the previous labels before
' re-running the bill and income updates.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '---------------------------------------
    Public Sub noshopitems()

        ' With no shopping rows there is no current row to edit, delete or filter on, so those
        ' buttons are disabled.
        btnedit.Enabled = False
        btndelete.Enabled = False
        btnfilter.Enabled = False
        lbladdnewitem.Text = vbNewLine + "Click 'New' to add Shop Items"
        lbladdnewitem.AutoSize = False
        ' lbladdnewitem is shared by the shopping, expense and income views; adding it to this
        ' panel's Controls moves it out of whichever panel held it, since a WinForms control has
        ' only one parent.
        pnaddshopitm.Controls.Add(lbladdnewitem)
        lbladdnewitem.Visible = True
        lbladdnewitem.BringToFront()
        lbladdnewitem.Dock = DockStyle.Fill

        ' Totals are recomputed so the status line matches the empty list.
        updateshoppingdata()

        lbshquantity.Visible = False
        ' An empty Tag with the caption "Add" puts the button in add mode; selectshopitem stores
        ' the selected row's shopitmid here instead.
        btnaddshopitm.Tag = ""
        btnaddshopitm.Text = "Add"
        lbnotetotle.Visible = False
    End Sub
    '---------------------------------------
    Public Sub selectshopitem()
        ' With no rows left, this falls back to the empty layout and skips the rest.
        If dgshopping.RowCount < 1 Then
            noshopitems()
            Exit Sub
        End If

        lbladdnewitem.Visible = False

        ' The notes title only shows when the selected item has notes.
        If lbshopnotes.Text = "" Then
            lbnotetotle.Visible = False
        Else
            lbnotetotle.Visible = True
        End If

        Try

            lbshquantity.Visible = True
            btnaddshopitm.Text = "Update"
            ' If there is no current row this throws; the Catch swallows it, leaving the buttons
            ' below in their previous state while the lines above have already changed.
            btnaddshopitm.Tag = dgshopping.CurrentRow.Cells("shopitmid").Value
            btnedit.Enabled = True
            btndelete.Enabled = True
            btnfilter.Enabled = True
        Catch ex As Exception

        End Try
    End Sub
    '---------------------------------------
    Public Sub loadshoppingbombos()
        ' Clearing first means each call rebuilds the lists from the grid instead of appending to
        ' them.
        loader.shopcategory.Clear()
        loader.storelist.Clear()
        loader.itemforlist.Clear()
        For Each r As DataGridViewRow In dgshopping.Rows

            Dim cat As String
            Dim str As String
            Dim itmfor As String

            ' Each cell is read in its own Try, so a failing value in one column does not keep the
            ' row's other two values out of their lists.
            Try
                cat = dgshopping.Rows(r.Index).Cells("shopitmcategory").Value
                loader.shopcategory.Add(cat)
            Catch ex As Exception

            End Try

            Try
                str = dgshopping.Rows(r.Index).Cells("shopstore").Value
                loader.storelist.Add(str)
            Catch ex As Exception

            End Try

            Try
                itmfor = dgshopping.Rows(r.Index).Cells("shopitemfor").Value
                loader.itemforlist.Add(itmfor)
            Catch ex As Exception

            End Try
        Next

        ' Sorting and dropping repeats gives each dropdown every value once.
        removecomboduplicates(loader.shopcategory)
        removecomboduplicates(loader.storelist)
        removecomboduplicates(loader.itemforlist)
    End Sub
    '---------------------------------------
    Public Sub updateshoppingdata()
        ' filterunregistered runs first because the loop below skips the rows it hides when the
        ' program is unregistered.
        filterunregistered()
        Try
            ' Sorting ascending on the bought flag puts unbought (False) rows above bought ones.
            dgshopping.Sort(dgshopping.Columns("shopbought"), System.ComponentModel.ListSortDirection.Ascending)
        Catch ex As Exception

        End Try

        ' Until the shopping data has loaded, only filtering and sorting happen; totals and
        ' dropdowns are left alone.
        If Not shoploaded = True Then
            Exit Sub
        End If

        Try
            Dim CheckBoxColumn As New DataGridViewCheckBoxCell
            dgshopping.Columns("shopbought").CellTemplate = CheckBoxColumn
            shoppingtotalitems = 0

            Dim sb As New Text.StringBuilder
            Dim billrows As Integer = 0
            shoppingtotalcost = 0

            For Each r As DataGridViewRow In dgshopping.Rows

                If StartUpTest.registered = False Then
                    If r.Visible = False Then
                        Continue For
                    End If
                End If

                Dim chkCell As DataGridViewCheckBoxCell = dgshopping.Rows(r.Index).Cells("shopbought")
                ' Only unbought rows count and are drawn black; bought rows turn grey and are left
                ' out. Example: unbought rows costing 2.50 (quantity 1) and 4.00 (quantity 3) plus
                ' a bought row costing 10.00 give "Total Items: 4  |  Total Cost: " followed by
                ' 6.50 in currency format.
                If chkCell.Value = False Then
                    dgshopping.Rows(r.Index).DefaultCellStyle.ForeColor = Color.Black
                    ' If a cell value can't be compared or added, the exception jumps to the
                    ' Catch, which shows its message and leaves sb1 as it was.
                    shoppingtotalcost += dgshopping.Rows(r.Index).Cells("shoptotalcost").Value
                    shoppingtotalitems = shoppingtotalitems + dgshopping.Rows(r.Index).Cells("shopquantity").Value
                Else
                    dgshopping.Rows(r.Index).DefaultCellStyle.ForeColor = Color.Gray
                End If


            Next


            sb.Append("Total Items: ")
            sb.Append(shoppingtotalitems)
            sb.Append("  |  ")
            sb.Append("Total Cost: ")
            sb.Append(FormatCurrency(shoppingtotalcost))

            ' updatebilldata also writes sb1, so the status text comes from whichever update ran
            ' last.
            sb1.Text = sb.ToString
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ' The dropdown lists are rebuilt after the totals, even when an exception was shown.
        loadshoppingbombos()
        lbshowing.Text = "Shopping"
    End Sub
    '---------------------------------------
    Public Sub filteroff()

        ' One Try covers every step, so if an early step throws, the later ones, hidefiter
        ' included, are skipped without a message.
        Try
            overviewaccount = "All Accounts"

            ' An empty filter string shows every row in each of the three binding sources.
            IncomeBindingSource.Filter = ""
            ShoppingBindingSource.Filter = ""
            BillsBindingSource.Filter = ""

            ' Detaching the data source empties the dropdown of filter values.
            cbofilterstring.DataSource = Nothing

            btnfilter.Checked = False
            filteron = False
            hidefiter()

        Catch ex As Exception

        End Try

    End Sub
    '---------------------------------------
    Private Sub dgvshopping_RowsRemoved(sender As Object, e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles dgshopping.RowsRemoved
        ' Totals are recomputed on every row removal. Mono also removes the rows while the window is
        ' disposed, when there is nothing left to total.
        If Disposing Then Exit Sub
        updateshoppingdata()
    End Sub
    '---------------------------------------
    Private Sub BillsBindingSource_ListChanged(sender As System.Object, e As System.ComponentModel.ListChangedEventArgs)

        ' Bill totals are refreshed before each list change is saved.
        updatebilldata()
        savechanges()
    End Sub
    '---------------------------------------
    Public Sub nobillitems()

        ' The empty-expense layout matches the shopping one, and the shared prompt label is moved
        ' into the bill panel.
        btnfilter.Enabled = False
        btnedit.Enabled = False
        btndelete.Enabled = False
        lbladdnewitem.Text = vbNewLine + "Click 'New' to add Expenses"
        lbladdnewitem.AutoSize = False
        pnaddbillitm.Controls.Add(lbladdnewitem)
        lbladdnewitem.Visible = True
        lbladdnewitem.BringToFront()
        lbladdnewitem.Dock = DockStyle.Fill

        updatebilldata()

        lbbillnd.Visible = False
        lbbillld.Visible = False
        ' An empty Tag with "Add" puts the save button in add mode.
        btnsavebill.Tag = ""
        btnsavebill.Text = "Add"
        lbexpensenotetitle.Visible = False

    End Sub
    '------------------------------------------------

    Public Sub selectbillitm()

        If dgbills.RowCount < 1 Then
            nobillitems()
            Exit Sub
        End If

        lbladdnewitem.Visible = False

        Try
            ' billeditoff runs before the selected expense's fields are shown.
            billeditoff()

            Try
                ' repeatstring takes the selected row's advanced pattern; a missing current row or
                ' value is ignored so the rest still runs.
                loader.repeatstring = dgbills.CurrentRow.Cells("billsadvancedpattern").Value
            Catch ex As Exception

            End Try

            lbbillnd.Visible = True
            lbbillld.Visible = True

            If lbexpensenote.Text = "" Then
                lbexpensenotetitle.Visible = False
            Else
                lbexpensenotetitle.Visible = True
            End If


            btnedit.Enabled = True
            btndelete.Enabled = True
            btnfilter.Enabled = True


            btnsavebill.Text = "Update"

        Catch ex As Exception
            ' Any failure above leaves the save button in add mode.
            btnsavebill.Text = "Add"
        End Try

    End Sub
    '------------------------------------------------

    Private Sub dgbills_RowsAdded(sender As Object, e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles dgbills.RowsAdded

    End Sub
    '------------------------------------------------
    Private Sub BillsDataGridView_SelectionChanged(sender As Object, e As System.EventArgs) Handles dgbills.SelectionChanged
        ' Every selection change, including one caused by the grid emptying, re-runs selection
        ' handling, which reaches nobillitems when no rows remain.
        selectbillitm()
    End Sub
    '-------------------------------------------------
    Public Sub updatebilldata()
        ' Filtering runs first for the same reason as in updateshoppingdata: hidden rows are
        ' skipped when unregistered.
        filterunregistered()
        Try
            monthlybills = 0

            Dim sb As New Text.StringBuilder
            Dim billrows As Integer = 0
            Dim monthlyvalue As Decimal = 0
            For Each r As DataGridViewRow In dgbills.Rows

                If StartUpTest.registered = False Then
                    If r.Visible = False Then
                        Continue For
                    End If
                End If

                monthlyvalue = 0

                ' The value returned for the row's amount and advanced pattern is what "Total
                ' Monthly Bill Amount" adds up.
                monthlyvalue = getmonthlyamount(dgbills.Rows(r.Index).Cells("billsamount").Value, dgbills.Rows(r.Index).Cells("billsadvancedpattern").Value)

                ' White is the "on" colour menupress sets, so expense dates reach the calendar
                ' only while the expenses toggle is on.
                If tsshowexpenses.ForeColor = Color.White Then

                    For Each i In tsaccounts.Items

                        Try

                            ' An account button matches the row by its text, and only an account
                            ' toggled on contributes dates; a failure for one button is swallowed
                            ' and the loop moves to the next.
                            If i.Text = dgbills.Rows(r.Index).Cells("billsaccount").Value Then

                                If CType(i.ForeColor, Color) = Color.White Then
                                    Dim billdates As New ArrayList
                                    Dim billdate As Date

                                    ' getmonthpaydates is given the row's billsid and calmonth,
                                    ' and each date in the returned list becomes one calendar
                                    ' entry.
                                    billdates = getmonthpaydates(False, dgbills.Rows(r.Index).Cells("billsid").Value, calmonth)

                                    For Each d In billdates
                                        billdate = d

                                        Dim pr As Boolean = True
                                        ' pr is the repeat flag passed to adddatetocal; it is
                                        ' False only for rows whose pattern is "No Repeat".
                                        If dgbills.Rows(r.Index).Cells("billspattern").Value = "No Repeat" Then
                                            pr = False
                                        End If

                                        ' Entries are only drawn while the calendar is the current
                                        ' view; in other views the loops still run but add
                                        ' nothing.
                                        If currentshowing = showing.calendar Then

                                            adddatetocal(billdate, dgbills.Rows(r.Index).Cells("billsname").Value, False, pr, dgbills.Rows(r.Index).Cells("billsid").Value, FormatCurrency(dgbills.Rows(r.Index).Cells("billsamount").Value), dgbills.Rows(r.Index).Cells("billsaccount").Value)
                                        End If

                                    Next
                                End If
                            End If


                        Catch ex As Exception

                        End Try
                    Next
                End If

                ' Totals include every row reached here, whatever its account or expense toggle.
                ' Example: two rows with monthly values 50 and 120 give "Total Bills: 2  |  Total
                ' Monthly Bill Amount: " followed by 170 in currency format.
                monthlybills = monthlybills + monthlyvalue
                billrows = billrows + 1

            Next

            sb.Append("Total Bills: ")
            sb.Append(billrows)
            sb.Append("  |  ")
            sb.Append("Total Monthly Bill Amount: ")
            sb.Append(FormatCurrency(monthlybills))

            ' An exception in the loop skips this line silently, leaving the status text unchanged
            ' and monthlybills holding a partial sum.
            sb1.Text = sb.ToString
        Catch ex As Exception
        End Try
    End Sub
    '--------------------------------------------
    Public Sub loadcombos()
        Try
            ' Every list is cleared so it is rebuilt from both grids.
            loader.incomecategory.Clear()
            loader.accountlist.Clear()
            ComboBox1.Items.Clear()
            loader.incomemethod.Clear()
            loader.expensecategory.Clear()
            loader.incomemethod.Clear()
            loader.Payment_Method.Clear()

            'loads all the expense dropdowns
            For Each r As DataGridViewRow In dgbills.Rows
                Dim str As String


                ' Each cell is read in its own Try, so one failing column doesn't drop the row's
                ' other values.
                Try
                    str = dgbills.Rows(r.Index).Cells("billscategory").Value
                    loader.expensecategory.Add(str)
                Catch ex As Exception

                End Try

                Try
                    str = dgbills.Rows(r.Index).Cells("billsaccount").Value
                    loader.accountlist.Add(str)
                    ' Items added to ComboBox1 in these loops are cleared once the loops finish,
                    ' and the box is refilled from the deduplicated account list.
                    ComboBox1.Items.Add(str)
                Catch ex As Exception

                End Try

                Try
                    str = dgbills.Rows(r.Index).Cells("billsmethod").Value
                    loader.Payment_Method.Add(str)
                Catch ex As Exception

                End Try
            Next

            'loads all the income dropdowns
            For Each r As DataGridViewRow In dgincome.Rows
                Dim str As String


                Try
                    str = dgincome.Rows(r.Index).Cells("colincomecategory").Value
                    loader.incomecategory.Add(str)
                Catch ex As Exception

                End Try

                Try
                    str = dgincome.Rows(r.Index).Cells("colincomeaccount").Value
                    ' accountlist is shared by expenses and income, so an account used by both
                    ' appears once after deduplication.
                    loader.accountlist.Add(str)
                    ComboBox1.Items.Add(str)
                Catch ex As Exception

                End Try

                Try
                    str = dgincome.Rows(r.Index).Cells("colincomemethod").Value
                    loader.incomemethod.Add(str)
                Catch ex As Exception

                End Try
            Next

            removecomboduplicates(loader.accountlist)
            removecomboduplicates(loader.expensecategory)
            removecomboduplicates(loader.incomecategory)
            removecomboduplicates(loader.incomemethod)
            removecomboduplicates(loader.incomepattern)
            removecomboduplicates(loader.Payment_Method)
            removecomboduplicates(loader.Payment_Pattern)

            ComboBox1.Items.Clear()
            ' "All Accounts" always sits first, the same value filteroff writes to
            ' overviewaccount. Example: accounts "Checking", "Savings", "Checking" give All
            ' Accounts, Checking, Savings.
            ComboBox1.Items.Insert(0, ("All Accounts"))
            ComboBox1.Items.AddRange(loader.accountlist.ToArray)

        Catch ex As Exception

        End Try

    End Sub
    '-----------------------------------------
    Public Sub removecomboduplicates(ByVal cbox As ArrayList)

        '*******************************************
        '  removes duplicate objects in a arraylist
        '*******************************************

        cbox.Sort()
        ' After sorting, equal values are neighbours, so each item from the end down to index 1 is
        ' compared with the one before it; going backwards keeps RemoveAt from shifting items not
        ' yet visited. Example: "b","a","b" sorts to "a","b","b", and index 2 equals index 1 and
        ' is removed.
        Dim itemcount As Integer = cbox.Count


        For i As Integer = itemcount - 1 To 1 Step -1

            ' An entry whose ToString throws, such as a Nothing item, is left where it is.
            Try
                If cbox(i).ToString = cbox(i - 1).ToString Then
                    cbox.RemoveAt(i)
                ElseIf cbox(i).ToString = Nothing Then
                    cbox.RemoveAt(i)
                End If
            Catch ex As Exception

            End Try

        Next


        Dim s As String = ""
        Dim temp As New ArrayList

        For Each s In cbox
            temp.Add(s)
        Next

        cbox = temp

    End Sub
    '-----------------------------------------
    Public Sub sortcombo(ByVal cbox As System.Windows.Forms.ComboBox)
        Dim comboarray As New ArrayList
        Dim s As String
        ' Each item is cast to String with no Try, so a non-String item throws to the caller.
        For Each i As String In cbox.Items
            s = i.ToString()
            comboarray.Add(s)
        Next

        ' As in removecomboduplicates, sorting makes duplicates adjacent, and the backward pass
        ' removes them before the box is refilled.
        comboarray.Sort()


        Dim itemcount As Integer = comboarray.Count()
        For idx As Integer = itemcount - 1 To 1 Step -1
            If comboarray.Item(idx).ToString = comboarray.Item(idx - 1).ToString Then
                comboarray.RemoveAt(idx)
            End If
        Next


        Dim sa As String
        cbox.Items.Clear()

        For Each sa In comboarray
            cbox.Items.Add(sa)
        Next

    End Sub
    '----------------------------------------------
    Public Sub createnewincome()

        'disable if registered not checked 
        If Ds.Income.Count > 2 Then
            ' With three or more income rows, an unregistered copy shows the registration message
            ' and adds nothing, so it can hold at most three rows added here.
            If StartUpTest.checkregistered = False Then
                StartUpTest.registermessage(True)
                Exit Sub
            End If
        End If

        ' newitm stays True while the dialog is open and is reset after it closes, whatever the
        ' outcome.
        loader.newitm = True

        Dim newrow As System.Data.DataRowView
        Dim incomeform As New incomeitem

        Cursor.Current = Cursors.WaitCursor

        ' AddNew creates a pending row that the dialog edits through the binding source.
        newrow = IncomeBindingSource.AddNew
        ' The dialog's date pickers can't show an empty date under Mono.
        newrow("Start Date") = Today
        newrow("End Date") = Today
        newrow("last_updated") = Now
        ' Mono's binding source does not always move to the row it adds, which the dialog edits.
        IncomeBindingSource.Position = IncomeBindingSource.IndexOf(newrow)

        If incomeform.ShowDialog = DialogResult.OK Then
            ' EndEdit commits the pending row before its position is read and the data saved.
            IncomeBindingSource.EndEdit()
            ' The new row's index is captured before saving and refreshing, then reselected
            ' afterwards. Mono's grid does not select the added row, so it is read from the binding source.
            Dim selectedrow As Integer = IncomeBindingSource.Position
            ' Mono's grid keeps a stray unbound row after AddNew and EndEdit until its rows are rebuilt.
            IncomeBindingSource.ResetBindings(False)
            savechanges()
            editmode = False
            ' Totals refresh first, then the dropdowns are rebuilt so the new row's values appear
            ' in them.
            updateincomedata()
            loadcombos()
            dgincome.ClearSelection()
            ' Selecting the captured row raises SelectionChanged, which runs selectincomeitm for
            ' the new item.
            dgincome.Rows(selectedrow).Selected = True
        Else
            ' On cancel, Delete discards the pending row so no blank income is left behind.
            newrow.Delete()

        End If
        loader.newitm = False
        ' The dialog's bindings are removed after either outcome.
        incomeform.removebindings()
    End Sub
    '-----------------------------------------------------
    Public Sub menupress(sender As Object, e As EventArgs)
        Dim btn As System.Windows.Forms.ToolStripButton


        ' DirectCast throws if the sender isn't a ToolStripButton, so this handler only suits
        ' toolstrip buttons.
        btn = DirectCast(sender, System.Windows.Forms.ToolStripButton)

        ' White means on and is what updatebilldata checks; the image changes with the state.
        If btn.ForeColor = Color.White Then
            btn.ForeColor = Color.DarkSlateGray
            btn.Image = My.Resources.acoff
        Else
            btn.ForeColor = Color.White
            btn.Image = My.Resources.acon
        End If

        refreshcalendaritems()
    End Sub
    '-----------------------------------------------------------------
    Public Sub refreshcalendaritems()

        ' The calendar panel stays hidden while its labels are rebuilt.
        calendarback.Visible = False

        ' The previous pass's labels are disposed and the list replaced, so repeated refreshes
        ' don't stack entries.
        For Each i As Label In calendarlabels
            i.Dispose()
        Next
        calendarlabels = New ArrayList

        ' Bills, then income, re-add the entries for the current month and the accounts toggled
        ' on.
        updatebilldata()
        updateincomedata()
        ' The title spans the panel width less 25 pixels.
        lbcaldate.Width = calendarback.Width - 25
        lbcaldate.TextAlign = ContentAlignment.MiddleCenter
        lbcaldate.Visible = True
        ' The title shows DateTimePicker1's full month name and four-digit year.
        lbcaldate.Text = Format(DateTimePicker1.Value, "MMMM yyyy")


        hidepanels(windowpanel.calendar)


    End Sub
    '-------------------------------------------
    Public Sub noincomeitems()

        ' The empty-income layout matches the others, with the prompt label moved into the income
        ' panel.
        btnfilter.Enabled = False
        btnedit.Enabled = False
        btndelete.Enabled = False
        lbladdnewitem.Text = vbNewLine + "Click 'New' to add Income"
        lbladdnewitem.AutoSize = False
        pnaddincome.Controls.Add(lbladdnewitem)
        lbladdnewitem.Visible = True
        lbladdnewitem.BringToFront()
        lbladdnewitem.Dock = DockStyle.Fill

        updateincomedata()

        lbinced.Visible = False
        lbincsd.Visible = False
        btnnewincome.Tag = ""
        btnnewincome.Text = "Add"
        lbincomenotetitle.Visible = False

    End Sub
    '-------------------------------------------

    Public Sub selectincomeitm()
        If dgincome.RowCount < 1 Then
            noincomeitems()
            Exit Sub
        End If

        lbladdnewitem.Visible = False

        Try
            lbinced.Visible = True
            lbincsd.Visible = True
            ' repeatstring takes the selected income's advanced pattern; a missing current row or
            ' value is ignored.
            loader.repeatstring = dgincome.CurrentRow.Cells("colincomeadvancedpattern").Value
        Catch ex As Exception

        End Try

        ' The notes title only shows when the selected income has notes.
        If lbincomenote.Text = "" Then
            lbincomenotetitle.Visible = False
        Else
            lbincomenotetitle.Visible = True
        End If


        btnedit.Enabled = True
        btndelete.Enabled = True
        btnfilter.Enabled = True

        lbladdnewitem.Visible = False
        btnnewincome.Text = "Update"
    End Sub
    '--------------------------------------------------------
    Private Sub income_SelectionChanged(sender As Object, e As System.EventArgs) Handles dgincome.SelectionChanged
        ' Every selection change re-runs selection handling, which reaches noincomeitems when the
        ' grid is empty.
        selectincomeitm()
    End Sub
    '--------------------------------------------------------
    Public Sub showcalendar(ByVal newdateonly As Boolean)

        pnnoitems.Visible = False
        calendarback.Visible = False

        ' Passing True skips reloading the accounts, for when only the shown month changes.
        If newdateonly = False Then
            loadaccounts()
        End If

        ' filteroff clears every filter, so all rows feed the calendar and the overview account
        ' resets to "All Accounts".
        filteroff()
        lbshowing.Text = "Calendar"
        ' This is set before updatebilldata, which only adds dates when the current view is the
        ' calendar.
        currentshowing = showing.calendar


        For Each i As Label In calendarlabels
            i.Dispose()
        Next
        calendarlabels = New ArrayList

        updatebilldata()
        updateincomedata()
        lbcaldate.Width = calendarback.Width - 25
        lbcaldate.TextAlign = ContentAlignment.MiddleCenter
        lbcaldate.Visible = True
        lbcaldate.Text = Format(DateTimePicker1.Value, "MMMM yyyy")

        hidepanels(windowpanel.calendar)
        updatestatusbar()
    End Sub
    '----------------------------------------------
    Public Sub setcalendarmonth()

        ' Clearing removes every child, so the seven weekday headers are added back, Monday to
        ' Sunday, before fillcalenderdates runs.
        calendarback.Controls.Clear()

        calendarback.Controls.Add(mon)
        calendarback.Controls.Add(tues)
        calendarback.Controls.Add(wed)
        calendarback.Controls.Add(thur)
        calendarback.Controls.Add(fri)
        calendarback.Controls.Add(sat)
        calendarback.Controls.Add(sun)

        fillcalenderdates()
    End Sub
End Class
