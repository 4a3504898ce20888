' Builds a month view of the bills and income stored in the Bills and Income tables of Form1.ds,
' and lists the entries due on a chosen day. fillcalendar clears six parallel ArrayLists and
' refills them through updatebilldata and updateincomedata. Those two ask getmonthpaydates for
' each row's due dates in the month of DateTimePicker1, then append each date through
' adddatetocal. getdaydata scans the lists for one date and fills lvcalitms and the income and
' expense labels. The picker's ValueChanged handler refills the lists only when the month or year
' changes, and key handlers move the picker one day at a time.
Imports System.Runtime.InteropServices

Public Class frmCalendar
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Imported from coredll.dll, the Windows CE system library; only the KeyDown handler calls it,
    ''' to send a key message to the picker's window handle.
    ''' </summary>
    <DllImport("coredll.dll")> _
    Public Shared Function SendMessage(ByVal hWnd As System.IntPtr, ByVal Msg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    End Function

    ''' <summary>
    ''' The six lists are parallel, so index z in each describes the same calendar entry.
    ''' adddatetocal is the only place that appends to them and fillcalendar the only place that
    ''' clears them, which keeps all six the same length.
    ''' </summary>
    Dim calendarNames As New ArrayList
    Dim calendardates As New ArrayList
    Dim calendarisincome As New ArrayList
    Dim calendarreoccuring As New ArrayList
    Dim calendarid As New ArrayList
    Dim calendaramount As New ArrayList
    Dim monthlybills As Decimal = 0
    Dim monthlyincome As Decimal = 0
    ''' <summary>
    ''' Month currently loaded into the lists. ValueChanged compares the picker against it to decide
    ''' whether a full refill is needed. It starts at Today to match the first load.
    ''' </summary>
    Dim calmonth As Date = Today

    ''' <summary>
    ''' Closes the form and swallows any exception from Close, so callers need no handler of their
    ''' own.
    ''' </summary>
    Public Sub closecaldialog()
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Expands each Bills row into its due dates within the picker's month and appends one entry
    ''' per date, marked as a bill (income False). It appends without clearing, so it is meant to
    ''' run through fillcalendar.
    ''' </summary>
    Public Sub updatebilldata()
        Dim Billstable As DataTable = Form1.ds.Tables("Bills")
        Dim row As DataRow
        Dim i As Integer = 0
        Dim bills As Decimal = 0
        For Each row In Billstable.Rows
            ' When mainload.registered is False, only the first three rows are processed: i counts
            ' handled rows, and on the fourth row the GoTo leaves the loop.
            If mainload.registered = False Then
                If i = 3 Then
                    GoTo endloop
                End If
            End If
            bills = 0
            bills = Form1.getmonthlyamount(row("Pattern"), row("Amount"), row("advancedpattern"))
            Dim dater As New ArrayList
            ' The row is looked up again by ID inside getmonthpaydates. On an error that call
            ' returns an empty list, so the row then adds no entries.
            dater = getmonthpaydates(False, row("ID"), DateTimePicker1.Value)
            For Each date1 As Date In dater
                Dim recurring As Boolean = True
                ' Only the exact Pattern text "No Repeat" marks an entry as non-recurring; every
                ' other pattern counts as recurring.
                If row("Pattern") = "No Repeat" Then
                    recurring = False
                End If
                adddatetocal(date1, row("Name"), False, recurring, row("ID"), row("Amount"))

            Next
            i = i + 1
        Next
endloop:
        monthlybills = monthlybills + bills
    End Sub
    ''' <summary>
    ''' Shows pncal on top of the form, loads the entries for the picker's month, then lists today's
    ''' entries. It is called from Load.
    ''' </summary>
    Public Sub showcalendar()
        pncal.Visible = True
        pncal.BringToFront()
        fillcalendar()
        getdaydata(Today)
    End Sub

    ''' <summary>
    ''' Mirrors updatebilldata for the Income table with income True, so getdaydata shows these
    ''' entries with image 0 in black and adds them to the income total. The same three-row limit
    ''' applies when not registered.
    ''' </summary>
    Public Sub updateincomedata()
        Dim i As Integer = 0
        Dim incometable As DataTable = Form1.ds.Tables("Income")
        Dim row As DataRow
        Dim inc As Decimal = 0
        For Each row In incometable.Rows
            If mainload.registered = False Then
                If i = 3 Then
                    GoTo endloop
                End If
            End If
            inc = 0
            inc = Form1.getmonthlyamount(row("Pattern"), row("Amount"), row("advancedpattern"))
            Dim dater As New ArrayList
            dater = getmonthpaydates(True, row("ID"), DateTimePicker1.Value)
            For Each date1 As Date In dater
                Dim recurring As Boolean = True
                If row("Pattern") = "No Repeat" Then
                    recurring = False
                End If
                adddatetocal(date1, row("Name"), True, recurring, row("ID"), row("Amount"))

            Next


            i = i + 1
        Next
endloop:
        monthlyincome = monthlyincome + inc
    End Sub

    ''' <summary>
    ''' Appends one value to each of the six lists at the same index. Only the date part is stored,
    ''' so getdaydata's equality test against a midnight date matches whatever time the source held.
    ''' </summary>
    Public Sub adddatetocal(ByVal xdate As Date, ByVal xname As String, ByVal income As Boolean, ByVal recurring As Boolean, ByVal xid As Integer, ByVal amount As Decimal)
        calendarNames.Add(xname)
        calendardates.Add(xdate.Date)
        calendarisincome.Add(income)
        calendarreoccuring.Add(recurring)
        calendarid.Add(xid)
        calendaramount.Add(amount)
    End Sub

    ''' <summary>
    ''' Looks up the entry by ID and returns the dates it falls due within the month of mdate.
    ''' patternstring(0) is the repeat interval, (1) selects the case below, and (2) = "TRUE" asks
    ''' for weekend handling. On any exception it shows a message and returns an empty list.
    ''' </summary>
    Public Function getmonthpaydates(ByVal income As Boolean, ByVal id As Integer, ByVal mdate As Date) As ArrayList
        Try
            'returns the date a bill or income is paid in this month ...
            Dim sdate As Date
            Dim paydates As New ArrayList
            Dim pattern As String = ""
            Dim advancedpattern As String = ""
            ' The ID is searched in the table chosen by income. The first matching row supplies
            ' the start date and the advancedpattern text that drives the cases below.
            If income = True Then

                Dim incometable As DataTable = Form1.ds.Tables("Income")
                Dim row As DataRow
                For Each row In incometable.Rows
                    If row("ID") = id Then
                        sdate = row("Start Date")
                        pattern = row("Pattern")
                        advancedpattern = row("advancedpattern")
                        Exit For
                    End If
                Next
            Else
                Dim billstable As DataTable = Form1.ds.Tables("Bills")
                Dim row As DataRow
                For Each row In billstable.Rows
                    If row("ID") = id Then
                        sdate = row("Start Date")
                        pattern = row("Pattern")
                        advancedpattern = row("advancedpattern")
                        Exit For
                    End If
                Next
            End If
            Dim lastday As Integer = lastdayofmonth(mdate)
            Dim patternstring() As String = Form1.getpatternstring(advancedpattern)
            Select Case patternstring(1)
                ' Daily case. It walks from the start date in steps of patternstring(0) days up to
                ' the month's last day and keeps the dates inside mdate's month. The weekend flag
                ' drops Saturdays and Sundays instead of moving them. Example: a start on the 30th
                ' of a 31-day previous month with interval 2 gives the 1st, 3rd, 5th and so on of
                ' mdate's month.
                Case 0 'daily - show everyday
                    Dim i As Integer = 0
                    Dim lastdate As Date = sdate.Date
                    Dim calstart As Date = sdate

                    Dim final As Date = New Date(mdate.Year, mdate.Month, lastday)
                    ' A start date after the month's last day yields no dates.
                    If sdate <= final Then
                        While calstart <= final
                            If calstart.Year = mdate.Year And calstart.Month = mdate.Month Then
                                If UCase(patternstring(2)) = "TRUE" Then
                                    If calstart.DayOfWeek <> System.DayOfWeek.Sunday And calstart.DayOfWeek <> System.DayOfWeek.Saturday Then
                                        paydates.Add(calstart)
                                    End If

                                Else
                                    paydates.Add(calstart)
                                End If
                            End If
                            calstart = calstart.AddDays(patternstring(0))

                        End While
                    End If

                ' Weekly case. Steps are patternstring(0)*7 days, so every candidate keeps sdate's
                ' weekday and the DayOfWeek test always passes; there is no weekend option here.
                ' Example: a start on the 6th of a 30-day previous month with interval 2 gives the
                ' 6th and 20th there, then the 4th and 18th of mdate's month; the next step lands
                ' past day 31.
                Case 1 'weekly - show every (patternstring(0)) weeks
                    Dim i As Integer = 0
                    Dim lastdate As Date = sdate.Date
                    Dim calstart As Date = sdate
                    Dim pdayofweek As Integer = sdate.DayOfWeek
                    Dim final As Date = New Date(mdate.Year, mdate.Month, lastday)
                    If sdate <= final Then
                        While calstart <= final
                            If calstart.Year = mdate.Year And calstart.Month = mdate.Month Then
                                If calstart.DayOfWeek = pdayofweek Then
                                    paydates.Add(calstart)
                                End If

                            End If
                            calstart = calstart.AddDays(patternstring(0) * 7)
                        End While
                    End If

                ' Monthly case. Each candidate is sdate.AddMonths(interval*intcount), computed
                ' from the original start rather than the previous candidate. This way a start on
                ' the 31st is clamped to the 30th in a 30-day month but returns to the 31st in the
                ' next 31-day month instead of drifting down.
                Case 2  'monthly - show every month on the same day
                    Dim i As Integer = 0
                    Dim lastdate As Date = sdate.Date
                    Dim calstart1 As Date = sdate
                    Dim iterator As Date = sdate
                    Dim intcount As Integer = 1
                    Dim final As Date = New Date(mdate.Year, mdate.Month, lastday)
                    If sdate <= final Then
                        While calstart1 <= final
                            If calstart1.Year = mdate.Year And calstart1.Month = mdate.Month Then
                                ' Weekend handling. A weekend on day 1 or 2 moves forward to
                                ' Monday (Saturday +2, Sunday +1) so it stays in the month. Any
                                ' later weekend day moves back to Friday (Saturday −1, Sunday −2).
                                ' Example: Saturday the 2nd becomes Monday the 4th, and Sunday the
                                ' 15th becomes Friday the 13th.
                                If UCase(patternstring(2)) = "TRUE" Then
                                    If calstart1.DayOfWeek <> System.DayOfWeek.Sunday And calstart1.DayOfWeek <> System.DayOfWeek.Saturday Then
                                        paydates.Add(calstart1)
                                    Else
                                        Dim tdate As Date = New Date
                                        If calstart1.Day = 1 And calstart1.DayOfWeek = System.DayOfWeek.Sunday Then
                                            tdate = calstart1.AddDays(1)
                                            paydates.Add(tdate)

                                        ElseIf calstart1.Day = 1 And calstart1.DayOfWeek = System.DayOfWeek.Saturday Then
                                            tdate = calstart1.AddDays(2)
                                            paydates.Add(tdate)
                                        ElseIf calstart1.Day = 2 And calstart1.DayOfWeek = System.DayOfWeek.Sunday Then
                                            tdate = calstart1.AddDays(1)
                                            paydates.Add(tdate)
                                        ElseIf calstart1.Day = 2 And calstart1.DayOfWeek = System.DayOfWeek.Saturday Then
                                            tdate = calstart1.AddDays(2)
                                            paydates.Add(tdate)
                                        Else
                                            Select Case calstart1.DayOfWeek
                                                Case System.DayOfWeek.Sunday
                                                    tdate = calstart1.AddDays(-2)
                                                Case System.DayOfWeek.Saturday
                                                    tdate = calstart1.AddDays(-1)
                                            End Select
                                            paydates.Add(tdate)

                                        End If
                                    End If
                                Else
                                    paydates.Add(calstart1)
                                End If
                            End If
                            calstart1 = iterator.AddMonths(patternstring(0) * intcount)
                            intcount = intcount + 1

                        End While
                    Else
                        ' Here sdate lies after final yet inside mdate's month, which happens only
                        ' when it falls on the last day with a time after midnight. That single
                        ' date is added, and a weekend date moves back to Friday, which stays in
                        ' the month because the last day is at least the 28th.
                        If sdate.Year = mdate.Year And sdate.Month = mdate.Month Then
                            If UCase(patternstring(2)) = "TRUE" Then
                                If calstart1.DayOfWeek <> System.DayOfWeek.Sunday And calstart1.DayOfWeek <> System.DayOfWeek.Saturday Then
                                    paydates.Add(calstart1)
                                Else
                                    Dim tdate As Date = New Date
                                    Select Case sdate.DayOfWeek
                                        Case System.DayOfWeek.Sunday
                                            Dim tspan As New TimeSpan(2, 0, 0, 0)
                                            tdate = sdate.Subtract(tspan)
                                        Case System.DayOfWeek.Saturday
                                            Dim tspan As New TimeSpan(1, 0, 0, 0)
                                            tdate = sdate.Subtract(tspan)
                                    End Select
                                    paydates.Add(tdate)

                                End If
                            Else
                                paydates.Add(calstart1)
                            End If
                        End If
                    End If
                ' Yearly case. It steps by AddYears(patternstring(0)) from the start and keeps
                ' dates in mdate's month. Unlike the other cases, the entry test compares sdate
                ' with mdate itself rather than with the month's last day.
                Case 3 'yearly - show only every year and in corresponding month
                    Dim i As Integer = 0
                    Dim lastdate As Date = sdate.Date
                    Dim calstart As Date = sdate

                    Dim final As Date = New Date(mdate.Year, mdate.Month, lastday)
                    If sdate <= mdate Then

                        While calstart <= final
                            If calstart.Year = mdate.Year And calstart.Month = mdate.Month Then
                                ' A weekend date moves back to Friday (Saturday −1, Sunday −2),
                                ' unless that would leave the month; then it moves forward to Monday.
                                If UCase(patternstring(2)) = "TRUE" Then
                                    If calstart.DayOfWeek <> System.DayOfWeek.Sunday And calstart.DayOfWeek <> System.DayOfWeek.Saturday Then
                                        paydates.Add(calstart)
                                    Else
                                        Dim tdate As Date
                                        Select Case calstart.DayOfWeek
                                            Case System.DayOfWeek.Sunday
                                                Dim tspan As New TimeSpan(2, 0, 0, 0)
                                                tdate = calstart.Subtract(tspan)
                                            Case System.DayOfWeek.Saturday
                                                Dim tspan As New TimeSpan(1, 0, 0, 0)
                                                tdate = calstart.Subtract(tspan)
                                        End Select
                                        ' Example: Saturday the 1st minus one day would fall in
                                        ' the previous month, so it becomes Monday the 3rd
                                        ' instead.
                                        If tdate.Month <> calstart.Month Then tdate = calstart.AddDays(If(calstart.DayOfWeek = System.DayOfWeek.Sunday, 1, 2))
                                        paydates.Add(tdate)

                                    End If
                                Else
                                    paydates.Add(calstart)
                                End If

                            End If
                            ' Steps build on the previous candidate. A 29 February start therefore
                            ' becomes 28 February in the first non-leap year and stays on the 28th
                            ' after that.
                            calstart = calstart.AddYears(patternstring(0))

                        End While
                    Else
                        ' Reached when sdate is later than mdate. The start date is added only if
                        ' it falls in mdate's month: with the picker on the 10th and a start on
                        ' the 20th of that month, the 20th is returned.
                        If sdate.Year = mdate.Year And sdate.Month = mdate.Month Then
                            If UCase(patternstring(2)) = "TRUE" Then
                                If sdate.DayOfWeek <> System.DayOfWeek.Sunday And sdate.DayOfWeek <> System.DayOfWeek.Saturday Then
                                    paydates.Add(calstart)
                                Else
                                    Dim tdate As Date
                                    Select Case sdate.DayOfWeek
                                        Case System.DayOfWeek.Sunday
                                            Dim tspan As New TimeSpan(2, 0, 0, 0)
                                            tdate = sdate.Subtract(tspan)
                                        Case System.DayOfWeek.Saturday
                                            Dim tspan As New TimeSpan(1, 0, 0, 0)
                                            tdate = sdate.Subtract(tspan)
                                    End Select
                                    If tdate.Month <> sdate.Month Then tdate = sdate.AddDays(If(sdate.DayOfWeek = System.DayOfWeek.Sunday, 1, 2))
                                    paydates.Add(tdate)

                                End If
                            Else
                                paydates.Add(calstart)
                            End If
                        End If

                    End If
            End Select
            Return paydates
        Catch ex As Exception
            MsgBox("Error loading calendar days")
            Return New ArrayList
        End Try
    End Function

    ''' <summary>
    ''' Day count of mdate's month. getmonthpaydates uses it to build final, the last day at
    ''' midnight.
    ''' </summary>
    Public Function lastdayofmonth(ByVal mdate As Date) As Integer
        Return Date.DaysInMonth(mdate.Year, mdate.Month)
    End Function
    ''' <summary>
    ''' First day of mnth's month at midnight, built with DateSerial.
    ''' </summary>
    Public Function FirstdateOfMonth(ByVal mnth As Date) As Date
        Dim mydate As Date = New Date
        mydate = DateSerial(Year(mnth), Month(mnth), 1)
        Return mydate
    End Function

    ''' <summary>
    ''' Clears all six lists before reloading, so entries from the previously shown month do not
    ''' remain. Bills load before income, so within a day bills are listed first.
    ''' </summary>
    Public Sub fillcalendar()
        calendarNames.Clear()
        calendardates.Clear()
        calendarisincome.Clear()
        calendarreoccuring.Clear()
        calendarid.Clear()
        calendaramount.Clear()
        updatebilldata()
        updateincomedata()
    End Sub

    ''' <summary>
    ''' Lists the entries whose stored date equals dy exactly. Stored dates are date-only, so dy
    ''' must carry no time; the callers pass Today and DateTimePicker1.Value.Date. Both totals show
    ''' zero when nothing matches.
    ''' </summary>
    Public Sub getdaydata(ByVal dy As Date)
        lvcalitms.Items.Clear()
        Dim billstotal As Decimal = 0
        Dim incometotal As Decimal = 0
        Dim temp As String = ""
        For z = 0 To calendardates.Count - 1
            Dim strimg As String
            If calendardates.Item(z) = dy Then
                Dim inctype As String
                Dim strid As Integer
                Dim imgid As Integer
                Dim isincome As Object = calendarisincome.Item(z)
                ' Income entries get image 0 and black text; bills get image 1 and red text, as
                ' chosen by imgid below. Each branch adds the amount to its own total.
                Select Case isincome
                    Case True
                        inctype = calendarNames.Item(z)
                        strimg = FormatCurrency(calendaramount.Item(z))
                        imgid = 0
                        strid = calendarid.Item(z)
                        incometotal = incometotal + calendaramount.Item(z)
                    Case False
                        inctype = calendarNames.Item(z)
                        strimg = FormatCurrency(calendaramount.Item(z))
                        billstotal = billstotal + calendaramount.Item(z)
                        strid = calendarid.Item(z)


                        imgid = 1
                End Select

                Dim lv As New ListViewItem
                lv.ImageIndex = imgid
                lv.Text = inctype
                Dim sub1 As New ListViewItem.ListViewSubItem
                sub1.Text = strimg
                Dim sub2 As New ListViewItem.ListViewSubItem
                ' The columns are the name as item text, the formatted amount, and the row ID as
                ' text.
                sub2.Text = strid

                lv.SubItems.Add(sub1)
                lv.SubItems.Add(sub2)
                If imgid = 0 Then
                    lv.ForeColor = Drawing.Color.Black
                Else
                    lv.ForeColor = Drawing.Color.Red
                End If

                lvcalitms.Items.Add(lv)
            End If

        Next
        lbcalincome.Text = FormatCurrency(incometotal)
        lbcalexpense.Text = FormatCurrency(billstotal)


    End Sub
    ''' <summary>
    ''' Select and Enter send a key message to the picker's handle through SendMessage. Right and
    ''' Left move the picker by one day, which raises ValueChanged and refreshes the day list, plus
    ''' the whole calendar when the move crosses into another month.
    ''' </summary>
    Private Sub frmCalendar_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Select Case e.KeyCode
            Case Keys.Select
                SendMessage(DateTimePicker1.Handle, &H104, 40, 0)
                e.Handled = True 'some error messages are displayed in ppc without this line.
            Case Keys.Enter
                SendMessage(DateTimePicker1.Handle, &H104, 40, 0)
                e.Handled = True 'some error messages are displayed in ppc without this line.
            Case Keys.Right
                DateTimePicker1.Value = DateTimePicker1.Value.AddDays(1)
            Case Keys.Left
                DateTimePicker1.Value = DateTimePicker1.Value.AddDays(-1)
        End Select

    End Sub


    ''' <summary>
    ''' Shows the wait cursor while showcalendar builds the lists, then restores the default cursor.
    ''' </summary>
    Private Sub frmCalendar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Cursor.Current = Cursors.WaitCursor
        Cursor.Show()
        showcalendar()
        Me.Focus()
        Cursor.Current = Cursors.Default
        Cursor.Hide()
    End Sub


    Private Sub DateTimePicker1_ValueChanged1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimePicker1.ValueChanged
        If IsDate(DateTimePicker1.Value) Then


            ' Both month and year are compared, so the same month in a different year still
            ' triggers a refill. The selected day is then listed with its time part removed.
            If DateTimePicker1.Value.Month <> calmonth.Month Or DateTimePicker1.Value.Year <> calmonth.Year Then
                calmonth = DateTimePicker1.Value
                fillcalendar()

            End If
            getdaydata(DateTimePicker1.Value.Date)

        End If
    End Sub

    ''' <summary>
    ''' Draws the caption "Calendar" in white at (4, 5) using Form1.lbinc's font. The Using block
    ''' disposes the brush after drawing.
    ''' </summary>
    Private Sub PictureBox2_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox2.Paint

        Dim g As System.Drawing.Graphics
        g = e.Graphics

        Using br As New Drawing.SolidBrush(Drawing.Color.White)
            g.DrawString("Calendar", Form1.lbinc.Font, br, 4, 5)
        End Using

    End Sub

    Private Sub lvcalitms_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvcalitms.SelectedIndexChanged
    End Sub
End Class
