' Sets up the main window and keeps its overview panel current. Form1_Load runs the startup
' checks, attaches a context menu to each grid's column headers, makes sure a profile file exists,
' then loads data and columns, and clears loading at the very end. updateoverview chooses a period
' from Label1's text, fills the income, expense and leftover labels, and draws two bars scaled
' against each other. loadaccounts and accountloaded decide whether updateoverview rebuilds the
' account buttons. The mouse and menu handlers at the end share heldcolumn: MouseDown sets it and
' MouseUp clears it.
Imports System.Data.OleDb
Imports System.IO
Imports System.Convert
Imports System.Drawing.Drawing2D
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        hidefiter()
        StartUpTest.checkactivesync()
        ' UserPaint with AllPaintingInWmPaint makes the form paint itself and skip the separate
        ' background erase, which reduces flicker.
        Me.SetStyle(ControlStyles.UserPaint, True)
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        calendarlabels = New ArrayList()
        DateTimePicker1.Format = DateTimePickerFormat.Custom
        ' The full month name and four-digit year turn the picker into a month selector.
        DateTimePicker1.CustomFormat = "MMMM yyyy"
        filtercontrolssetup()
        tempilist = New ImageList
        TreeView1.ExpandAll()
        ' Each grid's headers get that grid's own menu; rowmenu_Opening below relies on every
        ' header cell having one.
        For Each col As DataGridViewColumn In dgshopping.Columns
            col.HeaderCell.ContextMenuStrip = cmshopcols
        Next
        For Each col As DataGridViewColumn In dgbills.Columns
            col.HeaderCell.ContextMenuStrip = cmbillcolums
        Next
        For Each col As DataGridViewColumn In dgincome.Columns
            col.HeaderCell.ContextMenuStrip = cmincomecols
        Next
        DateTimePicker1.Value = Today()
        showcalendar(False)
        StartUpTest.checkregistered()
        ' An unregistered copy shows the splash modally, so loading waits until it is closed.
        If StartUpTest.registered = False Then
            SplashScreen1.ShowDialog()
        End If
        showoverview()
        loadsettings()
        togglesync(loader.enablesync)
        loader.profiletoload = loader.startprofile
        ' If the start profile is missing, the Data\Data.ppb file under the startup folder is used
        ' instead, and the folder and an empty file are created when absent so loaddata always has
        ' a file to open.
        If File.Exists(loader.profiletoload) = False Then
            loader.profiletoload = Application.StartupPath & "\Data\Data.ppb"
            If Directory.Exists(Application.StartupPath & "\Data") = False Then
                Directory.CreateDirectory(Application.StartupPath & "\Data")
            End If
            If File.Exists(loader.profiletoload) = False Then
                ' File.Create returns an open stream; closing it at once releases the handle
                ' before loaddata opens the file.
                File.Create(loader.profiletoload).Close()
            End If
        End If
        loaddata()
        loadcolums()
        billsicon.Width = 18

        imgincome.Width = 20
        shopicon.Width = 20
        shopbought.Width = 22
        showoverview()
        loading = False
    End Sub

    ''' <summary>
    ''' Label1's text selects the period, and the matching getnow call fills the totals shown below;
    ''' text matching none of the three leaves showingtype as it was.
    ''' </summary>
    Public Sub updateoverview()

        Select Case Label1.Text
            Case "Monthly Overview"
                showingtype = showtype.monthly
                getnowmonthtotals()
            Case "Weekly Overview"
                showingtype = showtype.weekly
                getnowweektotals()
            Case "Yearly Overview"
                showingtype = showtype.yearly
                getnowyeartotals()
        End Select
        For Each item As DataGridViewRow In dgupcoming.Rows
            ' Rows of dgupcoming whose third cell is negative are drawn in red.
            If item.Cells(2).Value < 0 Then
                dgupcoming.Rows(item.Index).DefaultCellStyle.ForeColor = Color.Red
            End If
        Next
        Dim incometemp As Decimal = 0.0
        Dim expensetemp As Decimal = 0.0
        Try
            ' Only for an unregistered copy are hidden rows skipped. A row is counted when
            ' overviewaccount is "All Accounts" or its account cell equals overviewaccount. An
            ' exception ends the loop but keeps the sum reached so far.
            For Each item As DataGridViewRow In dgbills.Rows
                If StartUpTest.registered = False Then
                    If item.Visible = False Then
                        Continue For
                    End If
                End If
                If overviewaccount = "All Accounts" Then
                    Dim curamount As Decimal = dgbills.Rows(item.Index).Cells("billsmonthly").Value
                    expensetemp += curamount
                Else
                    If dgbills.Rows(item.Index).Cells("billsaccount").Value = overviewaccount Then
                        Dim curamount As Decimal = dgbills.Rows(item.Index).Cells("billsmonthly").Value
                        expensetemp += curamount
                    End If
                End If
            Next
        Catch ex As Exception

        End Try
        Try
            ' Income is summed by the same rules as bills above, using the income grid's column
            ' names.
            For Each item As DataGridViewRow In dgincome.Rows
                If StartUpTest.registered = False Then
                    If item.Visible = False Then
                        Continue For
                    End If
                End If
                If overviewaccount = "All Accounts" Then
                    Dim curamount As Decimal = dgincome.Rows(item.Index).Cells("colincomemonthly").Value
                    incometemp += curamount
                Else
                    If dgincome.Rows(item.Index).Cells("colincomeaccount").Value = overviewaccount Then
                        Dim curamount As Decimal = dgincome.Rows(item.Index).Cells("colincomemonthly").Value
                        incometemp += curamount
                    End If
                End If
            Next
        Catch ex As Exception

        End Try
        expensetemp = FormatCurrency(expensetemp)
        incometemp = FormatCurrency(incometemp)

        ' Each case ends by showing the period totals that the getnow call above computed. The
        ' scaled figures convert a monthly sum: for weekly, 520 a month gives 520 × 12 / 52 = 120.
        Select Case showingtype
            Case showtype.monthly
                lbexpenseamount.Text = FormatCurrency(expensetemp)
                lbincomeamount.Text = FormatCurrency(incometemp)
                lbexpenseamount.Text = FormatCurrency(nowmonthexpenses)
                lbincomeamount.Text = FormatCurrency(nowmonthincome)
            Case showtype.weekly
                lbexpenseamount.Text = FormatCurrency((expensetemp * 12) / 52)
                lbincomeamount.Text = FormatCurrency((incometemp * 12) / 52)
                lbexpenseamount.Text = FormatCurrency(nowweekexpenses)
                lbincomeamount.Text = FormatCurrency(nowweekincome)
            Case showtype.yearly
                lbexpenseamount.Text = FormatCurrency((expensetemp * 12))
                lbincomeamount.Text = FormatCurrency((incometemp * 12))
                lbexpenseamount.Text = FormatCurrency(nowyearexpenses)
                lbincomeamount.Text = FormatCurrency(nowyearincome)
        End Select

        ' Leftover is worked out from the label texts parsed back by CDbl, so it matches what is
        ' shown: 1,000.00 income against 1,250.00 expenses gives -250.00, shown in red.
        lbleftover.Text = FormatCurrency(CDbl(lbincomeamount.Text) - CDbl(lbexpenseamount.Text))
        If (CDbl(lbincomeamount.Text) - CDbl(lbexpenseamount.Text)) < 0 Then
            lbleftover.ForeColor = Color.Red
        Else
            lbleftover.ForeColor = Color.Black
        End If

        ' The account menu is built the first time through, and again whenever an earlier
        ' loadaccounts failed and left accountloaded False.
        If accountloaded = False Then
            loadaccounts()
        End If


        ' The bars stand on y = 348 and their value labels on y = 350. The larger amount gets the
        ' full 238 pixels and the other is scaled to it. Income 1000 and expenses 250 give
        ' CInt(238 / 1000 × 250) = CInt(59.5) = 60, because CInt rounds halves to even. The
        ' expense bar then starts at 348 − 60 = 288, and lbex starts at 350 − 60 − 1 = 289 with a
        ' height of 55.
        Dim itemy As Integer = 348
        Dim inctoy As Integer = 350
        Try
            Dim totalwidth As Integer = 238
            Dim incsize As Decimal
            Dim expsize As Decimal
            Dim curheight As Integer
            Dim newheight As Integer
            ' When both totals are zero, everything is hidden and the method leaves before any
            ' division by the larger amount.
            If CDec(lbincomeamount.Text) = 0 AndAlso CDec(lbexpenseamount.Text) = 0 Then
                pbincome.Visible = False
                lbin.Visible = False
                lbinc.Visible = False

                pbexpenses.Visible = False
                lbex.Visible = False
                lbexp.Visible = False
                Exit Sub
            End If
            ' Equal totals give both bars the full 238 pixels.
            If CDec(lbincomeamount.Text) = CDec(lbexpenseamount.Text) Then
                incsize = CDec(lbincomeamount.Text)
                expsize = CDec(lbexpenseamount.Text)
                curheight = totalwidth
                newheight = CInt(CDec(totalwidth) / incsize * expsize)
                ' A bar and its label are hidden and moved only when their height changes. They
                ' are shown again only if the amount reaches one cent; otherwise the caption is
                ' hidden as well.
                If curheight <> pbincome.Height Then
                    pbincome.Visible = False
                    pbincome.Location = New Point(pbincome.Location.X, itemy - curheight)
                    pbincome.Height = curheight
                    lbin.Visible = False
                    lbin.Location = New Point(lbin.Location.X, inctoy - pbincome.Height - 1)
                    lbin.Height = curheight - 5
                End If
                If CDbl(lbincomeamount.Text) < 0.01 Then
                    lbinc.Visible = False
                Else
                    lbin.Text = lbincomeamount.Text
                    lbin.Visible = True
                    pbincome.Visible = True
                    lbinc.Visible = True
                End If
                If newheight <> pbexpenses.Height Then
                    pbexpenses.Visible = False
                    pbexpenses.Location = New Point(pbexpenses.Location.X, itemy - newheight)
                    pbexpenses.Height = newheight
                    lbex.Visible = False
                    lbex.Location = New Point(lbex.Location.X, inctoy - pbexpenses.Height - 1)
                    lbex.Height = newheight - 5
                End If
                If CDbl(lbexpenseamount.Text) < 0.01 Then
                    lbexp.Visible = False
                Else
                    lbex.Text = lbexpenseamount.Text
                    lbex.Visible = True
                    pbexpenses.Visible = True
                    lbexp.Visible = True
                End If
                Exit Sub
            End If
            ' When income is larger, the income bar takes the full height and expenses are scaled
            ' against it.
            If CDec(lbincomeamount.Text) > CDec(lbexpenseamount.Text) Then
                incsize = CDec(lbincomeamount.Text)
                expsize = CDec(lbexpenseamount.Text)
                curheight = totalwidth
                newheight = CInt(CDec(totalwidth) / incsize * expsize)
                If curheight <> pbincome.Height Then
                    pbincome.Visible = False
                    pbincome.Location = New Point(pbincome.Location.X, itemy - curheight)
                    pbincome.Height = curheight
                    lbin.Visible = False
                    lbin.Location = New Point(lbin.Location.X, inctoy - pbincome.Height - 1)
                    lbin.Height = curheight - 5
                End If
                If CDbl(lbincomeamount.Text) < 0.01 Then
                    lbinc.Visible = False
                Else
                    lbin.Text = lbincomeamount.Text
                    lbin.Visible = True
                    pbincome.Visible = True
                    lbinc.Visible = True
                End If
                If newheight <> pbexpenses.Height Then
                    pbexpenses.Visible = False
                    pbexpenses.Location = New Point(pbexpenses.Location.X, itemy - newheight)
                    pbexpenses.Height = newheight
                    lbex.Visible = False
                    lbex.Location = New Point(lbex.Location.X, inctoy - pbexpenses.Height - 1)
                    lbex.Height = newheight - 5
                End If
                If CDbl(lbexpenseamount.Text) < 0.01 Then
                    lbexp.Visible = False
                Else
                    lbex.Text = lbexpenseamount.Text
                    lbex.Visible = True
                    pbexpenses.Visible = True
                    lbexp.Visible = True
                End If
                Exit Sub
            Else
                ' Here expenses are at least as large, so the roles swap: expenses 800 and income
                ' 200 give an income bar of CInt(238 / 800 × 200) = 60.
                incsize = CDec(lbexpenseamount.Text)
                expsize = CDec(lbincomeamount.Text)
                curheight = totalwidth
                newheight = CInt(CDec(totalwidth) / incsize * expsize)
                If curheight <> pbexpenses.Height Then
                    pbexpenses.Visible = False
                    pbexpenses.Location = New Point(pbexpenses.Location.X, itemy - curheight)
                    pbexpenses.Height = curheight
                    lbex.Visible = False
                    lbex.Location = New Point(lbex.Location.X, inctoy - pbexpenses.Height - 1)
                    lbex.Height = curheight - 5
                End If
                If CDbl(lbexpenseamount.Text) < 0.01 Then
                    lbexp.Visible = False
                Else
                    lbex.Text = lbexpenseamount.Text
                    lbex.Visible = True
                    pbexpenses.Visible = True
                    lbexp.Visible = True
                End If
                If newheight <> pbincome.Height Then
                    pbincome.Visible = False
                    pbincome.Location = New Point(pbincome.Location.X, itemy - newheight)
                    pbincome.Height = newheight
                    lbin.Visible = False
                    lbin.Location = New Point(lbin.Location.X, inctoy - pbincome.Height - 1)
                    lbin.Height = newheight - 5
                End If
                If CDbl(lbincomeamount.Text) < 0.01 Then
                    lbinc.Visible = False
                Else
                    lbin.Text = lbincomeamount.Text
                    lbin.Visible = True
                    pbincome.Visible = True
                    lbinc.Visible = True
                End If
                Exit Sub
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds the account tool strip: the header and separator first, then one button per name in
    ''' loader.accountlist, styled like tsshowexpenses and sent to menupress. accountloaded is
    ''' cleared first and set only after the loop completes, so a failure part-way leaves it False
    ''' and updateoverview tries again.
    ''' </summary>
    Public Sub loadaccounts()
        tsaccounts.Items.Clear()
        accountloaded = False
        tsaccounts.Items.AddRange(New System.Windows.Forms.ToolStripItem() {tsaccheader, ToolStripSeparator6})
        Try
            For Each accountname As String In loader.accountlist
                Dim tmp As New ToolStripButton
                tmp.Text = accountname
                tmp.Font = tsshowexpenses.Font
                tmp.ForeColor = Color.White
                tmp.TextAlign = tsshowexpenses.TextAlign
                tmp.Alignment = tsshowexpenses.Alignment
                tmp.ImageAlign = tsshowexpenses.ImageAlign
                tmp.Image = My.Resources.acon
                tmp.Margin = tsshowexpenses.Margin
                AddHandler tmp.Click, AddressOf menupress
                tsaccounts.Items.Add(tmp)
            Next
            accountloaded = True
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' income picks the grid, and every row whose id cell equals id gets dateto as its start date.
    ''' savechanges then writes all the grid changes.
    ''' </summary>
    Public Sub changedateforcalenderitem(ByVal income As Boolean, ByVal id As Integer, ByVal datefrom As Date, ByVal dateto As Date)
        Dim sql As String = ""
        If income = True Then
            For Each incomeitem As DataGridViewRow In dgincome.Rows
                If incomeitem.Cells("colincomeid").Value = id Then
                    incomeitem.Cells("colincomestartdate").Value = dateto
                End If
            Next
        Else
            For Each billitem As DataGridViewRow In dgbills.Rows
                If billitem.Cells("billsid").Value = id Then
                    billitem.Cells("billsstart").Value = dateto
                End If
            Next
        End If
        savechanges()
    End Sub

    ''' <summary>
    ''' Any exception from refreshcalendaritems is swallowed here, so callers never see a failed
    ''' refresh.
    ''' </summary>
    Public Sub refreshcalendar()
        Try
            refreshcalendaritems()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Returns the number of days in mdate's month, which is also its last day; a February in a
    ''' leap year gives 29.
    ''' </summary>
    Public Function lastdayofmonth(ByVal mdate As Date) As Integer
        Return Date.DaysInMonth(mdate.Year, mdate.Month)
    End Function

    ''' <summary>
    ''' Each call replaces fltercontrols with a new list of these six tool strip items, in this
    ''' order.
    ''' </summary>
    Public Sub filtercontrolssetup()
        fltercontrols = New ArrayList
        fltercontrols.Add(lbshowonly)
        fltercontrols.Add(cbofilterstring)
        fltercontrols.Add(cbfiltertype)
        fltercontrols.Add(ToolStripLabel4)
        fltercontrols.Add(ToolStripSeparator2)
        fltercontrols.Add(btnfilteroff)
    End Sub

    ''' <summary>The sortable column whose sort a right press on its header holds.</summary>
    Dim heldcolumn As DataGridViewColumn

    ''' <summary>
    ''' Mono opens the grid's row menu on a right-click of a column header, where Windows opens the
    ''' header cell's menu: there the row menu gives way to the column menu.
    ''' </summary>
    Private Sub rowmenu_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles expensemenu.Opening, incomemmenu.Opening, shopmenu.Opening
        ' The Opening event carries no position, so the cursor is mapped into the grid's client
        ' area and hit-tested. On a header, the row menu is cancelled and the menu set on that
        ' column's header cell in Form1_Load opens at the same point.
        Dim grid As DataGridView = CType(CType(sender, ContextMenuStrip).SourceControl, DataGridView)
        Dim at As Point = grid.PointToClient(Cursor.Position)
        Dim hit As DataGridView.HitTestInfo = grid.HitTest(at.X, at.Y)
        If hit.Type = DataGridViewHitTestType.ColumnHeader Then
            e.Cancel = True
            grid.Columns(hit.ColumnIndex).HeaderCell.ContextMenuStrip.Show(grid, at)
        End If
    End Sub

    ''' <summary>
    ''' Mono sorts on a click of a header with either button, Windows with the left one only: a
    ''' right press on a sortable header holds the column's sort until the button is released.
    ''' </summary>
    Private Sub grids_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgbills.MouseDown, dgincome.MouseDown, dgshopping.MouseDown
        ' Only a right press on a header goes further. A column whose sort mode is already
        ' something other than Automatic is not held, so the release leaves its mode alone.
        Dim hit As DataGridView.HitTestInfo = CType(sender, DataGridView).HitTest(e.X, e.Y)
        If e.Button <> MouseButtons.Right OrElse hit.Type <> DataGridViewHitTestType.ColumnHeader Then Exit Sub
        heldcolumn = CType(sender, DataGridView).Columns(hit.ColumnIndex)
        If heldcolumn.SortMode = DataGridViewColumnSortMode.Automatic Then heldcolumn.SortMode = DataGridViewColumnSortMode.Programmatic Else heldcolumn = Nothing
    End Sub

    Private Sub grids_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgbills.MouseUp, dgincome.MouseUp, dgshopping.MouseUp
        ' The held column's automatic sorting is restored and the field cleared, so a later
        ' release anywhere else changes nothing.
        If heldcolumn Is Nothing Then Exit Sub
        heldcolumn.SortMode = DataGridViewColumnSortMode.Automatic
        heldcolumn = Nothing
    End Sub
End Class
