' Draws bar charts of income, expense and shopping amounts from the tables in Form1.Ds onto the
' pncharts panel. Each chart is a full-panel background bitmap holding the title, legend and
' frame, plus one clickable PictureBox per bar. The menu handlers call drawchart or
' drawincomevsexpenses. drawcustomchart picks a table and a grouping column, totals the rows,
' sorts them largest first and folds everything past the eighth into "Other" before calling
' DrawBarChart. The flag incomevsexpense and the fields currentcharttype and currentchart record
' the last view, so rereshchart can redraw it after a resize or legend toggle. setchartcolors must
' run before any bar is drawn, because bars index GetColor by position.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Drawing2D.LinearGradientBrush

Partial Public Class frmcharts
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Bar palette of eleven colours, indexed by bar position in DrawBarChart and by legend entry.
    ''' getchartforecolor matches these same values, so both lists must change together.
    ''' </summary>
    Dim GetColor As New ArrayList()
    ''' <summary>
    ''' True while the last view drawn is the income-versus-expenses chart. rereshchart reads it to
    ''' decide which draw method to repeat.
    ''' </summary>
    Dim incomevsexpense As Boolean = True
    ''' <summary>
    ''' Set at the end of Load. Resize and the legend toggle redraw only once the palette and the
    ''' scale factor are ready.
    ''' </summary>
    Dim formloaded As Boolean = False
    ''' <summary>
    ''' The bar whose info label is showing. Nothing makes the arrow keys start from selectfirst,
    ''' and every redraw resets it so it never points at a disposed bar.
    ''' </summary>
    Dim lastselected As PictureBox
    ''' <summary>
    ''' Chooses the source table: Shopping reads the column TotalCost, while Expenses and Income
    ''' read "Monthly Amount" from Bills and Income.
    ''' </summary>
    Public Enum charttype
        Shopping
        Expenses
        Income
    End Enum
    ''' <summary>
    ''' Chooses the column rows are grouped by. name makes one bar per row, reading Item for
    ''' shopping and Name otherwise.
    ''' </summary>
    Public Enum charttypes
        name
        category
        account
        store
        itemfor
    End Enum
    Dim currentcharttype As charttype
    Dim currentchart As charttypes
    ''' <summary>
    ''' Pixel scale for every coordinate and size: 1 normally, 2 when Form1.vga is set in Load.
    ''' </summary>
    Dim vgaint As Integer = 1
    ''' <summary>
    ''' The draw methods set this to the title last drawn. drawcustomchart declares a local of the
    ''' same name that hides it.
    ''' </summary>
    Dim mcharttype As String = ""
    ''' <summary>
    ''' A single label PictureBox, reused for every bar click. The clear loops remove it from the
    ''' panel before disposing controls, so it survives redraws.
    ''' </summary>
    Dim lbitminfo As New PictureBox
    Dim showlegend As Boolean = True
    Dim clicklocation As New Point


    ''' <summary>
    ''' Adds to GetColor without clearing it, so each call appends another eleven entries after the
    ''' first.
    ''' </summary>
    Sub setchartcolors()

        GetColor.Add(Color.FromArgb(135, 206, 235))
        GetColor.Add(Color.FromArgb(50, 205, 50))
        GetColor.Add(Color.FromArgb(186, 85, 211))
        GetColor.Add(Color.FromArgb(240, 128, 128))
        GetColor.Add(Color.FromArgb(70, 130, 180))
        GetColor.Add(Color.FromArgb(154, 205, 50))
        GetColor.Add(Color.FromArgb(64, 224, 208))
        GetColor.Add(Color.FromArgb(255, 105, 180))
        GetColor.Add(Color.FromArgb(240, 230, 140))
        GetColor.Add(Color.FromArgb(210, 180, 140))
        GetColor.Add(Color.FromArgb(100, 184, 35))

    End Sub

    ''' <summary>
    ''' Records the requested view for rereshchart, then draws it. The panel is brought to the front
    ''' first, and a collection is forced before and after the rebuild.
    ''' </summary>
    Public Sub drawchart(ByVal mchart As charttype, ByVal ct As charttypes)
        GC.Collect()
        Me.pncharts.BringToFront()
        currentchart = ct
        currentcharttype = mchart
        drawcustomchart(mchart, ct)
        GC.Collect()
    End Sub

    Public Sub resetlastclick()
        Me.lastselected = Nothing
    End Sub

    ''' <summary>
    ''' Resolves the value column (chartwhat) from the chart kind and the grouping column
    ''' (chartwhere) plus title from the grouping. It then totals the rows per group, keeps unbought
    ''' shopping rows only, and draws at most nine bars.
    ''' </summary>
    Public Sub drawcustomchart(ByVal chartsort As charttype, ByVal ct As charttypes)

        ' The category and name cases set chartwhere only in their branches for the three chart
        ' kinds. account, itemfor and store set it once for every kind.
        Dim chartwhere As String
        Dim chartwhat As String
        Dim mcharttype As String = ""
        If chartsort = charttype.Shopping Then chartwhat = "TotalCost"
        If chartsort = charttype.Income Then chartwhat = "Monthly Amount"
        If chartsort = charttype.Expenses Then chartwhat = "Monthly Amount"

        Select Case ct
            Case charttypes.account : chartwhere = "Account"
                If chartsort = charttype.Expenses Then
                    mcharttype = "Expenses by Account"
                Else
                    mcharttype = "Income by Account"
                End If
            Case charttypes.category
                If chartsort = charttype.Shopping Then
                    chartwhere = "Category"
                    mcharttype = "Shopping by Category"
                ElseIf chartsort = charttype.Expenses Then
                    chartwhere = "Category"
                    mcharttype = "Expenses by Category"
                ElseIf chartsort = charttype.Income Then
                    chartwhere = "Category"
                    mcharttype = "Income by Category"
                End If
            Case charttypes.itemfor : chartwhere = "ItemFor" : mcharttype = "Shopping - Recipients"
            Case charttypes.name
                If chartsort = charttype.Shopping Then
                    mcharttype = "Shopping"
                    chartwhere = "Item"
                ElseIf chartsort = charttype.Expenses Then
                    mcharttype = "Expenses"
                    chartwhere = "Name"
                ElseIf chartsort = charttype.Income Then
                    mcharttype = "Income"
                    chartwhere = "Name"
                End If

            Case charttypes.store : chartwhere = "Store" : mcharttype = "Shopping by Store"
        End Select

        Form1.filteroff(False)
        Try
            Dim dtcharts As DataTable
            Select Case chartsort
                Case charttype.Expenses
                    dtcharts = Form1.Ds.Tables("Bills")
                Case charttype.Income
                    dtcharts = Form1.Ds.Tables("Income")
                Case charttype.Shopping
                    dtcharts = Form1.Ds.Tables("Shopping")
            End Select
            ' An empty table draws a text-only chart. The leading line breaks and spaces move the
            ' "No … items" message down and right under the title position.
            If dtcharts.Rows.Count < 1 Then
                If chartsort = charttype.Shopping Then
                    mcharttype = "Shopping"
                ElseIf chartsort = charttype.Expenses Then
                    mcharttype = "Expenses"
                ElseIf chartsort = charttype.Income Then
                    mcharttype = "Income"
                End If
                DrawemptyChart(vbCrLf & vbCrLf & vbCrLf & "        No " & mcharttype + " items")
                Exit Sub
            End If
            ' A shopping table whose rows are all marked Bought counts as empty. One unbought row
            ' is enough to go on charting.
            If chartsort = charttype.Shopping Then
                Dim ShoppingItemsToBuy As Boolean = False
                For Each dr As DataRow In dtcharts.Rows
                    If dr("Bought") = False Then ShoppingItemsToBuy = True : Exit For
                Next
                If ShoppingItemsToBuy = False Then
                    mcharttype = "Shopping"
                    DrawemptyChart(vbCrLf & vbCrLf & vbCrLf & "        No " & mcharttype + " items")
                    Exit Sub
                End If
            End If
            ' Sized to the row count, which is the most groups there can be. Unused slots stay
            ' Nothing with amount 0.
            Dim ItmArry(dtcharts.Rows.Count - 1) As String
            Dim AmtArry(dtcharts.Rows.Count - 1) As Decimal
            Dim chartitmcount As Integer = 0
            For Each dr As DataRow In dtcharts.Rows
                ' When registered is False, the loop stops once three entries have been stored, so
                ' at most three bars are charted.
                If registered = False Then
                    If chartitmcount = 3 Then Exit For
                End If
                ' Bought shopping rows jump straight to the end of the loop, so only items still
                ' to buy are charted.
                If chartsort = charttype.Shopping Then : If dr("Bought") = True Then : GoTo nextitm : End If : End If
12:
                ' Name charts add one entry per row without merging, so two rows with the same
                ' name give two bars.
                If ct = charttypes.name Then
                    ItmArry(chartitmcount) = dr.Item(chartwhere)
                    AmtArry(chartitmcount) = dr.Item(chartwhat)
                    chartitmcount += 1
                Else
                    Dim ItmArtemp As New ArrayList
                    Dim AmtArtemp As New ArrayList
                    Dim tg As Boolean = False
                    Dim t As Integer
                    ' Linear search of the slots for an existing group with the same key. On a
                    ' match its amount is added. For example, store rows (A,10), (B,5), (A,2.5)
                    ' give A=12.5 and B=5 with chartitmcount=2.
                    For t = 0 To ItmArry.Length - 1
                        If ItmArry(t) = dr.Item(chartwhere) Then
                            AmtArry(t) += dr.Item(chartwhat)
                            tg = True
                            Exit For
                        End If
                    Next
                    If tg = False Then
                        ItmArry(chartitmcount) = dr.Item(chartwhere)
                        AmtArry(chartitmcount) = dr.Item(chartwhat)
                        chartitmcount += 1
                    End If
                End If
nextitm:
11:
            Next
            ' Trimmed copies hold exactly the chartitmcount groups found. The filled slots run
            ' contiguously from index 0, so copying by the same index keeps each name with its
            ' amount.
            Dim Itm(chartitmcount - 1) As String
            Dim Amt(chartitmcount - 1) As Decimal
            Dim All As Integer = 0
            For Each mitm As String In ItmArry
                If Not mitm = Nothing Then
                    Itm(All) = mitm
                    Amt(All) = AmtArry(All)
                End If
                All += 1
            Next
            ' Array.Sort orders the amounts ascending and moves each name with its amount.
            ' Reversing both arrays gives largest first, e.g. [5,12.5] becomes [12.5,5].
            Array.Sort(Amt, Itm)
            Array.Reverse(Amt)
            Array.Reverse(Itm)

            ' Everything past the eight largest goes into "Other". AmtTotal is a Decimal, so the
            ' cents of each amount are kept.
            Dim AmtTotal As Decimal = 0
            ' Indexes 8 and up, the ninth-largest group onward, are summed. With ten groups, the
            ' two smallest make up AmtTotal.
            For i = 0 To Amt.Length - 1
                If i > 7 Then
                    AmtTotal += Amt(i)
                End If
            Next
            ' A positive tail produces nine bars: the eight largest groups plus "Other". Otherwise
            ' all groups are drawn as they stand.
            If AmtTotal > 0 Then
                Dim ItmN(8) As String
                Dim Amtn(8) As Decimal
                Dim x As Integer = 0
                ' Re-sorts the full working arrays, empty slots included, largest first. It then
                ' takes their first eight entries and sorts those again before appending "Other"
                ' as the ninth bar.
                Array.Sort(AmtArry, ItmArry)
                Array.Reverse(AmtArry)
                Array.Reverse(ItmArry)
                For x = 0 To 7
                    ItmN(x) = ItmArry(x)
                    Amtn(x) = AmtArry(x)
                Next
                Array.Sort(Amtn, ItmN)
                Array.Reverse(Amtn)
                Array.Reverse(ItmN)
                ItmN(8) = "Other"
                Amtn(8) = AmtTotal
                DrawBarChart(ItmN, Amtn, mcharttype)
                Exit Sub
            End If

            DrawBarChart(Itm, Amt, mcharttype)
        Catch ex As Exception

            ' Any error while reading or drawing is shown in a message box and not passed on.
            MsgBox(ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' Draws two bars, Expenses then Income, each the sum of the "monthly Amount" column over its
    ''' table. For example, income rows of 1000 and 500 give an Income bar of 1500.
    ''' </summary>
    Public Sub drawincomevsexpenses()
        Try

            Dim dtIncome, dtBills As DataTable
            dtIncome = Form1.Ds.Tables("Income")
            dtBills = Form1.Ds.Tables("Bills")

            If dtIncome.Rows.Count < 1 Then
                DrawemptyChart(vbCrLf & vbCrLf & vbCrLf & "        No Income items")
                ' DrawemptyChart clears the flag, so it is set again here. A later refresh then
                ' redraws this comparison rather than the last custom chart.
                incomevsexpense = True
                Exit Sub
            End If
            If dtBills.Rows.Count < 1 Then
                DrawemptyChart(vbCrLf & vbCrLf & vbCrLf & "        No Expense items")
                incomevsexpense = True
                Exit Sub
            End If
            Dim chartitmcount As Integer = 0
            Dim ItmArr(1) As String
            Dim AmtArr(1) As Decimal
            Dim bTotals, iTotals As Decimal
            iTotals = 0
            bTotals = 0
            chartitmcount = 0
            For Each dr As DataRow In dtIncome.Rows
                ' As in drawcustomchart, an unregistered copy sums only the first three rows of
                ' each table.
                If registered = False Then
                    If chartitmcount = 3 Then Exit For
                End If
                iTotals += dr.Item("monthly Amount")
                chartitmcount += 1
            Next
            chartitmcount = 0
            For Each dr As DataRow In dtBills.Rows
                If registered = False Then
                    If chartitmcount = 3 Then Exit For
                End If
                bTotals += dr.Item("monthly Amount")
                chartitmcount += 1
            Next
            ItmArr(0) = "Expenses"
            ItmArr(1) = "Income"
            AmtArr(0) = bTotals
            AmtArr(1) = iTotals
            DrawBarChart(ItmArr, AmtArr, "Income vs Expenses")
            ' Set after DrawBarChart, which clears the flag. This marks the comparison as the
            ' current view.
            incomevsexpense = True
        Catch ex As Exception

            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the panel and shows only the title text on a blank bitmap, with no bars or frame.
    ''' </summary>
    Private Sub DrawemptyChart(ByVal title As String)
        incomevsexpense = False
        mcharttype = title
        Try
            ' Taking the shared info label out first keeps it from being disposed in the loop
            ' below.
            pncharts.Controls.Remove(lbitminfo)
        Catch ex As Exception
        End Try
        resetlastclick()
        Dim p As PictureBox
        ' Walks backwards because disposing a control removes it from pncharts.Controls, which
        ' would shift the indexes of the controls after it. Every child is cast to PictureBox.
        For i As Integer = pncharts.Controls.Count - 1 To 0 Step -1
            p = CType(pncharts.Controls(i), PictureBox)
            Dim oldimage As Image = p.Image
            p.Dispose()
            ' Only untagged boxes, meaning the background, own their bitmap. Bars carry a Tag and
            ' show ImageList1 images, which must not be disposed.
            If p.Tag Is Nothing AndAlso Not oldimage Is Nothing Then oldimage.Dispose()
        Next
        Dim pbox As New System.Windows.Forms.PictureBox
        pncharts.Controls.Add(pbox)
        pbox.Size = New Size(Me.Width, Me.Height)
        pbox.Dock = DockStyle.Fill
        pbox.BringToFront()
        Dim bmp As New Bitmap(pbox.Width, pbox.Height)
        Dim thigh As Integer = 165 * vgaint
        Dim grfx As Graphics = Graphics.FromImage(bmp)
        grfx.Clear(Color.Snow)
        Dim titlefont As New Font("Tahoma", 10, FontStyle.Bold)
        Dim textbrush As New SolidBrush(Color.Black)
        grfx.DrawString(title, titlefont, textbrush, 3, 3)
        titlefont.Dispose()
        textbrush.Dispose()
        grfx.Dispose()
        pbox.Image = bmp
    End Sub

    ''' <summary>
    ''' Rebuilds the panel as one background bitmap and one PictureBox per value. xAxis and yAxis
    ''' must be the same length, and no longer than GetColor and ImageList1.
    ''' </summary>
    Private Sub DrawBarChart(ByVal xAxis() As String, ByVal yAxis() As Decimal, ByVal title As String)
        incomevsexpense = False
        mcharttype = title
        Try
            pncharts.Controls.Remove(lbitminfo)
        Catch ex As Exception
        End Try
        resetlastclick()
        Dim p As PictureBox

        For i As Integer = pncharts.Controls.Count - 1 To 0 Step -1
            p = CType(pncharts.Controls(i), PictureBox)
            Dim oldimage As Image = p.Image
            p.Dispose()
            If p.Tag Is Nothing AndAlso Not oldimage Is Nothing Then oldimage.Dispose()
        Next
        Dim pbox As New System.Windows.Forms.PictureBox
        pncharts.Controls.Add(pbox)
        pbox.Size = New Size(Me.Width, Me.Height)
        pbox.Dock = DockStyle.Fill
        pbox.BringToFront()
        Dim numOfXs As Integer = xAxis.Length
        ' Bar width. In landscape with the legend, 100 scaled pixels are reserved on the right.
        ' Example at width 240, scale 1 and nine items: (240-100)/9 rounds to 16, plus a third
        ' gives 21. Portrait gives 27+9-3=33.
        Dim col As Integer = Me.Width / numOfXs
        If showlegend = True And landscape = True Then
            If numOfXs < 4 Then
                col = ((Me.Width - (100 * vgaint)) / numOfXs)
            Else
                col = ((Me.Width - (100 * vgaint)) / numOfXs)
                col = col + (col / 3)
            End If
        ElseIf landscape = False Then
            If numOfXs > 2 Then
                col = col + (col / 3) - 3
            End If
        End If

        Dim bmp As New Bitmap(pbox.Width, pbox.Height)
        Dim highestPoint As Decimal = 0
        Dim thigh As Integer = 165 * vgaint
        Dim grfx As Graphics = Graphics.FromImage(bmp)
        grfx.Clear(Color.Snow)
        Dim titlefont As New Font("Tahoma", 10, FontStyle.Bold)
        Dim itmfont As New Font("Tahoma", 8, FontStyle.Regular)
        Dim textbrush As New SolidBrush(Color.Black)
        Dim outlinepen As New Pen(Color.Black)
        grfx.DrawString(title, titlefont, textbrush, 3, 3)
        ' The landscape legend is a column at the right edge: a 15x10 swatch, then the name 20
        ' pixels further right, one row every 15 pixels.
        Dim ptitmstart As Point = New Point(Me.Width - (95 * vgaint), 10 * vgaint)
        Dim ptitm As New Point(Me.Width - (75 * vgaint), 6 * vgaint)
        Dim x As Integer
        If showlegend = True Then
            If landscape = True Then
                For x = 0 To xAxis.Length - 1
                    Dim fillbrush As New SolidBrush(GetColor(x))
                    grfx.FillRectangle(fillbrush, ptitmstart.X, ptitmstart.Y, 15 * vgaint, 10 * vgaint)
                    fillbrush.Dispose()
                    grfx.DrawRectangle(outlinepen, ptitmstart.X, ptitmstart.Y, 15 * vgaint, 10 * vgaint)
                    Dim itmname As String
                    ' Names longer than 13 characters are cut to 11 and end with "..", to fit the
                    ' legend width.
                    If xAxis(x).ToString.Length > 13 Then
                        itmname = xAxis(x).ToString.Substring(0, 11)
                        itmname = itmname & ".."
                    Else
                        itmname = xAxis(x).ToString
                    End If
                    grfx.DrawString(itmname, itmfont, textbrush, ptitm.X, ptitm.Y + (3 * vgaint))
                    ptitmstart.Y += 15 * vgaint
                    ptitm.Y += 15 * vgaint
                Next
            Else
                ' The portrait legend sits under the bars starting at y=192. From the sixth entry
                ' a second column starts 100 pixels to the right, back at the top.
                ptitmstart = New Point(4 * vgaint, 192 * vgaint)
                ptitm = New Point(24 * vgaint, 188 * vgaint)
                For x = 0 To xAxis.Length - 1
                    If x = 5 Then
                        ptitmstart = New Point(104 * vgaint, 192 * vgaint)
                        ptitm = New Point(124 * vgaint, 188 * vgaint)
                    End If
                    Dim fillbrush As New SolidBrush(GetColor(x))
                    grfx.FillRectangle(fillbrush, ptitmstart.X, ptitmstart.Y, 15 * vgaint, 10 * vgaint)
                    fillbrush.Dispose()
                    grfx.DrawRectangle(outlinepen, ptitmstart.X, ptitmstart.Y, 15 * vgaint, 10 * vgaint)
                    Dim itmname As String
                    If xAxis(x).ToString.Length > 13 Then
                        itmname = xAxis(x).ToString.Substring(0, 11)
                        itmname = itmname & ".."
                    Else
                        itmname = xAxis(x).ToString
                    End If
                    grfx.DrawString(itmname, itmfont, textbrush, ptitm.X, ptitm.Y + (3 * vgaint))
                    ptitmstart.Y += 15 * vgaint
                    ptitm.Y += 15 * vgaint
                Next

            End If
        End If
        ' Bars are placed every two-thirds of a width, so each one overlaps its left neighbour by
        ' a third. Bringing each new bar to the front keeps the right one on top; for col 21 the
        ' step is 14.
        Dim colspacing As Integer = col - col / 3

        'highest point
        For Each d As Decimal In yAxis
            If d > highestPoint Then
                highestPoint = d
            End If
        Next
        Dim pvalue As Double = 0
        ' The tallest value maps to 165 scaled pixels. If no value is above zero, pvalue stays 0
        ' and every nonzero bar is just the 5-pixel stub.
        If highestPoint > 0 Then pvalue = thigh / highestPoint
        For c = 0 To yAxis.Length - 1
            Dim bar As New PictureBox
            pncharts.Controls.Add(bar)
            bar.BackColor = GetColor(c)
            bar.Width = col

            ' The top sits at 183 minus the scaled value and the height adds 5, so bars end at
            ' about y=188. Example: highest 300, value 150 → 82.5 pixels, top ≈100, height ≈88.
            bar.Height = (yAxis(c) * pvalue) + (5 * vgaint)
            If yAxis(c) = 0 Then bar.Height = 0
            bar.Location = New Point((c * colspacing) + (2 * vgaint), 183 * vgaint - (yAxis(c) * pvalue))
            bar.BringToFront()

            ' Stretches any bar whose bottom lands above the 183 baseline down to it. Zero-value
            ' bars have height 0 and sit on the baseline.
            If bar.Bottom < (183 * vgaint) Then
                bar.Height += (183 * vgaint) - (bar.Bottom)
            End If

            bar.BackColor = GetColor(c)
            bar.SizeMode = PictureBoxSizeMode.StretchImage
            bar.Image = ImageList1.Images(c)

            AddHandler bar.Click, AddressOf chartitmclick
            ' The Tag is the text chartitmclick shows, as the name plus the currency in regional
            ' format. A non-Nothing Tag is also how the key navigation and the clear loops tell
            ' bars from the background and the label.
            bar.Tag = xAxis(c) + ": " + FormatCurrency(yAxis(c), -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
        Next
        Dim blackpen As New Pen(Color.Black)
        ' Draws a frame around the chart area, 186 scaled pixels tall.
        grfx.DrawRectangle(blackpen, 1 * vgaint, 1 * vgaint, Me.Width - (2 * vgaint), (186 * vgaint) + 1)
        blackpen.Dispose()
        outlinepen.Dispose()
        textbrush.Dispose()
        itmfont.Dispose()
        titlefont.Dispose()
        grfx.Dispose()

        ' The bitmap is attached only after all drawing is done and the graphics object is
        ' disposed. The background box is then disposed with its image on the next redraw.
        pbox.Image = bmp
    End Sub

    ''' <summary>
    ''' Picks black or white text for the info label so it reads on each palette colour. Any colour
    ''' not in the palette falls through and returns the default Color value.
    ''' </summary>
    Function getchartforecolor(ByVal bkcolor As Color) As Color

        Select Case bkcolor
            Case Color.FromArgb(135, 206, 235) : Return Color.Black
            Case Color.FromArgb(50, 205, 50) : Return Color.White
            Case Color.FromArgb(186, 85, 211) : Return Color.White
            Case Color.FromArgb(240, 128, 128) : Return Color.White
            Case Color.FromArgb(70, 130, 180) : Return Color.White
            Case Color.FromArgb(154, 205, 50) : Return Color.Black
            Case Color.FromArgb(64, 224, 208) : Return Color.Black
            Case Color.FromArgb(255, 105, 180) : Return Color.Black
            Case Color.FromArgb(240, 230, 140) : Return Color.Black
            Case Color.FromArgb(210, 180, 140) : Return Color.Black
            Case Color.FromArgb(100, 184, 35) : Return Color.Black
        End Select

    End Function

    Private Sub MenuItem21_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnchart8.Click
        addcheck(CType(sender, MenuItem))
        drawchart(charttype.Shopping, charttypes.itemfor)
    End Sub

    Private Sub MenuItem22_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnchart10.Click
        addcheck(CType(sender, MenuItem))
        drawchart(charttype.Shopping, charttypes.category)
    End Sub

    Private Sub MenuItem11_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnchart3.Click
        addcheck(mnchart3)
        drawchart(charttype.Income, charttypes.name)
    End Sub

    Private Sub MenuItem23_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnchart9.Click
        addcheck(CType(sender, MenuItem))
        drawchart(charttype.Shopping, charttypes.store)
    End Sub

    Private Sub MenuItem9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnchart2.Click
        addcheck(mnchart2)
        drawchart(charttype.Shopping, charttypes.name)
    End Sub

    Private Sub MenuItem10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnchart1.Click
        addcheck(CType(sender, MenuItem))
        drawchart(charttype.Expenses, charttypes.name)
    End Sub

    ''' <summary>
    ''' Shows a bar's Tag text in a label with the bar's own colour, just above the bar, and records
    ''' the bar as selected. A Nothing sender, as from selectfirst on an empty chart, does nothing.
    ''' </summary>
    Private Sub chartitmclick(ByVal sender As Object, ByVal e As System.EventArgs)
        If sender Is Nothing Then Exit Sub
        Dim pb As PictureBox = CType(sender, PictureBox)
        clicklocation.X = pb.Location.X
        clicklocation.Y = pb.Location.Y

        lbitminfo.Height = 16 * vgaint
        lbitminfo.BackColor = Color.White
        ' The width is estimated at 6.5 scaled pixels per character. "Rent: $500.00" has 13
        ' characters, giving 84.5, which becomes 84.
        lbitminfo.Width = pb.Tag.ToString.Length * (6.5 * vgaint)
        Dim bmp As New Bitmap(lbitminfo.Width, lbitminfo.Height)
        Dim grfx As Graphics = Graphics.FromImage(bmp)
        grfx.Clear(pb.BackColor)
        Dim tagfont As New Font("Tahoma", 8, FontStyle.Bold)
        Dim tagbrush As New SolidBrush(getchartforecolor(pb.BackColor))
        Dim tagpen As New Pen(Color.Black)
        grfx.DrawString(pb.Tag, tagfont, tagbrush, 2 * vgaint, 1)
        grfx.DrawRectangle(tagpen, 0, 0, lbitminfo.Width - 1, lbitminfo.Height - 1)
        tagfont.Dispose()
        tagbrush.Dispose()
        tagpen.Dispose()
        grfx.Dispose()
        ' The old label bitmap is disposed only after the new one is assigned, so the PictureBox
        ' never holds a disposed image.
        Dim oldimage As Image = lbitminfo.Image
        lbitminfo.Image = bmp
        If Not oldimage Is Nothing Then oldimage.Dispose()
        pncharts.Controls.Add(lbitminfo)
        ' Keeps the label inside the form by moving it left when it would run past the right edge.
        If (clicklocation.X + lbitminfo.Width + 1) > Me.Width Then
            clicklocation.X = Me.Width - lbitminfo.Width - 1
        End If
        lbitminfo.Location = New Point(clicklocation.X, clicklocation.Y - (16 * vgaint))
        lbitminfo.BringToFront()
        lastselected = pb
    End Sub

    Private Sub MenuItem11_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnchart4.Click
        addcheck(CType(sender, MenuItem))
        drawchart(charttype.Expenses, charttypes.category)
    End Sub

    Private Sub MenuItem12_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnchart5.Click
        addcheck(CType(sender, MenuItem))
        drawchart(charttype.Expenses, charttypes.account)
    End Sub

    Private Sub MenuItem14_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnchart6.Click
        addcheck(CType(sender, MenuItem))
        drawchart(charttype.Income, charttypes.category)
    End Sub

    ''' <summary>
    ''' The palette and scale must be set before the first chart is drawn. The
    ''' income-versus-expenses view is the starting chart.
    ''' </summary>
    Private Sub frmcharts_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        setchartcolors()
        If Form1.vga = True Then vgaint = 2
        drawincomevsexpenses()
        formloaded = True
        Cursor.Current = Cursors.Default
        Cursor.Hide()

    End Sub

    ''' <summary>
    ''' Repeats the last view with the current size and legend setting, using the fields set by
    ''' drawchart or drawincomevsexpenses.
    ''' </summary>
    Public Sub rereshchart()
        If incomevsexpense = True Then
            drawincomevsexpenses()
        Else
            drawchart(currentcharttype, currentchart)
        End If
    End Sub

    ''' <summary>
    ''' The legend toggle acts only in landscape. The menu text names the action the next click will
    ''' take.
    ''' </summary>
    Private Sub MenuItem5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        If MenuItem5.Text = "" Then Exit Sub
        If landscape = False Then Exit Sub
        If showlegend = True Then
            showlegend = False
            MenuItem5.Text = "Legend On"
        Else
            showlegend = True
            MenuItem5.Text = "Legend Off"
        End If
        If formloaded Then
            rereshchart()
        End If
    End Sub

    Private Sub MenuItem7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem7.Click
        addcheck(MenuItem7)
        drawincomevsexpenses()
    End Sub

    ''' <summary>
    ''' Only Left and Right act: they move the info label between bars.
    ''' </summary>
    Private Sub frmcharts_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Up Then

        End If
        If e.KeyCode = Keys.Down Then

        End If
        If e.KeyCode = Keys.Left Then
            lastbar()
        End If
        If e.KeyCode = Keys.Right Then
            nextbar()
        End If
        If e.KeyCode = Keys.Return Then

        End If
    End Sub

    ''' <summary>
    ''' BringToFront puts each new bar at the start of pncharts.Controls, so the collection lists
    ''' bars right to left. Selecting the tagged control after lastselected therefore moves one bar
    ''' left; at the leftmost bar nothing happens.
    ''' </summary>
    Sub lastbar()
        If lastselected Is Nothing Then selectfirst() : Exit Sub
        Dim ctrleach As System.Windows.Forms.Control
        Dim foundLast As Boolean = False
        For Each ctrleach In pncharts.Controls
            If ctrleach.Tag Is Nothing Then GoTo nextitm
            If foundLast Then
                chartitmclick(ctrleach, Nothing)
                Exit Sub
            End If
            If ctrleach Is lastselected Then foundLast = True

nextitm:
        Next
    End Sub

    ''' <summary>
    ''' Takes the last tagged control in collection order, which is the first bar drawn and the
    ''' leftmost. With no bars, selctrl stays Nothing and chartitmclick returns at once.
    ''' </summary>
    Sub selectfirst()
        Dim ctrleach As System.Windows.Forms.Control
        Dim selctrl As Control
        For Each ctrleach In pncharts.Controls
            If ctrleach.Tag Is Nothing Then GoTo nextitm
            selctrl = ctrleach
nextitm:
        Next
        chartitmclick(selctrl, Nothing)
    End Sub

    ''' <summary>
    ''' Remembers the tagged control before lastselected in collection order and selects it, moving
    ''' one bar right. At the rightmost bar ctrlf is Nothing, so nothing changes.
    ''' </summary>
    Sub nextbar()
        If lastselected Is Nothing Then selectfirst() : Exit Sub
        Dim ctrleach, ctrlf As System.Windows.Forms.Control
        Dim foundNext As Boolean = False
        For Each ctrleach In pncharts.Controls
            If ctrleach.Tag Is Nothing Then GoTo nextitm
            If ctrleach Is lastselected Then
                foundNext = True
                Try
                    chartitmclick(ctrlf, Nothing)
                    Exit Sub
                Catch ex As Exception
                    GoTo nextitm
                End Try
            End If
            ctrlf = ctrleach
nextitm:
        Next
    End Sub

    ''' <summary>
    ''' Landscape means height no greater than width. Each resize turns the legend back on, and the
    ''' legend menu item exists only in landscape.
    ''' </summary>
    Private Sub pncharts_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles pncharts.Resize
        If Form1.vga Then
            If Me.Height <= Me.Width Then
                landscape = True
            Else
                landscape = False
            End If
        Else
            If Me.Height <= Me.Width Then
                landscape = True
            Else
                landscape = False
            End If
        End If
        showlegend = True
        If landscape Then
            If Me.mainMenu1.MenuItems.Contains(MenuItem5) Then

            Else
                Me.mainMenu1.MenuItems.Add(MenuItem5)
            End If
            MenuItem5.Text = "Legend Off"
        Else
            Try
                If Me.mainMenu1.MenuItems.Contains(MenuItem5) Then
                    Me.mainMenu1.MenuItems.Remove(MenuItem5)
                End If

            Catch ex As Exception

            End Try

        End If
        If formloaded Then
            rereshchart()
        End If
    End Sub

    Private Sub MenuItem15_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnchart7.Click
        addcheck(CType(sender, MenuItem))
        drawchart(charttype.Income, charttypes.account)
    End Sub

    ''' <summary>
    ''' Checks one item under MenuItem1 after clearing all the others, so only one chart choice
    ''' shows a check mark.
    ''' </summary>
    Public Sub addcheck(ByVal mn As MenuItem)
        removechecks()
        mn.Checked = True
    End Sub

    Public Sub closechartdialog()
        Try
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    Public Sub removechecks()
        ' Every child of MenuItem1 is cast to MenuItem and unchecked.
        For Each mn As MenuItem In MenuItem1.MenuItems
            mn.Checked = False
        Next
    End Sub
End Class
