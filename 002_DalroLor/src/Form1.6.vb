' Works out the dates in a month on which a bill or income row falls due, totals amounts over a
' day, week, month or year, and keeps the grids' column widths and visibility in the registry.
' getmonthpaydates reads a row's start date and pattern from dgincome or dgbills, decodes the
' pattern through getpatternstring, then steps from the start by days, weeks, months or years.
' getday sets the period bounds, and getperiodtotal calls getmonthpaydates once per row for each
' month the period touches, adding the row's amount once per matching date. loadcolums and
' savecolums share one registry key and the same value names, with visibility stored as 1 or 0.
Imports Microsoft.Win32

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the due dates of row id that fall within the month holding mdate; only mdate's year
    ''' and month matter. The row's start date and pattern come from the grid, not from parameters,
    ''' so the grid must already hold the row. checkstring(0) is the step count, checkstring(1) the
    ''' unit (0 days, 1 weeks, 2 months, 3 years), and checkstring(2) compared with "TRUE" switches
    ''' the weekday handling.
    ''' </summary>
    Public Function getmonthpaydates(ByVal income As Boolean, ByVal id As Integer, ByVal mdate As Date) As ArrayList
        Try
            Dim monthdates As New ArrayList
            Dim startdate As Date
            Dim pattern As String = ""
            ' income picks the grid and its column names: dgincome uses the colincome* columns and
            ' dgbills the bills* columns. The first row whose id matches wins.
            If income = True Then
                For Each row As DataGridViewRow In dgincome.Rows
                    Try
                        ' A row whose comparison or conversion throws is skipped and the search
                        ' goes on; in the bills loop below, such an error reaches the outer Catch
                        ' instead.
                        If row.Cells("colincomeid").Value = id Then
                            startdate = CDate(row.Cells("colincomestartdate").Value)
                            pattern = row.Cells("colincomeadvancedpattern").Value
                            Exit For
                        End If
                    Catch ex As Exception
                    End Try
                Next
            Else
                For Each row As DataGridViewRow In dgbills.Rows
                    If row.Cells("billsid").Value = id Then
                        startdate = CDate(row.Cells("billsstart").Value)
                        pattern = row.Cells("billsadvancedpattern").Value
                        Exit For
                    End If
                Next
            End If
            If id = 19 Then
33:
            End If
            ' lastdaysingmonth is used as a day number, so each branch's enddate is the last
            ' calendar day of mdate's month. Every loop stops once a stepped date passes it.
            Dim lastdaysingmonth As Integer = lastdayofmonth(mdate)
            ' Only indexes 0 to 2 of the decoded pattern are read below. A unit outside 0 to 3
            ' matches no Case, and the list comes back empty.
            Dim checkstring As Object() = getpatternstring(pattern)
            Select Case checkstring(1)
                ' Day steps. Dates are walked from the start and only those inside mdate's month
                ' are kept, so earlier months cost one step each. With weekday handling on, a date
                ' that lands on a weekend is dropped rather than moved.
                Case 0
                    Dim i As Integer = 0
                    Dim indexdate As Date = startdate.Date
                    Dim origdate As Date = startdate
                    Dim enddate As Date = New Date(mdate.Year, mdate.Month, lastdaysingmonth)

                    ' A start after the month's last day yields no dates. For example, a start on
                    ' the 10th of the following month returns an empty list.
                    If startdate <= enddate Then
                        Do Until origdate > enddate
                            If origdate.Year = mdate.Year Then
                                If origdate.Month = mdate.Month Then
                                    If UCase(checkstring(2)) = "TRUE" Then
                                        ' DayOfWeek runs from Sunday = 0 to Saturday = 6, so 1 to
                                        ' 5 keeps Monday to Friday.
                                        If origdate.DayOfWeek > 0 AndAlso origdate.DayOfWeek <= 5 Then
                                            monthdates.Add(origdate)
                                        End If
                                    Else
                                        monthdates.Add(origdate)
                                    End If
                                End If
                            End If
                            ' The next date is built from the previous one, so the step is
                            ' cumulative. With a step of 14 from the 3rd, the dates are the 3rd,
                            ' the 17th, the 31st, and so on, crossing month ends freely.
                            origdate = origdate.AddDays(CDbl(checkstring(0)))

                        Loop

                    End If
                Case 1
                    Dim i As Integer = 0
                    Dim indexdate As Date = startdate.Date
                    Dim origdate As Date = startdate
                    ' Week steps ignore the weekday flag and keep only dates on the start's own
                    ' weekday.
                    Dim origdayofweek As Integer = startdate.DayOfWeek
                    Dim enddate As New Date(mdate.Year, mdate.Month, lastdaysingmonth)
                    If startdate <= enddate Then
                        Do Until origdate > enddate
                            If origdate.Year = mdate.Year Then
                                If origdate.Month = mdate.Month Then
                                    If origdate.DayOfWeek = origdayofweek Then
                                        monthdates.Add(origdate)
                                    End If
                                End If
                            End If

                            ' The step count times 7 gives the gap in days. A step of 2 from a
                            ' Tuesday gives every second Tuesday.
                            origdate = origdate.AddDays(checkstring(0) * 7)
                        Loop
                    End If
                ' Month steps. Each candidate is built from the fixed start as start plus step × x
                ' months, not from the previous candidate, so a day clamped in a short month does
                ' not carry forward.
                Case 2
                    Dim i As Integer = 0
                    Dim indexdate As Date = startdate.Date
                    Dim origdate As Date = startdate
                    Dim nextdate As Date = startdate
                    Dim x As Integer = 1
                    Dim enddate As New Date(mdate.Year, mdate.Month, lastdaysingmonth)
                    ' The loop runs when the start year is earlier than mdate's, or when the start
                    ' month is no later than mdate's month. Within that month the loop adds only
                    ' dates between the start and enddate.
                    If startdate.Year < mdate.Year OrElse startdate.Month <= mdate.Month Then
                        Do Until origdate > enddate
                            If origdate.Year = mdate.Year Then
                                If origdate.Month = mdate.Month Then
                                    If UCase(checkstring(2)) = "TRUE" Then
                                        If origdate.DayOfWeek > 0 AndAlso origdate.DayOfWeek <= 5 Then
                                            monthdates.Add(origdate)
                                        Else
                                            ' A weekend due date is moved to a weekday. On the 1st
                                            ' or 2nd it moves forward to Monday (Sunday +1,
                                            ' Saturday +2). Any later Sunday moves back two days
                                            ' and any later Saturday back one, landing on Friday.
                                            Dim workingdate As Date = New Date()
                                            ' Worked cases: Saturday the 1st becomes Monday the
                                            ' 3rd, Sunday the 2nd becomes Monday the 3rd, and
                                            ' Saturday the 15th becomes Friday the 14th.
                                            If origdate.Day = 1 AndAlso origdate.DayOfWeek = DayOfWeek.Sunday Then
                                                workingdate = origdate.AddDays(1)
                                                monthdates.Add(workingdate)
                                            ElseIf origdate.Day = 1 AndAlso origdate.DayOfWeek = DayOfWeek.Saturday Then
                                                workingdate = origdate.AddDays(2)
                                                monthdates.Add(workingdate)
                                            ElseIf origdate.Day = 2 AndAlso origdate.DayOfWeek = DayOfWeek.Sunday Then
                                                workingdate = origdate.AddDays(1)
                                                monthdates.Add(workingdate)
                                            ElseIf origdate.Day = 2 AndAlso origdate.DayOfWeek = DayOfWeek.Saturday Then
                                                workingdate = origdate.AddDays(2)
                                                monthdates.Add(workingdate)
                                            Else
                                                Select Case origdate.DayOfWeek
                                                    Case DayOfWeek.Sunday
                                                        workingdate = origdate.AddDays(-2)
                                                    Case DayOfWeek.Saturday
                                                        workingdate = origdate.AddDays(-1)
                                                End Select
                                                monthdates.Add(workingdate)
                                            End If
                                        End If
                                    Else
                                        monthdates.Add(origdate)
                                    End If
                                End If
                            End If
                            ' Example with a step of 1 from the 31st: x = 1 gives the last day of
                            ' the next month, when that month has fewer days, and x = 2 gives the
                            ' 31st again two months on. x starts at 1, so the first candidate is
                            ' the start itself.
                            origdate = nextdate.AddMonths(CInt(checkstring(0) * x))
                            x += 1
                        Loop

                    ElseIf startdate.Month = mdate.Month Then
                        If UCase(checkstring(2)) = "TRUE" Then
                            If origdate.DayOfWeek > 0 AndAlso origdate.DayOfWeek <= 5 Then
                                monthdates.Add(origdate)
                            Else
                                Dim workingdate As Date = New Date()
                                Select Case startdate.DayOfWeek
                                    Case DayOfWeek.Sunday
                                        Dim workspan As New TimeSpan(2, 0, 0, 0)
                                        workingdate = startdate.Subtract(workspan)
                                    Case DayOfWeek.Saturday
                                        Dim workspan As New TimeSpan(1, 0, 0, 0)
                                        workingdate = startdate.Subtract(workspan)
                                End Select
                                monthdates.Add(workingdate)
                            End If
                        Else
                            monthdates.Add(origdate)
                        End If
                    End If
                ' Year steps. These work like the month branch, but stepping is cumulative and
                ' uses the weekend rule noted below, which keeps the moved date inside the month.
                Case 3
                    Dim i As Integer = 0
                    Dim indexdate As Date = startdate.Date
                    Dim origdate As Date = startdate
                    Dim enddate As New Date(mdate.Year, mdate.Month, lastdaysingmonth)
                    ' Unlike the other branches, the start is compared with mdate itself, not with
                    ' the month's last day. A start later in the same month than mdate goes to the
                    ' ElseIf branch instead.
                    If startdate <= mdate Then
                        Do Until origdate > enddate
                            If origdate.Year = mdate.Year Then
                                If origdate.Month = mdate.Month Then
                                    If UCase(checkstring(2)) = "TRUE" Then
                                        If origdate.DayOfWeek > 0 AndAlso origdate.DayOfWeek <= 5 Then
                                            monthdates.Add(origdate)
                                        Else
                                            Dim workingdate As Date
                                            ' Saturday moves back one day and Sunday two, both
                                            ' landing on the preceding Friday, unless that leaves
                                            ' the month; then they move on to Monday.
                                            Select Case origdate.DayOfWeek
                                                Case DayOfWeek.Sunday
                                                    Dim workspan As New TimeSpan(2, 0, 0, 0)
                                                    workingdate = origdate.Subtract(workspan)
                                                Case DayOfWeek.Saturday
                                                    Dim workspan As New TimeSpan(1, 0, 0, 0)
                                                    workingdate = origdate.Subtract(workspan)
                                            End Select
                                            If workingdate.Month <> origdate.Month Then workingdate = origdate.AddDays(If(origdate.DayOfWeek = DayOfWeek.Sunday, 1, 2))
                                            monthdates.Add(workingdate)
                                        End If
                                    Else
                                        monthdates.Add(origdate)
                                    End If
                                End If
                            End If

                            ' AddYears clamps 29 February to 28 February. Because each step builds
                            ' on the last date, later years then stay on the 28th.
                            origdate = origdate.AddYears(CInt(checkstring(0)))
                        Loop
                    ElseIf startdate.Year = mdate.Year Then
                        If startdate.Month = mdate.Month Then
                            If UCase(checkstring(2)) = "TRUE" Then
                                If startdate.DayOfWeek > 0 AndAlso startdate.DayOfWeek <= 5 Then
                                    monthdates.Add(origdate)
                                Else
                                    Dim workingdate As Date
                                    Select Case startdate.DayOfWeek
                                        Case DayOfWeek.Sunday
                                            Dim workspan As New TimeSpan(2, 0, 0, 0)
                                            workingdate = startdate.Subtract(workspan)
                                        Case DayOfWeek.Saturday
                                            Dim workspan As New TimeSpan(1, 0, 0, 0)
                                            workingdate = startdate.Subtract(workspan)
                                    End Select
                                    If workingdate.Month <> startdate.Month Then workingdate = startdate.AddDays(If(startdate.DayOfWeek = DayOfWeek.Sunday, 1, 2))
                                    monthdates.Add(workingdate)
                                End If
                            Else
                                monthdates.Add(origdate)
                            End If
                        End If
                    End If
            End Select
            ' An empty list means no due dates in the month. Callers add nothing for it.
            Return monthdates
        Catch ex As Exception
            ' After any failure the user sees this message and the function returns an empty list.
            MsgBox("Error loading calendar days")
            Return New ArrayList
        End Try
    End Function
    ''' <summary>
    ''' Returns the expense total at index 0 and the income total at index 1 for the day, week, month
    ''' or year holding dt: each item's amount times the number of its due dates in that period, from
    ''' getmonthpaydates. Like the grid sums in showoverview, an unregistered copy counts only the
    ''' visible rows, and only the overview's account when one is chosen.
    ''' </summary>
    Public Function getday(ByVal dt As Date, ByVal period As lnth) As ArrayList
        Dim first As Date = dt.Date
        Dim last As Date = dt.Date
        Select Case period
            Case lnth.week
                ' This moves back to the culture's first day of the week. With Sunday first, a
                ' Wednesday gives (7 + 3 − 0) Mod 7 = 3 days back. With Monday first, it gives (7
                ' + 3 − 1) Mod 7 = 2 days back. Adding 7 keeps the value from going negative
                ' before the Mod.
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
        ' Callers rely on the order: bills go into index 0 and income into index 1. For lnth.day,
        ' and any other value, first and last both stay at dt's date.
        totals.Add(getperiodtotal(False, dgbills, "billsid", "billsamount", "billsaccount", first, last))
        totals.Add(getperiodtotal(True, dgincome, "colincomeid", "colincamount", "colincomeaccount", first, last))
        Return totals
    End Function

    ''' <summary>
    ''' Sums amountcol over every row in grid, once per due date of that row falling between first
    ''' and last inclusive. Due dates are requested month by month from getmonthpaydates, which
    ''' looks the row up again by idcol's value.
    ''' </summary>
    Private Function getperiodtotal(ByVal income As Boolean, ByVal grid As DataGridView, ByVal idcol As String, ByVal amountcol As String, ByVal accountcol As String, ByVal first As Date, ByVal last As Date) As Decimal
        Dim total As Decimal = 0
        For Each row As DataGridViewRow In grid.Rows
            ' StartUpTest.registered and the overviewaccount filter decide which rows count.
            ' Skipped rows add nothing.
            If StartUpTest.registered = False AndAlso row.Visible = False Then Continue For
            ' overviewaccount set to "All Accounts" turns off the account filter. Otherwise a row
            ' counts only when its account cell equals the chosen account.
            If overviewaccount <> "All Accounts" AndAlso row.Cells(accountcol).Value <> overviewaccount Then Continue For
            ' Months are walked from the first of first's month through last. A week from the 29th
            ' to the 4th queries two months, and a year queries twelve. Dates outside the period
            ' are then dropped by the range check.
            Dim monthdate As New Date(first.Year, first.Month, 1)
            Do While monthdate <= last
                Dim dates As ArrayList = getmonthpaydates(income, row.Cells(idcol).Value, monthdate)
                If dates IsNot Nothing Then
                    For Each d As Date In dates
                        ' Each due date adds the full amount once. A weekly bill of 20 with four
                        ' Fridays in the month adds 80 to the month total.
                        If d.Date >= first AndAlso d.Date <= last Then total += CDec(row.Cells(amountcol).Value)
                    Next
                End If
                monthdate = monthdate.AddMonths(1)
            Loop
        Next
        Return total
    End Function

    ''' <summary>
    ''' Counts Monday-to-Friday days among the days after dt. The loop runs DaysInMonth + 1 times
    ''' because x goes from 0 through DaysInMonth. The first counted day is the day after dt, so dt
    ''' itself is never counted.
    ''' </summary>
    Public Function getworkingdays(ByVal dt As DateTime) As Integer
        Dim x As Integer = 0
        Dim workingdays As Integer = 0
        Dim currentdate As Date = dt
        ' Example: dt in a 30-day month checks the 31 days that follow dt, which may reach into
        ' the next month.
        Do Until x > DateTime.DaysInMonth(dt.Year, dt.Month)
            currentdate = currentdate.AddDays(1)
            If currentdate.DayOfWeek >= DayOfWeek.Monday AndAlso currentdate.DayOfWeek <= DayOfWeek.Friday Then
                workingdays += 1
            End If
            x += 1
        Loop
        Return workingdays
    End Function
    ''' <summary>
    ''' Index 0 pairs monthly bills with red, and index 1 pairs monthly income with lime green.
    ''' </summary>
    Public Sub drawbillpie()
        Dim priceArr(2) As Double
        priceArr(0) = Convert.ToDouble(monthlybills)
        priceArr(1) = Convert.ToDouble(monthlyincome)
        Dim colors(2) As Color
        colors(0) = Color.Red
        colors(1) = Color.LimeGreen

    End Sub
    ''' <summary>
    ''' Restores each column's width and visibility, and the matching menu item's check mark, from
    ''' the registry. Missing values fall back to the current width or to the shown True/False
    ''' default. Any exception ends the method, leaving the remaining columns as they were.
    ''' </summary>
    Public Sub loadcolums()
        Dim key As Microsoft.Win32.RegistryKey
        Try
            ' CreateSubKey opens the key or creates it, so the first run reads only defaults. Both
            ' this method and savecolums use this same path under HKEY_LOCAL_MACHINE.
            key = Registry.LocalMachine.CreateSubKey("Software\\Minedex Design\\Power Budget\\Columns")
            'shopping list columns
            shopicon.Width = 20
            ' GetHashCode turns a Boolean default into 1 or 0 and leaves a stored integer
            ' unchanged. Assigning it to a Boolean makes any nonzero value True, which matches
            ' savecolums writing 1 or 0.
            shopicon.Visible = key.GetValue("si1v", True).GetHashCode
            cmshicn.Checked = key.GetValue("si1v", True).GetHashCode
            shopbought.Width = 22
            shopbought.Visible = key.GetValue("si2v", True).GetHashCode
            BoughtToolStripMenuItem.Checked = key.GetValue("si2v", True).GetHashCode
            ' CInt converts the stored value. A value that cannot be converted throws and stops
            ' the rest of the loading.
            shopitm.Width = CInt(key.GetValue("si3w", shopitm.Width))
            shopitm.Visible = key.GetValue("si3v", True).GetHashCode
            ItemToolStripMenuItem.Checked = key.GetValue("si3v", True).GetHashCode
            shopquantity.Width = CInt(key.GetValue("si4w", shopquantity.Width))
            shopquantity.Visible = key.GetValue("si4v", True).GetHashCode
            QuantityToolStripMenuItem.Checked = key.GetValue("si4v", True).GetHashCode
            shopstore.Width = CInt(key.GetValue("si5w", shopstore.Width))
            shopstore.Visible = key.GetValue("si5v", True).GetHashCode
            StoreToolStripMenuItem.Checked = key.GetValue("si5v", True).GetHashCode
            shopitmcategory.Width = CInt(key.GetValue("si6w", shopitmcategory.Width))
            shopitmcategory.Visible = key.GetValue("si6v", True).GetHashCode
            CategoryToolStripMenuItem.Checked = key.GetValue("si6v", True).GetHashCode
            shopprice.Width = CInt(key.GetValue("si7w", shopprice.Width))
            shopprice.Visible = key.GetValue("si7v", True).GetHashCode
            PriceToolStripMenuItem.Checked = key.GetValue("si7v", True).GetHashCode
            shopitemfor.Width = CInt(key.GetValue("si8w", shopitemfor.Width))
            shopitemfor.Visible = key.GetValue("si8v", True).GetHashCode
            RecipientToolStripMenuItem.Checked = key.GetValue("si8v", True).GetHashCode
            shoptotalcost.Width = CInt(key.GetValue("si9w", shoptotalcost.Width))
            shoptotalcost.Visible = key.GetValue("si9v", True).GetHashCode
            TotalCostToolStripMenuItem.Checked = key.GetValue("si9v", True).GetHashCode
            shopnotes.Width = CInt(key.GetValue("si10w", shopnotes.Width))
            ' Notes and start-date columns default to hidden, while the other columns default to
            ' shown.
            shopnotes.Visible = key.GetValue("si10v", False).GetHashCode
            NotesToolStripMenuItem.Checked = key.GetValue("si10v", False).GetHashCode
            'income columns
            imgincome.Width = 20
            imgincome.Visible = key.GetValue("ci1v", True).GetHashCode
            IconToolStripMenuItem1.Checked = key.GetValue("ci1v", True).GetHashCode
            colincomename.Width = CInt(key.GetValue("ci2w", colincomename.Width))
            colincomename.Visible = key.GetValue("ci2v", True).GetHashCode
            IncomeNameToolStripMenuItem.Checked = key.GetValue("ci2v", True).GetHashCode
            colincamount.Width = CInt(key.GetValue("ci3w", colincamount.Width))
            colincamount.Visible = key.GetValue("ci3v", True).GetHashCode
            AmountToolStripMenuItem1.Checked = key.GetValue("ci3v", True).GetHashCode
            colincomeaccount.Width = CInt(key.GetValue("ci4w", colincomeaccount.Width))
            colincomeaccount.Visible = key.GetValue("ci4v", True).GetHashCode
            AccountToolStripMenuItem1.Checked = key.GetValue("ci4v", True).GetHashCode
            colincomemethod.Width = CInt(key.GetValue("ci5w", colincomemethod.Width))
            colincomemethod.Visible = key.GetValue("ci5v", True).GetHashCode
            MethodToolStripMenuItem1.Checked = key.GetValue("ci5v", True).GetHashCode
            colincomepatterb.Width = CInt(key.GetValue("ci6w", colincomepatterb.Width))
            colincomepatterb.Visible = key.GetValue("ci6v", True).GetHashCode
            PatternToolStripMenuItem1.Checked = key.GetValue("ci6v", True).GetHashCode
            colincomemonthly.Width = CInt(key.GetValue("ci7w", colincomemonthly.Width))
            colincomemonthly.Visible = key.GetValue("ci7v", True).GetHashCode
            MonthlyAmountToolStripMenuItem1.Checked = key.GetValue("ci7v", True).GetHashCode
            colincomecategory.Width = CInt(key.GetValue("ci8w", colincomecategory.Width))
            colincomecategory.Visible = key.GetValue("ci8v", True).GetHashCode
            CategoryToolStripMenuItem2.Checked = key.GetValue("ci8v", True).GetHashCode
            colincomestartdate.Width = CInt(key.GetValue("ci9w", colincomestartdate.Width))
            colincomestartdate.Visible = key.GetValue("ci9v", False).GetHashCode
            StartDateToolStripMenuItem1.Checked = key.GetValue("ci9v", False).GetHashCode
            colincomenotes.Width = CInt(key.GetValue("ci10w", colincomenotes.Width))
            colincomenotes.Visible = key.GetValue("ci10v", False).GetHashCode
            NotesToolStripMenuItem2.Checked = key.GetValue("ci10v", False).GetHashCode
            billsicon.Width = CInt(key.GetValue("ei1w", billsicon.Width))
            billsicon.Visible = key.GetValue("ei1v", True).GetHashCode
            IconToolStripMenuItem.Checked = key.GetValue("ei1v", True).GetHashCode
            billsname.Width = CInt(key.GetValue("ei2w", billsname.Width))
            ' The bills name column is always shown, whatever ei2v holds, and it has no menu item
            ' set here.
            billsname.Visible = True
            billsamount.Width = CInt(key.GetValue("ei3w", billsamount.Width))
            billsamount.Visible = key.GetValue("ei3v", True).GetHashCode
            AmountToolStripMenuItem.Checked = key.GetValue("ei3v", True).GetHashCode
            billsaccount.Width = CInt(key.GetValue("ei4w", billsaccount.Width))
            billsaccount.Visible = key.GetValue("ei4v", True).GetHashCode
            AccountToolStripMenuItem.Checked = key.GetValue("ei4v", True).GetHashCode
            billsmethod.Width = CInt(key.GetValue("ei5w", billsmethod.Width))
            billsmethod.Visible = key.GetValue("ei5v", True).GetHashCode
            MethodToolStripMenuItem.Checked = key.GetValue("ei5v", True).GetHashCode
            billspattern.Width = CInt(key.GetValue("ei6w", billspattern.Width))
            billspattern.Visible = key.GetValue("ei6v", True).GetHashCode
            PatternToolStripMenuItem.Checked = key.GetValue("ei6v", True).GetHashCode
            billsmonthly.Width = CInt(key.GetValue("ei7w", billsmonthly.Width))
            billsmonthly.Visible = key.GetValue("ei7v", True).GetHashCode
            MonthlyAmountToolStripMenuItem.Checked = key.GetValue("ei7v", True).GetHashCode
            billscategory.Width = CInt(key.GetValue("ei8w", billscategory.Width))
            billscategory.Visible = key.GetValue("ei8v", True).GetHashCode
            CategoryToolStripMenuItem1.Checked = key.GetValue("ei8v", True).GetHashCode
            billsstart.Width = CInt(key.GetValue("ei9w", billsstart.Width))
            billsstart.Visible = key.GetValue("ei9v", False).GetHashCode
            StartDateToolStripMenuItem.Checked = key.GetValue("ei9v", False).GetHashCode
            billsnotes.Width = CInt(key.GetValue("ei10w", billsnotes.Width))
            billsnotes.Visible = key.GetValue("ei10v", False).GetHashCode
            NotesToolStripMenuItem1.Checked = key.GetValue("ei10v", False).GetHashCode

            ' The key is closed only when every read succeeds.
            key.Close()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Writes back the same value names loadcolums reads. Each Visible becomes 1 or 0 through
    ''' GetHashCode. The shopping and income icon widths are not saved, because loadcolums sets them
    ''' to fixed values. A failure to open or write the key is swallowed, leaving later values
    ''' unsaved.
    ''' </summary>
    Public Sub savecolums()
        Dim key As Microsoft.Win32.RegistryKey
        Try
            key = Registry.LocalMachine.CreateSubKey("Software\\Minedex Design\\Power Budget\\Columns")
            key.SetValue("si1v", shopicon.Visible.GetHashCode)
            key.SetValue("si2v", shopbought.Visible.GetHashCode)
            key.SetValue("si3w", shopitm.Width)
            key.SetValue("si3v", shopitm.Visible.GetHashCode)
            key.SetValue("si4w", shopquantity.Width)
            key.SetValue("si4v", shopquantity.Visible.GetHashCode)
            key.SetValue("si5w", shopstore.Width)
            key.SetValue("si5v", shopstore.Visible.GetHashCode)
            key.SetValue("si6w", shopitmcategory.Width)
            key.SetValue("si6v", shopitmcategory.Visible.GetHashCode)
            key.SetValue("si7w", shopprice.Width)
            key.SetValue("si7v", shopprice.Visible.GetHashCode)
            key.SetValue("si8w", shopitemfor.Width)
            key.SetValue("si8v", shopitemfor.Visible.GetHashCode)
            key.SetValue("si9w", shoptotalcost.Width)
            key.SetValue("si9v", shoptotalcost.Visible.GetHashCode)
            key.SetValue("si10w", shopnotes.Width)
            key.SetValue("si10v", shopnotes.Visible.GetHashCode)

            key.SetValue("ci1v", imgincome.Visible.GetHashCode)
            key.SetValue("ci2w", colincomename.Width)
            key.SetValue("ci2v", colincomename.Visible.GetHashCode)
            key.SetValue("ci3w", colincamount.Width)
            key.SetValue("ci3v", colincamount.Visible.GetHashCode)
            key.SetValue("ci4w", colincomeaccount.Width)
            key.SetValue("ci4v", colincomeaccount.Visible.GetHashCode)
            key.SetValue("ci5w", colincomemethod.Width)
            key.SetValue("ci5v", colincomemethod.Visible.GetHashCode)
            key.SetValue("ci6w", colincomepatterb.Width)
            key.SetValue("ci6v", colincomepatterb.Visible.GetHashCode)
            key.SetValue("ci7w", colincomemonthly.Width)
            key.SetValue("ci7v", colincomemonthly.Visible.GetHashCode)
            key.SetValue("ci8w", colincomecategory.Width)
            key.SetValue("ci8v", colincomecategory.Visible.GetHashCode)
            key.SetValue("ci9w", colincomestartdate.Width)
            key.SetValue("ci9v", colincomestartdate.Visible.GetHashCode)
            key.SetValue("ci10w", colincomenotes.Width)
            key.SetValue("ci10v", colincomenotes.Visible.GetHashCode)

            ' The bills icon width is saved, unlike the other icon columns, because loadcolums
            ' reads it back from ei1w.
            key.SetValue("ei1w", billsicon.Width)
            key.SetValue("ei1v", billsicon.Visible.GetHashCode)
            key.SetValue("ei2w", billsname.Width)
            key.SetValue("ei2v", billsname.Visible.GetHashCode)
            key.SetValue("ei3w", billsamount.Width)
            key.SetValue("ei3v", billsamount.Visible.GetHashCode)
            key.SetValue("ei4w", billsaccount.Width)
            key.SetValue("ei4v", billsaccount.Visible.GetHashCode)
            key.SetValue("ei5w", billsmethod.Width)
            key.SetValue("ei5v", billsmethod.Visible.GetHashCode)
            key.SetValue("ei6w", billspattern.Width)
            key.SetValue("ei6v", billspattern.Visible.GetHashCode)
            key.SetValue("ei7w", billsmonthly.Width)
            key.SetValue("ei7v", billsmonthly.Visible.GetHashCode)
            key.SetValue("ei8w", billscategory.Width)
            key.SetValue("ei8v", billscategory.Visible.GetHashCode)
            key.SetValue("ei9w", billsstart.Width)
            key.SetValue("ei9v", billsstart.Visible.GetHashCode)
            key.SetValue("ei10w", billsnotes.Width)
            key.SetValue("ei10v", billsnotes.Visible.GetHashCode)

            key.Close()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub dgvshopping_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgshopping.CellDoubleClick
        ' Editing starts only when the double-clicked row is the current row. A header
        ' double-click has RowIndex −1 and never matches.
        If e.RowIndex = dgshopping.CurrentRow.Index Then
            shopediton()
        End If

    End Sub


    ''' <summary>
    ''' Every selection change in dgshopping is passed to selectshopitem.
    ''' </summary>
    Private Sub selectshoppingitem(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgshopping.SelectionChanged
        selectshopitem()
    End Sub
End Class
