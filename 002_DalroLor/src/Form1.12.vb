' Handles the main form's menu, list and view events for the shopping, bills and income grids, the
' overview period buttons, the report tree and the calendar month picker. Each column menu item
' copies its check mark onto one grid column's Visible property. Each Fill or Size-to-fit item
' switches the grid's AutoSizeColumnsMode, and each default-view item resets widths, visibility
' and check marks together. A row deletion, whether the user deletes it or the delete-checked
' command removes it, refreshes the data and then calls savechanges; on Unix the Delete key raises
' that same path. Day, week, month and year totals come from getday and are stored as currency
' strings in form fields, and the enums at the end name the views, periods and kinds that this
' code uses through currentshowing and getday.
Imports Microsoft.Reporting.WinForms

Imports System.Data.OleDb
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.CodeDom
Imports System.Drawing.Drawing2D
Imports System.Threading.Thread
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Menu Item Click"
    ''' <summary>
    ''' Shows or hides the shopping total-cost column to match its menu item whenever the check mark
    ''' changes, so the column and the menu never disagree after a toggle.
    ''' </summary>
    Private Sub TotalCostToolStripMenuItem_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TotalCostToolStripMenuItem.CheckedChanged
        If TotalCostToolStripMenuItem.Checked = True Then
            shoptotalcost.Visible = True
        Else
            shoptotalcost.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for the shopping notes column, which the default view starts hidden.
    ''' </summary>
    Private Sub NotesToolStripMenuItem_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NotesToolStripMenuItem.CheckedChanged
        If NotesToolStripMenuItem.Checked = True Then
            shopnotes.Visible = True
        Else
            shopnotes.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Switches the shopping grid to Fill and keeps the two menu items mutually exclusive by
    ''' setting both check marks rather than relying on a radio group.
    ''' </summary>
    Private Sub FillToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FillToolStripMenuItem.Click
        SizeToFitToolStripMenuItem.Checked = False
        FillToolStripMenuItem.Checked = True
        dgshopping.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        shopicon.Width = 20
        ' The two narrow columns keep a 20:22 ratio under Fill. For example, if the icon column's
        ' fill weight is 100, the bought column's weight becomes 100 * 22 / 20 = 110.
        shopbought.Width = 22
        ' Windows turns the width set on a filled column into its fill weight; Mono keeps the weight
        ' and fills the columns only when the grid is laid out again.
        shopbought.FillWeight = shopicon.FillWeight * shopbought.Width / shopicon.Width
        dgshopping.PerformLayout()
    End Sub

    ''' <summary>
    ''' AllCells sizes every column to its widest cell, header included, so Fill weights stop
    ''' mattering until Fill is chosen again.
    ''' </summary>
    Private Sub SizeToFitToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SizeToFitToolStripMenuItem.Click
        SizeToFitToolStripMenuItem.Checked = True
        FillToolStripMenuItem.Checked = False
        dgshopping.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
    End Sub

    ''' <summary>
    ''' The bills column items below follow one pattern on Click: each copies its own check mark
    ''' onto a single dgbills column, so the state a handler sees is the one it applies.
    ''' </summary>
    Private Sub NotesToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NotesToolStripMenuItem1.Click
        If NotesToolStripMenuItem1.Checked = True Then
            billsnotes.Visible = True
        Else
            billsnotes.Visible = False
        End If
    End Sub

    Private Sub StartDateToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles StartDateToolStripMenuItem.Click
        If StartDateToolStripMenuItem.Checked = True Then
            billsstart.Visible = True
        Else
            billsstart.Visible = False
        End If
    End Sub

    Private Sub CategoryToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CategoryToolStripMenuItem1.Click
        If CategoryToolStripMenuItem1.Checked = True Then
            billscategory.Visible = True
        Else
            billscategory.Visible = False
        End If
    End Sub

    Private Sub MonthlyAmountToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MonthlyAmountToolStripMenuItem.Click
        If MonthlyAmountToolStripMenuItem.Checked = True Then
            billsmonthly.Visible = True
        Else
            billsmonthly.Visible = False
        End If
    End Sub

    Private Sub PatternToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PatternToolStripMenuItem.Click
        If PatternToolStripMenuItem.Checked = True Then
            billspattern.Visible = True
        Else
            billspattern.Visible = False
        End If
    End Sub

    Private Sub MethodToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MethodToolStripMenuItem.Click
        If MethodToolStripMenuItem.Checked = True Then
            billsmethod.Visible = True
        Else
            billsmethod.Visible = False
        End If
    End Sub

    Private Sub AccountToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AccountToolStripMenuItem.Click
        If AccountToolStripMenuItem.Checked = True Then
            billsaccount.Visible = True
        Else
            billsaccount.Visible = False
        End If
    End Sub

    Private Sub AmountToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AmountToolStripMenuItem.Click
        If AmountToolStripMenuItem.Checked = True Then
            billsamount.Visible = True
        Else
            billsamount.Visible = False
        End If
    End Sub

    Private Sub IconToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles IconToolStripMenuItem.Click
        If IconToolStripMenuItem.Checked = True Then
            billsicon.Visible = True
        Else
            billsicon.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Fill for the bills grid. The layout pass runs before the icon width is set, so the icon
    ''' column is narrowed after the other columns have been spread.
    ''' </summary>
    Private Sub ToolStripMenuItem6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbillfill.Click
        tsbillsizetofit.Checked = False
        tsbillfill.Checked = True
        dgbills.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        dgbills.PerformLayout()
        billsicon.Width = 18
    End Sub

    ''' <summary>
    ''' Size to fit for bills, with the same paired check marks as the Fill item.
    ''' </summary>
    Private Sub tsbillsizetofit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbillsizetofit.Click
        tsbillsizetofit.Checked = True
        tsbillfill.Checked = False
        dgbills.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
    End Sub

    ''' <summary>
    ''' Income counterpart of the bills Fill item, with the same order of layout first and icon
    ''' width second.
    ''' </summary>
    Private Sub tsincomefill_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsincomefill.Click
        tsincomefit.Checked = False
        tsincomefill.Checked = True
        dgincome.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        dgincome.PerformLayout()
        imgincome.Width = 20
    End Sub

    Private Sub tsincomefit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsincomefit.Click
        tsincomefit.Checked = True
        tsincomefill.Checked = False
        dgincome.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
    End Sub

    ''' <summary>
    ''' The income handlers cast the sender instead of naming the field, so they read the check mark
    ''' of whichever item raised the event. The sender must be a ToolStripMenuItem, or CType throws.
    ''' </summary>
    Private Sub IconToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles IconToolStripMenuItem1.Click
        Dim menuitm As ToolStripMenuItem
        menuitm = CType(sender, ToolStripMenuItem)
        If menuitm.Checked = True Then
            imgincome.Visible = True
        Else
            imgincome.Visible = False
        End If
    End Sub

    Private Sub AmountToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AmountToolStripMenuItem1.Click
        Dim menu As ToolStripMenuItem
        menu = CType(sender, ToolStripMenuItem)
        If menu.Checked = True Then
            colincamount.Visible = True
        Else
            colincamount.Visible = False
        End If
    End Sub
    Private Sub AccountToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AccountToolStripMenuItem1.Click
        Dim menu As ToolStripMenuItem
        menu = CType(sender, ToolStripMenuItem)
        If menu.Checked = True Then
            colincomeaccount.Visible = True
        Else
            colincomeaccount.Visible = False
        End If
    End Sub
    Private Sub MethodToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MethodToolStripMenuItem1.Click
        Dim menu As ToolStripMenuItem
        menu = CType(sender, ToolStripMenuItem)
        If menu.Checked = True Then
            colincomemethod.Visible = True
        Else
            colincomemethod.Visible = False
        End If
    End Sub
    Private Sub PatternToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PatternToolStripMenuItem1.Click
        Dim menu As ToolStripMenuItem
        menu = CType(sender, ToolStripMenuItem)
        If menu.Checked = True Then
            colincomepatterb.Visible = True
        Else
            colincomepatterb.Visible = False
        End If
    End Sub
    Private Sub MonthlyAmountToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MonthlyAmountToolStripMenuItem1.Click
        Dim menu As ToolStripMenuItem
        menu = CType(sender, ToolStripMenuItem)
        If menu.Checked = True Then
            colincomemonthly.Visible = True
        Else
            colincomemonthly.Visible = False
        End If
    End Sub

    Private Sub CategoryToolStripMenuItem2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CategoryToolStripMenuItem2.Click
        Dim menu As ToolStripMenuItem
        menu = CType(sender, ToolStripMenuItem)
        If menu.Checked = True Then
            colincomecategory.Visible = True
        Else
            colincomecategory.Visible = False
        End If
    End Sub

    Private Sub StartDateToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles StartDateToolStripMenuItem1.Click
        Dim menu As ToolStripMenuItem
        menu = CType(sender, ToolStripMenuItem)
        If menu.Checked = True Then
            colincomestartdate.Visible = True
        Else
            colincomestartdate.Visible = False
        End If
    End Sub

    Private Sub NotesToolStripMenuItem2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NotesToolStripMenuItem2.Click
        Dim menu As ToolStripMenuItem
        menu = CType(sender, ToolStripMenuItem)
        If menu.Checked = True Then
            colincomenotes.Visible = True
        Else
            colincomenotes.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Restores the shopping grid's default layout. Every column gets a fixed width and visibility,
    ''' and its menu item's check mark is set to match, so later toggles start from a consistent
    ''' state.
    ''' </summary>
    Private Sub DefaultViewToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DefaultViewToolStripMenuItem2.Click
        shopicon.Width = 20
        shopicon.Visible = True
        cmshicn.Checked = True
        shopbought.Width = 22
        shopbought.Visible = True
        BoughtToolStripMenuItem.Checked = True

        shopitm.Width = 110
        shopitm.Visible = True
        ItemToolStripMenuItem.Checked = True

        shopquantity.Width = 60
        shopquantity.Visible = True
        QuantityToolStripMenuItem.Checked = True

        shopstore.Width = 100
        shopstore.Visible = True
        StoreToolStripMenuItem.Checked = True

        shopitmcategory.Width = 100
        shopitmcategory.Visible = True
        CategoryToolStripMenuItem.Checked = True

        shopprice.Width = 80
        shopprice.Visible = True
        PriceToolStripMenuItem.Checked = True

        shopitemfor.Width = 98
        shopitemfor.Visible = True
        RecipientToolStripMenuItem.Checked = True

        shoptotalcost.Width = 100
        shoptotalcost.Visible = True
        TotalCostToolStripMenuItem.Checked = True

        shopnotes.Width = 100
        ' Notes is the only shopping column hidden by default, and its menu item is unchecked so
        ' that the next click shows it.
        shopnotes.Visible = False
        NotesToolStripMenuItem.Checked = False
    End Sub


    ''' <summary>
    ''' Default layout for bills. Start date and notes end hidden and unchecked, and every other
    ''' column is shown.
    ''' </summary>
    Private Sub DefaultViewToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DefaultViewToolStripMenuItem1.Click
        billsicon.Width = 20
        billsicon.Visible = True
        IconToolStripMenuItem.Checked = True

        ' The name column is always made visible, and no check mark is touched for it here.
        billsname.Width = 100
        billsname.Visible = True

        billsamount.Width = 100
        billsamount.Visible = True
        AmountToolStripMenuItem.Checked = True

        billsaccount.Width = 100
        billsaccount.Visible = True
        AccountToolStripMenuItem.Checked = True

        billsmethod.Width = 100
        billsmethod.Visible = True
        MethodToolStripMenuItem.Checked = True

        billspattern.Width = 71
        billspattern.Visible = True
        PatternToolStripMenuItem.Checked = True

        billsmonthly.Width = 100
        billsmonthly.Visible = True
        MonthlyAmountToolStripMenuItem.Checked = True

        billscategory.Width = 100
        billscategory.Visible = True
        CategoryToolStripMenuItem1.Checked = True

        billsstart.Width = 100
        billsstart.Visible = False
        StartDateToolStripMenuItem.Checked = False

        billsnotes.Width = 100
        billsnotes.Visible = False
        NotesToolStripMenuItem1.Checked = False
    End Sub

    ''' <summary>
    ''' Default layout for income, which mirrors the bills defaults column for column, including
    ''' hidden start date and notes.
    ''' </summary>
    Private Sub DefaultViewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DefaultViewToolStripMenuItem.Click
        imgincome.Width = 20
        imgincome.Visible = True
        IconToolStripMenuItem1.Checked = True

        colincomename.Width = 100
        colincomename.Visible = True
        IncomeNameToolStripMenuItem.Checked = True

        colincamount.Width = 100
        colincamount.Visible = True
        AmountToolStripMenuItem1.Checked = True

        colincomeaccount.Width = 100
        colincomeaccount.Visible = True
        AccountToolStripMenuItem1.Checked = True

        colincomemethod.Width = 100
        colincomemethod.Visible = True
        MethodToolStripMenuItem1.Checked = True

        colincomepatterb.Width = 71
        colincomepatterb.Visible = True
        PatternToolStripMenuItem1.Checked = True

        colincomemonthly.Width = 100
        colincomemonthly.Visible = True
        MonthlyAmountToolStripMenuItem1.Checked = True

        colincomecategory.Width = 100
        colincomecategory.Visible = True
        CategoryToolStripMenuItem2.Checked = True

        colincomestartdate.Width = 100
        colincomestartdate.Visible = False
        StartDateToolStripMenuItem1.Checked = False

        colincomenotes.Width = 100
        colincomenotes.Visible = False
        NotesToolStripMenuItem2.Checked = False
    End Sub
#End Region
    ''' <summary>
    ''' Shortens text longer than wordlenth to wordlenth - 4 characters, trims spaces from both ends
    ''' of that cut, and appends "...", so the result never exceeds wordlenth - 1 characters. Text
    ''' that already fits comes back unchanged. If a long string is given with wordlenth under 4,
    ''' Substring gets a negative length and throws.
    ''' </summary>
    Function showelipse(ByVal str As String, ByVal wordlenth As Integer) As String
        If str.Length > wordlenth Then
            ' Example: a 20-character string with wordlenth 10 keeps its first 6 characters. If
            ' the sixth is a space, it is trimmed off before "..." is added, giving 8 characters
            ' in all.
            Return str.Substring(0, wordlenth - 4).Trim(CChar(" ")) & "..."
        Else
            Return str
        End If
    End Function
#Region "graph item Pick"
    ''' <summary>
    ''' CheckedChanged fires on both the button being cleared and the one being set. The Checked
    ''' test makes only the newly selected period sort the upcoming list and rebuild the overview.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbweek.CheckedChanged
        If rbweek.Checked = True Then
            ' The upcoming list is sorted by date before updateoverview runs, and this sort also
            ' raises dgupcoming_Sorted, which recolours negative rows.
            dgupcoming.Sort(DateDataGridViewTextBoxColumn, System.ComponentModel.ListSortDirection.Ascending)

            Label1.Text = "Weekly Overview"
            Call updateoverview()
        End If
    End Sub
    Private Sub rbmonth_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbmonth.CheckedChanged
        ' Does nothing while the loading flag is set, so selecting the month period during
        ' start-up neither sorts nor rebuilds the overview. Unlike this handler, the week and year
        ' handlers have no such check.
        If loading = True Then Exit Sub
        If rbmonth.Checked = True Then
            dgupcoming.Sort(DateDataGridViewTextBoxColumn, System.ComponentModel.ListSortDirection.Ascending)
            Label1.Text = "Monthly Overview"
            Call updateoverview()
        End If
    End Sub

    Private Sub rbyear_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbyear.CheckedChanged
        If rbyear.Checked = True Then
            dgupcoming.Sort(DateDataGridViewTextBoxColumn, System.ComponentModel.ListSortDirection.Ascending)
            Label1.Text = "Yearly Overview"
            Call updateoverview()
        End If
    End Sub


#End Region

    ''' <summary>
    ''' The text of the selected tree node is what selectreport receives, so renaming a node changes
    ''' which report it picks.
    ''' </summary>
    Private Sub TreeView1_AfterSelect_1(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        selectreport(e.Node.Text)
    End Sub

    ''' <summary>
    ''' Rebuilds the calendar for the month picked, keeping that value in calmonth before
    ''' fillcalenderdates runs.
    ''' </summary>
    Private Sub DateTimePicker1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DateTimePicker1.ValueChanged
        calmonth = DateTimePicker1.Value
        ' Clear also removes the seven weekday header controls, so they are added back before the
        ' dates are filled. The panel stays hidden while it is rebuilt.
        calendarback.Controls.Clear()
        calendarback.Visible = False
        calendarback.Controls.Add(mon)
        calendarback.Controls.Add(tues)
        calendarback.Controls.Add(wed)
        calendarback.Controls.Add(thur)
        calendarback.Controls.Add(fri)
        calendarback.Controls.Add(sat)
        calendarback.Controls.Add(sun)
        fillcalenderdates()
        ' The label shows the full month name and a four-digit year.
        lbcaldate.Text = Format(DateTimePicker1.Value, "MMMM yyyy")
        ' The panel is shown again only when the calendar is the current view, so changing the
        ' month from another view leaves the panel hidden.
        If currentshowing = showing.calendar Then
            Call showcalendar(True)
            calendarback.Visible = True
            calendarback.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Redraws the calendar whenever this display option changes.
    ''' </summary>
    Private Sub rbviewcalamount_CheckedChanged1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbviewcalamount.CheckedChanged
        Try


            ' Any exception from the redraw is swallowed and shows no error to the user.
            Call showcalendar(True)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' After the user removes a row, the grid's data is refreshed first and then saved, so the save
    ''' sees the updated data.
    ''' </summary>
    Private Sub dgbills_UserDeletedRow(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles dgbills.UserDeletedRow
        Call updatebilldata()
        Call savechanges()
    End Sub

    Private Sub dgincome_UserDeletedRow(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles dgincome.UserDeletedRow
        Call updateincomedata()
        Call savechanges()
    End Sub

    Private Sub dgshopping_UserDeletedRow(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles dgshopping.UserDeletedRow
        Call updateshoppingdata()
        Call savechanges()
    End Sub

    ''' <summary>
    ''' Mono's grids remove the rows that the Delete key selects without raising UserDeletedRow, so
    ''' there the key's release runs that event's refresh and save.
    ''' </summary>
    Private Sub grids_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgbills.KeyUp, dgincome.KeyUp, dgshopping.KeyUp
        ' Acts only on Delete under Unix. On Windows the grid raises UserDeletedRow itself, so
        ' running here as well would refresh and save twice.
        If e.KeyCode <> Keys.Delete OrElse Environment.OSVersion.Platform <> PlatformID.Unix Then Exit Sub
        ' Passing Nothing as the event args works because the delete handlers never read them.
        If sender Is dgbills Then
            dgbills_UserDeletedRow(sender, Nothing)
        ElseIf sender Is dgincome Then
            dgincome_UserDeletedRow(sender, Nothing)
        Else
            dgshopping_UserDeletedRow(sender, Nothing)
        End If
    End Sub
    ''' <summary>
    ''' Counts the shopping rows whose bought check box holds True by walking every grid row.
    ''' </summary>
    Function getcheckedcount() As Long
        Dim total As Long = 0
        Dim row As DataGridViewRow
        For Each row In dgshopping.Rows
            Dim chkCell As DataGridViewCheckBoxCell
            chkCell = CType(dgshopping.Rows(row.Index).Cells("shopbought"), DataGridViewCheckBoxCell)
            ' Rows whose cell is unchecked or holds no True value are not counted.
            If chkCell.Value = True Then
                total = total + 1
            End If
        Next
        Return total
    End Function
    ''' <summary>
    ''' Deletes every shopping item marked bought after a Yes/No confirmation, and records each
    ''' deleted ID in the delshop table before saving.
    ''' </summary>
    Private Sub DeleteAllCheckedItemsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteAllCheckedItemsToolStripMenuItem.Click
        Dim x As DialogResult
        ' The count in the prompt is taken from the grid's check boxes. The rows actually deleted
        ' are chosen from the Bought field of the bound data.
        Dim total As Long = getcheckedcount()

        x = MessageBox.Show("Are you sure you want to delete all " & CStr(total) & " checked items?", "Delete Item", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If x = DialogResult.Yes Then
            ' The binding source exists only to add rows to the delshop table, and it is disposed
            ' once saving is done.
            Dim delsource As New BindingSource
            delsource.DataSource = Ds.Tables("delshop")
            For Each shoprow As DataRowView In ShoppingBindingSource
                ' The ID is read before Delete, because a deleted row's current values can no
                ' longer be read through its DataRowView.
                Dim id As Long = shoprow("ID")
                If shoprow("Bought") = True Then
                    shoprow.Delete()
                    ' AddNew creates a delshop row, its first column receives the ID, and EndEdit
                    ' commits it to the table.
                    Dim nrw As DataRowView = delsource.AddNew
                    nrw(0) = id
                    nrw.EndEdit()
                End If
            Next
            ' Saving happens after all deletions and delshop rows are in place, and the shopping
            ' data is refreshed afterwards.
            Call savechanges()
            delsource.Dispose()
            Call updateshoppingdata()
        End If
    End Sub

    ''' <summary>
    ''' Edit and delete for bills are enabled only while the grid has at least one row, and this is
    ''' re-checked on every list change.
    ''' </summary>
    Private Sub BillsBindingSource_ListChanged1(ByVal sender As Object, ByVal e As System.ComponentModel.ListChangedEventArgs) Handles BillsBindingSource.ListChanged
        If dgbills.RowCount < 1 Then
            EditItemToolStripMenuItem.Enabled = False
            DeleteItemToolStripMenuItem.Enabled = False
        Else
            DeleteItemToolStripMenuItem.Enabled = True
            EditItemToolStripMenuItem.Enabled = True
        End If

    End Sub
    ''' <summary>
    ''' Same rule for the income grid's two row menu items.
    ''' </summary>
    Private Sub IncomeBindingSource_ListChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ListChangedEventArgs) Handles IncomeBindingSource.ListChanged
        If dgincome.RowCount < 1 Then
            ToolStripMenuItem3.Enabled = False
            ToolStripMenuItem4.Enabled = False
        Else
            ToolStripMenuItem3.Enabled = True
            ToolStripMenuItem4.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Besides the edit and delete items, the delete-checked item needs at least one checked row.
    ''' With an empty grid, all three items are disabled.
    ''' </summary>
    Private Sub ShoppingBindingSource_ListChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ListChangedEventArgs) Handles ShoppingBindingSource.ListChanged
        If dgshopping.RowCount < 1 Then
            ToolStripMenuItem1.Enabled = False
            ToolStripMenuItem2.Enabled = False
            DeleteAllCheckedItemsToolStripMenuItem.Enabled = False
        Else

            ToolStripMenuItem1.Enabled = True
            ToolStripMenuItem2.Enabled = True
            ' Counting checked rows on every list change keeps the delete-checked item in step as
            ' items are ticked, added or removed.
            If getcheckedcount() > 0 Then DeleteAllCheckedItemsToolStripMenuItem.Enabled = True Else _
                DeleteAllCheckedItemsToolStripMenuItem.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Fills the current-month totals from getday. Element 0 of the returned list is stored as
    ''' expenses and element 1 as income, each formatted with FormatCurrency in the current culture.
    ''' </summary>
    Sub getnowmonthtotals()
        Dim itms As New ArrayList
        itms = getday(Now, lnth.month)
        nowmonthexpenses = FormatCurrency(itms(0))
        nowmonthincome = FormatCurrency(itms(1))
    End Sub
    Sub getnowyeartotals()
        Dim itms As New ArrayList
        ' Same as the month totals but over the year period, so getday must return at least two
        ' elements here as well.
        itms = getday(Now, lnth.year)
        nowyearexpenses = FormatCurrency(itms(0))
        nowyearincome = FormatCurrency(itms(1))
    End Sub
    Sub getnowweektotals()
        Dim itms As New ArrayList
        ' Week totals use the same element order: 0 for expenses, 1 for income.
        itms = getday(Now, lnth.week)
        nowweekexpenses = FormatCurrency(itms(0))
        nowweekincome = FormatCurrency(itms(1))
    End Sub
    Sub getnowdaytotals()
        Dim itms As New ArrayList
        ' Day totals, with the same element order and currency formatting.
        itms = getday(Now, lnth.day)
        nowdayexpenses = FormatCurrency(itms(0))
        nowdayincome = FormatCurrency(itms(1))
    End Sub

    ''' <summary>
    ''' After each sort, every row whose third cell holds a negative value is painted red. This runs
    ''' for user sorts and for the sorts the period buttons start.
    ''' </summary>
    Private Sub dgupcoming_Sorted(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgupcoming.Sorted
        Dim row As DataGridViewRow
        For Each row In dgupcoming.Rows
            ' The third cell is compared as a number, so a negative amount, for example -25, turns
            ' its row red.
            If row.Cells(2).Value < 0 Then
                dgupcoming.Rows(row.Index).DefaultCellStyle.ForeColor = Color.Red
            End If
        Next

    End Sub

    Private Sub calBindingSource_ListChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ListChangedEventArgs) Handles calBindingSource.ListChanged

    End Sub

    Private Sub NotifyIcon1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

    End Sub

    Private Sub ToolStrip3_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ToolStrip3.ItemClicked

    End Sub

    ''' <summary>
    ''' Explicit values keep each member's integer code fixed even if members are reordered.
    ''' </summary>
    Public Enum filtertype As Integer
        Account = 0
        Category = 1
        Pattern = 2
        ItemFor = 3
        Store = 4
    End Enum

    Public Enum itemtype As Integer
        shoppingitm = 0
        incomeitm = 1
        expenseitm = 2
    End Enum

    Public Enum repeatcategory As Integer
        Number = 0
        Type = 1
        Workdayonly = 2
    End Enum

    Public Enum reporttype As Integer
        expense = 0
        income = 1
        shopping = 2
    End Enum

    ''' <summary>
    ''' These values are what currentshowing holds; the calendar picker compares against calendar to
    ''' decide whether to show the rebuilt panel.
    ''' </summary>
    Public Enum showing As Integer
        shoppinggrid = 0
        billgrid = 1
        incomegrid = 2
        charts = 3
        overview = 4
        calendar = 5
    End Enum

    ''' <summary>
    ''' Period lengths passed to getday by the four total methods above.
    ''' </summary>
    Public Enum lnth As Integer
        day = 0
        week = 1
        month = 2
        year = 3
    End Enum

    Public Enum showtype As Integer
        weekly = 0
        monthly = 1
        yearly = 2
    End Enum

    Public Enum windowpanel As Integer
        overview = 0
        charts = 1
        calendar = 2
        bills = 3
        income = 4
        shopping = 5
        settings = 6
    End Enum
End Class
