' Loads the budget profile into the shared dataset, fills the two list views (bills/income and
' shopping) from their binding sources, and works out monthly and per-period totals. loaddata must
' run first, because every later method reads Ds and the binding sources it sets up. The show and
' sort methods share currentshowing, which picks the binding source, the icon and the column
' layout. checkupdated runs on each timer tick and can replace the profile and call loaddata again
' mid-session. Period totals come from getday, which asks getmonthpaydates for each item's due
' dates and adds its amount once per date that falls inside the period.
Imports System.Reflection
Imports System.IO
Imports Power_Budget.repeatpattern
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Rebuilds all data state from disk: a new dataset, the schema, the profile rows, the three
    ''' binding sources and the combo lists, ending with the overview.
    ''' </summary>
    Public Sub loaddata()
        Cursor.Current = Cursors.WaitCursor
        Cursor.Show()
        Ds = New ds
        ' Without the schema the tables and columns that the rest of the form reads by name would
        ' not exist, so the application exits instead of going on with an empty dataset.
        If Not File.Exists(GetAppPath() & "Data.xsd") Then
            MsgBox("Error loading data tables")
            Application.Exit()
            Exit Sub
        End If
        Ds.ReadXmlSchema(GetAppPath() & "Data.xsd")
        If profiletoload = "" Then
        End If
        ' For an existing profile, rewritexmlfile runs on the file before ReadXml. Any exception
        ' in either call is swallowed, which leaves the tables empty rather than stopping the
        ' load.
        If File.Exists(profiletoload) Then
            Try
                rewritexmlfile(profiletoload)
                Ds.ReadXml(profiletoload)
            Catch ex As Exception
            End Try
        Else
            ' A missing profile is created empty. If even that fails, profiletoload is switched to
            ' Data.ppb under GetAppcPath, so later saves and checkupdated point at a file that
            ' exists.
            Try
                File.Create(profiletoload).Close()
            Catch ex As Exception
            End Try
            If Not File.Exists(profiletoload) Then
                If Not File.Exists(GetAppcPath() & "Data.ppb") Then
                    File.Create(GetAppcPath() & "Data.ppb").Close()
                End If
                profiletoload = GetAppcPath() & "Data.ppb"
            End If
        End If
        ' Binding happens after the read, so each binding source sees the loaded rows.
        BillsBindingSource.DataSource = Ds.Tables("Bills")
        IncomeBindingSource.DataSource = Ds.Tables("Income")
        ShoppingBindingSource.DataSource = Ds.Tables("Shopping")
        ' The lists are replaced with new instances before the loaders run, so a reload from
        ' checkupdated does not add to entries from the previous profile.
        shopcategory = New ArrayList
        incomecategory = New ArrayList
        expensecategory = New ArrayList
        itemforlist = New ArrayList
        storelist = New ArrayList
        accountlist = New ArrayList
        incomemethod = New ArrayList
        incomepattern = New ArrayList
        Payment_Method = New ArrayList
        Payment_Pattern = New ArrayList

        'accounts
        accountlist.Clear()
        'stores
        storelist.Clear()
        'items for
        itemforlist.Clear()
        'expense category
        expensecategory.Clear()
        incomecategory.Clear()
        'shop category
        shopcategory.Clear()
        'income method
        incomemethod.Clear()
        'income pattern
        incomepattern.Clear()

        ' The combo loaders run after the tables are bound and the lists are empty, because they
        ' fill these lists from the data.
        loadincomecombos()
        loadbillcombos()
        loadshoppingbombos()

        showoverview()
        Cursor.Current = Cursors.Default
        Cursor.Hide()
    End Sub

#Region "Money tab"
    ''' <summary>
    ''' Shows the income list. checkupdated runs before the list is built, so a profile dropped into
    ''' the newdata folder is loaded before its rows are shown.
    ''' </summary>
    Public Sub showincomegrid(ByVal showgrid As Boolean)
        Cursor.Current = Cursors.WaitCursor
        Cursor.Show()
        filteroff(False)
        checkupdated()

        ' Going back to the first income row and setting currentshowing before sortmoneyview is
        ' needed, because sortmoneyview chooses its binding source and icon from currentshowing.
        IncomeBindingSource.Position = 0
        currentshowing = showing.incomegrid
        addcheck(mnincome)
        currentshowing = showing.incomegrid
        ' Only the account and category filters apply to income. The items-for and store filters
        ' are turned off for this view.
        mnfilteritemsfor.Enabled = False
        mnfilteraccount.Enabled = True
        mnfiltercategory.Enabled = True
        mnfilterstore.Enabled = False

        sortmoneyview()
        pndatagrid.BringToFront()
        lvincbils.BringToFront()

        ' The previous header bitmap is kept and disposed only after the new one is assigned,
        ' which frees its resources without leaving the picture box holding a disposed image.
        Dim oldheader As Image = pbheaderr.Image
        pbheaderr.Image = New Bitmap([Assembly].GetExecutingAssembly().GetManifestResourceStream("Power_Budget.picincome.jpg"))
        If oldheader IsNot Nothing Then oldheader.Dispose()
        pbheaderr.Refresh()
        sb1.Visible = True


        lvincbils.EndUpdate()
        mnleftbutton.Text = "New"
        mnfilter.Enabled = True

        lvincbils.BringToFront()
        Cursor.Current = Cursors.Default
        Cursor.Hide()

    End Sub
    ''' <summary>
    ''' Adds up the "Monthly Amount" column of every income row and returns it as currency. Any
    ''' exception leaves the result at 0.
    ''' </summary>
    Public Function getincometotal() As Decimal
        Try
            Dim dtt As DataTable
            dtt = Ds.Tables("Income")
            Dim itmgetamount As Decimal
            itmgetamount = 0
            Dim iw As Integer = 1
            If dtt.Rows.Count > 0 Then
                For Each r As DataRow In dtt.Rows
                    ' iw starts at 1 and the loop exits when it reaches 4, so an unregistered copy
                    ' counts only the first three rows, the same limit the list views use.
                    If mainload.registered = False Then
                        If iw = 4 Then Exit For
                    End If
                    itmgetamount += r("Monthly Amount")

                    Dim idst As Date
                    ' While summing, column 6 of each row is also rewritten as a short date string
                    ' with the time part dropped.
                    idst = r.Item(6)
                    r.Item(6) = FormatDateTime(New Date(idst.Year, idst.Month, idst.Day), DateFormat.ShortDate)
                    iw += 1
                Next
            End If
            getincometotal = FormatCurrency(itmgetamount)
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Refills lvincbils from the bills or income binding source, chosen by currentshowing, so the
    ''' rows follow that source's sort and filter.
    ''' </summary>
    Public Sub sortmoneyview()
        lvincbils.BeginUpdate()
        lvincbils.SuspendLayout()
        lvincbils.Items.Clear()
        fill = True
        Dim colorone As Color = Color.White
        Dim colortwo As Color = Color.WhiteSmoke
        Dim r As DataRowView
        Dim newrow As Integer = 1
        Dim bst As BindingSource
        Select Case currentshowing
            Case showing.billgrid
                bst = BillsBindingSource
            Case showing.incomegrid
                bst = IncomeBindingSource
        End Select


        Try
            For Each r In bst
                ' The count is checked before each add, so an unregistered copy stops after three
                ' items.
                If mainload.registered = False Then
                    If lvincbils.Items.Count > 2 Then
                        Exit For
                    End If
                End If
                Dim itmgetamount As New ListViewItem


                lvincbils.CheckBoxes = False

                ' The first column is the icon column, so subitems start with column 0 (the name).
                ' Basic view adds only column 8 as currency. Advanced view adds columns 1 to 6,
                ' then 8 as currency, then 9.
                itmgetamount.SubItems.Add(r(0).ToString)


                If mainload.advancedview = False Then
                    itmgetamount.SubItems.Add(FormatCurrency(CType(r(9 - 1), Object).ToString))
                Else
                    itmgetamount.SubItems.Add(FormatCurrency(CType(r(1), Object).ToString))
                    itmgetamount.SubItems.Add(CType(r(2), Object).ToString)
                    itmgetamount.SubItems.Add(CType(r(3), Object).ToString)
                    itmgetamount.SubItems.Add(CType(r(4), Object).ToString)
                    itmgetamount.SubItems.Add(CType(r(5), Object).ToString)
                    itmgetamount.SubItems.Add(CStr(CDate(CType(r(6), Object).ToString)))
                    itmgetamount.SubItems.Add(FormatCurrency(CType(r(8), Object).ToString))
                    itmgetamount.SubItems.Add(CType(r(9), Object).ToString)
                End If
                ' Column 12 of the row is kept as text in the item's Tag.
                itmgetamount.Tag = CType(r(12), Object).ToString
                ' newrow switches between 1 and 2 on each item, so rows take turns between White
                ' and WhiteSmoke backgrounds.
                If newrow = 1 Then
                    newrow = 2
                    itmgetamount.BackColor = colorone
                Else
                    newrow = 1
                    itmgetamount.BackColor = colortwo
                End If
                Select Case currentshowing
                    Case showing.billgrid
                        itmgetamount.ImageIndex = 0
                    Case showing.incomegrid
                        itmgetamount.ImageIndex = 1
                End Select
                lvincbils.Items.Add(itmgetamount)
            Next
        Catch ex As Exception
        End Try
        ' fill is True only while items are being added, and goes back to False before the column
        ' widths and status bar are updated.
        fill = False
        Select Case currentshowing
            Case showing.billgrid
                updatebillcolums()
            Case showing.incomegrid
                updateincomecolums()
        End Select
        lvincbils.EndUpdate()
        lvincbils.BringToFront()
        lvincbils.ResumeLayout()
        updatestatusbar()
    End Sub
#End Region

#Region "Shopping tab"
    ''' <summary>
    ''' Refills lvdisplay from the shopping binding source after applying shoppingsortcolumn as its
    ''' sort, so the list follows the chosen order.
    ''' </summary>
    Public Sub sortbought()
        lvdisplay.BeginUpdate()
        lvdisplay.Items.Clear()
        ShoppingBindingSource.Sort = shoppingsortcolumn
        lvdisplay.BeginUpdate()
        fill = True
        Dim colorone As Color = Color.White
        Dim colortwo As Color = Color.WhiteSmoke
        Dim r As DataRowView
        Dim newrow As Integer = 1
        shopcheckedcount = 0
        Try
            For Each r In ShoppingBindingSource
                If mainload.registered = False Then
                    If lvdisplay.Items.Count > 2 Then
                        Exit For
                    End If
                End If
                Dim itmgetamount As New ListViewItem

                ' Column 0 holds the bought flag as text. Its conversion sets the check box, and
                ' bought items are drawn in light gray.
                itmgetamount.Checked = CType(r(0 - 0), Object).ToString
                If itmgetamount.Checked Then
                    itmgetamount.ForeColor = Color.LightGray
                Else
                    itmgetamount.ForeColor = Color.Black
                End If
                ' Columns 1 and 2 come first. Advanced view then adds 7 as currency, then 3, 4 and
                ' 6, then 5 as currency, then 8. Basic view adds only column 7 as currency, which
                ' matches the four columns set up in setupshoppingstyles.
                itmgetamount.SubItems.Add(CType(r(1 - 0), Object).ToString)
                itmgetamount.SubItems.Add(CType(r(2 - 0), Object).ToString)
                If mainload.advancedview Then
                    itmgetamount.SubItems.Add(FormatCurrency(CType(r(7 - 0), Object).ToString))
                    itmgetamount.SubItems.Add(CType(r(3 - 0), Object).ToString)
                    itmgetamount.SubItems.Add(CType(r(4 - 0), Object).ToString)
                    itmgetamount.SubItems.Add(CType(r(6 - 0), Object).ToString)
                    itmgetamount.SubItems.Add(FormatCurrency(CType(r(5 - 0), Object).ToString))
                    itmgetamount.SubItems.Add(CType(r(8 - 0), Object).ToString)
                Else
                    itmgetamount.SubItems.Add(FormatCurrency(CType(r(7 - 0), Object).ToString))
                End If
                itmgetamount.Tag = CType(r(10 - 0), Object).ToString
                itmgetamount.ImageIndex = 2
                If newrow = 1 Then
                    newrow = 2
                    itmgetamount.BackColor = colorone
                Else
                    newrow = 1
                    itmgetamount.BackColor = colortwo
                End If

                lvdisplay.Items.Add(itmgetamount)

            Next
        Catch ex As Exception
        End Try
        fill = False
        lvdisplay.EndUpdate()
        updateshoppingcolums()
        updatestatusbar()
    End Sub

#End Region


    ''' <summary>
    ''' Returns whether the given menu item is checked.
    ''' </summary>
    Public Function checkcolvisible(ByVal mnu As System.Windows.Forms.MenuItem) As Boolean
        If mnu.Checked Then Return True
        Return False
    End Function
#Region "LIstview styles"

    ''' <summary>
    ''' Rebuilds the columns of lvincbils for the current view mode. The icon column is 22 pixels
    ''' scaled by vgaint.
    ''' </summary>
    Public Sub setupmoneystyles()
        lvincbils.BeginUpdate()
        itmicon.Width = 22 * vgaint
        lvincbils.Columns.Clear()


        lvincbils.Columns.Add(itmicon)
        lvincbils.Columns.Add(itmname)
        Try


            If mainload.advancedview Then
                lvincbils.Columns.Add(itmamt)
                lvincbils.Columns.Add(itmaccount)
                lvincbils.Columns.Add(itmmethod)
                lvincbils.Columns.Add(itmpattern)
                lvincbils.Columns.Add(itmcategory)
                lvincbils.Columns.Add(itmstartdate)


                lvincbils.Columns.Add(itmamount)
                lvincbils.Columns.Add(itmnotes)
                setadvancedview()
            Else
                lvincbils.Columns.Add(itmamount)
                setbasicview()


                itmname.Width = lvincbils.Width - (itmicon.Width + itmamount.Width)
            End If
        Catch ex As Exception
        End Try
        lvincbils.EndUpdate()
    End Sub
    ''' <summary>
    ''' Rebuilds the shopping columns. The bought column is 42 pixels scaled by vgaint and always
    ''' comes first, ahead of item, quantity and total cost.
    ''' </summary>
    Public Sub setupshoppingstyles()
        lvdisplay.BeginUpdate()
        cmbought.Width = 42 * vgaint
        lvdisplay.Columns.Clear()
        Try
            If mainload.advancedview Then
                lvdisplay.Columns.Add(cmbought)
                lvdisplay.Columns.Add(cmitm)
                lvdisplay.Columns.Add(cmquantity)
                lvdisplay.Columns.Add(cmtotalcost)
                lvdisplay.Columns.Add(cmstore)
                lvdisplay.Columns.Add(cmcategory)

                lvdisplay.Columns.Add(cmitemfor)
                lvdisplay.Columns.Add(cmcost)
                lvdisplay.Columns.Add(cmnotes)
                setadvancedview()
            Else
                lvdisplay.Columns.Add(cmbought)
                lvdisplay.Columns.Add(cmitm)
                lvdisplay.Columns.Add(cmquantity)
                lvdisplay.Columns.Add(cmtotalcost)
                setbasicview()
                ' In basic view the item column takes the width that the bought, total cost and
                ' quantity columns leave.
                cmitm.Width = lvdisplay.Width - (cmbought.Width + cmtotalcost.Width + cmquantity.Width)
            End If
        Catch ex As Exception
        End Try
        lvdisplay.EndUpdate()
    End Sub
    ''' <summary>
    ''' Resizes the name column in basic view. Each row is treated as 20 units high plus 2 extra,
    ''' compared with the list height divided by vgaint. For example, 10 rows give 202, so a list
    ''' 300 units high fits them and only 3 pixels are held back. More rows hold back 16*vgaint
    ''' instead.
    ''' </summary>
    Public Sub updatebillcolums()
        If mainload.advancedview = False Then

            setbasicview()
            If (BillsBindingSource.List.Count * 20) + 2 < lvincbils.Height / vgaint Then
                itmname.Width = lvincbils.Width - (itmicon.Width + itmamount.Width) - 3
            Else
                itmname.Width = lvincbils.Width - (itmicon.Width + itmamount.Width) - 16 * vgaint
            End If
        Else
            setadvancedview()
        End If
    End Sub
    ''' <summary>
    ''' Same width rule as updatebillcolums, counted on the income rows.
    ''' </summary>
    Public Sub updateincomecolums()
        If mainload.advancedview = False Then
            If (IncomeBindingSource.List.Count * 20) + 2 < lvincbils.Height / vgaint Then
                itmname.Width = lvincbils.Width - (itmicon.Width + itmamount.Width) - 3
            Else
                itmname.Width = lvincbils.Width - (itmicon.Width + itmamount.Width) - 16 * vgaint
            End If
        Else
            setbasicview()
            setadvancedview()

        End If
    End Sub
    ''' <summary>
    ''' Same width rule for the shopping item column, holding back 6 pixels when the rows fit and
    ''' 16*vgaint when they do not.
    ''' </summary>
    Public Sub updateshoppingcolums()
        If mainload.advancedview = False Then
            setbasicview()
            If (ShoppingBindingSource.List.Count * 20) + 2 < lvdisplay.Height / vgaint Then
                cmitm.Width = lvdisplay.Width - (cmbought.Width + cmtotalcost.Width + cmquantity.Width) - 6
            Else
                cmitm.Width = lvdisplay.Width - (cmbought.Width + cmtotalcost.Width + cmquantity.Width) - 16 * vgaint

            End If
        Else
            setadvancedview()
        End If
    End Sub
#End Region
    ''' <summary>
    ''' Looks for a file with the profile's own file name inside a newdata folder under the
    ''' application path. If one is there, it overwrites the profile, the data is reloaded, and the
    ''' dropped file is deleted so the next timer tick does not load it again. Any exception ends
    ''' the check without a message.
    ''' </summary>
    Public Sub checkupdated()
        Try

            Dim filein As New System.IO.FileInfo(profiletoload)
            Dim fl As String = filein.Name.Replace(filein.Extension, "")
            Dim fh As New FileInfo(GetAppPath() & fl)
            If Directory.Exists(GetAppPath() & "newdata") Then
                Dim fin As New System.IO.FileInfo(profiletoload)
                Dim fn As String = fin.Name

                If File.Exists(GetAppPath() & "newdata\" & fn) Then
                    File.Copy(GetAppPath() & "newdata\" & fn, profiletoload, True)
                    ' The reload comes before the delete, so a failed reload leaves the dropped
                    ' file in place and it is tried again on the next check.
                    loaddata()
                    File.Delete(GetAppPath() & "newdata\" & fn)
                    Try
                        ' The open panel is closed and cleared, so the reloaded data is not edited
                        ' through a panel built from the old rows.
                        If activepanel Is Nothing Then Else activepanel.Close()
                    Catch ex As Exception
                    End Try
                    activepanel = Nothing
                    updateoverview()

                    Me.Refresh()
                    MsgBox("Data Updated")
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Clears the three view menus before checking the given one, so only one view menu is checked
    ''' at a time.
    ''' </summary>
    Public Sub addcheck(ByVal mn As System.Windows.Forms.MenuItem)
        removechecks()
        mn.Checked = True
    End Sub
    ''' <summary>
    ''' Removes duplicate entries from the list in place. The result is sorted, because the original
    ''' order is not kept. For example, {"b","a","b"} becomes {"a","b"} after sorting and removing
    ''' the second "b".
    ''' </summary>
    Public Sub removecomboduplicates(ByVal cbox As ArrayList)
        Dim t As String
        Dim i As ArrayList
        ' sort it to get the duplicate entries at the bottom of the arryList
        i = New ArrayList(cbox)
        i.Sort()
        ' now delete last entry (because it is the same as the entry before it) _
        '     i.e. go through arrayList from last to first entry
        Dim iLimit As Integer = i.Count
        Dim x As Integer
        ' use reverse loop as it works even after deleting last entries
        For x = iLimit - 1 To 1 Step -1
            If i(x).ToString = i(x - 1).ToString Then
                i.RemoveAt(x)
            End If
        Next

        ' show it again
        cbox.Clear()
        Dim tsx As String = ""
        For Each t In i
            cbox.Add(t)
        Next
    End Sub
#Region "Filtering"
    Public Sub removechecks()
        mnbills.Checked = False
        mnincome.Checked = False
        mnshopping.Checked = False
    End Sub
#End Region
    ''' <summary>
    ''' Redraws whichever of the three grids currentshowing names. Any other value does nothing.
    ''' </summary>
    Public Sub Updatecurrentview()
        Select Case currentshowing
            Case showing.billgrid
                showbillsgrid(True)
            Case showing.incomegrid
                showincomegrid(True)
            Case showing.shoppinggrid
                showshoppinggrid(True)
        End Select
    End Sub
    ''' <summary>
    ''' Each tick polls for replacement data through checkupdated.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        checkupdated()
    End Sub


    ''' <summary>
    ''' Splits a repeat pattern on ":" and returns its parts in order.
    ''' </summary>
    Public Function getpatternstring(ByVal strtosplit As String) As String()
        Dim str As String = strtosplit
        Dim ch(0) As Char
        ch(0) = ":"
        Return str.Split(ch)

    End Function
    ''' <summary>
    ''' Turns an amount repeated by the pattern in advancedstring into a monthly figure. Part 0 is
    ''' the interval, part 1 is compared with repeattype, and for days part 2 is a flag. A pattern
    ''' matching none of the four types returns 0.
    ''' </summary>
    Public Function getmonthlyamount(ByVal freq As String, ByVal amount As Decimal, ByVal advancedstring As String) As Decimal
        Dim stpattern As Object() = getpatternstring(advancedstring)
        If stpattern(1) = repeattype.days Then
            ' Days count 365 a year, or 260 when the flag is true. The interval is stored as an
            ' Integer, so the number of repeats is rounded. For example, every 7 days gives 365/7
            ' = 52.14, stored as 52, and 10.00 a time gives 520 a year, or about 43.33 a month.
            Dim dayinloop As Integer = 365
            If stpattern(2) = True Then
                dayinloop = 260
            End If
            Dim repeatinterval As Integer = dayinloop / stpattern(0)

            Dim repeatamount As Decimal = amount * repeatinterval
            Return (repeatamount) / 12
        ElseIf stpattern(1) = repeattype.weeks Then
            Dim weekinloop As Integer = 52
            ' For example, 100 every 2 weeks gives 52/2 = 26 repeats, 2600 a year, and 216.67 a
            ' month.
            Dim repeatinterval As Integer = weekinloop / stpattern(0)
            Dim repeatamount As Decimal = amount * repeatinterval
            Return (repeatamount) / 12
        ElseIf stpattern(1) = repeattype.months Then
            Dim monthinloop As Integer = 12
            ' For months and years the interval is a Decimal, so nothing is rounded. For example,
            ' every 5 months gives 12/5 = 2.4 repeats, and 50 a time gives 120 a year, or 10 a
            ' month.
            Dim repeatinterval As Decimal = monthinloop / stpattern(0)

            Dim repeatamount As Decimal = amount * repeatinterval
            Return (repeatamount) / 12
        ElseIf stpattern(1) = repeattype.years Then
            Dim yearsinloop As Integer = 1
            Dim repeatinterval As Decimal = yearsinloop / stpattern(0)
            Dim repeatamount As Decimal = amount * repeatinterval
            Return (repeatamount) / 12
        End If


    End Function
    ''' <summary>
    ''' Returns the expense total at index 0 and the income total at index 1 for the day, week, month
    ''' or year holding dt: each item's amount times the number of its due dates in that period, from
    ''' getmonthpaydates. Like the calendar, an unregistered copy counts the first three rows only.
    ''' </summary>
    Public Function getday(ByVal dt As Date, ByVal period As lnth) As ArrayList
        ' The day case, and any other value, leaves first and last both on dt's date.
        Dim first As Date = dt.Date
        Dim last As Date = dt.Date
        Select Case period
            Case lnth.week
                ' Moves back to the culture's first day of the week. For example, with Sunday
                ' first, a Wednesday (3) moves back (7+3-0) mod 7 = 3 days. With Monday first, a
                ' Sunday (0) moves back (7+0-1) mod 7 = 6 days.
                first = dt.Date.AddDays(-((7 + dt.DayOfWeek - Globalization.CultureInfo.CurrentCulture.DateTimeFormat.FirstDayOfWeek) Mod 7))
                last = first.AddDays(6)
            Case lnth.month
                first = New Date(dt.Year, dt.Month, 1)
                last = first.AddMonths(1).AddDays(-1)
            Case lnth.year
                first = New Date(dt.Year, 1, 1)
                last = New Date(dt.Year, 12, 31)
        End Select
        Dim totals As New ArrayList
        totals.Add(getperiodtotal(False, Ds.Tables("Bills"), first, last))
        totals.Add(getperiodtotal(True, Ds.Tables("Income"), first, last))
        Return totals
    End Function

    ''' <summary>
    ''' Walks each row month by month, from the first month of the range to the month holding last,
    ''' and adds the row's "Amount" once for every due date that falls between first and last
    ''' inclusive. The range is checked because a week or day covers only part of a month.
    ''' </summary>
    Private Function getperiodtotal(ByVal income As Boolean, ByVal table As DataTable, ByVal first As Date, ByVal last As Date) As Decimal
        Dim total As Decimal = 0
        For i As Integer = 0 To table.Rows.Count - 1
            ' An unregistered copy stops at index 3, so only rows 0 to 2 are counted.
            If mainload.registered = False AndAlso i = 3 Then Exit For
            Dim row As DataRow = table.Rows(i)
            Dim monthdate As New Date(first.Year, first.Month, 1)
            Do While monthdate <= last
                Dim dates As ArrayList = getmonthpaydates(income, row("ID"), monthdate)
                If dates IsNot Nothing Then
                    For Each d As Date In dates
                        If d.Date >= first AndAlso d.Date <= last Then total += CDec(row("Amount"))
                    Next
                End If
                monthdate = monthdate.AddMonths(1)
            Loop
        Next
        Return total
    End Function

    ''' <summary>
    ''' Stores the expense and income totals for the current month as currency strings in the shared
    ''' fields.
    ''' </summary>
    Public Sub getnowmonthtotals()
        Dim cv As New ArrayList
        cv = getday(Now, lnth.month)
        Dim smonamt As String = FormatCurrency(cv(0))
        nowmonthexpenses = smonamt
        Dim smonincome As String = FormatCurrency(cv(1))
        nowmonthincome = smonincome
    End Sub

    ''' <summary>
    ''' Stores the current year's expense and income totals as currency strings.
    ''' </summary>
    Public Sub getnowyeartotals()
        Dim cv As New ArrayList
        cv = getday(Now, lnth.year)
        Dim smonamt As String = FormatCurrency(cv(0))
        nowyearexpenses = smonamt
        Dim smonincome As String = FormatCurrency(cv(1))
        nowyearincome = smonincome

    End Sub
    ''' <summary>
    ''' Stores the current week's expense and income totals, with the week starting on the culture's
    ''' first day.
    ''' </summary>
    Public Sub getnowweektotals()
        Dim cv As New ArrayList
        cv = getday(Now, lnth.week)
        Dim smonamt As String = FormatCurrency(cv(0))
        nowweekexpenses = smonamt
        Dim smonincome As String = FormatCurrency(cv(1))
        nowweekincome = smonincome

    End Sub
    ''' <summary>
    ''' Stores today's totals. getday leaves first and last on today's date for lnth.day.
    ''' </summary>
    Public Sub getnowdaytotals()
        Dim cv As New ArrayList
        cv = getday(Now, lnth.day)
        Dim smonamt As String = FormatCurrency(cv(0))
        nowdayexpenses = smonamt
        Dim smonincome As String = FormatCurrency(cv(1))
        nowdayincome = smonincome

    End Sub
End Class
