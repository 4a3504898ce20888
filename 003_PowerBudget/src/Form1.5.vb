' Drives the main budget window: it prepares the form on load, switches between the shopping,
' income and expense lists, and adds, edits and deletes rows in the shared dataset `Ds`. Each add
' or edit opens a dialog against the current row of the matching binding source, commits or
' cancels it, and then copies the row's columns into the focused ListView item by index. Deletes
' remove the bound row and record its ID in a matching deleted-items table. Every change ends with
' savechanges, which writes the whole dataset to the XML file named by `profiletoload` and then
' saves the settings. The shared flags `currentshowing`, `editmode`, `newitm` and `advancedview`
' decide which list and which column layout each step works on.
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports System.Data.DataColumn
Imports System.Data
Imports System.IO
Imports System.Reflection

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Startup order matters: settings are loaded before the column setup that depends on
    ''' `currentshowing`, and `profiletoload` is set before the data is loaded. The dialog forms are
    ''' created and disposed once so that later opens are quicker, and the overview page is shown
    ''' last.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim M As frmcharts
        Dim v As frmSettings
        Dim x As newexpense
        Dim z As newshopping
        Dim w As newincome
        ' Filtering stays off until a grid view turns the filter menu back on.
        mnfilter.Enabled = False
        loadsettings()
        checkregistered()
        getdpi()
        ' Only the column layout for the list that was last showing is rebuilt here; the other
        ' lists are set up when the user switches to them.
        If currentshowing = showing.billgrid Then
            updatebillcolums()
        ElseIf currentshowing = showing.incomegrid Then
            updateincomecolums()
        ElseIf currentshowing = showing.shoppinggrid Then
            updateshoppingcolums()
        End If
        setupmoneystyles()
        setupshoppingstyles()
        savesettings()
        ' savechanges later writes to this path, so it must be set before any edit can be saved.
        profiletoload = startprofile
        loaddata()
        Dim calendar As New frmCalendar 'Just a quick way to load the calendar so it is faster loading the program
        calendar.Dispose()
        M = New frmcharts : My.Forms.frmcharts.Dispose()

        v = New frmSettings : v.Dispose()
        x = New newexpense : x.Dispose()
        z = New newshopping : z.Dispose()
        w = New newincome : w.Dispose()
        showoverview()
        ' When the `vga` flag is set, `vgaint` becomes 2 before the controls are refreshed.
        If vga = True Then
            vgaint = 2
        End If
        rereshcontrols()
    End Sub
    ''' <summary>
    ''' Fills `minvalid`, the characters that checkchars rejects. The list only grows, so calling
    ''' this more than once adds each character again. Repeated entries do not change whether a text
    ''' is rejected.
    ''' </summary>
    Public Sub fillinvalids()
        minvalid.Add(Chr(38))
        minvalid.Add(Chr(34))
        minvalid.Add(Chr(42))
        minvalid.Add(Chr(44))
        minvalid.Add(Chr(60))
        minvalid.Add(Chr(62))
        minvalid.Add(Chr(63))
        minvalid.Add(Chr(58))
        minvalid.Add(Chr(160))
        minvalid.Add(Chr(45))
        minvalid.Add(Chr(95))
        minvalid.Add(Chr(125))
        minvalid.Add(Chr(130))
        minvalid.Add(Chr(150))
        minvalid.Add(Chr(155))
        minvalid.Add(Chr(175))
        minvalid.Add(Chr(136))
        minvalid.Add(Chr(41))
        minvalid.Add(Chr(36))
        minvalid.Add(Chr(37))
        minvalid.Add(Chr(47))
        minvalid.Add(Chr(92))
        minvalid.Add(Chr(132))
        minvalid.Add(Chr(147))
        minvalid.Add(Chr(152))
        minvalid.Add(Chr(247))
        minvalid.Add(Chr(33))
        minvalid.Add(Chr(43))
        minvalid.Add(Chr(123))
        minvalid.Add(Chr(148))
        minvalid.Add(Chr(43))
        minvalid.Add(Chr(123))
        minvalid.Add(Chr(148))
        minvalid.Add(Chr(46))
        minvalid.Add(Chr(64))
        minvalid.Add(Chr(93))
        minvalid.Add(Chr(91))
        minvalid.Add(Chr(35))
    End Sub
    ''' <summary>
    ''' Returns True when the text box holds any character from `minvalid`, so callers should reject
    ''' the input on True. An empty text box, or an empty `minvalid`, returns False.
    ''' </summary>
    Public Function checkchars(ByVal txt As TextBox) As Boolean
        Dim found As Boolean = False
        ' Every character in the list is compared with every character of the text. A message box
        ' is shown for each match, so a text with two bad characters shows it twice.
        For Each i As Char In minvalid
            For Each c As Char In txt.Text
                If c.Equals(i) Then
                    MsgBox("Can not contain invalid characters", MsgBoxStyle.Exclamation, "Invalid Characters")
                    found = True
                End If
            Next
        Next
        ' On a match, focus goes back to the text box so the user can correct it straight away.
        If found = True Then
            txt.Focus()
            Cursor.Current = Cursors.Default
            Cursor.Hide()
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Width -2 makes a ListView column size itself to fit its header text. Every column in both
    ''' lists is resized this way for the advanced layout.
    ''' </summary>
    Public Sub setadvancedview()
        For Each c As ColumnHeader In lvdisplay.Columns
            c.Width = -2
        Next
        For Each c As ColumnHeader In lvincbils.Columns
            c.Width = -2
        Next
    End Sub
    ''' <summary>
    ''' The basic layout auto-sizes the item and bought columns and gives quantity, total cost and
    ''' amount fixed pixel widths.
    ''' </summary>
    Public Sub setbasicview()
        itmicon.Width = -2
        cmbought.Width = -2
        cmquantity.Width = 41
        cmtotalcost.Width = 71
        itmamount.Width = 102
    End Sub
    ''' <summary>
    ''' Edits the selected expense in the newexpense dialog. The dialog is bound to the current row
    ''' of BillsBindingSource, so the row is changed in place. It does nothing when no row in
    ''' lvincbils is selected.
    ''' </summary>
    Public Sub editbill()
        If lvincbils.SelectedIndices.Count > 0 Then
            editmode = True
            Dim frmnewexpense As New newexpense
            If frmnewexpense.ShowDialog = Windows.Forms.DialogResult.OK Then
                Me.Refresh()
                Cursor.Current = Cursors.WaitCursor
                Cursor.Show()
                ' EndEdit commits the dialog's changes to the row before its bindings are removed
                ' and before the row is read back.
                BillsBindingSource.EndEdit()
                frmnewexpense.removebindings()
                Dim bill As ListViewItem = lvincbils.FocusedItem 'Changing the selected items display
                Dim view As DataRowView = BillsBindingSource.Current
                bill.SubItems(0).Text = ""
                ' The first data column goes into sub-item 1 because sub-item 0 is cleared. In the
                ' advanced view, sub-items 2 to 9 mirror the row's columns, except that column 7
                ' is skipped and column 8 is shown as currency.
                bill.SubItems(1).Text = view(0).ToString()
                If advancedview = True Then
                    bill.SubItems(2).Text = FormatCurrency(view(1).ToString, , , , )
                    bill.SubItems(3).Text = view(2).ToString()
                    bill.SubItems(4).Text = view(3).ToString()
                    bill.SubItems(5).Text = view(4).ToString()
                    bill.SubItems(6).Text = view(5).ToString()
                    bill.SubItems(7).Text = view(6).ToString()
                    bill.SubItems(8).Text = FormatCurrency(view(8).ToString, , , , )
                    bill.SubItems(9).Text = view(9).ToString()
                Else
                    ' The basic view has only three sub-items, so the currency amount from column
                    ' 8 goes into sub-item 2.
                    bill.SubItems(2).Text = FormatCurrency(view(8).ToString, , , , )
                End If
                ' The combo lists are reloaded so that any new value typed in the dialog appears
                ' in them.
                loadbillcombos()
                Cursor.Current = Cursors.Default
                Cursor.Hide()
                ' The list is sorted again, the file is saved and the status bar is updated,
                ' because the edited values may change the order and the totals.
                resortcolumn()
                savechanges()
                updatestatusbar()
            Else
                Cursor.Current = Cursors.Default
                Cursor.Hide()
                ' Drops what the bindings have already written into the row.
                BillsBindingSource.CancelEdit()
                frmnewexpense.removebindings()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Follows the same steps as editbill but works on IncomeBindingSource and the newincome
    ''' dialog, and clears `editmode` once the row is saved.
    ''' </summary>
    Public Sub editincome()
        If lvincbils.SelectedIndices.Count > 0 Then
            editmode = True
            Dim frmnewincome As New newincome
            If frmnewincome.ShowDialog = Windows.Forms.DialogResult.OK Then
                Me.Refresh()
                Cursor.Current = Cursors.WaitCursor
                Cursor.Show()
                ' The changes are committed before the row is copied into the focused item;
                ' reading the row first would show the old values.
                IncomeBindingSource.EndEdit()
                frmnewincome.removebindings()
                Dim income As ListViewItem = lvincbils.FocusedItem 'Changing the selected items display
                Dim view As DataRowView = IncomeBindingSource.Current
                income.SubItems(0).Text = ""
                income.SubItems(1).Text = view(0).ToString()
                If advancedview = True Then
                    income.SubItems(2).Text = FormatCurrency(view(1).ToString, , , , )
                    income.SubItems(3).Text = view(2).ToString()
                    income.SubItems(4).Text = view(3).ToString()
                    income.SubItems(5).Text = view(4).ToString()
                    income.SubItems(6).Text = view(5).ToString()
                    income.SubItems(7).Text = view(6).ToString()
                    income.SubItems(8).Text = FormatCurrency(view(8).ToString, , , , )
                    income.SubItems(9).Text = view(9).ToString()
                Else
                    income.SubItems(2).Text = FormatCurrency(view(8).ToString, , , , )
                End If
                loadincomecombos()
                editmode = False
                Cursor.Current = Cursors.Default
                Cursor.Hide()
                resortcolumn()
                savechanges()
                updatestatusbar()
            Else
                Cursor.Current = Cursors.Default
                Cursor.Hide()
                frmnewincome.removebindings()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Edits the selected shopping item through the newshopping dialog and copies the updated row
    ''' into the focused item of lvdisplay.
    ''' </summary>
    Public Sub editshop()
        If lvdisplay.SelectedIndices.Count > 0 Then
            editmode = True
            Dim frmnewshopping As New newshopping
            If frmnewshopping.ShowDialog = Windows.Forms.DialogResult.OK Then
                Me.Refresh()
                Cursor.Current = Cursors.WaitCursor
                Cursor.Show()
                ShoppingBindingSource.EndEdit()
                frmnewshopping.removebindings()
                Dim shopping As ListViewItem = lvdisplay.FocusedItem 'Creates a refence to the selected item
                Dim bill As DataRowView = ShoppingBindingSource.Current
                shopping.SubItems(0).Text = "" 'Sets the string to" " we do this because the first sub item is a check mark, if you try and change this item any other way than changing its index with the actual listview item it does not work, just wont change on the screen.
                ' Shopping rows use a different column order from money rows: columns 1 and 2 fill
                ' sub-items 1 and 2, and column 0 sets the item's check mark.
                shopping.SubItems(1).Text = bill(1).ToString()
                shopping.SubItems(2).Text = bill(2).ToString()
                shopping.Checked = CBool(bill(0).GetHashCode)
                ' In the advanced view, columns 3 to 8 map straight across. In the basic view,
                ' only column 7 is shown, as currency, in sub-item 3.
                If advancedview = True Then
                    shopping.SubItems(3).Text = bill(3).ToString()
                    shopping.SubItems(4).Text = bill(4).ToString()
                    shopping.SubItems(5).Text = bill(5).ToString()
                    shopping.SubItems(6).Text = bill(6).ToString()
                    shopping.SubItems(7).Text = bill(7).ToString()
                    shopping.SubItems(8).Text = bill(8).ToString()
                Else
                    shopping.SubItems(3).Text = FormatCurrency(bill(7).ToString, , , , )
                End If
                loadshoppingbombos()
                Cursor.Current = Cursors.Default
                Cursor.Hide()
                resortcolumn()
                savechanges()
                updatestatusbar()
            Else
                Cursor.Current = Cursors.Default
                Cursor.Hide()
                frmnewshopping.removebindings()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Sends the edit to the routine for whichever list is showing. Any exception raised while
    ''' editing is caught and ignored, so a failed edit leaves the window as it was.
    ''' </summary>
    Public Sub edititem()
        Try
            editmode = True
            Select Case currentshowing
                Case showing.shoppinggrid
                    editshop()
                    Exit Sub
                Case showing.incomegrid
                    editincome()
                    Exit Sub
                Case showing.billgrid
                    editbill()
                    Exit Sub
                Case Else
            End Select
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Sends the delete to the routine for the list that is showing. When no grid is showing,
    ''' nothing is deleted.
    ''' </summary>
    Public Sub deleteitem()
        Select Case currentshowing
            Case showing.incomegrid
                deleteIncome()
                Exit Sub
            Case showing.billgrid
                deleteexpense()
                Exit Sub
            Case showing.shoppinggrid
                deleteshopitm()
                Exit Sub
            Case Else
        End Select
    End Sub
    ''' <summary>
    ''' Deletes the current shopping row. When `defaultdelete` is set, the user is asked first, and
    ''' any answer other than Yes leaves the row untouched. Any exception is swallowed.
    ''' </summary>
    Public Sub deleteshopitm()
        Try
            ' The ID and name are read before RemoveCurrent, because the row view cannot be relied
            ' on once its row has been removed.
            Dim rowView As DataRowView = ShoppingBindingSource.Current
            Dim rowView_Id As Object = rowView("ID")
            Dim itemName As Object = rowView("Item")
            If defaultdelete = True Then
                Dim result As DialogResult = MessageBox.Show("Are you sure you want to delete the Item '" & itemName & "'?", "Delete Item", _
                                         MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                If result <> Windows.Forms.DialogResult.Yes Then Exit Sub
            End If
            ShoppingBindingSource.RemoveCurrent()
            Dim deletedbind As New BindingSource
            Dim deletedview As DataRowView
            ' A row holding only the removed ID is added to the "delshop" table, so the saved file
            ' records which item was deleted.
            deletedbind.DataSource = Ds.Tables("delshop")
            deletedview = CType(deletedbind.AddNew, DataRowView)
            deletedview(0) = rowView_Id
            deletedview.EndEdit()
            savechanges()
            deletedbind.Dispose()
            updatestatusbar()
            ' The ListView item is removed last, by the focused item's index. This assumes the
            ' focused item is the row that was just deleted from the binding source.
            lvdisplay.Items.RemoveAt(lvdisplay.FocusedItem.Index)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Same steps as deleteshopitm, but for the income list. The prompt uses the "Name" column and
    ''' the ID goes into "delincome".
    ''' </summary>
    Public Sub deleteIncome()
        Try
            Dim rowView As DataRowView = IncomeBindingSource.Current
            Dim rowView_Id As Object = rowView("ID")
            Dim itemName As Object = rowView("Name")
            If defaultdelete = True Then

                Dim result As DialogResult = MessageBox.Show("Are you sure you want to delete the Income '" & itemName & "'?", "Delete Income", _
                                                             MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                If result <> Windows.Forms.DialogResult.Yes Then Exit Sub
            End If
            ' The row is removed from the bound data before the deletion record is added, and both
            ' changes are written by the single savechanges call.
            IncomeBindingSource.RemoveCurrent()
            Dim deletedbind As New BindingSource
            Dim deletedview As DataRowView
            deletedbind.DataSource = Ds.Tables("delincome")
            deletedview = CType(deletedbind.AddNew, DataRowView)
            deletedview(0) = rowView_Id
            deletedview.EndEdit()
            savechanges()
            deletedbind.Dispose()
            updatestatusbar()
            lvincbils.Items.RemoveAt(lvincbils.FocusedItem.Index)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Same steps for expenses. The ID is recorded in "delexpense", and the item is removed from
    ''' lvincbils, the list that expenses share with income.
    ''' </summary>
    Public Sub deleteexpense()
        Try
            Dim rowView As DataRowView = BillsBindingSource.Current
            Dim rowView_Id As Object = rowView("ID")
            Dim itemName As Object = rowView("Name")

            If defaultdelete = True Then
                Dim result As DialogResult = MessageBox.Show("Are you sure you want to delete the expense '" & itemName & "'?", "Delete Expense", _
                                                             MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                If result <> Windows.Forms.DialogResult.Yes Then Exit Sub
            End If
            BillsBindingSource.RemoveCurrent()
            Dim deletedbind As New BindingSource
            Dim deletedview As DataRowView
            deletedbind.DataSource = Ds.Tables("delexpense")
            deletedview = CType(deletedbind.AddNew, DataRowView)
            deletedview(0) = rowView_Id
            deletedview.EndEdit()
            savechanges()

            deletedbind.Dispose()
            updatestatusbar()
            lvincbils.Items.RemoveAt(lvincbils.FocusedItem.Index)

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Switches the window to the shopping list. Filtering is cleared, the binding moves to the
    ''' first row, the menus are set for shopping filters, and the list is sorted and brought to the
    ''' front.
    ''' </summary>
    Public Sub showshoppinggrid(ByVal showgrid As Boolean)
        Cursor.Current = Cursors.WaitCursor
        Cursor.Show()


        ' Any filter is cleared before `currentshowing` changes.
        filteroff(False)
        ShoppingBindingSource.Position = 0
        addcheck(mnshopping)
        currentshowing = showing.shoppinggrid
        Try
            mnfilteritemsfor.Enabled = True
            mnfilteraccount.Enabled = False
            mnfiltercategory.Enabled = True
            mnfilterstore.Enabled = True
            mnleftbutton.Text = "New"
            mnfilter.Enabled = True
        Catch ex As Exception

        End Try
        sortbought()
        pndatagrid.BringToFront()
        lvdisplay.BringToFront()
        ' The old header image is disposed only after the new one is assigned, so the picture box
        ' never shows a disposed bitmap and the old image's resources are released.
        Dim oldheader As Image = pbheaderr.Image
        pbheaderr.Image = New System.Drawing.Bitmap(System.Reflection.Assembly.GetExecutingAssembly.GetManifestResourceStream("Power_Budget.picshopping.jpg"))
        If oldheader IsNot Nothing Then oldheader.Dispose()
        Me.Refresh()
        sb1.Visible = True
        lvdisplay.Focus()
        ' Focusing item 0 throws when the list is empty, so the error is caught and the list is
        ' shown with no focused item.
        Try
            lvdisplay.Items.Item(0).Focused = True
        Catch ex As Exception

        End Try
        Cursor.Current = Cursors.Default
        Cursor.Hide()
    End Sub

    ''' <summary>
    ''' Switches to the expense list. It enables the account and category filters but not the item
    ''' or store filters, and sorts with sortmoneyview.
    ''' </summary>
    Public Sub showbillsgrid(ByVal showgrid As Boolean)
        Cursor.Current = Cursors.WaitCursor
        Cursor.Show()

        ' Here `currentshowing` is set before filteroff runs, whereas showshoppinggrid sets it
        ' after.
        currentshowing = showing.billgrid
        filteroff(False)
        addcheck(mnbills)
        mnfilteritemsfor.Enabled = False
        mnfilteraccount.Enabled = True
        mnfiltercategory.Enabled = True
        mnfilterstore.Enabled = False
        mnleftbutton.Text = "New"
        mnfilter.Enabled = True
        sortmoneyview()

        pndatagrid.BringToFront()
        lvincbils.BringToFront()
        Dim oldheader As Image = pbheaderr.Image
        pbheaderr.Image = New System.Drawing.Bitmap(System.Reflection.Assembly.GetExecutingAssembly.GetManifestResourceStream("Power_Budget.picexpense.jpg"))
        If oldheader IsNot Nothing Then oldheader.Dispose()
        sb1.Visible = True

        Me.Refresh()
        lvincbils.Focus()

        Cursor.Current = Cursors.Default
        Cursor.Hide()
    End Sub
    ''' <summary>
    ''' Adds a new expense. When the table already holds more than two rows, it checks registration
    ''' first; for example, with three bills an unregistered copy shows the register message and
    ''' adds nothing.
    ''' </summary>
    Public Sub createnewexpense()
        Dim frmAdd As newexpense
        If Ds.Bills.Count > 2 Then
            If checkregistered() = False Then
                registermessage()
                Exit Sub
            End If
        End If
        Cursor.Current = Cursors.WaitCursor
        Cursor.Show()
        newitm = True
        frmAdd = New newexpense
        Dim frmAddView As DataRowView
        ' AddNew creates the row that the dialog binds to. The row stays pending until EndEdit on
        ' OK, or it is deleted on cancel.
        frmAddView = CType(BillsBindingSource.AddNew, DataRowView)
        ' The dialog's date pickers can't show an empty date under Mono.
        frmAddView("Start Date") = Today
        frmAddView("End Date") = Today
        frmAddView("last_updated") = Now
        ' Mono's binding source does not always move to the row it adds, which the dialog edits.
        BillsBindingSource.Position = BillsBindingSource.IndexOf(frmAddView)
        If frmAdd.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Me.Refresh()
            BillsBindingSource.EndEdit()
            savechanges()
            editmode = False
            showbillsgrid(True)
        Else
            ' A cancelled dialog deletes the pending row so that no blank expense is left in the
            ' table.
            frmAddView.Delete()
        End If
        ' The bindings are removed on both paths, and `newitm` is cleared, so the next dialog
        ' starts unbound.
        frmAdd.removebindings()
        newitm = False
        loadbillcombos()
        Cursor.Current = Cursors.Default
        Cursor.Hide()
    End Sub
    ''' <summary>
    ''' Adds income in the same way as createnewexpense, with the same limit of three rows when
    ''' unregistered. This row gets no default dates.
    ''' </summary>
    Public Sub createnewincome()
        Dim frmAdd As newincome 'The form we use to add items
        If Ds.Income.Count > 2 Then
            If checkregistered() = False Then
                registermessage()
                Exit Sub
            End If
        End If
        Cursor.Current = Cursors.WaitCursor
        Cursor.Show()
        newitm = True
        frmAdd = New newincome
        Dim frmAddView As DataRowView
        frmAddView = CType(IncomeBindingSource.AddNew, DataRowView)
        ' Mono's binding source does not always move to the row it adds, which the dialog edits.
        IncomeBindingSource.Position = IncomeBindingSource.IndexOf(frmAddView)
        If frmAdd.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Me.Refresh()
            IncomeBindingSource.EndEdit()
            savechanges()
            editmode = False
            showincomegrid(True)
        Else
            frmAddView.Delete()
        End If
        frmAdd.removebindings()
        newitm = False
        loadincomecombos()
        Cursor.Current = Cursors.Default
        Cursor.Hide()
    End Sub
    ''' <summary>
    ''' Adds a shopping item in the same way, including the limit of three rows when unregistered.
    ''' It refreshes the shopping grid after a save.
    ''' </summary>
    Public Sub createnewshop()
        Dim frmAdd As newshopping 'The form we use to add items
        If Ds.Shopping.Count > 2 Then
            If checkregistered() = False Then
                registermessage()
                Exit Sub
            End If
        End If
        Cursor.Current = Cursors.WaitCursor
        Cursor.Show()
        newitm = True
        frmAdd = New newshopping
        Dim frmAddView As DataRowView
        frmAddView = CType(ShoppingBindingSource.AddNew, DataRowView)
        ' Mono's binding source does not always move to the row it adds, which the dialog edits.
        ShoppingBindingSource.Position = ShoppingBindingSource.IndexOf(frmAddView)
        If frmAdd.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Me.Refresh()
            ShoppingBindingSource.EndEdit()
            savechanges()
            editmode = False
            showshoppinggrid(True)
        Else
            frmAddView.Delete()
        End If
        frmAdd.removebindings()
        newitm = False
        loadshoppingbombos()
        Cursor.Current = Cursors.Default
        Cursor.Hide()
    End Sub

    ''' <summary>
    ''' Opens the edit dialog for whichever list is showing.
    ''' </summary>
    Public Sub loadeditmode()
        edititem()
    End Sub
    ''' <summary>
    ''' Writes the whole dataset to the profile file and then saves the settings. Write errors are
    ''' shown in a message box and do not stop the settings from being saved.
    ''' </summary>
    Public Sub savechanges()
        Try
            ' With no profile path, nothing is written and only an "Error " message is shown. The
            ' modified time and the settings are still updated below.
            If profiletoload = "" Then
                MsgBox("Error ", MsgBoxStyle.OkOnly)
            Else
                Try
                    ' StreamWriter replaces the file's contents. The writer is closed before
                    ' rewritexmlfile runs on the same path, so that call sees the complete file.
                    Dim thewriter As New StreamWriter(profiletoload)
                    Ds.WriteXml(thewriter)
                    thewriter.Close()
                    rewritexmlfile(profiletoload)
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
            End If
            ' The modified time is set even when the write failed.
            datemodified = Now
            Try
                savesettings()
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        Catch ex As Exception
            MsgBox("Error saving file", MsgBoxStyle.OkOnly)
        End Try
    End Sub
    ''' <summary>
    ''' Adds up the "Monthly Amount" of the bill rows and rewrites column 6 of each row it reads as
    ''' a short date string. Any error falls into the empty Catch, and the function then returns the
    ''' Decimal default of 0.
    ''' </summary>
    Public Function getbilltotal() As Decimal
        Try
            Dim x As Integer = 1
            Dim totalofbills As Decimal
            Dim y As DateTime
            Dim dtBills As DataTable
            dtBills = Ds.Tables("Bills")
            totalofbills = 0
            If dtBills.Rows.Count > 0 Then
                For Each row As DataRow In dtBills.Rows
                    ' When unregistered, the loop stops once `x` reaches 4. Since `x` starts at 1,
                    ' only the first three rows count; for example, with five bills of 10 each the
                    ' total is 30.
                    If registered = False Then
                        If x = 4 Then Exit For
                    End If
                    totalofbills = totalofbills + row("Monthly Amount")
                    ' The date is rebuilt from its year, month and day, so any time part is
                    ' dropped before it is written back as text.
                    y = CType(row(6), Date)
                    row(6) = FormatDateTime(New DateTime(y.Year, y.Month, y.Day), DateFormat.ShortDate)
                    x = x + 1
                Next
            End If
            ' The total is rounded by formatting it as currency and converting the text back to
            ' Decimal.
            Return CDec(FormatCurrency(totalofbills))
        Catch ex As Exception
        End Try
    End Function
End Class
