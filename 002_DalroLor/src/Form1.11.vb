' Handles the main form's filtering, custom label painting, report tree, panel switching, device
' sync and profile dialogs. Most handlers branch on the shared currentshowing value, which
' hidepanels sets when a view is shown, so grid filtering, save, delete, edit and cancel all act
' on whichever grid hidepanels last displayed. Filtering runs in two steps: choosing a filter type
' in cbfiltertype clears every filter and resets cbofilterstring, then picking a value there calls
' createfilter, which writes a row-filter expression into the visible grid's binding source.
' Profile loading, registration and sync all open a modal dialog and call loaddata afterwards when
' the dialog reports a change.
Imports System.IO
Imports OpenNETCF.Desktop.Communication
Imports System.Drawing.Drawing2D
Imports Microsoft.Reporting.WinForms


Partial Public Class Form1
    Inherits System.Windows.Forms.Form


#Region "41"

    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbfiltertype.SelectedIndexChanged

        ' All three filters are cleared whenever the filter type changes, so a filter on the old
        ' column never survives a change of column.
        IncomeBindingSource.Filter = ""
        ShoppingBindingSource.Filter = ""
        BillsBindingSource.Filter = ""

        Select Case cbfiltertype.Text
            Case "Account"
                setfiltertype(filtertype.Account)
            Case "Pattern"
                setfiltertype(filtertype.Pattern)
            Case "Category"
                setfiltertype(filtertype.Category)
            Case "Store"
                setfiltertype(filtertype.Store)
            Case "Item For"
                setfiltertype(filtertype.ItemFor)
        End Select

        ' Resetting the index raises cbofilterstring_SelectedIndexChanged when something was
        ' selected; with its text now empty, that handler clears the filters again and does not
        ' build a new one.
        cbofilterstring.SelectedIndex = -1
        
    End Sub

    ''' <summary>
    ''' Builds an equality row filter for the binding source behind the grid named by
    ''' currentshowing, then totals that grid's money column over the rows that remain. If
    ''' currentshowing is not one of the three grids, no filter is set.
    ''' </summary>
    Public Sub createfilter(ByVal columntofilter As String, ByVal filterstring As String)

        ' Single quotes are doubled to escape them inside the quoted literal, so "Bob's" becomes
        ' Store = 'Bob''s'. If filterstring is Nothing, Replace throws, the Catch keeps it as
        ' Nothing, and concatenation treats it as an empty string, giving Store = ''.
        Try
            filterstring = filterstring.Replace("'", "''")
        Catch ex As Exception

        End Try
        ' The column name is quote-doubled as well but not bracketed, so it must be a plain column
        ' name with no spaces.
        columntofilter = columntofilter.Replace("'", "''")
        Dim critoshow As Decimal = 0
        Dim index As Integer = 0
        Dim rowcount As Integer = 0
        Dim gridtocheck As DataGridView = dgbills
        Dim columnname As String = ""

        Select Case currentshowing
            Case showing.billgrid
                ' Filter text has the form column = 'value'. For example, Account with Cash gives
                ' Account = 'Cash'.
                BillsBindingSource.Filter = "" & columntofilter & " = '" & filterstring & "'"
                dgbills.DataSource = BillsBindingSource
                gridtocheck = dgbills
                columnname = "billsmonthly"
            Case showing.incomegrid
                IncomeBindingSource.Filter = "" & columntofilter & " = '" & filterstring & "'"
                dgincome.DataSource = IncomeBindingSource
                gridtocheck = dgincome
                columnname = "colincomemonthly"
            Case showing.shoppinggrid
                ShoppingBindingSource.Filter = "" & columntofilter & " = '" & filterstring & "'"
                dgshopping.DataSource = ShoppingBindingSource
                gridtocheck = dgshopping
                columnname = "shoptotalcost"
        End Select

        ' Sums the grid's monthly or cost column over the rows left after filtering. A cell that
        ' CDec cannot convert, such as DBNull, ends the loop with the partial sum because the
        ' exception is swallowed.
        Try
            For index = 0 To gridtocheck.RowCount - 1
                critoshow = critoshow + CDec(gridtocheck.Rows(index).Cells(columnname).Value)
                rowcount = rowcount + 1
            Next
        Catch ex As Exception

        End Try

        ' Marks filtering as active before the status bar is refreshed, so updatestatusbar sees
        ' the new state.
        filteron = True

        updatestatusbar()

    End Sub

    Private Sub cbofilterstring_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbofilterstring.SelectedIndexChanged
        ' Nothing happens while the combo is disabled, so code can refill or reset it without
        ' triggering filtering.
        If cbofilterstring.Enabled Then
            ' A string compared with > "" is true only for non-empty text. A filter is built only
            ' when currentfilter also names a column.
            If cbofilterstring.Text > "" Then
                Try
                    If currentfilter > "" Then
                        createfilter(currentfilter, cbofilterstring.Text)
                    End If
                Catch ex As Exception

                End Try
            Else
                IncomeBindingSource.Filter = ""
                ShoppingBindingSource.Filter = ""
                BillsBindingSource.Filter = ""
            End If
        End If
    End Sub

    ''' <summary>
    ''' The toggle button's checked state decides whether the filter strip is shown or all filtering
    ''' is turned off.
    ''' </summary>
    Private Sub btnfilter_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnfilter.CheckStateChanged

        If btnfilter.Checked Then
            showfilter()
        Else
            filteroff()
        End If

    End Sub

    ''' <summary>
    ''' After filtering is turned off, focus returns to whichever grid is current, so keyboard
    ''' navigation continues there.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnfilteroff.Click

        filteroff()
        Select Case currentshowing
            Case showing.billgrid
                dgbills.Focus()
            Case showing.incomegrid
                dgincome.Focus()
            Case showing.shoppinggrid
                dgshopping.Focus()
        End Select

    End Sub

    ''' <summary>
    ''' Paints a horizontal two-part gradient across the control: darker to lighter over the left
    ''' half, then lighter back to darker over the right half. Text is drawn on top at the given
    ''' point.
    ''' </summary>
    Public Sub gradientcontroly(ByVal g As Graphics, ByVal mycontrol As Control, ByVal darkercolor As Color, ByVal lightercolor As Color, ByVal texttowrite As String, _
                                ByVal textcolor As Color, ByVal textlocation As Point)

        g.Clear(darkercolor)

        ' Paint the background gradient
        Dim backBrus As LinearGradientBrush
        ' The Double produced by / is rounded to Integer. With a width of 200, the left half spans
        ' 0 to 100 and the right half spans 100 to 200.
        Dim myRect As Rectangle = New Rectangle(0, 0, mycontrol.Width / 2, mycontrol.Height)
        backBrus = New LinearGradientBrush(myRect, darkercolor, lightercolor, LinearGradientMode.Horizontal)
        g.FillRectangle(backBrus, myRect)
        backBrus.Dispose()

        Dim myRect2 As Rectangle = New Rectangle(mycontrol.Width / 2, 0, CInt(mycontrol.Width / 2), mycontrol.Height)
        ' This brush is defined over the left rectangle, and a LinearGradientBrush tiles by
        ' default. Filling from half the width therefore starts a fresh tile, so the right half
        ' runs from lighter back to darker.
        Dim backbrus2 As LinearGradientBrush = New LinearGradientBrush(myRect, lightercolor, darkercolor, LinearGradientMode.Horizontal)
        g.FillRectangle(backbrus2, myRect2)
        backbrus2.Dispose()


        ' Text is drawn only when the control is taller than 15 pixels, so very short labels show
        ' only the gradient.
        If mycontrol.Height > 15 Then

            Using textBrush As New System.Drawing.SolidBrush(textcolor)
                g.DrawString(texttowrite, mycontrol.Font, textBrush, textlocation.X, textlocation.Y)
            End Using
        Else

        End If
    End Sub

    ''' <summary>
    ''' Moves each colour channel about a quarter of the way toward 255. For R = 100, (155 / 8) * 2
    ''' = 38.75, which CInt rounds to 39, giving 139. A channel at 255 stays at 255, so the result
    ''' never exceeds 255. FromArgb with three values returns a fully opaque colour.
    ''' </summary>
    Public Function getLighterColor(ByVal col As Color) As Color

        Dim r As Integer = col.R
        Dim g As Integer = col.G
        Dim B As Integer = col.B
        r = r + CInt(((255 - r) / 8) * 2)
        g = g + CInt(((255 - g) / 8) * 2)
        B = B + CInt(((255 - B) / 8) * 2)
        Dim lightcol As Color = Color.FromArgb(r, g, B)

        Return lightcol
    End Function


    Private Sub lbin_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles lbin.Paint
        Dim thispoint As New Point
        ' Centres the text by guessing 3.5 pixels per character of the string that showelipse
        ' returns for a limit of 18. For a width of 200 and 10 characters, X = 100 - 35 = 65. Y
        ' sits 8 pixels above the vertical centre.
        thispoint.X = CInt((lbin.Width / 2) - (showelipse(lbin.Text, 18).Length * 3.5))
        thispoint.Y = CInt((lbin.Height / 2) - 8)
        gradientcontroly(e.Graphics, sender, Color.Green, Color.LightGreen, showelipse(lbin.Text, 18), Color.DarkGreen, thispoint)

    End Sub

    ''' <summary>
    ''' Paints the expenses label the same way as lbin_Paint, using red tones in place of green.
    ''' </summary>
    Private Sub lbex_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles lbex.Paint
        Dim thispoint As New Point
        thispoint.X = (lbex.Width / 2) - (showelipse(lbex.Text, 18).Length * 3.5)
        thispoint.Y = (lbex.Height / 2) - 8
        gradientcontroly(e.Graphics, sender, Color.Firebrick, Color.Salmon, showelipse(lbex.Text, 18), Color.DarkRed, thispoint)
        
    End Sub


    ''' <summary>
    ''' Has no Handles clause, so it paints only where it is attached with AddHandler. sender is
    ''' late-bound, and the gradient runs from its BackColor to the lighter colour from
    ''' getLighterColor.
    ''' </summary>
    Private Sub callabelpaint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)


        gradientcontrolh(e.Graphics, sender, sender.BackColor, getLighterColor(sender.BackColor))

    End Sub

    ''' <summary>
    ''' Paints a vertical gradient: darker to lighter down the top half, then lighter to darker down
    ''' the bottom half. The second brush reuses the top rectangle and relies on tiling, as in
    ''' gradientcontroly. Unlike gradientcontroly it does not clear first, and it always draws the
    ''' control's text in white at (2, 0).
    ''' </summary>
    Public Sub gradientcontrolh(ByVal g As Graphics, ByVal mycontrol As Control, ByVal darkercolor As Color, ByVal lightercolor As Color)

        ' Paint the background gradient
        Dim backBrus As LinearGradientBrush
        Dim myRect As Rectangle = New Rectangle(0, 0, mycontrol.Width, (mycontrol.Height / 2))
        backBrus = New LinearGradientBrush(myRect, darkercolor, lightercolor, LinearGradientMode.Vertical)
        g.FillRectangle(backBrus, myRect)
        backBrus.Dispose()

        Dim myRect2 As Rectangle = New Rectangle(0, mycontrol.Height / 2, mycontrol.Width, mycontrol.Height / 2)
        Dim backbrus2 As LinearGradientBrush = New LinearGradientBrush(myRect, lightercolor, darkercolor, LinearGradientMode.Vertical)
        g.FillRectangle(backbrus2, myRect2)
        backbrus2.Dispose()

        g.DrawString(mycontrol.Text, mycontrol.Font, Brushes.White, 2, 0)

    End Sub
    ''' <summary>
    ''' Searches only the top-level tree nodes, by text, so the Income vs Expenses node must remain
    ''' a root node with exactly that text. If no node matches, nothing changes, including
    ''' currentshowing.
    ''' </summary>
    Public Sub selectoverviewreport()
        For Each node As TreeNode In TreeView1.Nodes
            If node.Text = "Income vs Expenses" Then

                currentshowing = showing.charts

                TreeView1.Focus()
                ' HideSelection is turned off so the selected node stays highlighted when focus
                ' leaves the tree.
                TreeView1.HideSelection = False
                TreeView1.SelectedNode = node
            End If
        Next
    End Sub

    ''' <summary>
    ''' Selects the Income vs Expenses node, switches to the charts panel and loads that report,
    ''' stopping at the first match.
    ''' </summary>
    Private Sub ToolStripButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmonthoutlook.Click

        For Each node As TreeNode In TreeView1.Nodes
            If node.Text = "Income vs Expenses" Then

                currentshowing = showing.charts
                TreeView1.Focus()
                TreeView1.HideSelection = False
                TreeView1.SelectedNode = node

                hidepanels(windowpanel.charts)
                selectreport("Income vs Expenses")
                Exit Sub
            End If
        Next
    End Sub

  
    ''' <summary>
    ''' Has no Handles clause. When attached, showing the start panel also hides the filter strip.
    ''' </summary>
    Private Sub pnstart_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If pnstart.Visible = True Then
            filterstrip.Visible = False
        End If
    End Sub

    Private Sub dgincome_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgincome.CellDoubleClick
        ' Acts only when the double-clicked row is the current row. Header cells report RowIndex
        ' -1, so they never start an edit.
        If e.RowIndex = dgincome.CurrentRow.Index Then
            incomeediton()
        End If
    End Sub

    Private Sub dgbills_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgbills.CellDoubleClick
        If e.RowIndex = dgbills.CurrentRow.Index Then
            billediton()
        End If
    End Sub

    Private Sub calendarback_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles calendarback.SizeChanged
        ' Keeps the date label 25 pixels narrower than its container whenever the container is
        ' resized.
        lbcaldate.Width = calendarback.Width - 25
    End Sub

    Private Sub cbbillmethod_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' The settings button shows a hover image on mouse enter; resettopbuttons restores the normal
    ''' images on mouse leave.
    ''' </summary>
    Private Sub PictureBox12_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsettings.MouseEnter
        btnsettings.Image = My.Resources.imgsetts
    End Sub

    Private Sub PictureBox12_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsettings.MouseLeave
        resettopbuttons()
    End Sub

    Private Sub PictureBox1_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles calendarlink.MouseEnter
        calendarlink.Image = My.Resources.calendarlid
    End Sub

    Private Sub PictureBox1_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles calendarlink.MouseLeave
        resettopbuttons()
    End Sub

    ''' <summary>
    ''' Shows the sync dialog only after the RAPI component is installed and a device reports itself
    ''' present. An exception from the presence check or from Connect is swallowed, and the dialog
    ''' still opens.
    ''' </summary>
    Private Sub syncbutton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles syncbutton.Click
        If rapiinstalled = False Then
            MsgBox("No Device connected")
            Exit Sub
        End If
        Dim theapidll As New RAPI
        Try
            If theapidll.DevicePresent Then
                theapidll.Connect()

            Else
                MsgBox("No Device connected")
                Exit Sub
            End If
        Catch ex As Exception

        End Try
        ' datachanged is cleared before the dialog opens, so after it closes the flag is True only
        ' if something during the sync set it. The data is reloaded only in that case.
        datachanged = False
        Dim mysync As New frmsync
        mysync.ShowDialog()
        theapidll.Disconnect()
        If datachanged Then
            loaddata()
        End If
    End Sub

    Private Sub syncbutton_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles syncbutton.MouseEnter
        syncbutton.Image = My.Resources.synclid
    End Sub

    Private Sub syncbutton_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles syncbutton.MouseLeave
        resettopbuttons()
    End Sub

    Private Sub PictureBox12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Cycles the overview period Monthly to Yearly to Weekly to Monthly. Any other label text
        ' stays the same, but the overview is refreshed either way.
        Select Case Label1.Text
            Case "Monthly Overview"
                Label1.Text = "Yearly Overview"
            Case "Weekly Overview"
                Label1.Text = "Monthly Overview"
            Case "Yearly Overview"
                Label1.Text = "Weekly Overview"
        End Select

        updateoverview()

    End Sub

    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Opens the profile chooser and reloads data only when it closes with OK. Any error is shown
    ''' to the user instead of being raised.
    ''' </summary>
    Public Sub showloadprofile()
        Try
            Dim showprofiles As New profiles
            If showprofiles.ShowDialog() = Windows.Forms.DialogResult.OK Then
                loaddata()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub OpenToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsopenprofile.Click

        showloadprofile()

    End Sub

    Private Sub NewToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsnewprofile.Click
        Try
            Dim shownewprofile As New newprofile
            ' Layout of both summary labels stays suspended while the new-profile dialog is open.
            ' The Finally block resumes it even if the dialog or loaddata throws.
            lbex.SuspendLayout()
            lbin.SuspendLayout()
            

            If shownewprofile.ShowDialog() = Windows.Forms.DialogResult.OK Then
                loaddata()
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            lbex.ResumeLayout()
            lbin.ResumeLayout()
        End Try



    End Sub

    ''' <summary>
    ''' Has no Handles clause. It opens the profile chooser but never reloads data, whatever the
    ''' result.
    ''' </summary>
    Private Sub ToolStripButton9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim showprofiles As New profiles
            showprofiles.ShowDialog()

        Catch ex As Exception

        End Try
        
    End Sub

    ''' <summary>
    ''' Returns True when a profile name is already set or at least one .ppb file exists directly in
    ''' the Data folder beside the executable. Otherwise it offers to create a profile and returns
    ''' True only if that succeeds and data is reloaded. A No answer, a cancelled dialog or a
    ''' swallowed exception all end with the default False.
    ''' </summary>
    Function checkprofilexists() As Boolean

        ' if the profile hasn't been loaded on startup then loading blank startup page
        If loader.profiletoload = "" Then
            ' check if profile exists

            ' find all profiles in program data directory
            Dim basepathname As String
            basepathname = System.Windows.Forms.Application.StartupPath
            Dim folderstocheck As New DirectoryInfo(basepathname & "\Data")
            ' GetFiles throws if the Data folder does not exist, and that exception is not caught
            ' here.
            Dim folders As FileInfo() = folderstocheck.GetFiles("*.ppb", SearchOption.TopDirectoryOnly)
            If folders.Length < 1 Then
                loader.noprofiles = True
            Else
                Return True
            End If
            ' if there are no profile then ask to create one, if not show blank frame
            If noprofiles Then

                Dim result2 As DialogResult = MessageBox.Show("No profiles exist, would you like to create a new profile?", "Create New Profile?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                ' show create profile screen
                If result2 = Windows.Forms.DialogResult.Yes Then
                    Try
                        Dim shownewprofile As New newprofile
                        lbex.SuspendLayout()
                        lbin.SuspendLayout()

                        shownewprofile.ShowDialog()
                        lbex.ResumeLayout()
                        lbin.ResumeLayout()

                        ' loadprofilecanceled is read after the modal dialog closes, so this check
                        ' reflects the choice made inside it.
                        If loadprofilecanceled Then
                            Return False
                        End If
                        ' reload the data
                        loaddata()
                        Return True

                    Catch ex As Exception

                    End Try
                End If
            End If


        Else
            Return True
        End If

    End Function
#End Region

    ''' <summary>
    ''' Builds the report tree: Income vs Expenses as a root node, then Expenses, Income and
    ''' Shopping groups with their child reports. Each call adds another full set of nodes. Nodes
    ''' created without an image index use the TreeView's default image.
    ''' </summary>
    Public Sub fillreports()

        Dim patternlb As New TreeNode("Income vs Expenses")
        Dim accountexpense As New TreeNode("Expenses by Account", 1, 1)
        Dim categoryexpense As New TreeNode("Expenses by Category", 1, 1)
        Dim allexpense As New TreeNode("All Expenses", 1, 1)
        Dim treeviewitmexp As New TreeNode("Expenses", 1, 1, New TreeNode() {accountexpense, categoryexpense, allexpense})


        Dim accountincome As New TreeNode("Income by Account")
        Dim categoryincome As New TreeNode("Income by Category")
        Dim allincome As New TreeNode("All Income")
        Dim treeviewitmincome As New TreeNode("Income", New TreeNode() {accountincome, categoryincome, allincome})

        Dim shoppingitmfor As New TreeNode("Shopping Items For", 2, 2)
        Dim shoppingstore As New TreeNode("Shopping Stores", 2, 2)
        Dim shoppingcategory As New TreeNode("Shopping Categories", 2, 2)
        Dim shoppingitm As New TreeNode("Shopping Items", 2, 2)
        Dim treeviewitmshop As New TreeNode("Shopping", 2, 2, New TreeNode() {shoppingitmfor, shoppingstore, shoppingcategory, shoppingitm})

        ' Names give each node a key, but selectoverviewreport and the toolbar handler find the
        ' overview node by its Text, so that text must stay as it is.
        patternlb.Name = "ive"
        patternlb.Text = "Income vs Expenses"
        accountexpense.ImageIndex = 1
        accountexpense.Name = "ndexpencebyamount"
        accountexpense.SelectedImageIndex = 1
        accountexpense.Text = "Expenses by Account"
        categoryexpense.ImageIndex = 1
        categoryexpense.Name = "ndexpencebycategory"
        categoryexpense.SelectedImageIndex = 1
        categoryexpense.Text = "Expenses by Category"
        allexpense.ImageIndex = 1
        allexpense.Name = "ndallexpenses"
        allexpense.SelectedImageIndex = 1
        allexpense.Text = "All Expenses"
        treeviewitmexp.ImageIndex = 1
        treeviewitmexp.Name = "nodebill"
        treeviewitmexp.SelectedImageIndex = 1
        treeviewitmexp.Text = "Expenses"
        accountincome.Name = "ndincomebyaccount"
        accountincome.Text = "Income by Account"
        categoryincome.Name = "ndincomebycategory"
        categoryincome.Text = "Income by Category"
        allincome.Name = "ndallincome"
        allincome.Text = "All Income"
        treeviewitmincome.Name = "Node7"
        treeviewitmincome.Text = "Income"
        shoppingitmfor.ImageIndex = 2
        shoppingitmfor.Name = "Node3"
        shoppingitmfor.SelectedImageIndex = 2
        shoppingitmfor.Text = "Shopping Items For"
        shoppingstore.ImageIndex = 2
        shoppingstore.Name = "c"
        shoppingstore.SelectedImageIndex = 2
        shoppingstore.Text = "Shopping Stores"
        shoppingcategory.ImageIndex = 2
        shoppingcategory.Name = "Node2"
        shoppingcategory.SelectedImageIndex = 2
        shoppingcategory.Text = "Shopping Categories"
        shoppingitm.ImageIndex = 2
        shoppingitm.Name = "Node0"
        shoppingitm.SelectedImageIndex = 2
        shoppingitm.Text = "Shopping Items"
        treeviewitmshop.ImageIndex = 2
        treeviewitmshop.Name = "nodeshop"
        treeviewitmshop.SelectedImageIndex = 2
        treeviewitmshop.Text = "Shopping"

        TreeView1.Nodes.AddRange(New TreeNode() {patternlb, treeviewitmexp, treeviewitmincome, treeviewitmshop})

    End Sub

    ''' <summary>
    ''' Hides every grid and panel, then shows the one requested and records it in currentshowing.
    ''' The save, delete, edit, cancel and filter code all branch on that value.
    ''' </summary>
    Public Sub hidepanels(ByVal pnltoshow As windowpanel)
        dgshopping.Visible = False
        dgbills.Visible = False
        dgincome.Visible = False
        calendarback.Visible = False
        pnoverview.Visible = False
        pnreports.Visible = False
        
        ' hide shopping data entry panel
        pnaddshopitm.Visible = False
        pnaddbillitm.Visible = False
        pnaddincome.Visible = False
        pncalcontrol.Visible = False
        pnstart.Visible = False
        pnreportbrowser.Visible = False


        ' filterstrip is not hidden in the reset above, so each case sets it explicitly. The
        ' settings case shows nothing and leaves both filterstrip and currentshowing as they were.
        Select Case pnltoshow

            Case windowpanel.bills

                dgbills.Visible = True
                dgbills.Dock = System.Windows.Forms.DockStyle.Fill
                filterstrip.Visible = True
                pnaddbillitm.Visible = True
                pnaddbillitm.BringToFront()
                currentshowing = showing.billgrid
            Case windowpanel.charts

                pnreports.Visible = True
                filterstrip.Visible = False
                pnreports.Dock = System.Windows.Forms.DockStyle.Fill
                pnreportbrowser.Visible = True
                pnreportbrowser.BringToFront()
                currentshowing = showing.charts
            Case windowpanel.calendar

                calendarback.Visible = True
                filterstrip.Visible = False
                pncalcontrol.Visible = True
                currentshowing = showing.calendar
                calendarback.Dock = System.Windows.Forms.DockStyle.Fill
            Case windowpanel.income

                dgincome.Visible = True
                filterstrip.Visible = True
                pnaddincome.Visible = True
                pnaddincome.BringToFront()
                currentshowing = showing.incomegrid
                dgincome.Dock = System.Windows.Forms.DockStyle.Fill

            Case windowpanel.overview
                pnoverview.Visible = True
                pnoverview.Dock = System.Windows.Forms.DockStyle.Fill
                pnstart.Visible = True
                pnstart.BringToFront()
                filterstrip.Visible = False
                currentshowing = showing.overview

            Case windowpanel.settings

            Case windowpanel.shopping

                dgshopping.Visible = True
                filterstrip.Visible = True
                dgshopping.Dock = System.Windows.Forms.DockStyle.Fill
                pnaddshopitm.Visible = True
                pnaddshopitm.BringToFront()
                currentshowing = showing.shoppinggrid

        End Select
        ' Top button images are restored after every panel switch, so no hover image stays active.
        resettopbuttons()

    End Sub

#Region "144"

    ''' <summary>
    ''' Saves pending changes, then reselects the item in the grid that is showing. Outside the
    ''' three grids it does nothing.
    ''' </summary>
    Public Sub saveitem()
        Select Case currentshowing

            Case showing.billgrid
                savechanges()
                selectbillitm()
            Case showing.incomegrid
                savechanges()
                selectincomeitm()
            Case showing.shoppinggrid
                savechanges()
                selectshopitem()
        End Select
    End Sub

    ''' <summary>
    ''' Delete and edit go to the routine for the grid recorded in currentshowing.
    ''' </summary>
    Private Sub ToolStripButton11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndelete.Click
        Select Case currentshowing

            Case showing.billgrid

                deleteexpense()
            Case showing.incomegrid

                deleteIncome()
            Case showing.shoppinggrid

                deleteshopitm()
        End Select
    End Sub

    Private Sub ToolStripButton10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnedit.Click
        Select Case currentshowing

            Case showing.billgrid

                billediton()
            Case showing.incomegrid

                incomeediton()
            Case showing.shoppinggrid

                shopediton()
        End Select
    End Sub

    ''' <summary>
    ''' Has no Handles clause. It reruns the grid's select routine without calling savechanges.
    ''' </summary>
    Private Sub btncancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Select Case currentshowing

            Case showing.billgrid

                selectbillitm()
            Case showing.incomegrid

                selectincomeitm()
            Case showing.shoppinggrid

                selectshopitem()
        End Select
    End Sub

    ''' <summary>
    ''' RowsAdded fires for each added batch, including rows that arrive through data binding, so
    ''' the shopping data is refreshed on every load as well.
    ''' </summary>
    Private Sub dgshopping_RowsAdded(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles dgshopping.RowsAdded
        updateshoppingdata()
    End Sub

    ''' <summary>
    ''' Has no Handles clause. The note title is visible only while the note has text.
    ''' </summary>
    Private Sub lbexpensenote_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If lbexpensenote.Text = "" Then
            lbexpensenotetitle.Visible = False
        Else
            lbexpensenotetitle.Visible = True

        End If
    End Sub


    Private Sub lbincomenote_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If lbincomenote.Text = "" Then
            lbincomenotetitle.Visible = False
        Else
            lbincomenotetitle.Visible = True
            ' Setting Text inside its own TextChanged handler raises the event again whenever the
            ' value differs. The text therefore settles only once showelipse returns its input
            ' unchanged.
            Dim thelbl As Label = sender
            thelbl.Text = showelipse(thelbl.Text, 80)
        End If
    End Sub


#End Region

#Region "152"

    Private Sub PictureBox12_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsettings.Click
        ' Registration status is saved before the dialog opens, so data is reloaded only on the
        ' transition from unregistered to registered.
        Dim beforereg As Boolean = registered
        Dim sdf As New frmsettings

        sdf.ShowDialog()
        ' Applies the sync setting chosen in the dialog straight away.
        togglesync(enablesync)

        If beforereg = False AndAlso registered Then
            tsregistered.Text = ""
            loaddata()
        End If

        If showprofile Then
            ToolStripStatusLabel1.Text = getfilename(profiletoload)
        Else
            ' When the profile name is hidden, the status label is filled with spaces instead of
            ' being left empty.
            ToolStripStatusLabel1.Text = "                                                             "
        End If

    End Sub

    Private Sub Button1_Click_3(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnnewitm.Click
        ' The button's caption determines which kind of item is created. The no-items panel is
        ' hidden even when the caption matches none of the cases.
        Select Case btnnewitm.Text
            Case "New Expense Item"
                showexpenses(False, "")
                createnewexpense()
            Case "New Shopping Item"
                showshop()
                createshoppingitem()
            Case "New Income Item"
                showincome(False, "")
                createnewincome()
        End Select
        pnnoitems.Visible = False
    End Sub


    Private Sub tsregistered_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsregistered.Click
        If tsregistered.Text = "Unregistered Version" Then

            ' showreg is True only while the settings dialog opened from here is showing, and it
            ' is reset afterwards.
            showreg = True
            Dim settings As New frmsettings
            settings.ShowDialog()
            showreg = False

            If registered Then
                tsregistered.Text = ""
                loaddata()
            End If

        End If
    End Sub

    Private Sub lbex_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbex.Click

        ' get account from label and filter by account
        If overviewaccount = "All Accounts" Then
            showexpenses(False, "")
        Else
            showexpenses(True, overviewaccount)
        End If

    End Sub

    ''' <summary>
    ''' Each shopping column's visibility follows the checked state of its context-menu item.
    ''' </summary>
    Private Sub cmshicn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmshicn.CheckedChanged
        If cmshicn.Checked Then shopicon.Visible = True Else shopicon.Visible = False
    End Sub

    Private Sub BoughtToolStripMenuItem_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BoughtToolStripMenuItem.CheckedChanged
        If BoughtToolStripMenuItem.Checked Then shopbought.Visible = True Else shopbought.Visible = False
    End Sub

    Private Sub BoughtToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BoughtToolStripMenuItem.Click

    End Sub

    Private Sub QuantityToolStripMenuItem_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QuantityToolStripMenuItem.CheckedChanged
        If QuantityToolStripMenuItem.Checked = True Then shopquantity.Visible = True Else shopquantity.Visible = False
    End Sub

    Private Sub QuantityToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QuantityToolStripMenuItem.Click

    End Sub

    Private Sub StoreToolStripMenuItem_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StoreToolStripMenuItem.CheckedChanged
        If StoreToolStripMenuItem.Checked Then shopstore.Visible = True Else shopstore.Visible = False
    End Sub

    Private Sub StoreToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StoreToolStripMenuItem.Click

    End Sub

    Private Sub CategoryToolStripMenuItem_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CategoryToolStripMenuItem.CheckedChanged
        If CategoryToolStripMenuItem.Checked Then shopitmcategory.Visible = True Else shopitmcategory.Visible = False
    End Sub

    Private Sub CategoryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CategoryToolStripMenuItem.Click

    End Sub

    Private Sub PriceToolStripMenuItem_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PriceToolStripMenuItem.CheckedChanged
        If PriceToolStripMenuItem.Checked Then shopprice.Visible = True Else shopprice.Visible = False
    End Sub

    Private Sub PriceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PriceToolStripMenuItem.Click

    End Sub

    Private Sub RecipientToolStripMenuItem_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RecipientToolStripMenuItem.CheckedChanged
        If RecipientToolStripMenuItem.Checked Then shopitemfor.Visible = True Else shopitemfor.Visible = False
    End Sub

#End Region


End Class
