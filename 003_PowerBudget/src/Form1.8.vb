' Part of the main form, covering five jobs: reading and writing program settings under a registry
' key in the local machine hive, laying out controls when the form is resized, painting the header
' and a separator, and listing the dates in a given month on which a bill or income falls under
' its stored recurrence pattern. It also handles the list views for shopping, bills and income:
' sorting on header clicks, tracking the bought state and keeping the status bar totals current.
' The shared field currentshowing selects the view, and painting, arrow-key navigation, sorting
' and the status bar all branch on it. getdpi sets vga, which rereshcontrols reads to size the
' header and icons.
Imports Microsoft.Win32

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Display Declarations"


#End Region

#Region "Data Declarations"
#End Region

#Region "Show Function calls"

#End Region

#Region "Other Declarations"
    'Form Setup Declarations

#End Region

#Region "Controls"
#End Region

    ''' <summary>
    ''' Reads the stored settings into form fields, each value under a short fixed name in the same
    ''' key that savesettings writes.
    ''' </summary>
    Public Sub loadsettings()
        ' CreateSubKey opens the key when it exists and creates it otherwise, so on a first run
        ' the key is empty and the reads below fall back to their defaults.
        Dim regkey As RegistryKey = Registry.LocalMachine.CreateSubKey("Software\Minedex Power Budget")

        ' Each read passes the field's current value as the default, so a missing value leaves
        ' that field as it was rather than clearing it.
        defaultworkdaysonly = CType(regkey.GetValue("DWD", defaultworkdaysonly), Boolean)
        defaultdelete = CType(regkey.GetValue("DDELETE", defaultdelete), Boolean)
        startprofile = CType(regkey.GetValue("SP", startprofile), String)
        advancedview = CType(regkey.GetValue("ADV", advancedview), Boolean)
        registername = CType(regkey.GetValue("RN", registername), String)
        registerkey = CType(regkey.GetValue("RK", registerkey), String)

        regkey.Flush()
        regkey.Close()

    End Sub

    ''' <summary>
    ''' Writes the application path, a zero lastSync value, a fixed lastow string and, when set, the
    ''' last modification date of the loaded profile, keyed by the profile's file name.
    ''' </summary>
    Public Sub savesettings()
        Dim fi As New System.IO.FileInfo(profiletoload)
        ' For a profile path ending in home.xml, Name is "home.xml" and Extension is ".xml", so
        ' fi_nx becomes "home" and the date is stored as "modified_home".
        Dim fi_nx As String = fi.Name 'fi_nx no exetension
        ' Replace removes every occurrence of the extension text, not just the trailing one:
        ' "a.xml.xml" becomes "a".
        fi_nx = fi_nx.Replace(fi.Extension, "")

        Dim regkey As RegistryKey = Registry.LocalMachine.CreateSubKey("Software\Minedex Power Budget")
        regkey.SetValue("Path", GetAppPath)
        regkey.SetValue("lastSync", 0)
        ' A Date compared with Nothing is compared with the default Date value, so the
        ' modification date is written only once some code has set it.
        If datemodified <> Nothing Then
            regkey.SetValue("modified_" + fi_nx, datemodified)
        End If

        regkey.SetValue("lastow", "Pocket PC")

        regkey.Close()
        ' Reset after writing, so a later save with no new change does not store the date again.
        datemodified = Nothing

    End Sub


    ''' <summary>
    ''' Treats a form taller than 320 pixels as a high-resolution screen. It only ever sets vga to
    ''' True, so it has to run before rereshcontrols for the larger sizes to take effect.
    ''' </summary>
    Public Sub getdpi()
        If Me.Height > 320 Then vga = True
    End Sub
    ''' <summary>
    ''' Draws the title of the current grid in white at a fixed offset, using the font of lbinc. The
    ''' overview and any other mode get no title.
    ''' </summary>
    Private Sub PictureBox1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pbheaderr.Paint
        Dim g As Graphics = e.Graphics

        Using whitebrush As New SolidBrush(Color.White)
            Select Case currentshowing
                Case showing.billgrid
                    g.DrawString("Expenses", lbinc.Font, whitebrush, 4, 5)
                Case showing.incomegrid
                    g.DrawString("Income", lbinc.Font, whitebrush, 4, 5)
                Case showing.shoppinggrid
                    g.DrawString("Shopping", lbinc.Font, whitebrush, 4, 5)
            End Select
        End Using

    End Sub

    '////////////////////////////////////Resizing Procedures

    Public Sub rereshcontrols()
        ' Lays out the form for its current size: header height and icon size come from vga, the
        ' list views fill the space between Panel1 and the status bar, and the current view's
        ' contents are rebuilt.
        Panel1.Width = Me.Width

        If vga = True Then

            ' The larger icons go with the doubled header height set just below.
            ImageList1.ImageSize = New Size(32, 34)

        End If
        If vga = True Then
            Panel1.Height = 50
            ' A square form counts as landscape, because the test is height less than or equal to
            ' width.
            If Me.Height <= Me.Width Then
                landscape = True
            Else
                landscape = False
            End If

        Else
            Panel1.Height = 25
            If Me.Height <= Me.Width Then
                landscape = True
            Else
                landscape = False
            End If

        End If

        pncenter.Height = Me.Height
        ' Centres pncenter horizontally, taking its width as 240 times vgaint. For example, a
        ' 320-pixel-wide form with vgaint 1 gives x = (320 - 240) / 2 = 40.
        pncenter.Location = New Point((Me.Width - (240 * vgaint)) / 2, 0)


        'Resize lvdisplay reset headers etc.
        lvdisplay.Top = Panel1.Bottom
        lvincbils.Top = Panel1.Bottom

        ' The close button is pinned 2 pixels from the right edge, and the filter combo box sits 4
        ' pixels to its left, so the order of these two lines matters.
        pbfilterclose.Location = New Point(Me.Width - pbfilterclose.Width - 2, pbfilterclose.Location.Y)
        cbofilterstring.Location = New Point(pbfilterclose.Left - 4 - cbofilterstring.Width, cbofilterstring.Location.Y)

        ' Both list views get the same size, the form's height minus the status bar and the
        ' header, because only one of them is shown at a time.
        lvincbils.Size = New Size(Me.Width, Me.Height - (sb1.Height + Panel1.Height))
        lvdisplay.Size = New Size(Me.Width, Me.Height - (sb1.Height + Panel1.Height))

        If currentshowing = showing.overview Then
            updateoverview()
        End If

        ' Column layouts depend on the new width, so the visible grid rebuilds its columns after
        ' every resize.
        If currentshowing = showing.billgrid Then
            updatebillcolums()
        ElseIf currentshowing = showing.incomegrid Then
            updateincomecolums()
        ElseIf currentshowing = showing.shoppinggrid Then
            updateshoppingcolums()
        End If
    End Sub
#Region "Other"
    ''' <summary>
    ''' Draws a black rule along the bottom of lbinc, from its left edge to the right edge of lbexp,
    ''' as a separator under the two labels.
    ''' </summary>
    Private Sub pncenter_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pncenter.Paint
        Dim g As Graphics = e.Graphics

        Using blackpen As New System.Drawing.Pen(Color.Black)
            g.DrawLine(blackpen, lbinc.Left, lbinc.Bottom, lbexp.Right, lbinc.Bottom)
        End Using

    End Sub
#End Region

    ''' <summary>
    ''' Every resize, including orientation changes, goes through the same layout routine.
    ''' </summary>
    Private Sub Form1_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        rereshcontrols()
    End Sub

#Region "Functions"

    ''' <summary>
    ''' Returns the dates in the month of mdate on which the income or bill with the given ID falls.
    ''' It reads the start date and pattern from the row, splits the pattern with getpatternstring
    ''' and steps forward from the start date: field 0 gives the step count, field 1 the unit (0
    ''' day, 1 week, 2 month, 3 year) and field 2, when it equals "TRUE", turns on workday handling.
    ''' </summary>
    Public Function getmonthpaydates(ByVal income As Boolean, _
                                  ByVal id As Integer, ByVal mdate As Date) As ArrayList
        Try

            Dim rtnArray As New ArrayList
            Dim pattern As String = ""
            Dim sdate As Date

            If income = True Then

                Dim incomedt As System.Data.DataTable
                incomedt = Ds.Tables("Income")

                Dim incomedr As System.Data.DataRow
                ' Linear scan; the first row whose ID matches supplies the start date and pattern,
                ' and the loop stops there.
                For Each incomedr In incomedt.Rows
                    If incomedr("ID") = id Then
                        sdate = CType(incomedr("Start Date"), Date)
                        pattern = CType(incomedr("advancedpattern"), String)
                        Exit For

                    End If
                Next
            Else
                Dim billdt As System.Data.DataTable
                billdt = Ds.Tables("Bills")

                Dim billdr As System.Data.DataRow
                For Each billdr In billdt.Rows
                    If billdr("ID") = id Then
                        sdate = CType(billdr("Start Date"), Date)
                        pattern = CType(billdr("advancedpattern"), String)
                        Exit For

                    End If
                Next

            End If

            ' checkdate, built from this value, is the last day of the requested month at midnight
            ' and is the point where every stepping loop stops.
            Dim lastday As Integer = lastdayofmonth(mdate)

            Dim patternString() As String = getpatternstring(pattern)
            Select Case patternString(1)
                Case 0 'Day Day / Span / WorkDaysOnly
                    Dim counter As Integer = 0
                    Dim vdate As Date = sdate.Date

                    Dim tempdate As Date = sdate
                    Dim checkdate As Date = New Date(mdate.Year, mdate.Month, lastday)

                    ' Dates before the requested month are stepped over but not collected. Only
                    ' those whose year and month match mdate are added.
                    If sdate <= checkdate Then
                        Do Until tempdate > checkdate
                            If tempdate.Year = mdate.Year AndAlso tempdate.Month = mdate.Month Then
                                If UCase(patternString(2)) = "TRUE" Then

                                    ' DayOfWeek runs from Sunday = 0 to Saturday = 6, so this
                                    ' accepts Monday to Friday. For daily patterns a weekend date
                                    ' is dropped rather than moved.
                                    If tempdate.DayOfWeek > 0 AndAlso tempdate.DayOfWeek <= 5 Then
                                        rtnArray.Add(tempdate)
                                    End If
                                Else
                                    rtnArray.Add(tempdate)
                                End If
                            End If
                            ' For example, with a start of 1 March and a step of 3, the dates are
                            ' 1, 4, 7 March and so on until one passes the month's last day.
                            tempdate = tempdate.AddDays(patternString(0))
                        Loop
                    End If


                Case 1 'Day Week / Span / WorkDaysOnly
                    Dim counter As Integer = 0
                    Dim vdate As Date = sdate.Date

                    Dim tempdate As Date = sdate
                    Dim dayname As Integer = sdate.DayOfWeek

                    Dim checkdate As Date = New Date(mdate.Year, mdate.Month, lastday)
                    If sdate <= checkdate Then
                        Do Until tempdate > checkdate
                            If tempdate.Year = mdate.Year AndAlso tempdate.Month = mdate.Month AndAlso tempdate.DayOfWeek = dayname Then
                                rtnArray.Add(tempdate)
                            End If
                            ' Steps the step count times 7 days, so every date keeps the weekday
                            ' of the start date. Weekly patterns add no workday adjustment.
                            tempdate = tempdate.AddDays(patternString(0) * 7)
                        Loop
                    End If

                Case 2 'Day Month / Span / WorkDaysOnly
                    Dim counter As Integer = 0
                    Dim vdate As Date = sdate.Date

                    Dim tempdate As Date = sdate

                    Dim tempdate2 As Date = sdate

                    Dim multiplier As Integer = 1

                    Dim checkdate As Date = New Date(mdate.Year, mdate.Month, lastday)

                    ' The stepping loop runs when the start date is in an earlier year or its
                    ' month number is not later than the requested one. Otherwise only the
                    ' single-month branch below is tried.
                    If sdate.Year < mdate.Year OrElse sdate.Month <= mdate.Month Then
                        Do Until tempdate > checkdate
                            If tempdate.Year = mdate.Year AndAlso tempdate.Month = mdate.Month Then

                                If UCase(patternString(2)) = "TRUE" Then
                                    If tempdate.DayOfWeek > 0 AndAlso tempdate.DayOfWeek <= 5 Then
                                        rtnArray.Add(tempdate)
                                    Else
                                        Dim adjdate As New Date

                                        ' A weekend date on the 1st or 2nd moves forward to
                                        ' Monday, keeping the payment inside the month: Saturday
                                        ' the 1st becomes Monday the 3rd and Sunday the 2nd
                                        ' becomes Monday the 3rd.
                                        If tempdate.Day = 1 AndAlso tempdate.DayOfWeek = DayOfWeek.Sunday Then
                                            adjdate = tempdate.AddDays(1)
                                            rtnArray.Add(adjdate)
                                        ElseIf tempdate.Day = 1 AndAlso tempdate.DayOfWeek = DayOfWeek.Saturday Then
                                            adjdate = tempdate.AddDays(2)
                                            rtnArray.Add(adjdate)
                                        ElseIf tempdate.Day = 2 AndAlso tempdate.DayOfWeek = DayOfWeek.Sunday Then
                                            adjdate = tempdate.AddDays(1)
                                            rtnArray.Add(adjdate)
                                        ElseIf tempdate.Day = 2 AndAlso tempdate.DayOfWeek = DayOfWeek.Saturday Then
                                            adjdate = tempdate.AddDays(2)
                                            rtnArray.Add(adjdate)
                                        Else
                                            ' Any later weekend date moves back to the preceding
                                            ' Friday: Saturday the 15th becomes Friday the 14th
                                            ' and Sunday the 16th also becomes Friday the 14th.
                                            Select Case tempdate.DayOfWeek
                                                Case DayOfWeek.Sunday
                                                    adjdate = tempdate.AddDays(-2)
                                                Case DayOfWeek.Saturday
                                                    adjdate = tempdate.AddDays(-1)
                                            End Select
                                            rtnArray.Add(adjdate)
                                        End If
                                    End If
                                Else
                                    rtnArray.Add(tempdate)
                                End If
                            End If
                            ' Each date is computed from the original start date rather than the
                            ' previous date, so a shortened month does not drag later dates down.
                            ' A start of 31 January with a step of 1 gives 28 or 29 February and
                            ' then 31 March, not 28 March.
                            tempdate = tempdate2.AddMonths(patternString(0) * multiplier)
                            multiplier = multiplier + 1
                        Loop
                    Else
                        ' Covers only the start date itself when it lies in the requested month,
                        ' moving it to the previous Friday if it falls on a weekend.
                        If sdate.Month = mdate.Month Then
                            If UCase(patternString(2)) = "TRUE" Then
                                If tempdate.DayOfWeek > 0 AndAlso tempdate.DayOfWeek <= 5 Then
                                    rtnArray.Add(tempdate)
                                Else
                                    Dim adjdate As New Date

                                    Select Case sdate.DayOfWeek
                                        Case DayOfWeek.Sunday
                                            Dim t As TimeSpan = New TimeSpan(2, 0, 0, 0)
                                            adjdate = sdate.Subtract(t)
                                        Case DayOfWeek.Saturday
                                            Dim t As TimeSpan = New TimeSpan(1, 0, 0, 0)
                                            adjdate = sdate.Subtract(t)
                                    End Select
                                    rtnArray.Add(adjdate)
                                End If
                            Else
                                rtnArray.Add(tempdate)
                            End If

                        End If
                    End If


                Case 3 'Day Year / Span / WorkDaysOnly
                    Dim counter As Integer = 0
                    Dim vdate As Date = sdate.Date

                    Dim tempdate As Date = sdate
                    Dim checkdate As Date = New Date(mdate.Year, mdate.Month, lastday)

                    ' The loop condition compares the start date with mdate itself, not with the
                    ' month's last day. A later start date goes to the single-occurrence branch
                    ' below.
                    If sdate <= mdate Then
                        Do Until tempdate > checkdate
                            If tempdate.Year = mdate.Year AndAlso tempdate.Month = mdate.Month Then

                                If UCase(patternString(2)) = "TRUE" Then
                                    If tempdate.DayOfWeek > 0 AndAlso tempdate.DayOfWeek <= 5 Then
                                        rtnArray.Add(tempdate)
                                    Else
                                        Dim adjdate As Date
                                        ' For yearly patterns a weekend date moves back to Friday,
                                        ' unless that leaves the month; then it moves on to Monday.
                                        Select Case tempdate.DayOfWeek
                                            Case DayOfWeek.Sunday
                                                Dim t As TimeSpan = New TimeSpan(2, 0, 0, 0)
                                                adjdate = tempdate.Subtract(t)
                                            Case DayOfWeek.Saturday
                                                Dim t As TimeSpan = New TimeSpan(1, 0, 0, 0)
                                                adjdate = tempdate.Subtract(t)
                                        End Select
                                        ' For example, Sunday 1 March moves back two days to
                                        ' Friday 27 February, which leaves the month, so it is set
                                        ' to Monday 2 March instead.
                                        If adjdate.Month <> tempdate.Month Then adjdate = tempdate.AddDays(If(tempdate.DayOfWeek = DayOfWeek.Sunday, 1, 2))
                                        rtnArray.Add(adjdate)
                                    End If
                                Else
                                    rtnArray.Add(tempdate)
                                End If
                            End If
                            ' AddYears keeps the month and day and clamps 29 February to 28
                            ' February in non-leap years.
                            tempdate = tempdate.AddYears(patternString(0))
                        Loop
                    Else
                        ' When the loop is skipped, the start date is still reported if it falls
                        ' in the requested year and month, with the same weekend rule as above.
                        If sdate.Year = mdate.Year AndAlso sdate.Month = mdate.Month Then
                            If UCase(patternString(2)) = "TRUE" Then
                                If sdate.DayOfWeek > 0 AndAlso sdate.DayOfWeek <= 5 Then
                                    rtnArray.Add(tempdate)
                                Else
                                    Dim adjdate As Date
                                    Select Case sdate.DayOfWeek
                                        Case DayOfWeek.Sunday
                                            Dim t As TimeSpan = New TimeSpan(2, 0, 0, 0)
                                            adjdate = sdate.Subtract(t)
                                        Case DayOfWeek.Saturday
                                            Dim t As TimeSpan = New TimeSpan(1, 0, 0, 0)
                                            adjdate = sdate.Subtract(t)
                                    End Select
                                    If adjdate.Month <> sdate.Month Then adjdate = sdate.AddDays(If(sdate.DayOfWeek = DayOfWeek.Sunday, 1, 2))
                                    rtnArray.Add(adjdate)
                                End If
                            Else
                                rtnArray.Add(tempdate)
                            End If
                        End If
                    End If

            End Select
            Return rtnArray
        Catch e As Exception
            ' On any exception the user sees a message and the function ends without a Return, so
            ' the caller gets Nothing instead of a list.
            MsgBox("Error loading calendar days")
        End Try
    End Function

    ''' <summary>
    ''' Returns the number of days in the month of mdate, taking leap years into account: 29 for
    ''' February 2024, 28 for February 2023.
    ''' </summary>
    Public Function lastdayofmonth(ByVal mdate As Date) As Integer
        Return Date.DaysInMonth(mdate.Year, mdate.Month)
    End Function

#End Region

#Region "Navigation"
    ''' <summary>
    ''' The left and right arrow keys cycle through the three grids: Right goes bills, income,
    ''' shopping, then back to bills, and Left goes the other way. In the overview both keys are
    ''' accepted but change nothing.
    ''' </summary>
    Private Sub Form1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        'The Screen navigation buttons
        If e.KeyCode = Keys.Left Then
            If currentshowing = showing.billgrid OrElse _
                    currentshowing = showing.incomegrid OrElse _
                    currentshowing = showing.shoppinggrid OrElse _
                    currentshowing = showing.overview Then
                If currentshowing = showing.billgrid Then
                    showshoppinggrid(True)
                ElseIf currentshowing = showing.incomegrid Then
                    showbillsgrid(True)
                ElseIf currentshowing = showing.shoppinggrid Then
                    showincomegrid(True)
                End If
            End If
        End If
        If e.KeyCode = Keys.Right Then
            If currentshowing = showing.billgrid OrElse _
                    currentshowing = showing.incomegrid OrElse _
                    currentshowing = showing.shoppinggrid OrElse _
                    currentshowing = showing.overview Then
                If currentshowing = showing.billgrid Then
                    showincomegrid(True)
                ElseIf currentshowing = showing.incomegrid Then
                    showshoppinggrid(True)
                ElseIf currentshowing = showing.shoppinggrid Then
                    showbillsgrid(True)
                End If
            End If
        End If
    End Sub

#End Region

#Region "Menu - Items"


    ''' <summary>
    ''' Turns the active filter off, passing True to filteroff.
    ''' </summary>
    Private Sub mnfilteroff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnfilteroff.Click
        filteroff(True)
    End Sub
#End Region

#Region "Listview Shopping - Functions"

    ''' <summary>
    ''' Sorts the shopping binding source on the column whose header was clicked, mapping header
    ''' text to the data column name. "Cost" and "Price" both sort on Price.
    ''' </summary>
    Private Sub lvdisplay_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lvdisplay.ColumnClick
        ' Stays "Bought" if reading the header text throws, so the list is then sorted on the
        ' bought state.
        Dim column As String = "Bought"
        Try
            Dim clickedcol As String = Me.lvdisplay.Columns(e.Column).Text

            Select Case clickedcol

                Case "Item" : column = "Item"
                Case "Quan" : column = "Quantity"
                Case "Store" : column = "Store"
                Case "Price" : column = "Price"
                Case "Item For" : column = "ItemFor"
                Case "Total Cost" : column = "TotalCost"
                Case "Category" : column = "Category"
                Case "Cost" : column = "Price"
                Case "Notes" : column = "Notes"
                Case Else : Me.lvdisplay.EndUpdate() : Exit Sub
            End Select
        Catch ex As Exception

        End Try
        ' A repeat click on the same column switches to descending. A third click finds "X DESC",
        ' which does not equal "X", so the sort goes back to ascending.
        If Me.ShoppingBindingSource.Sort = column Then
            Me.ShoppingBindingSource.Sort = column & " DESC"
        Else
            Me.ShoppingBindingSource.Sort = column
        End If
        ' Remembered, with its direction, so the shopping view can be sorted again the same way later.
        Me.shoppingsortcolumn = Me.ShoppingBindingSource.Sort
        sortbought()

    End Sub

    ''' <summary>
    ''' Sorts the visible grid again with its stored order. Bills and income share sortmoneyview,
    ''' and shopping uses sortbought.
    ''' </summary>
    Public Sub resortcolumn()
        If currentshowing = showing.billgrid Then
            sortmoneyview()
        ElseIf currentshowing = showing.incomegrid Then
            sortmoneyview()
        ElseIf currentshowing = showing.shoppinggrid Then
            sortbought()
        End If

    End Sub

    ''' <summary>
    ''' Activating a shopping item opens it for editing.
    ''' </summary>
    Private Sub lvshop_ItemActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvdisplay.ItemActivate

        editshop()
    End Sub

    ''' <summary>
    ''' Counts the checked list items whose Tag matches an ID in the Shopping table. An item with no
    ''' matching row is not counted, and an item is counted once for each row that shares its ID.
    ''' </summary>
    Public Sub updateshoppingchecks()
        Dim dt As System.Data.DataTable
        dt = Ds.Tables("Shopping")
        shopcheckedcount = 0
        Dim row As System.Data.DataRow


        For Each item As ListViewItem In Me.lvdisplay.Items
            For Each row In dt.Rows
                If row("ID") = item.Tag Then
                    If item.Checked = True Then shopcheckedcount = shopcheckedcount + 1
                End If
            Next
        Next


    End Sub

    ''' <summary>
    ''' Mirrors a check-box change into the row's Bought value, dims bought items in light gray,
    ''' then refreshes the totals and saves.
    ''' </summary>
    Private Sub lvshop_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles lvdisplay.ItemCheck

        ' fill is the guard against code that sets check states while filling the list, so those
        ' changes are not written back as user edits.
        If fill = False Then

            ' Relies on each item's Tag holding the ID of a row in ShoppingBindingSource, because
            ' the position returned by Find is used directly as an index.
            Dim ID As Integer = CType(Me.lvdisplay.Items(e.Index).Tag, Integer)
            Dim index As Integer = Me.ShoppingBindingSource.Find("ID", ID)

            Dim dv As Data.DataRowView = CType(Me.ShoppingBindingSource(index), Data.DataRowView)

            ' CurrentValue is the state before the click, so an item that was checked is being
            ' unchecked and becomes not bought.
            If e.CurrentValue = CheckState.Checked Then

                Me.lvdisplay.Items(e.Index).ForeColor = System.Drawing.Color.Black
                dv("Bought") = False

            Else

                Me.lvdisplay.Items(e.Index).ForeColor = System.Drawing.Color.LightGray
                dv("Bought") = True

            End If
            ' EndEdit commits the change to the row before the status bar total is recomputed and
            ' the changes are saved.
            dv.EndEdit()
            updatestatusbar()
            Me.Refresh()
            savechanges()


        End If



    End Sub
    ''' <summary>
    ''' Shows a total for the current grid, summed in the binding source's current order and filter.
    ''' When registered is False, only the first three rows are used.
    ''' </summary>
    Public Sub updatestatusbar()

        Dim i As Integer = 0
        Select Case currentshowing
            Case showing.billgrid
                Dim totals As Decimal
                For Each drv As Data.DataRowView In Me.BillsBindingSource
                    ' i counts the rows visited, so the loop stops before the fourth row when
                    ' unregistered.
                    If registered = False AndAlso i = 3 Then Exit For
                    totals += drv("Monthly Amount")
                    i += 1
                Next
                Me.sb1.Text = "Monthly Total: " & FormatCurrency(totals)
            Case showing.incomegrid
                Dim totalinc As Decimal
                For Each drv As Data.DataRowView In Me.IncomeBindingSource
                    If registered = False AndAlso i = 3 Then Exit For
                    totalinc += drv("Monthly Amount")
                    i += 1
                Next
                Me.sb1.Text = "Monthly Total: " & FormatCurrency(totalinc)
            Case showing.shoppinggrid
                Dim totalcost As Decimal
                For Each drv As Data.DataRowView In Me.ShoppingBindingSource
                    ' Only rows not yet bought add to the total, but i still counts every row.
                    ' With rows bought, not, not, not, the unregistered total covers just the
                    ' second and third rows.
                    If drv("Bought") = False Then
                        If registered = False AndAlso i = 3 Then Exit For
                        totalcost += drv("TotalCost")
                    End If
                    i += 1
                Next
                Me.sb1.Text = "Total: " & FormatCurrency(totalcost)
            Case Else
                If registered = False Then
                    Me.sb1.Text = "Unregistered Version"
                Else
                    Me.sb1.Text = ""
                End If

        End Select


    End Sub

    Private Sub lvshop_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lvdisplay.KeyDown

    End Sub

    ''' <summary>
    ''' Moves the shopping binding source to the focused item's row and enables the item menu
    ''' commands.
    ''' </summary>
    Private Sub lvshop_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvdisplay.SelectedIndexChanged
        Try
            Dim ID As Integer = CType(Me.lvdisplay.FocusedItem.Tag, Integer)

            Dim index As Integer = Me.ShoppingBindingSource.Find("ID", ID)
            Me.ShoppingBindingSource.Position = index

            Me.mneditshop.Enabled = True
            Me.mntogglebought.Enabled = True
            Me.mndeleteshop.Enabled = True
        Catch
            Me.mneditshop.Enabled = False
            Me.mntogglebought.Enabled = False
            Me.mndeleteshop.Enabled = False
        End Try

    End Sub

#End Region


#Region "Listview bills for Bills and Income - Functions"

    ''' <summary>
    ''' Sorts the bills or income binding source on the clicked column, toggling between ascending
    ''' and descending. The column name is stored without its direction, in expensesortcolumn or
    ''' incomesortcolumn, before sortmoneyview redraws the list.
    ''' </summary>
    Private Sub lvincbils_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lvincbils.ColumnClick
        Me.lvincbils.BeginUpdate()
        Dim dbsource As BindingSource
        Try
            Select Case currentshowing
                Case showing.billgrid
                    dbsource = Me.BillsBindingSource
                Case showing.incomegrid
                    dbsource = Me.IncomeBindingSource
            End Select
            Dim column As String = ""
            Dim clickedcol As String = Me.lvincbils.Columns(e.Column).Text

            Select Case clickedcol
                ' The "Item" header matches but sets no column, so column stays empty.
                Case "Item"
                Case "Name" : column = "Name"
                Case "Amount" : column = "Amount"
                Case "Account" : column = "Account"
                Case "Monthly" : column = "Monthly Amount"
                Case "Method" : column = "Payment Method"
                Case "Pattern" : column = "Pattern"
                Case "Category" : column = "Category"
                Case "Start Date" : column = "Start Date"
                Case "Notes" : column = "Notes"
                Case Else
                    Me.lvincbils.EndUpdate() : Exit Sub

            End Select


            Select Case currentshowing
                Case showing.billgrid
                    expensesortcolumn = column
                Case showing.incomegrid
                    incomesortcolumn = column
            End Select

            ' Sorted through the binding source's DataView: Mono's BindingSource.Sort refuses a
            ' column name with a space, and the view takes it in brackets.
            Dim view As DataView = CType(dbsource.List, DataView)
            ' A second click on the same column, whose sort string then equals "[column]",
            ' switches it to descending, and the next click returns it to ascending.
            If view.Sort = "[" & column & "]" Then
                view.Sort = "[" & column & "] DESC"
            Else
                view.Sort = "[" & column & "]"
            End If
            sortmoneyview()

            Me.lvincbils.EndUpdate()
        Catch ex As Exception
            Me.lvincbils.EndUpdate()
        End Try

    End Sub


    ''' <summary>
    ''' Opens the bill or income editor according to the grid on show, and does nothing in other
    ''' views.
    ''' </summary>
    Private Sub lvincbils_ItemActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvincbils.ItemActivate
        Select Case currentshowing
            Case showing.billgrid
                editbill()
            Case showing.incomegrid
                editincome()
        End Select
    End Sub

    Private Sub lvincbils_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lvincbils.KeyDown

    End Sub

#End Region

End Class
