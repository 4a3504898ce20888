' Builds per-day income and expense totals for the calendar and moves calendar items between days
' by drag and drop. It also routes toolbar buttons to report nodes in the tree view and deletes
' expense, income and shopping rows. Calendar labels encode their kind in BackColor: Firebrick is
' an expense from dgbills and ForestGreen is income from dgincome. Each label's Tag holds the row
' id, and each day panel's Tag holds its day of the month. Dragging is coordinated through the
' shared fields movinglabel and labelmoving, which the mouse and drag handlers set and clear in
' turn. Deletions record the removed id in a Ds deletion table before savechanges runs.
Imports Microsoft.Reporting.WinForms

Imports System.Runtime.InteropServices
Imports System.Text

Imports System.IO.Compression
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Walks the labels of one day panel, finds each item's grid row by id, and counts and sums the
    ''' amounts by kind. The status bar sb1 is then written with the date taken from currentcalday,
    ''' not from dy.
    ''' </summary>
    Public Sub getdaydata(ByVal dy As Date, ByVal pnl As Panel)
        Try
            Dim currentbills As Integer = 0
            Dim currentincome As Integer = 0
            Dim totalexpenses As Decimal = 0
            Dim totalincome As Decimal = 0
            Dim tempexp As Decimal = 0
            Dim tempincome As Decimal = 0
            Dim sbexpenses As New Text.StringBuilder
            Dim sincome As New Text.StringBuilder
            ' Every child of the panel must be a Label, or the loop cast throws. The Catch then
            ' shows the error in the status bar.
            For Each lbl As Label In pnl.Controls
                ' SteelBlue labels and labels in the panel's own color carry no item and are
                ' skipped. Only Firebrick and ForestGreen labels reach the lookups below.
                If lbl.BackColor.ToKnownColor = KnownColor.SteelBlue Or lbl.BackColor = pnl.BackColor Then
                    Continue For
                End If

                ' System.Drawing.Color equality also compares whether a color is a named known
                ' color. A label must therefore be set to Color.Firebrick or Color.ForestGreen
                ' itself, because an equal ARGB value built another way matches no case.
                Select Case lbl.BackColor
                    Case Color.Firebrick

                        ' Linear search by id: the first matching row wins and Exit For stops
                        ' there, so a duplicate id is counted once. A label whose id matches no
                        ' row adds nothing.
                        For Each drow As DataGridViewRow In dgbills.Rows

                            If dgbills.Rows(drow.Index).Cells("billsid").Value = lbl.Tag Then
                                sbexpenses.Append(vbNewLine & dgbills.Rows(drow.Index).Cells("billsname").Value & " " & FormatCurrency(dgbills.Rows(drow.Index).Cells("billsamount").Value).ToString)
                                currentbills += 1
                                ' The amount cell is converted implicitly. An empty or non-numeric
                                ' cell throws, and the status bar shows the error.
                                totalexpenses += dgbills.Rows(drow.Index).Cells("billsamount").Value
                                Exit For
                            End If
                        Next
                    Case Color.ForestGreen
                        For Each drow As DataGridViewRow In dgincome.Rows

                            If dgincome.Rows(drow.Index).Cells("colincomeid").Value = lbl.Tag Then
                                sincome.Append(vbNewLine & dgincome.Rows(drow.Index).Cells("colincomename").Value & " " & FormatCurrency(dgincome.Rows(drow.Index).Cells("colincamount").Value).ToString)
                                currentincome += 1
                                totalincome += dgincome.Rows(drow.Index).Cells("colincamount").Value
                                Exit For
                            End If
                        Next


                End Select
            Next


            ' Example: income labels of 100 and 50 and one expense of 30 give "<long date>: Total
            ' Income: 150.00  |  Total Expenses: 30.00", with the currency symbol and format set
            ' by the current culture.
            sb1.Text = currentcalday.ToLongDateString
            sb1.Text += ": Total Income: " & FormatCurrency(totalincome)
            sb1.Text += "  |  "
            sb1.Text += "Total Expenses: " & FormatCurrency(totalexpenses)
        Catch ex As Exception
            ' Any failure in the loop replaces the totals with the error message, so a partial sum
            ' is never shown.
            sb1.Text = currentcalday.ToLongDateString & ": " & ex.Message

        End Try
    End Sub
    ''' <summary>
    ''' Same label walk as getdaydata, but it sums only one kind: income when isincome is True,
    ''' otherwise expenses. Example: with isincome True and labels of income 100, expense 40 and
    ''' income 25, the result is 125.
    ''' </summary>
    Public Function adddaydata(ByVal dy As Date, ByVal pnl As Panel, ByVal isincome As Boolean) As Decimal
        Try
            Dim total As Decimal = 0
            For Each lbl As Label In pnl.Controls
                If lbl.BackColor.ToKnownColor = KnownColor.SteelBlue Or lbl.BackColor = pnl.BackColor Then
                    Continue For
                End If

                Select Case lbl.BackColor
                    Case Color.Firebrick
                        ' Continue For inside the Select Case continues the outer label loop, so a
                        ' label of the unwanted kind is skipped entirely.
                        If isincome Then
                            Continue For
                        End If
                        For Each drow As DataGridViewRow In dgbills.Rows

                            If dgbills.Rows(drow.Index).Cells("billsid").Value = lbl.Tag Then

                                total += dgbills.Rows(drow.Index).Cells("billsamount").Value
                                Exit For
                            End If
                        Next
                    Case Color.ForestGreen
                        If Not isincome Then
                            Continue For
                        End If
                        For Each drow As DataGridViewRow In dgincome.Rows

                            If dgincome.Rows(drow.Index).Cells("colincomeid").Value = lbl.Tag Then

                                total += dgincome.Rows(drow.Index).Cells("colincamount").Value
                                Exit For
                            End If
                        Next


                End Select
            Next

            ' The total is assigned only after the whole loop. If any cell conversion throws, the
            ' unassigned function result returns Decimal's default of 0.
            adddaydata = total
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Docks calendarback to fill its container and ignores the mouse arguments.
    ''' </summary>
    Public Sub hidecalday(ByVal sender As Object, ByVal e As MouseEventArgs)

        calendarback.Dock = DockStyle.Fill
    End Sub
    ''' <summary>
    ''' Caps Panel2 at the calendar control height minus 200 when that is smaller than the accounts
    ''' toolstrip; otherwise it fits the toolstrip plus 4. Example: heights of 500 and 350 give 300,
    ''' and heights of 700 and 350 give 354.
    ''' </summary>
    Private Sub Form1_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        If (pncalcontrol.Height - 200) < tsaccounts.Height Then
            Panel2.Height = pncalcontrol.Height - 200

        Else

            Panel2.Height = (tsaccounts.Height) + 4
        End If
    End Sub
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles calendarlink.Click
        showcalendar(False)
    End Sub
    ''' <summary>
    ''' The ForeColor itself is the toggle state. Any color other than White becomes White, and
    ''' changing it raises ForeColorChanged, which refreshes the calendar.
    ''' </summary>
    Private Sub tsshowexpenses_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsshowexpenses.Click
        If tsshowexpenses.ForeColor = Color.White Then

            tsshowexpenses.ForeColor = Color.DarkSlateGray
        Else

            tsshowexpenses.ForeColor = Color.White


        End If

    End Sub
    Private Sub tsshowincome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsshowincome.Click
        ' Same White/DarkSlateGray toggle as the expenses button, with the refresh triggered
        ' through ForeColorChanged.
        If tsshowincome.ForeColor = Color.White Then

            tsshowincome.ForeColor = Color.DarkSlateGray

        Else

            tsshowincome.ForeColor = Color.White


        End If
    End Sub
    ''' <summary>
    ''' Every toggle of either button causes a full calendar refresh.
    ''' </summary>
    Private Sub tsshowincome_ForeColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsshowincome.ForeColorChanged
        refreshcalendar()
    End Sub

    Private Sub tsshowexpenses_ForeColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsshowexpenses.ForeColorChanged
        refreshcalendar()

    End Sub
    ''' <summary>
    ''' Centers the control horizontally within formwidth and keeps its Y. The "/" produces a Double
    ''' that is rounded to Integer with banker's rounding. Example: 801 minus 300 gives 250.5, which
    ''' rounds to X 250, and 803 minus 300 gives 251.5, which rounds to 252. A control wider than
    ''' formwidth gets a negative X, and any exception is swallowed.
    ''' </summary>
    Public Sub centerme(ByVal control As Control, ByVal formwidth As Integer)
        Try
            Dim p As Point
            Dim fw As Integer
            fw = formwidth
            p.Y = control.Bounds.Y
            p.X = (fw - control.Width) / 2
            control.Location = p

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the calendar when the view option changes; errors are swallowed.
    ''' </summary>
    Private Sub rbviewcalamount_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try

            showcalendar(True)
        Catch ex As Exception

        End Try


    End Sub
    ''' <summary>
    ''' Re-stacks every child of the overview panel whenever one is added. X is always 2, and Y
    ''' starts at 2 and advances by each child's height plus 4. Example: three 20-pixel labels land
    ''' at Y 2, 26 and 50.
    ''' </summary>
    Sub panellabeladdedControlAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.ControlEventArgs) Handles pnoverview.ControlAdded
        Dim pn As Panel = sender
        Dim nlbl As Control
        Dim lolabelcount As Integer = 2
        For Each nlbl In pn.Controls

            nlbl.Location = New Point(2, lolabelcount)
            lolabelcount = lolabelcount + nlbl.Height + 4

        Next

    End Sub
    ''' <summary>
    ''' Resizes child widths only while the calendar is showing. It leaves 22 pixels when the
    ''' vertical scrollbar is visible and 2 pixels otherwise.
    ''' </summary>
    Public Sub panelsized(ByVal sender As Object, ByVal e As EventArgs)
        Dim pn As Panel = sender

        Dim nlbl As Control
        For Each nlbl In pn.Controls
            If currentshowing = showing.calendar Then
                If pn.VerticalScroll.Visible Then
                    nlbl.Width = pn.Width - 22
                Else
                    nlbl.Width = pn.Width - 2
                End If
            End If
        Next


    End Sub
    ''' <summary>
    ''' Arms a drag; callabelmove starts it only while movinglabel is True, and the up and drop
    ''' handlers disarm it.
    ''' </summary>
    Private Sub callabelmousedown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        movinglabel = True
        selectedlabel = sender
    End Sub
    Private Sub callabelmouseup(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        movinglabel = False
        labelmoving = Nothing
    End Sub
    ''' <summary>
    ''' DoDragDrop runs a modal loop and returns only when the drag ends. The target panel's
    ''' DragEnter and DragDrop handlers therefore run before this call returns.
    ''' </summary>
    Private Sub callabelmove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If movinglabel Then
            Dim lbl As Label = sender
            labelmoving = lbl
            labelmoving.DoDragDrop(labelmoving, DragDropEffects.Move)
        End If

    End Sub
    Private Sub callabelmousedrop(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        movinglabel = False
        labelmoving = Nothing
    End Sub
    ''' <summary>
    ''' Allows Move only for drags started from a calendar label. For anything else the effect stays
    ''' at its default, so the panel refuses the drop.
    ''' </summary>
    Private Sub calpanel_Dragenter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs)
        If Not movinglabel Then
            Exit Sub
        End If
        If labelmoving Is Nothing Then
            Exit Sub
        End If
        Dim pnl As Panel = sender

        If labelmoving Is Nothing Then
            e.Effect = DragDropEffects.None
            movinglabel = False
            Exit Sub

        End If

        e.Effect = DragDropEffects.Move

    End Sub
    ''' <summary>
    ''' Clears the shared drag state when the drag finishes on a panel.
    ''' </summary>
    Private Sub calpanel_Dragdone(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)
        movinglabel = False
        labelmoving = Nothing
    End Sub
    ''' <summary>
    ''' Handles a calendar label dropped on a day panel. Dropping on the same day, where the parent
    ''' Tag equals the panel Tag, cancels without changing anything.
    ''' </summary>
    Private Sub calpanel_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)


        Dim pn As Panel = sender

        If labelmoving.Parent.Tag = pn.Tag Then
            movinglabel = False
            labelmoving = Nothing

            Exit Sub


        End If


        If Not movinglabel Then
            Exit Sub
        End If
        If labelmoving Is Nothing Then
            movinglabel = False
            labelmoving = Nothing
            Exit Sub
        End If

        'the data being moved is actually a label then...
        If e.Data.GetDataPresent(GetType(Label)) Then

            'check which cursor is being shown (e.Effect states the cursor that is being shown)
            If e.Effect = DragDropEffects.Copy Or e.Effect = DragDropEffects.Move Then
                ' Any label that is not Firebrick is treated as income. Either kind needs a Yes
                ' from the user before its date changes.
                Dim isincome As Boolean = True
                If labelmoving.BackColor = Color.Firebrick Then
                    isincome = False
                    Dim res As DialogResult = MessageBox.Show("Would you like to change the date for this item?", "change Expense Date", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                    If res <> DialogResult.Yes Then

                        movinglabel = False
                        labelmoving = Nothing
                        Exit Sub
                    End If
                Else
                    isincome = True
                    Dim res As DialogResult = MessageBox.Show("Would you like to change the date for this item?", "change Income Date", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                    If res <> DialogResult.Yes Then

                        movinglabel = False
                        labelmoving = Nothing
                        Exit Sub
                    End If
                End If

                ' Both dates take the year and month from calmonth and the day from the panel
                ' Tags. Example: a move from the panel tagged 3 to the one tagged 17 passes day 3
                ' and day 17 of calmonth's month. A Tag that is not a valid day for that month
                ' makes the Date constructor throw. The label is then reparented to the target
                ' panel and the calendar is rebuilt.
                changedateforcalenderitem(isincome, labelmoving.Tag, New Date(calmonth.Year, calmonth.Month, labelmoving.Parent.Tag), New Date(calmonth.Year, calmonth.Month, pn.Tag))
                pn.Controls.Add(labelmoving)
                showcalendar(True)
            End If

        End If

        ' Every path that reaches the end clears the drag state so the next mouse move does not
        ' restart a drag.
        movinglabel = False
        labelmoving = Nothing
    End Sub

    ''' <summary>
    ''' Searches only second-level tree nodes for the exact text. On a match it selects the node,
    ''' switches to the charts panel and opens that report; with no match nothing changes.
    ''' </summary>
    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsexpensebycategory.Click
        For Each tn As TreeNode In TreeView1.Nodes
            For Each ctn As TreeNode In tn.Nodes
                If ctn.Text = "Expenses by Category" Then

                    currentshowing = showing.charts
                    TreeView1.Focus()
                    TreeView1.HideSelection = False
                    TreeView1.SelectedNode = ctn
                    hidepanels(windowpanel.charts)
                    selectreport("Expenses by Category")
                    Exit Sub

                End If
            Next
        Next

    End Sub
    ''' <summary>
    ''' Only selects the node; unlike the toolbar handlers, it does not change panels or
    ''' currentshowing.
    ''' </summary>
    Sub selecttreeaccount()

        For Each tn As TreeNode In TreeView1.Nodes
            For Each ctn As TreeNode In tn.Nodes
                If ctn.Text = "Expenses by Account" Then

                    TreeView1.Focus()
                    TreeView1.HideSelection = False

                    TreeView1.SelectedNode = ctn

                    Exit Sub

                End If
            Next
        Next

    End Sub
    ''' <summary>
    ''' Searches top-level nodes only, unlike the other lookups, which search one level down.
    ''' </summary>
    Sub selectincomevsexpenses()

        For Each ctn As TreeNode In TreeView1.Nodes

            If ctn.Text = "Income vs Expenses" Then

                TreeView1.Focus()
                TreeView1.HideSelection = False

                TreeView1.SelectedNode = ctn
                Exit Sub
            End If
        Next

    End Sub
    ''' <summary>
    ''' The tsincomebycategory button opens the report whose node text is "Income by Account".
    ''' </summary>
    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsincomebycategory.Click
        For Each tn As TreeNode In TreeView1.Nodes
            For Each ctn As TreeNode In tn.Nodes
                If ctn.Text = "Income by Account" Then
                    currentshowing = showing.charts
                    TreeView1.Focus()
                    TreeView1.HideSelection = False
                    TreeView1.SelectedNode = ctn
                    hidepanels(windowpanel.charts)
                    selectreport("Income by Account")
                    Exit Sub

                End If
            Next
        Next

    End Sub
    ''' <summary>
    ''' Opens the "Shopping Stores" report by the same second-level node search.
    ''' </summary>
    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsshoppingbystory.Click
        For Each tn As TreeNode In TreeView1.Nodes
            For Each ctn As TreeNode In tn.Nodes
                If ctn.Text = "Shopping Stores" Then

                    currentshowing = showing.charts
                    TreeView1.Focus()
                    TreeView1.HideSelection = False
                    TreeView1.SelectedNode = ctn
                    hidepanels(windowpanel.charts)
                    selectreport("Shopping Stores")
                    Exit Sub

                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Jumps from a calendar label to its grid row. The unfiltered list is shown first, then the
    ''' row whose id equals the label's Tag is selected and the binding source position moved to it,
    ''' and finally the matching panel is shown.
    ''' </summary>
    Private Sub callabelclick(ByVal sender As Object, ByVal e As System.EventArgs)
        Select Case CType(sender, Label).BackColor

            Case Color.Firebrick


                showexpenses(False, "")
                For Each drow As DataGridViewRow In dgbills.Rows

                    If dgbills.Rows(drow.Index).Cells("billsid").Value = sender.Tag Then
                        drow.Selected = True
                        BillsBindingSource.Position = drow.Index

                        Exit For
                    End If
                Next
                Call hidepanels(windowpanel.bills)
            Case Color.ForestGreen

                Call showincome(False, "")

                For Each drow As DataGridViewRow In dgincome.Rows

                    If dgincome.Rows(drow.Index).Cells("colincomeid").Value = sender.Tag Then
                        drow.Selected = True
                        IncomeBindingSource.Position = drow.Index

                        Exit For
                    End If
                Next

                Call hidepanels(windowpanel.income)
        End Select
    End Sub

    ''' <summary>
    ''' The Delete Item menu entry deletes the selected expense.
    ''' </summary>
    Private Sub DeleteItemToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteItemToolStripMenuItem.Click
        deleteexpense()
    End Sub

    ''' <summary>
    ''' The id and name are read before the row is removed, because they are gone afterwards.
    ''' Confirmation is asked only when loader.defaultshopdelete is set. The id is written into the
    ''' "delshop" table through a temporary BindingSource so that savechanges can act on the
    ''' deletion, and the shopping data is then reloaded.
    ''' </summary>
    Public Sub deleteshopitm()
        If dgshopping.SelectedRows.Count > 0 Then

            Dim itemid As Object = dgshopping.Rows(dgshopping.SelectedRows(0).Index).Cells("shopitmid").Value
            Dim itemname As Object = dgshopping.Rows(dgshopping.SelectedRows(0).Index).Cells("shopitm").Value
            If loader.defaultshopdelete Then
                Dim res As Windows.Forms.DialogResult = MessageBox.Show("Are you sure you want to delete the Item '" & itemname & "'?", "Delete Item", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If res <> Windows.Forms.DialogResult.Yes Then
                    Exit Sub
                End If
            End If
            ShoppingBindingSource.RemoveCurrent()
            Dim bs As New BindingSource
            bs.DataSource = Ds.Tables("delshop")
            Dim drv As DataRowView = bs.AddNew
            drv(0) = itemid
            drv.EndEdit()
            savechanges()

            bs.Dispose()
            updateshoppingdata()
        End If
    End Sub
    ''' <summary>
    ''' Same delete sequence as deleteshopitm, using dgincome, the "delincome" table and
    ''' loader.defaultincomedelete.
    ''' </summary>
    Public Sub deleteIncome()

        If dgincome.SelectedRows.Count > 0 Then

            Dim incomeid As Object = dgincome.Rows(dgincome.SelectedRows(0).Index).Cells("colincomeid").Value
            Dim incomename As Object = dgincome.Rows(dgincome.SelectedRows(0).Index).Cells("colincomename").Value
            If loader.defaultincomedelete Then
                Dim res As Windows.Forms.DialogResult = MessageBox.Show("Are you sure you want to delete the Income '" & incomename & "'?", "Delete Income", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If res <> Windows.Forms.DialogResult.Yes Then
                    Exit Sub
                End If
            End If
            IncomeBindingSource.RemoveCurrent()
            Dim bs As New BindingSource
            bs.DataSource = Ds.Tables("delincome")
            Dim drv As DataRowView = bs.AddNew
            drv(0) = incomeid
            drv.EndEdit()
            savechanges()

            bs.Dispose()
            updateincomedata()
        End If

    End Sub

    ''' <summary>
    ''' Same delete sequence, using dgbills, the "delexpense" table and loader.defaultexpensedelete.
    ''' </summary>
    Public Sub deleteexpense()
        If dgbills.SelectedRows.Count > 0 Then

            Dim billsname As Object = dgbills.Rows(dgbills.SelectedRows(0).Index).Cells("billsname").Value
            Dim billsid As Object = dgbills.Rows(dgbills.SelectedRows(0).Index).Cells("billsid").Value
            If loader.defaultexpensedelete Then
                Dim res As Windows.Forms.DialogResult = MessageBox.Show("Are you sure you want to delete the expense '" & billsname & "'?", "Delete Expense", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If res <> Windows.Forms.DialogResult.Yes Then
                    Exit Sub
                End If
            End If
            BillsBindingSource.RemoveCurrent()
            Dim bs As New BindingSource
            bs.DataSource = Ds.Tables("delexpense")
            Dim drv As DataRowView = bs.AddNew
            drv(0) = billsid
            drv.EndEdit()
            savechanges()

            bs.Dispose()
            updatebilldata()
        End If
    End Sub
    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        deleteshopitm()
    End Sub
    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        deleteIncome()
    End Sub
    ''' <summary>
    ''' Splits on every colon and keeps empty pieces. Example: "a:b::c" yields four elements, "a",
    ''' "b", an empty string and "c".
    ''' </summary>
    Public Function getpatternstring(ByVal strtosplit As String) As String()

        Dim splitter As [String]() = strtosplit.Split(New [Char]() {":"c})

        Return splitter



    End Function
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        billediton()
    End Sub

    Private Sub EditItemToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditItemToolStripMenuItem.Click
        billediton()
    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        incomeediton()
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        shopediton()
    End Sub
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        shopediton()
    End Sub
    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        incomeediton()
    End Sub
    ''' <summary>
    ''' Shows the notes caption only while the notes box has text.
    ''' </summary>
    Private Sub lbshopnotes_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If lbshopnotes.Text = "" Then
            lbnotetotle.Visible = False

        Else
            lbnotetotle.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Dispatches on the current grid view; other views make the New button do nothing.
    ''' </summary>
    Private Sub NewToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnnew.Click
        Select Case currentshowing
            Case showing.billgrid
                createnewexpense()
            Case showing.incomegrid
                createnewincome()
            Case showing.shoppinggrid
                createshoppingitem()
        End Select
    End Sub
    ''' <summary>
    ''' Same dispatch for delete; outside the three grids nothing happens.
    ''' </summary>
    Private Sub ToolStripButtondelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Select Case currentshowing
            Case showing.billgrid
                deleteexpense()
            Case showing.incomegrid
                deleteIncome()
            Case showing.shoppinggrid
                deleteshopitm()
        End Select
    End Sub
    ''' <summary>
    ''' "All Accounts" means an unfiltered list. Any other value filters the income list by that
    ''' account name.
    ''' </summary>
    Private Sub pbincome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbincome.Click
        If overviewaccount = "All Accounts" Then
            showincome(False, "")
        Else
            showincome(True, overviewaccount)
        End If


    End Sub
    ''' <summary>
    ''' Same account rule as the income picture.
    ''' </summary>
    Private Sub lbin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbin.Click
        If overviewaccount = "All Accounts" Then
            showincome(False, "")
        Else
            showincome(True, overviewaccount)
        End If


    End Sub
    ''' <summary>
    ''' Same account rule, applied to the expenses list.
    ''' </summary>
    Private Sub pbexpenses_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbexpenses.Click
        If overviewaccount = "All Accounts" Then
            showexpenses(False, "")
        Else
            showexpenses(True, overviewaccount)
        End If


    End Sub
End Class
