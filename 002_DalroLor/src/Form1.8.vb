' Builds the month calendar out of day panels and fills it with coloured labels for incomes, and
' recomputes the status-bar totals for whichever view is showing. It also draws bar and pie charts
' with GDI+, derives shaded variants of colours, and runs the add and edit dialogs for bills,
' incomes and shopping items. For the calendar, fillcalenderdates creates one panel per day tagged
' with its day number; updateincomedata then finds each shown income's pay dates in calmonth and
' hands them to adddatetocal, which places a label on the panel whose Tag matches the day.
' Form-level state links these steps: calmonth, currentshowing, todaypanel, editmode, the loader
' settings and the binding sources. The edit routines commit the binding source, save, and then
' refresh totals and combos, in that order.
Imports System
Imports System.Text

Imports System.Security.Cryptography
Imports System.Globalization
Imports Microsoft.Reporting.WinForms
Imports System.Runtime.InteropServices

Imports System.Linq
Imports Microsoft.Win32

Imports OpenNETCF.Desktop.Communication
Partial Public Class Form1
    Inherits Form

    ''' <summary>
    ''' Adds one item label to the day panel whose Tag equals the day of xdate. Only the day number
    ''' is compared, so callers must pass dates that fall in the month being displayed. The label's
    ''' Tag holds xid, and its tooltip shows the full name, the amount and the account on three
    ''' lines.
    ''' </summary>
    Sub adddatetocal(ByVal xdate As Date, ByVal xname As String, ByVal income As Boolean, ByVal recurring As Boolean, ByVal xid As Integer, ByVal itmamount As Decimal, ByVal itmaccount As String)
        For Each xcon As Control In calendarback.Controls
            ' Panel tags are Integers for day panels and "Empty2" for filler panels, so both sides
            ' are compared as strings. A date on the 7th matches only the panel tagged 7, and
            ' filler panels never match.
            If CStr(xcon.Tag) = CStr(xdate.Date.Day) Then
                Dim lb As Int32 = 0
                Dim bili As New Label
                bili.Tag = xid
                tt.SetToolTip(bili, xname & vbNewLine & FormatCurrency(itmamount) & vbNewLine & itmaccount)
                'tooltip
                tt.BackColor = Color.LightSteelBlue
                tt.UseAnimation = True
                tt.BackColor = Color.LightSteelBlue
                ' Long names are cut to 12 characters plus an ellipsis, so "Electricity bill" (16
                ' characters) shows as "Electricity ...". The tooltip keeps the full name because
                ' it was set before the cut.
                If xname.Length > 12 Then
                    xname = xname.Remove(12, xname.Length - 12)
                    xname = xname & "..."
                End If
                ' The radio button chooses whether the label shows the name or the formatted
                ' amount.
                If rbviewcalname.Checked = True Then
                    bili.Text = xname
                Else
                    bili.Text = FormatCurrency(itmamount)
                End If
                ' The label width is taken from todaypanel, so todaypanel must already refer to a
                ' panel when this runs, or the property read throws.
                bili.Width = todaypanel.Width
                If income = True Then
                    bili.BackColor = Color.ForestGreen
                    bili.ForeColor = Color.White
                Else
                    bili.BackColor = Color.Firebrick
                    bili.ForeColor = Color.White
                End If
                xcon.Controls.Add(bili)
                bili.Height = 15
                ' Dragging is enabled only for the current month or for recurring items. Or
                ' evaluates both sides. Double-click and paint handlers are attached in every
                ' case.
                If calmonth.Month = Today.Month Or recurring = True Then
                    AddHandler bili.MouseDown, AddressOf callabelmousedown
                    AddHandler bili.MouseMove, AddressOf callabelmove
                    AddHandler bili.MouseUp, AddressOf callabelmouseup
                    AddHandler bili.QueryContinueDrag, AddressOf lb_QueryContinueDrag
                End If
                AddHandler bili.DoubleClick, AddressOf callabelclick
                AddHandler bili.Paint, AddressOf callabelpaint
                ' Each label is also kept in calendarlabels, so it stays reachable outside its
                ' panel.
                calendarlabels.Add(bili)
                bili.BorderStyle = BorderStyle.Fixed3D
            End If
        Next

    End Sub
    ''' <summary>
    ''' Returns midnight on day 1 of the same year and month; the 17th of a month gives the 1st of
    ''' that month. The first assignment is overwritten straight away.
    ''' </summary>
    Function FirstdateOfMonth(ByVal mnth As Date) As Date
        FirstdateOfMonth = New DateTime
        FirstdateOfMonth = DateSerial(Year(mnth), Month(mnth), 1)
    End Function

    ''' <summary>
    ''' Refreshes the status bar for the active view. The chart and overview views simply blank it,
    ''' and the calendar view delegates to getdaydata for today's panel.
    ''' </summary>
    Sub updatestatusbar()
        Select Case currentshowing
            Case showing.billgrid
                updatebilldata()
            Case showing.calendar
                getdaydata(Today, todaypanel)
            Case showing.charts
                sb1.Text = ""
            Case showing.incomegrid
                updateincomedata()
            Case showing.overview
                sb1.Text = ""
            Case showing.shoppinggrid
                updateshoppingdata()
        End Select
    End Sub
    ''' <summary>
    ''' Recalculates monthlyincome from scratch and counts the income rows. When the calendar is
    ''' showing, it also plots each shown income's pay dates for calmonth. Any exception blanks the
    ''' status bar and leaves monthlyincome with whatever had been summed up to that point.
    ''' </summary>
    Sub updateincomedata()
        Try
            filterunregistered()
            Dim monthamt As Decimal = 0
            monthlyincome = 0

            Dim s As New System.Text.StringBuilder
            Dim cnt As Integer = 0
            For Each drr As DataGridViewRow In dgincome.Rows
                ' Unregistered copies skip rows hidden by filterunregistered. Registered copies
                ' count and sum every row, whether it is visible or not.
                If StartUpTest.registered = False Then

                    If drr.Visible = False Then Continue For
                End If
                monthamt = 0
                ' getmonthlyamount turns the row's amount and advanced pattern into a per-month
                ' figure, which is added to the running total.
                monthamt = getmonthlyamount(CDec(dgincome.Rows(drr.Index).Cells("colincamount").Value), CStr(dgincome.Rows(drr.Index).Cells("colincomeadvancedpattern").Value))
                monthlyincome = monthlyincome + monthamt

                'calendar only incomes that are visible
                cnt = cnt + 1
                ' The toolbar items' white ForeColor acts as an on/off flag. An income is plotted
                ' only when the income toggle is white and the tsaccounts item whose Text equals
                ' the row's account is also white.
                If tsshowincome.ForeColor = Color.White Then
                    For Each tsi As Object In tsaccounts.Items

                        If tsi.Text = dgincome.Rows(drr.Index).Cells("colincomeaccount").Value Then

                            If CType(tsi.ForeColor, Color) = Color.White Then

                                Dim aldates As New ArrayList
                                ' The True argument asks for income pay dates. The row's id and
                                ' calmonth select which dates come back, and they are returned as
                                ' strings that CDate converts back below.
                                aldates = getmonthpaydates(True, CInt(dgincome.Rows(drr.Index).Cells("colincomeid").Value), calmonth)
                                For Each itm As String In aldates
                                    Dim recur As Boolean = True
                                    ' The row counts as recurring unless its pattern cell reads
                                    ' "No Repeat". If reading or comparing that cell throws, the
                                    ' cell is overwritten with "Advanced" and the row stays
                                    ' recurring.
                                    Try
                                        If dgincome.Rows(drr.Index).Cells("colincomepatterb").Value = "No Repeat" Then recur = False
                                    Catch ex As Exception
                                        dgincome.Rows(drr.Index).Cells("colincomepatterb").Value = "Advanced"
                                    End Try

                                    ' Labels are added only while the calendar view is active.
                                    ' Totals are still computed in every other view.
                                    If currentshowing = showing.calendar Then adddatetocal(CDate(itm), CStr(dgincome.Rows(drr.Index).Cells("colincomename").Value), True, recur, CInt(dgincome.Rows(drr.Index).Cells("colincomeid").Value), CDec(FormatCurrency(dgincome.Rows(drr.Index).Cells("colincamount").Value)), CStr(dgincome.Rows(drr.Index).Cells("colincomeaccount").Value))
                                Next
                            End If

                        End If
                    Next
                End If
            Next
            'the foreach
            s.Append("Total Income Sources: ")
            s.Append(cnt)
            s.Append("  |  ")
            s.Append("Total Monthly Income Amount: ")
            s.Append(FormatCurrency(monthlyincome))
            sb1.Text = s.ToString
        Catch ex As Exception
            sb1.Text = ""
        End Try
    End Sub

    ''' <summary>
    ''' Toggles the bought check box of a shopping row and stamps the row's update time. The row is
    ''' then committed, the grid is re-sorted, the selection and totals are refreshed, and the
    ''' changes are saved.
    ''' </summary>
    Private Sub dgvshopping_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgshopping.CellContentClick
        Dim colread As Int32 = 0
        ' The column index is looked up by name on every click. If no column is named
        ' "shopbought", colread stays 0 and clicks in the first column toggle instead.
        For Each dgv As DataGridViewColumn In dgshopping.Columns
            If dgv.Name = "shopbought" Then colread = dgv.Index
        Next
        Try
            If e.ColumnIndex = colread Then
                If dgshopping.Rows(e.RowIndex).Cells(colread).Value = True Then
                    dgshopping.Rows(e.RowIndex).Cells(colread).Value = False
                Else
                    dgshopping.Rows(e.RowIndex).Cells(colread).Value = True
                End If
                dgshopping.Rows(e.RowIndex).Cells("shoplastupdated").Value = Now
                ' Committed first: under Mono the sort can't move a row that is still in edit.
                ShoppingBindingSource.EndEdit()
                ' An ascending sort on a Boolean column puts unbought (False) rows above bought
                ' ones. That is why selectshopitem runs only after the sort has moved the row.
                dgshopping.Sort(dgshopping.Columns("shopbought"), System.ComponentModel.ListSortDirection.Ascending)

                selectshopitem()
                updateshoppingdata()
                savechanges()

            End If

        Catch ex As Exception
            ' Any failure, including a cell value that cannot be compared with True, is reported
            ' in a message box and the later steps are skipped.
            MsgBox(ex.Message)
        End Try




    End Sub


    ''' <summary>
    ''' Draws horizontal bars stacked upward from the baseline Yaxis, one per enumerator entry,
    ''' directly on the panel's surface. Bar lengths are scaled against the largest value. The
    ''' enumerator is read twice, first to find the maximum and then again after Reset to draw, so
    ''' it must support Reset.
    ''' </summary>
    Sub drawBarChart(ByVal objEnum As IDictionaryEnumerator, _
  ByVal intItemCount As Integer, ByVal strGraphTitle As String, _
  ByVal Xaxis As Integer, ByVal Yaxis As Integer, ByVal MaxWidth As Int16, _
  ByVal MaxHt As Int16, ByVal clearForm As Boolean, ByVal mpanel As Windows.Forms.Panel, Optional ByVal SpaceRequired As Boolean = False)
        'objEnum is reference to the Hashtable containing the data
        'intItemCount is the number of items in the hash table
        'strGraphTitle is the tille to display for the graph
        'Xaxis is the starting X Co-ordinate of the graph
        'Yaxis is the starting Y Co-ordinate of the graph
        'MaxWidth is the maximum width of the graph item
        'MaxHt is the maximum height of the graph item
        'clearForm tells the method if the form needs to be cleared

        'Declare the array containing the colors
        Dim CharColors(22)
        Dim X As Object
        Dim lX, lY, tnew, celwid As Integer
        ' X moves two steps per pass, one from the explicit increment and one from Next. Even
        ' slots get Navy and odd slots AliceBlue. On the last pass, writing slot 23 lies outside
        ' the 0–22 bounds; the empty Catch absorbs that, leaving slot 22 Navy.
        For X = 0 To 22
            Try
                'assign the colors in the array
                CharColors(X) = Color.Navy
                CharColors(X + 1) = Color.AliceBlue
                X = X + 1

            Catch ex As Exception

            End Try
            
        Next

        'assign the passed values to local variables
        lX = Xaxis
        lY = Yaxis

        celwid = MaxWidth
        tnew = MaxHt
        Dim intMaxValue As Integer = 0
        Dim g As System.Drawing.Graphics = Nothing

        Try

            g = mpanel.CreateGraphics
            'clear the form if clearForm = True
            If clearForm Then g.Clear(Me.BackColor)

            'find the height (in pixels) of the bar to represent each
            'item in the hash table
            Dim bht As Object = CInt(tnew / intItemCount)

            Dim inew As Integer = 0
            ' The extra gap is used only when SpaceRequired is set. With a height of 200 and 4
            ' items it is 200/3 − 50 ≈ 16.67, which the Integer assignment rounds to 17.
            If intItemCount > 1 Then inew = tnew / (intItemCount - 1) - bht

            'find the maximum value in the hash table
            If objEnum IsNot Nothing Then
                While objEnum.MoveNext()
                    ' The maximum is kept as an Integer starting from 0, so if every value is zero
                    ' or negative it stays 0.
                    If objEnum.Value > intMaxValue Then intMaxValue = CInt(objEnum.Value)
                End While
            End If


            'find the width (in pixels) that will represent ONE
            'unit of the value to be represented in the graph
            'this is done by dividing the pixel width by the maximum value
            Dim MaxW As Object = 0
            ' MaxW is pixels per unit of value. A width of 300 and a maximum of 120 give 2.5,
            ' which CInt rounds to 2 using banker's rounding. When the maximum is 0, MaxW stays 0
            ' and every bar has zero length.
            If intMaxValue > 0 Then MaxW = CInt(celwid / intMaxValue)

            Dim X1 As Integer
            If objEnum IsNot Nothing Then

                X1 = 1 : objEnum.Reset()
                ' Draws the axes: a horizontal line along the baseline and a vertical line rising
                ' tnew + 25 pixels above it.
                g.DrawLine(System.Drawing.Pens.Black, lX, lY, lX + celwid, lY)
                g.DrawLine(System.Drawing.Pens.Black, lX, lY, lX, lY - tnew - 25)


                ' Each pass first moves lY up by one bar height, so the first entry sits just
                ' above the baseline. Bars follow the enumerator's order, and each caption is
                ' drawn at the bar's right end.
                While objEnum.MoveNext

                    'Calculate the y highest co-ordinate for each bar to draw
                    lY -= bht

                    'Draw the bar
                    g.DrawRectangle(System.Drawing.Pens.Black, New System.Drawing.Rectangle(lX, lY, CInt(MaxW * objEnum.Value), CInt(bht)))

                    'fill the bar
                    Using barBrush As New System.Drawing.SolidBrush(CharColors(X1))
                        g.FillRectangle(barBrush, New System.Drawing.Rectangle(CInt(lX), CInt(lY), CInt(MaxW * objEnum.Value), CInt(bht)))
                    End Using
                    Dim xs As String = "   " & objEnum.Key & ", " & FormatCurrency(objEnum.Value)
                    Using barFont As New System.Drawing.Font("Arial", 8, FontStyle.Regular, GraphicsUnit.Point)
                        g.DrawString(xs, barFont, Brushes.Black, CSng(lX + (MaxW * objEnum.Value)), CSng(lY))
                    End Using

                    X1 += 1
                    If SpaceRequired = True Then
                        lY = lY - inew
                    End If

                    'Check if all colors have been used.
                    If X1 > CharColors.GetUpperBound(0) Then X1 = 1
                End While
                If clearForm Then g.Dispose()
            End If
        Catch ex As Exception
            ' Rethrows to the caller after the Finally block has disposed the Graphics.
            Throw (ex)
        Finally
            If g IsNot Nothing Then g.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Builds a 36-character string of three-letter month abbreviations in the current culture.
    ''' Month n fills positions 3n−2 to 3n, so January starts at 1 and February at 4. The Mid
    ''' statement writes exactly three characters, so any longer abbreviation is cut to three. The
    ''' year 2000 only supplies a valid date for each month.
    ''' </summary>
    Private Function MonthList() As String
        Dim tmonth As String = Space(36)
        For a As Long = 0 To 11
            Mid(tmonth, (a * 3) + 1, 3) = Format(DateSerial(2000, a + 1, 1), "MMM")

        Next
        Return tmonth
    End Function
    ''' <summary>
    ''' Lays out a Monday-first month grid. Filler panels are added for the weekdays before the 1st,
    ''' then one panel per day tagged with its day number, which is what adddatetocal matches
    ''' against. calpnls is cleared here, but calendarback.Controls is not.
    ''' </summary>
    Sub fillcalenderdates()
        calpnls.Clear()
        Dim firstdayofweek As Integer
        firstdayofweek = CInt(FirstdateOfMonth(calmonth).DayOfWeek)
        ' DayOfWeek gives Sunday as 0. Mapping it to 7 makes a month starting on Sunday get 6
        ' filler panels and a month starting on Monday get none.
        If firstdayofweek = 0 Then firstdayofweek = 7
        For s As Integer = 1 To firstdayofweek - 1
            Dim pená As New Panel
            pená.Tag = "Empty2"
            calendarback.Controls.Add(pená)

            pená.AllowDrop = True
            pená.Anchor = AnchorStyles.Bottom
            pená.Anchor = AnchorStyles.Top
            pená.Anchor = AnchorStyles.Left
            pená.Anchor = AnchorStyles.Right
        Next
        Dim itemcount As Integer = Date.DaysInMonth(calmonth.Year, calmonth.Month)
        calendarpanals = New ArrayList
        Dim cx As Integer = 1
        Dim d As Day = CType(firstdayofweek, Day)
        For cx = 1 To itemcount

            Dim pená As New Panel
            AddHandler pená.DragEnter, AddressOf calpanel_Dragenter
            AddHandler pená.DragDrop, AddressOf calpanel_DragDrop
            ' Adding and removing a label both raise the same handler, so the panel reacts to
            ' either change.
            AddHandler pená.ControlAdded, AddressOf panellabeladdedControlAdded
            AddHandler pená.ControlRemoved, AddressOf panellabeladdedControlAdded
            AddHandler pená.SizeChanged, AddressOf panelsized

            AddHandler pená.MouseDown, AddressOf loadcalday
            calpnls.Add(pená)
            calendarpanals.Add(pená)
            pená.BackColor = Color.LightSteelBlue
            pená.AutoScroll = True
            pená.HorizontalScroll.Enabled = False
            pená.VerticalScroll.Enabled = True
            Dim tlab As New Label
            pená.Controls.Add(tlab)
            tlab.AutoSize = True

            tlab.Tag = cx
            pená.Tag = cx

            tlab.Text = CStr(cx)
            pená.Dock = DockStyle.Fill


            ' Only the panel for today's day number is highlighted, and only when calmonth is in
            ' today's year and month. This is also the only place todaypanel is set here.
            Select Case cx
                Case Today.Date.Day
                    'today
                    If calmonth.Year = Today.Year Then
                        If calmonth.Month = Today.Month Then
                            todaypanel = pená
                            tlab.Font = New Font(tlab.Font.FontFamily, tlab.Font.Size, FontStyle.Bold)
                            tlab.ForeColor = Color.White
                            pená.BackColor = getLighterColor(Color.SteelBlue)
                        End If
                    End If


            End Select

            pená.AllowDrop = True
            calendarback.Controls.Add(pená)

        Next
      
    End Sub
    ''' <summary>
    ''' Moves each channel three quarters of the way toward 255; 70 becomes 70 + 185/4 × 3 = 208.75,
    ''' rounded to 209. FromArgb with three arguments yields an opaque colour, as in all the helpers
    ''' below, so any input alpha is lost.
    ''' </summary>
    Function getpressedColor(ByVal col As Color) As Color

        Dim rV As Integer = CInt(col.R)
        Dim gV As Integer = CInt(col.G)

        Dim bV As Integer = CInt(col.B)
        rV = CInt(rV + ((255 - rV) / 4) * 3)
        gV = CInt(gV + ((255 - gV) / 4) * 3)
        bV = CInt(bV + ((255 - bV) / 4) * 3)

        Dim col1 As Color = Color.FromArgb(rV, gV, bV)

        Return col1
    End Function
    ''' <summary>
    ''' Subtracts 70 from each channel and floors at 0, so (100, 200, 50) becomes (30, 130, 0).
    ''' </summary>
    Function getdarkercolor(ByVal col As Color) As Color
        Dim rV As Integer = CInt(col.R)

        Dim gV As Integer = CInt(col.G)

        Dim bV As Integer = CInt(col.B)
        rV = rV - 70
        gV = gV - 70
        bV = bV - 70
        If rV < 0 Then rV = 0
        If gV < 0 Then gV = 0
        If bV < 0 Then bV = 0
        Dim col1 As Color = Color.FromArgb(rV, gV, bV)

        Return col1
    End Function
    ''' <summary>
    ''' Adds 20 to each channel, so (100, 120, 140) becomes (120, 140, 160).
    ''' </summary>
    Function sllighter(ByVal col As Color) As Color
        Dim rV As Integer = CInt(col.R)

        Dim gV As Integer = CInt(col.G)

        Dim bV As Integer = CInt(col.B)
        rV = rV + 20
        gV = gV + 20
        bV = bV + 20
        If rV < 0 Then rV = 0
        If gV < 0 Then gV = 0
        If bV < 0 Then bV = 0
      
        If rV > 255 Then rV = 255
        If gV > 255 Then gV = 255
        If bV > 255 Then bV = 255
        ' Channels are clamped at 255, so input channels above 235 give 255.
        Dim col1 As Color = Color.FromArgb(rV, gV, bV)

        Return col1
    End Function
    ''' <summary>
    ''' Subtracts 20 from each channel, flooring at 0; a channel of 15 becomes 0.
    ''' </summary>
    Function getjustdarkercolor(ByVal col As Color) As Color
        Dim rV As Integer = CInt(col.R)

        Dim gV As Integer = CInt(col.G)

        Dim bV As Integer = CInt(col.B)
        rV = rV - 20
        gV = gV - 20
        bV = bV - 20
        If rV < 0 Then rV = 0
        If gV < 0 Then gV = 0
        If bV < 0 Then bV = 0
     
        Dim col1 As Color = Color.FromArgb(rV, gV, bV)

        Return col1
    End Function
    ''' <summary>
    ''' Subtracts 45 from each channel, flooring at 0; (30, 90, 200) becomes (0, 45, 155).
    ''' </summary>
    Function getsldarkercolor(ByVal col As Color) As Color
        Dim rV As Integer = CInt(col.R)

        Dim gV As Integer = CInt(col.G)

        Dim bV As Integer = CInt(col.B)
        rV = rV - 45
        gV = gV - 45
        bV = bV - 45
        If rV < 0 Then rV = 0
        If gV < 0 Then gV = 0
        If bV < 0 Then bV = 0

        Dim col1 As Color = Color.FromArgb(rV, gV, bV)

        Return col1
    End Function

    ''' <summary>
    ''' Cancels a label drag once the pointer, shifted by screenOffset, leaves the form's desktop
    ''' bounds. A sender that is not a Label makes DirectCast throw.
    ''' </summary>
    Private Sub lb_QueryContinueDrag(ByVal sender As Object, _
                                     ByVal e As QueryContinueDragEventArgs)
        Dim f As Form
        Dim lb As Label
        lb = DirectCast(sender, Label)
        If Not lb Is Nothing Then
            f = lb.FindForm()

            ' Determine whether the mouse pointer is outside of 
            ' the Form associated with this Control. If so, 
            ' cancel the drag operation. 
            If (MousePosition.X - screenOffset.X) < f.DesktopBounds.Left Or _
                (MousePosition.X - screenOffset.X) > f.DesktopBounds.Right Or _
                (MousePosition.Y - screenOffset.Y) < f.DesktopBounds.Top Or _
                (MousePosition.Y - screenOffset.Y) > f.DesktopBounds.Bottom Then

                e.Action = DragAction.Cancel
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns a square bitmap 2 × (margin + radius) wide, with one sector per value drawn in
    ''' proportion to its share of the total. Colours repeat when there are more values than
    ''' colours. The caller owns the returned bitmap.
    ''' </summary>
    Private Function MakePieChart(ByVal values() As Double, _
        ByVal colors() As Color, ByVal margin As Integer, _
        ByVal radius As Integer) As Bitmap
        ' Create an array that holds the arc angles.
        ' Make it one entry longer than there are values.
        Dim angles(values.Length) As Single

        ' Add the angle bounds.
        Dim total_value As Double = 0
        For i As Integer = 0 To values.Length - 1
            total_value += values(i)
        Next i

        ' Calculate the arc angles for each value.
        For i As Integer = 0 To values.Length - 1
            ' angles(i + 1) first holds each sweep; values 1, 1 and 2 (total 4) give 90, 90 and
            ' 180 degrees.
            angles(i + 1) = CSng(360 * values(i) / total_value)
        Next i

        angles(0) = 0.0000001! ' Make sure it is not 0.

        ' Sum the arc angles.
        For i As Integer = 1 To values.Length
            ' Turns the sweeps into cumulative bounds, here 0.0000001, 90, 180 and 360. The cap at
            ' 360 stops rounding from carrying the last bound past a full circle.
            angles(i) += angles(i - 1)
            If angles(i) > 360 Then angles(i) = 360
        Next i

        ' Create the result Bitmap and Graphics objects.
        Dim bm As New Bitmap(2 * (margin + radius), 2 * (margin + radius))
        Dim gr As Graphics = Graphics.FromImage(bm)

        ' Draw the pie sectors.
        Dim color_num As Integer = 0
        For i As Integer = 0 To angles.Length - 2
            Using sectorBrush As New SolidBrush(colors(color_num))
                gr.FillPie(sectorBrush, _
                    margin, margin, 2 * radius, 2 * radius, _
                    angles(i), angles(i + 1) - angles(i))
            End Using
            gr.DrawPie(Pens.Black, margin, margin, 2 * radius, 2 * radius, _
                angles(i), angles(i + 1) - angles(i))
            ' Mod cycles through the colours, so three colours and five values reuse the first two
            ' colours.
            color_num = (color_num + 1) Mod colors.Length
        Next i

        gr.Dispose()
        Return bm
    End Function

    ''' <summary>
    ''' Adds a bill through the billitem dialog. After more than two bills, an unregistered copy
    ''' shows the registration message instead. On OK the new row is committed, saved and selected;
    ''' on Cancel it is deleted. loader.newitm is True only while the dialog runs.
    ''' </summary>
    Sub createnewexpense()
        If Ds.Bills.Count > 2 Then
            If StartUpTest.checkregistered = False Then
                StartUpTest.registermessage(True)

                Exit Sub
            End If

        End If

        Dim rowindex As Integer
        loader.newitm = True
        Dim drv As DataRowView
        Dim expnew As New billitem
        ' The new row gets defaults before the dialog opens, because the dialog edits whichever
        ' row the binding source is positioned on.
        drv = CType(BillsBindingSource.AddNew, DataRowView)
        ' The dialog's date pickers can't show an empty date under Mono.
        drv("Start Date") = Today
        drv("End Date") = Today
        drv("last_updated") = Now
        ' Mono's binding source does not always move to the row it adds, which the dialog edits.
        BillsBindingSource.Position = BillsBindingSource.IndexOf(drv)
        If expnew.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The new row's index is taken before the refresh and reselected afterwards. Mono's grid
            ' does not select the added row, so it is read from the binding source.
            rowindex = BillsBindingSource.Position
            BillsBindingSource.EndEdit()
            ' Mono's grid keeps a stray unbound row after AddNew and EndEdit until its rows are rebuilt.
            BillsBindingSource.ResetBindings(False)
            savechanges()
            editmode = False

            updatebilldata()
            loadcombos()
            dgbills.ClearSelection()
            ' Reselects the grid row at the binding-source position captured before the refresh.
            dgbills.Rows(rowindex).Selected = True
        Else
            drv.Delete()
        End If
        expnew.removebindings()
        loader.newitm = False
    End Sub
    Sub loadsettings()
        Try
            ' The key under LocalMachine is opened read-only; CreateSubKey, which usually needs
            ' administrator rights, runs only when the key is missing. Any failure shows a message and leaves the
            ' remaining settings at their current values.
            Dim skey As RegistryKey = If(Registry.LocalMachine.OpenSubKey("Software\Minedex Design\Power Budget"), Registry.LocalMachine.CreateSubKey("Software\Minedex Design\Power Budget"))

            ' Each value falls back to the loader's current setting when its registry name is
            ' absent; EnableSync falls back to False instead. CBool, CInt and CStr throw on values
            ' that cannot be converted.
            loader.defaultbillworkdaysonly = CBool(skey.GetValue("DBWD", loader.defaultbillworkdaysonly))
            loader.enablesync = CBool(skey.GetValue("EnableSync", False))
            loader.defaultincomeworkdaysonly = CBool(skey.GetValue("DIWD", loader.defaultincomeworkdaysonly))
            loader.showtt = CBool(skey.GetValue("showtt", loader.showtt))
            If loader.showtt = False Then
                tt.Active = False
            Else
                tt.Active = True
            End If
            loader.defaultshopdelete = CBool(skey.GetValue("DSDC", loader.defaultshopdelete))
            loader.defaultexpensedelete = CBool(skey.GetValue("DEDC", loader.defaultexpensedelete))
            loader.defaultincomedelete = CBool(skey.GetValue("DIDC", loader.defaultincomedelete))
            loader.startprofile = CStr(skey.GetValue("SP", loader.startprofile))
            ' A stored start profile is kept only if its path lies under the application's startup
            ' folder; any other path is cleared to an empty string.
            If loader.startprofile.StartsWith(Application.StartupPath) Then

            Else
                loader.startprofile = ""

            End If
            loader.showprofile = CBool(skey.GetValue("SPN", loader.showprofile))
            loader.devicesyncmode = CInt(skey.GetValue("DSM", loader.devicesyncmode))
            loader.registername = CStr(skey.GetValue("RN", loader.registername))
            loader.registerkey = CStr(skey.GetValue("RK", loader.registerkey))
            skey.Flush()
            skey.Close()
        Catch ex As Exception
            MsgBox(ex.Message)

        End Try

    End Sub
    ''' <summary>
    ''' Opens the bill dialog only when a grid row is selected. editmode is True while the dialog is
    ''' open. On OK the edit is committed, the list is reset and saved, and the totals and combos
    ''' are refreshed. On Cancel, editmode is left True.
    ''' </summary>
    Sub billediton()
        If Me.dgbills.SelectedRows.Count > 0 Then
            editmode = True

            Dim bid As New billitem
            If bid.ShowDialog = Windows.Forms.DialogResult.OK Then


                BillsBindingSource.EndEdit()
                ' Mono's bindings show the saved values only once the list is reset.
                BillsBindingSource.ResetBindings(False)
                editmode = False
                savechanges()


                updatebilldata()
                loadcombos()
            End If
            bid.removebindings()
        End If

    End Sub
    ''' <summary>
    ''' Only clears editmode; it commits or saves nothing.
    ''' </summary>
    Sub billeditoff()
        editmode = False


    End Sub
    ''' <summary>
    ''' Works like billediton for incomes: commit, reset, save, then refresh the income totals and
    ''' combos. Here editmode is cleared after the save.
    ''' </summary>
    Sub incomeediton()
        If dgincome.SelectedRows.Count > 0 Then
            editmode = True
            Dim bid As New incomeitem
            If bid.ShowDialog = Windows.Forms.DialogResult.OK Then
                IncomeBindingSource.EndEdit()
                IncomeBindingSource.ResetBindings(False)
                savechanges()


                editmode = False
                updateincomedata()

                loadcombos()
            End If
            bid.removebindings()
        End If
    End Sub
    ''' <summary>
    ''' Works like the other edit routines for shopping items, but does not reload the combos.
    ''' </summary>
    Sub shopediton()
        If dgshopping.SelectedRows.Count > 0 Then
            editmode = True
            Dim bid As New shopitem
            If bid.ShowDialog = Windows.Forms.DialogResult.OK Then
                ShoppingBindingSource.EndEdit()
                ShoppingBindingSource.ResetBindings(False)
                savechanges()

                editmode = False
                updateshoppingdata()

            End If
            bid.removebindings()


        End If
    End Sub
End Class
