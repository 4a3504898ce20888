' Drives the main form's list views and their context menus for shopping items, bills and income.
' Selecting a bill or income entry moves the matching binding source to the row whose ID is stored
' in the item's Tag. Context-menu popups and ListChanged handlers enable or disable the edit,
' delete and bought-toggle entries from the list contents and the current view held in
' currentshowing. The bulk check, uncheck and delete actions edit rows through DataRowView, then
' re-sort, refresh the status bar and call savechanges. Helper classes supply a column header that
' remembers its sort direction, text and numeric comparers for sorting ListView items by column,
' and a repeat pattern that defaults to every one week.
Imports Microsoft.Win32
Partial Public Class Form1
    Inherits System.Windows.Forms.Form
#Region "Code"
    Public Enum showing
        shoppinggrid
        billgrid
        incomegrid
        charts
        overview
        calendar
    End Enum
    Public Enum lnth
        day
        week
        month
        year
    End Enum
    Public Enum showtype
        weekly
        monthly
        yearly
    End Enum
    ''' <summary>
    ''' Members take the default values 0 to 12 in declaration order, so reordering them changes any
    ''' stored or compared value.
    ''' </summary>
    Public Enum moneyitem
        name
        amount
        account
        method
        patteen
        category
        startdate
        enddate
        monthlyamount
        notes
        lastupdated
        advancedpattern
        ID
    End Enum
    Public Enum shopitem
        Bought
        Name
        Quantiiy
        Store
        Category
        price
        Itemfor
        TotaCost
        Notes
        lastupdated
        ID
    End Enum
    ''' <summary>
    ''' The focused item's Tag holds the row ID, and Find locates it in the binding source that
    ''' matches currentshowing. The inner Try blocks swallow failures such as having no focused
    ''' item, so edit and delete stay enabled afterwards. The outer Catch disables them only if
    ''' something outside those blocks throws.
    ''' </summary>
    Private Sub lvincbils_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvincbils.SelectedIndexChanged
        Try
            Select Case currentshowing
                Case showing.billgrid
                    Try
                        Dim txtid As Integer = lvincbils.FocusedItem.Tag
                        Dim rowindex As Integer = BillsBindingSource.Find("ID", txtid)
                        BillsBindingSource.Position = rowindex
                    Catch ex As Exception
                    End Try
                Case showing.incomegrid
                    Try
                        Dim txtid As Integer = lvincbils.FocusedItem.Tag
                        Dim rowindex As Integer = IncomeBindingSource.Find("ID", txtid)
                        IncomeBindingSource.Position = rowindex
                    Catch ex As Exception
                    End Try

            End Select
            cmnedit.Enabled = True
            cxmndelete.Enabled = True
        Catch ex As Exception
            cmnedit.Enabled = False
            cxmndelete.Enabled = False
        End Try
    End Sub
    ''' <summary>
    ''' The sender must be a MenuItem, or DirectCast throws. The handler flips that item's check
    ''' mark, then rebuilds styles and re-sorts for the bill, income or shopping view. The charts,
    ''' overview and calendar views get only the toggle.
    ''' </summary>
    Sub checkcolumn(ByVal sender As Object, ByVal e As EventArgs)
        Dim colitem As MenuItem = DirectCast(sender, MenuItem)
        If colitem.Checked = True Then
            colitem.Checked = False
        Else
            colitem.Checked = True
        End If
        Select Case currentshowing
            Case showing.billgrid
                setupmoneystyles()
                sortmoneyview()
            Case showing.incomegrid
                setupmoneystyles()
                sortmoneyview()
            Case showing.shoppinggrid
                setupshoppingstyles()
                sortbought()
        End Select
    End Sub

    Private Sub lvdisplay_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvdisplay.Validated

    End Sub

    Private Sub mneditshop_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mneditshop.Click
        editshop()

    End Sub
    Private Sub mndeleteshop_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mndeleteshop.Click
        deleteshopitm()
    End Sub

    ''' <summary>
    ''' The direction is read from the menu text, which cmeditshop_Popup sets from the focused
    ''' item's checked state. Any other text leaves togglestatus False. Only the ListViewItem's
    ''' check mark changes here; no data row is written in this handler.
    ''' </summary>
    Private Sub mntogglebought_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mntogglebought.Click
        Dim togglestatus As Boolean = False
        Select Case mntogglebought.Text
            Case "Set Bought"
                togglestatus = True
            Case "Set To Buy"
                togglestatus = False
        End Select

        With lvdisplay.FocusedItem
            .Checked = togglestatus
        End With


    End Sub

    ''' <summary>
    ''' showreg is set before the settings dialog opens modally. Data is reloaded and the form
    ''' repainted only if registered is True once the dialog closes.
    ''' </summary>
    Public Sub tryregister()
        mainload.showreg = True
        Dim f As New frmSettings
        f.ShowDialog()
        If mainload.registered = True Then
            loaddata()
            Me.Refresh()
        End If
    End Sub
    Private Sub MenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnreg.Click
        tryregister()
    End Sub

    Private Sub sb1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles sb1.TextChanged
        ' The limit is the width divided by 6.5 pixels per character, scaled by vgaint. For
        ' example, a width of 325 with vgaint 1 allows 50 characters. Assigning Text here raises
        ' TextChanged again, so the handler re-runs on the shortened text.
        If sb1.Text.Length > CInt(sb1.Width / (6.5 * vgaint)) Then
            sb1.Text = mainload.showelipse(sb1.Text, sb1.Width / (6.5 * vgaint))
        End If
    End Sub

    Private Sub MenuItem25_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem25.Click
        showopenprofile()
    End Sub

    ''' <summary>
    ''' Confirmation is asked only when defaultdelete is set, and the count shown is the number of
    ''' checked items. Declining exits before anything is deleted.
    ''' </summary>
    Private Sub MenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnshopdelcheck.Click
        If mainload.defaultdelete = True Then
            Dim r As DialogResult
            Dim reccount As Long = 0
            For Each Item As ListViewItem In lvdisplay.Items
                If Item.Checked = True Then
                    reccount += 1
                End If
            Next
            r = MessageBox.Show("Are you sure you want to delete these " & reccount & " Items?", "Delete bought Items", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
            If r <> Windows.Forms.DialogResult.Yes Then
                Exit Sub
            End If


        End If
        ' Each deleted shopping row's ID is also appended as the first column of a new row in the
        ' "delshop" table. Re-sorting, the status bar update and the save all happen once, after
        ' the loop.
        Dim delbs As New BindingSource
        delbs.DataSource = Ds.Tables("delshop")

        For Each Item As ListViewItem In lvdisplay.Items
            If Item.Checked = True Then
                ' The row is found by the ID in the Tag rather than by list position, because the
                ' list view's order can differ from the binding source's order.
                Dim txtid As Integer = lvdisplay.Items(Item.Index).Tag
                Dim rowindex As Integer = ShoppingBindingSource.Find("ID", txtid)
                Dim drv As DataRowView = ShoppingBindingSource(rowindex)
                drv.Delete()
                Dim delrow As DataRowView = delbs.AddNew
                delrow.Item(0) = txtid
                delrow.EndEdit()

            End If

        Next
        sortbought()
        updatestatusbar()
        savechanges()
        delbs.Dispose()
    End Sub

    Private Sub MenuItem12_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem12.Click
        GC.Collect()
        Application.Exit()
    End Sub
    ''' <summary>
    ''' Items are copied into an ArrayList, sorted, then walked backwards so that each entry equal
    ''' to its predecessor is removed. Walking backwards keeps the lower indexes valid after
    ''' RemoveAt. For example, {"b","a","b"} sorts to {"a","b","b"}; index 2 equals index 1 and is
    ''' removed, leaving {"a","b"}. Each item must convert to String, because the loop variable is
    ''' typed String.
    ''' </summary>
    Sub sortcombo(ByVal cbox As ComboBox)
        Dim cboxitems As New ArrayList()
        Dim totalitems As Integer
        Dim itmindex As Integer
        Dim innertext As String
        Dim newinnertext As String
        For Each innertext In cbox.Items
            cboxitems.Add(innertext)
        Next
        cboxitems.Sort()
        totalitems = cboxitems.Count
        For itmindex = totalitems - 1 To 1 Step -1
            If cboxitems(itmindex).ToString = cboxitems(itmindex - 1).ToString Then
                cboxitems.RemoveAt(itmindex)
            End If
        Next
        cbox.Items.Clear()
        For Each newinnertext In cboxitems
            cbox.Items.Add(newinnertext)
        Next
    End Sub
    ''' <summary>
    ''' fill stays True across the loop, the status bar update and the save, and is cleared only at
    ''' the end. Each item is greyed and checked, and its row, found by the Tag ID, gets Bought =
    ''' True, committed with EndEdit before the single save.
    ''' </summary>
    Private Sub MenuItem15_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnshopcheckall.Click
        fill = True
        For Each Item As ListViewItem In lvdisplay.Items
            Dim txtid As Integer = Item.Tag
            Dim rowindex As Integer = ShoppingBindingSource.Find("ID", txtid)
            Dim drv As DataRowView = ShoppingBindingSource(rowindex)
            Item.ForeColor = Color.LightGray
            Item.Checked = True
            drv("Bought") = True
            drv.EndEdit()
        Next
        updatestatusbar()
        Me.Refresh()
        savechanges()
        fill = False
    End Sub

    ''' <summary>
    ''' This mirrors check-all: each item turns black and unchecked, and its row's Bought is set
    ''' False, under the same fill bracket and single save.
    ''' </summary>
    Private Sub MenuItem16_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnshopuncheckall.Click
        fill = True
        For Each Item As ListViewItem In lvdisplay.Items
            Dim txtid As Integer = Item.Tag
            Dim rowindex As Integer = ShoppingBindingSource.Find("ID", txtid)
            Dim drv As DataRowView = ShoppingBindingSource(rowindex)
            Item.ForeColor = Color.Black
            Item.Checked = False
            drv("Bought") = False
            drv.EndEdit()
        Next
        updatestatusbar()
        Me.Refresh()
        savechanges()
        fill = False
    End Sub

    ''' <summary>
    ''' This runs for every change to the shopping list regardless of the current view, enabling the
    ''' shopping menu entries whenever at least one row exists.
    ''' </summary>
    Private Sub ShoppingBindingSource_ListChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ListChangedEventArgs) Handles ShoppingBindingSource.ListChanged
        If ShoppingBindingSource.List.Count > 0 Then
            mnshopcheckall.Enabled = True
            mnshopuncheckall.Enabled = True
            mnshopcheckall.Enabled = True
            mnshopdelcheck.Enabled = True
            mnshopuncheckall.Enabled = True
            mneditshop.Enabled = True
            mntogglebought.Enabled = True
            mndeleteshop.Enabled = True
        Else
            mnshopcheckall.Enabled = False
            mnshopuncheckall.Enabled = False
            mnshopcheckall.Enabled = False
            mnshopdelcheck.Enabled = False
            mnshopuncheckall.Enabled = False
            mneditshop.Enabled = False
            mntogglebought.Enabled = False
            mndeleteshop.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' The bill and income handlers share cmnedit and cxmndelete. Each acts only while its own grid
    ''' is showing, so changes to the hidden list leave the visible view's menu state alone.
    ''' </summary>
    Private Sub BillsBindingSource_ListChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ListChangedEventArgs) Handles BillsBindingSource.ListChanged
        If currentshowing = showing.billgrid Then
            If BillsBindingSource.Count > 0 Then
                cmnedit.Enabled = True
                cxmndelete.Enabled = True
            Else
                cmnedit.Enabled = False
                cxmndelete.Enabled = False
            End If
        End If
    End Sub

    Private Sub IncomeBindingSource_ListChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ListChangedEventArgs) Handles IncomeBindingSource.ListChanged
        If currentshowing = showing.incomegrid Then
            If IncomeBindingSource.Count > 0 Then
                cmnedit.Enabled = True
                cxmndelete.Enabled = True
            Else
                cmnedit.Enabled = False
                cxmndelete.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' updateshoppingchecks runs first and sets shopcheckedcount. When every item is checked,
    ''' uncheck-all and delete-checked are enabled. When some are checked, all three bulk entries
    ''' are enabled. When none are checked, only check-all is enabled.
    ''' </summary>
    Private Sub cmeditshop_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmeditshop.Popup
        If lvdisplay.Items.Count < 1 Then
            mnshopcheckall.Enabled = False
            mnshopuncheckall.Enabled = False
            mnshopcheckall.Enabled = False
            mnshopdelcheck.Enabled = False
            mnshopuncheckall.Enabled = False
            mneditshop.Enabled = False
            mntogglebought.Enabled = False
            mndeleteshop.Enabled = False
        Else
            updateshoppingchecks()
            If shopcheckedcount >= lvdisplay.Items.Count Then
                mnshopuncheckall.Enabled = True
                mnshopcheckall.Enabled = False
                mnshopdelcheck.Enabled = True
            ElseIf shopcheckedcount > 0 Then
                mnshopuncheckall.Enabled = True
                mnshopcheckall.Enabled = True
                mnshopdelcheck.Enabled = True
            ElseIf shopcheckedcount = 0 Then
                mnshopcheckall.Enabled = True
                mnshopuncheckall.Enabled = False
                mnshopdelcheck.Enabled = False
            End If
            ' The per-item entries need a focused item with non-empty text in its second column. A
            ' missing focused item throws, and the Catch disables them. The toggle caption set
            ' here is what mntogglebought_Click reads.
            Try
                If lvdisplay.FocusedItem.SubItems(1).Text <> "" Then
                    mneditshop.Enabled = True
                    mntogglebought.Enabled = True
                    mndeleteshop.Enabled = True
                    If lvdisplay.FocusedItem.Checked = False Then
                        mntogglebought.Text = "Set Bought"

                    Else
                        mntogglebought.Text = "Set To Buy"

                    End If
                Else
                    mneditshop.Enabled = False
                    mntogglebought.Enabled = False
                    mndeleteshop.Enabled = False
                End If
            Catch ex As Exception
                mneditshop.Enabled = False
                mntogglebought.Enabled = False
                mndeleteshop.Enabled = False
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Edit and delete are enabled only when a focused item exists and its second column is
    ''' non-empty. With no focused item, the access throws and both entries stay disabled.
    ''' </summary>
    Private Sub cmeditbill_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmeditbill.Popup
        If lvincbils.Items.Count < 1 Then
            cmnedit.Enabled = False
            cxmndelete.Enabled = False
        Else
            Try
                If lvincbils.FocusedItem.SubItems(1).Text <> "" Then
                    cmnedit.Enabled = True
                    cxmndelete.Enabled = True
                Else
                    cmnedit.Enabled = False
                    cxmndelete.Enabled = False
                End If
            Catch ex As Exception
                cmnedit.Enabled = False
                cxmndelete.Enabled = False
            End Try
        End If
    End Sub
    Public Enum filtertype
        Account
        Category
        Pattern
        ItemFor
        Store

    End Enum
#End Region
End Class
''' <summary>
''' The header carries its own ascending flag, so a column's sort direction persists between clicks
''' on that column.
''' </summary>
Public Class ColHeader
    Inherits ColumnHeader
    Public ascending As Boolean
    Sub New(ByVal text As String, ByVal width As Integer, ByVal align As HorizontalAlignment, ByVal asc As Boolean)
        Me.Text = text
        Me.Width = width
        Me.TextAlign = align
        Me.ascending = asc
    End Sub
End Class
''' <summary>
''' The wrapper pairs a ListViewItem with a column index, so the wrappers can be sorted and the
''' items read back in order. Text reads that column's subitem.
''' </summary>
Public Class SortWrapper
    Friend sortItem As ListViewItem
    Friend sortColumn As Integer
    Sub New(ByVal Item As ListViewItem, ByVal iColumn As Integer)
        sortItem = Item
        sortColumn = iColumn
    End Sub
    ReadOnly Property Text() As String
        Get
            Return sortItem.SubItems(sortColumn).Text
        End Get
    End Property
    Public Class SortComparer
        Implements IComparer
        Private ascending As Boolean
        Sub New(ByVal asc As Boolean)
            ascending = asc
        End Sub
        ''' <summary>
        ''' The comparison uses String.CompareTo, which is culture-sensitive. Multiplying by -1
        ''' reverses the order. For example, "apple" against "banana" gives a negative result
        ''' ascending and a positive result descending.
        ''' </summary>
        Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
            Dim sortx, sorty As SortWrapper
            Dim textx, texty As String
            sortx = CType(x, SortWrapper)
            sorty = CType(y, SortWrapper)
            textx = sortx.sortItem.SubItems(sortx.sortColumn).Text
            texty = sorty.sortItem.SubItems(sorty.sortColumn).Text
            Return textx.CompareTo(texty) * IIf(ascending, 1, -1)

        End Function
    End Class
End Class
''' <summary>
''' The column text is parsed with CDbl, so text that is not numeric throws InvalidCastException
''' rather than sorting.
''' </summary>
Public Class SortnumWrapper
    Friend sortItem As ListViewItem
    Friend sortColumn As Integer
    Sub New(ByVal Item As ListViewItem, ByVal iColumn As Integer)
        sortItem = Item
        sortColumn = iColumn
    End Sub
    ReadOnly Property Text() As Double
        Get
            Return CDbl(sortItem.SubItems(sortColumn).Text)
        End Get
    End Property
    Public Class SortComparer
        Implements IComparer
        Private ascending As Boolean
        Sub New(ByVal asc As Boolean)
            ascending = asc
        End Sub
        ''' <summary>
        ''' The arguments are cast to SortWrapper, so the objects being sorted must be SortWrapper
        ''' instances or the cast throws.
        ''' </summary>
        Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
            Dim sortx, sorty As SortWrapper
            Dim textx, texty As String
            Dim numx, numy As Double
            sortx = CType(x, SortWrapper)
            sorty = CType(y, SortWrapper)
            textx = sortx.sortItem.SubItems(sortx.sortColumn).Text
            texty = sorty.sortItem.SubItems(sorty.sortColumn).Text
            numx = CDbl(textx)
            numy = CDbl(texty)
            ' Comparing as numbers puts "9" before "10", whereas comparing as text would put "10"
            ' first. The sign flip for descending works the same way as in the text comparer.
            Return numx.CompareTo(numy) * IIf(ascending, 1, -1)

        End Function
    End Class
End Class
''' <summary>
''' A new pattern means every one week with no restriction to workdays. Callers change the three
''' public fields directly.
''' </summary>
Public Class repeatpattern
    Enum repeattype
        days
        weeks
        months
        years
    End Enum
    Sub New()
        repeatnumber = 1
        repeatingtype = repeatpattern.repeattype.weeks
        repeatworkdaysonly = False
    End Sub

    Public repeatnumber As Integer
    Public repeatingtype As repeattype
    Public repeatworkdaysonly As Boolean
End Class
