' Edits word lists kept as .lwg text files, one word per line, in the "words" folder under
' main.GetAppPath. loadgames builds an "open" menu and a "delete" menu from the files it finds.
' loadfromfile reads a list into lbwords, proper-cases each line, then sorts and prunes it. Any
' edit sets lstchanged, and checkchanges offers savelist before the form switches lists, creates
' one or closes. The single mnadddelete item acts as "Add Word" or "Delete Word" depending on
' which control last got focus. State is shared with main through currentcategory, registered,
' newcatname and menuchanged.
Imports System.IO
Public Class Editor

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Dirty flag for the shown list. Adds, deletes and pruning set it; a finished load or a
    ''' successful save clears it, and checkchanges reads it.
    ''' </summary>
    Dim lstchanged As Boolean = False

    ''' <summary>
    ''' Any failure opening main.currentcategory is swallowed, so the form still opens with an empty
    ''' list.
    ''' </summary>
    Private Sub Editor_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        pnmain.BackColor = main.loadedwm5color
        Me.BackColor = main.loadedwm5color
        loadgames()
        Try
            loadfromfile(main.currentcategory)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds both menus from scratch, giving each file one open item and one delete item with
    ''' the same text. Only the open item whose text equals main.currentcategory starts checked.
    ''' </summary>
    Public Sub loadgames()
        Cursor.Current = Cursors.WaitCursor
        Cursor.Show()
        Try
            mnlists.MenuItems.Clear()
            mndeletelist.MenuItems.Clear()
            Dim dirtocheck As String = main.GetAppPath & "\words"
            If Directory.Exists(dirtocheck) Then
                Dim filestring As String = ""
                Dim strarr() As String = Directory.GetFiles(dirtocheck, "*lwg")
                Dim strlist As New ArrayList
                Dim t As String
                For Each t In strarr
                    Dim info As New FileInfo(t)
                    ' Replace strips every occurrence of the extension text, not only the trailing
                    ' one, to get the display name.
                    strlist.Add(info.Name.Replace(info.Extension, ""))
                Next
                For Each filestring In strlist
                    Dim MenuItem2 As New MenuItem
                    MenuItem2.Text = filestring
                    If MenuItem2.Text = main.currentcategory Then MenuItem2.Checked = True
                    Dim MenuItem2delete As New MenuItem
                    MenuItem2delete.Text = filestring
                    AddHandler MenuItem2.Click, AddressOf clickitm
                    AddHandler MenuItem2delete.Click, AddressOf clickitmdelete
                    mnlists.MenuItems.Add(MenuItem2)
                    mndeletelist.MenuItems.Add(MenuItem2delete)
                Next
            End If
        Catch ex As Exception
            MsgBox("Error loading categories")
        End Try
        Cursor.Current = Cursors.Default
        Cursor.Hide()
    End Sub
    ''' <summary>
    ''' The save prompt comes before the switch, because loadfromfile clears the current items and
    ''' resets lstchanged.
    ''' </summary>
    Public Sub clickitm(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim mnitem As MenuItem = CType(sender, MenuItem)
        checkchanges()
        Dim fullpath As String = main.GetAppPath & "\words\" & mnitem.Text & ".lwg"
        If File.Exists(fullpath) Then
            loadfromfile(mnitem.Text)
        End If
    End Sub
    ''' <summary>
    ''' After the Yes answer, deletes the file, then removes the item from both menus, flags
    ''' main.menuchanged and rebuilds. If the delete throws, the error is shown and the menus stay
    ''' untouched.
    ''' </summary>
    Public Sub clickitmdelete(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim mnitem As MenuItem = CType(sender, MenuItem)
        Dim Msg As DialogResult = MessageBox.Show("Would you like to delete the Category '" & mnitem.Text & "'?", "Delete Category", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
        If Msg = DialogResult.Yes Then
            Me.Refresh()
            Dim fullpath As String = main.GetAppPath & "\words\" & mnitem.Text & ".lwg"
            Try
                File.Delete(fullpath)
                mndeletelist.MenuItems.Remove(mnitem)
                Dim mnpnt As MenuItem
                For Each mnpnt In mnlists.MenuItems
                    If mnpnt.Text = mnitem.Text Then
                        mnlists.MenuItems.Remove(mnpnt)
                        ' Leaving the loop at once avoids going on with a For Each over a
                        ' collection that was just changed.
                        Exit For
                    End If
                Next
            Catch ex As Exception
                MsgBox("Error deleteing category")
                MsgBox(ex.Message)
                Exit Sub
            End Try
            main.menuchanged = True
            loadgames()
        End If
        ' When the deleted category is the one on screen, the loop with Exit For loads only the
        ' first remaining list. With none left, editing is disabled until a new list is made.
        If Msg = DialogResult.Yes AndAlso lbcat.Text = mnitem.Text Then
            If mnlists.MenuItems.Count > 0 Then
                Dim mnpnt As MenuItem
                For Each mnpnt In mnlists.MenuItems
                    loadfromfile(mnpnt.Text)
                    Exit For
                Next
            Else
                sb.Text = "Create a new list to add words"
                lbwords.Items.Clear()
                lbcat.Text = "No Category"
                mnadddelete.Enabled = False
                txnewword.Enabled = False
                lbwords.Enabled = False
            End If
        End If
    End Sub
    Public Sub uncheckitms()
        Dim mnitem As MenuItem
        For Each mnitem In mnlists.MenuItems
            mnitem.Checked = False
        Next
    End Sub
    ''' <summary>
    ''' Gives the user a last chance to save unsaved edits before the form goes.
    ''' </summary>
    Private Sub Editor_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        checkchanges()
        Me.Close()
    End Sub
    ''' <summary>
    ''' BeginUpdate stops repaints while many lines are added; EndUpdate sits after the Try so it
    ''' runs even when loading fails.
    ''' </summary>
    Public Sub loadfromfile(ByVal flname As String)
        Me.Refresh()
        Cursor.Current = Cursors.WaitCursor
        Cursor.Show()
        lbwords.BeginUpdate()
        Try
            Dim fullpath = main.GetAppPath & "\words\" & flname & ".lwg"
            lbwords.Items.Clear()
            If File.Exists(fullpath) Then
                Dim sr As StreamReader = File.OpenText(fullpath)
                Dim arr As New ArrayList
                Do While Not (sr.EndOfStream)
                    lbwords.Items.Add(ProperCase(sr.ReadLine))
                Loop
                removeduplicates()
                sr.Close()
            End If
            lstchanged = False
            lblist.Text = flname
            Dim totwords As Long = 0
            sb.Text = "Total: " & lbwords.Items.Count & " Words"
            uncheckitms()
            lbcat.Text = flname
            Dim itm As New MenuItem
            ' The menu check mark is moved to the loaded list after uncheckitms has cleared every
            ' item.
            For Each itm In mnlists.MenuItems
                If itm.Text = flname Then
                    itm.Checked = True
                End If
            Next
            mnadddelete.Enabled = True
            txnewword.Enabled = True
            lbwords.Enabled = True
            lbwords.Focus()
            ' Same enablement rule as the focus handlers: in delete mode a selection is needed, in
            ' add mode non-empty text is needed.
            If mnadddelete.Text = "Delete Word" Then
                If lbwords.SelectedIndex = -1 Then
                    mnadddelete.Enabled = False
                Else
                    mnadddelete.Enabled = True
                End If
            Else
                If txnewword.Text = "" Then
                    mnadddelete.Enabled = False
                Else
                    mnadddelete.Enabled = True
                End If
            End If
        Catch ex As Exception
            lblist.Text = "Error"
            sb.Text = "Total: " & lbwords.Items.Count & " Words"
            MsgBox("Error loading category")
        End Try
        lbwords.EndUpdate()
        Cursor.Current = Cursors.Default
        Cursor.Hide()

    End Sub
    ''' <summary>
    ''' Saves under lblist.Text, the name loadfromfile last set, only when the user answers Yes.
    ''' </summary>
    Public Sub checkchanges()
        If lstchanged Then
            Dim Msg As DialogResult = MessageBox.Show("Would you like to save the Changes?", "Save Changes", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
            If Msg = DialogResult.Yes Then
                Me.Refresh()
                savelist(lblist.Text)
            End If
        End If
    End Sub
    ''' <summary>
    ''' File.CreateText creates the file or overwrites it. Blank items are skipped and the rest are
    ''' trimmed. lstchanged is cleared only on success, but the menus are rebuilt and
    ''' main.menuchanged is set either way.
    ''' </summary>
    Public Sub savelist(ByVal listnm As String)
        Cursor.Current = Cursors.WaitCursor
        Cursor.Show()
        Try
            Dim flstr = main.GetAppPath & "\words\" & listnm & ".lwg"
            Dim sw As StreamWriter = File.CreateText(flstr)
            Dim itm As String
            For Each itm In lbwords.Items
                If itm = "" Then
                Else
                    sw.WriteLine(itm.Trim)
                End If
            Next
            sw.Close()
            lstchanged = False
        Catch ex As Exception
            MsgBox("Error saving list")
        End Try
        Cursor.Current = Cursors.Default
        Cursor.Hide()
        loadgames()
        main.menuchanged = True
    End Sub
    ''' <summary>
    ''' Sorting puts equal words next to each other, so each item is compared only with its left
    ''' neighbour. Scanning from the end keeps RemoveAt from shifting items not yet visited.
    ''' Example: Cat, Ant, Cat sorts to Ant, Cat, Cat; at index 2 the two Cat entries match and one
    ''' is removed, and at index 1 Cat differs from Ant and is short, so it stays.
    ''' </summary>
    Public Sub removeduplicates()
        Dim arr As New ArrayList(lbwords.Items)
        arr.Sort()
        lbwords.Items.Clear()
        Dim count As Integer
        Try
            For count = arr.Count - 1 To 1 Step -1
                If arr(count).ToString = arr(count - 1).ToString Then
                    arr.RemoveAt(count)
                    lstchanged = True
                Else
                    ' Words longer than 15 characters are pruned during the same pass.
                    If arr(count).ToString.Length > 15 Then
                        arr.RemoveAt(count)
                        lstchanged = True
                    End If
                End If
            Next
        Catch ex As Exception
        End Try
        Dim itm As String
        For Each itm In arr
            lbwords.Items.Add(itm)
        Next
        sb.Text = "Total: " & lbwords.Items.Count & " Words"
    End Sub
    ''' <summary>
    ''' Sorts and drops items over 15 characters, marking the list changed when any are dropped.
    ''' Duplicates are left alone.
    ''' </summary>
    Public Sub sortlist()
        Dim arr As New ArrayList(lbwords.Items)
        arr.Sort()
        lbwords.Items.Clear()
        Dim itm As String
        For Each itm In arr
            If itm.Length > 15 Then
                lstchanged = True
            Else
                lbwords.Items.Add(itm)
            End If
        Next
        sb.Text = "Total: " & lbwords.Items.Count & " Words"
    End Sub
    ''' <summary>
    ''' Walks the words with 1-based InStr and Mid, upper-casing the first character of each word
    ''' and lower-casing the rest. Example: "hELLO wORLD" has its space at 6, so the loop adds "H"
    ''' plus Mid(2,5) "ello " and moves to 7; the tail adds "W" and "orld", giving "Hello World". An
    ''' empty input gives "".
    ''' </summary>
    Public Function ProperCase(ByVal strInput As String) As String
        Dim intLoop As Integer
        Dim intSpace As Integer
        Dim strOutput As String = ""
        intLoop = 1
        Do While InStr(intLoop, strInput, " ", CompareMethod.Text) <> 0
            intSpace = InStr(intLoop, strInput, " ", CompareMethod.Text)
            strOutput = strOutput & UCase(Mid(strInput, intLoop, 1))
            ' The length intSpace - intLoop starts one after the first letter, so it includes the
            ' space itself.
            strOutput = strOutput & LCase(Mid(strInput, intLoop + 1, intSpace - intLoop))
            intLoop = intSpace + 1
        Loop
        strOutput = strOutput & _
            UCase(Mid(strInput, intLoop, 1))
        strOutput = strOutput & _
            LCase(Mid(strInput, intLoop + 1))
        ' Trim drops spaces at the two ends.
        Return Trim(strOutput)
    End Function

    ''' <summary>
    ''' Works only when main.registered is set; otherwise main.registermessage is shown instead.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnadddelete.Click
        Try
            If main.registered Then
                Select Case mnadddelete.Text
                    Case "Add Word"
                        ' When main.checkchars returns True, the add is abandoned.
                        If main.checkchars(txnewword, False) Then Exit Sub
                        ' The duplicate check uses the same trimmed, proper-cased form that is
                        ' stored, so "cat " matches an existing "Cat".
                        If lbwords.Items.Contains(ProperCase(txnewword.Text.Trim)) Then
                            MsgBox("'" & txnewword.Text & "' already exists in this category!")
                            txnewword.Focus()
                            Exit Sub
                        Else
                            lbwords.Items.Add(ProperCase(txnewword.Text.Trim))
                            txnewword.Text = ""
                            txnewword.Focus()
                        End If
                    Case "Delete Word"
                        Dim slind As Integer = lbwords.SelectedIndex
                        lbwords.Items.RemoveAt(lbwords.SelectedIndex)
                        Try
                            ' Re-selecting the old index highlights the next word. When the last
                            ' item was removed, the index is out of range, the setter throws, and
                            ' the throw is ignored.
                            lbwords.SelectedIndex = slind
                        Catch ex As Exception
                        End Try
                End Select
                If mnadddelete.Text = "Delete Word" Then
                    If lbwords.SelectedIndex = -1 Then
                        mnadddelete.Enabled = False
                    Else
                        mnadddelete.Enabled = True
                    End If
                Else
                    If txnewword.Text = "" Then
                        mnadddelete.Enabled = False
                    Else
                        mnadddelete.Enabled = True
                    End If
                End If
                ' Reached only after a completed add or delete, because the duplicate and
                ' checkchars paths exit first.
                lstchanged = True
                sb.Text = "Total: " & lbwords.Items.Count & " Words"
            Else
                main.registermessage(True)
            End If
        Catch ex As Exception
            MsgBox("Error")
        End Try

    End Sub

    ''' <summary>
    ''' Focus decides the mode: typing in the text box turns the shared menu item into "Add Word".
    ''' </summary>
    Private Sub txnewword_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txnewword.GotFocus
        mnadddelete.Text = "Add Word"
        If txnewword.Text = "" Then
            mnadddelete.Enabled = False
        Else
            mnadddelete.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Focus on the list switches to delete mode, and both delete commands follow whether an item
    ''' is selected.
    ''' </summary>
    Private Sub lbwords_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbwords.GotFocus
        mnadddelete.Text = "Delete Word"
        If lbwords.SelectedIndex = -1 Then
            mnadddelete.Enabled = False
            Me.MenuItem3.Enabled = False
        Else
            Me.MenuItem3.Enabled = True
            mnadddelete.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' The newlist dialog passes its result through main.newcatname, which is cleared first so that
    ''' an empty value means no name was given. The new list is written as an empty file and then
    ''' loaded.
    ''' </summary>
    Private Sub mnnewlist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnnewlist.Click
        Try
            If main.registered Then
                main.newcatname = ""
                Dim newlst As New newlist
                newlst.ShowDialog()
                newlst.Dispose()
                If main.newcatname = "" Then Exit Sub
                checkchanges()
                lbwords.Items.Clear()
                savelist(main.newcatname)
                loadfromfile(main.newcatname)
                loadgames()
            Else
                main.registermessage(True)
            End If
        Catch ex As Exception
            MsgBox("Error")
        End Try

    End Sub

    Private Sub lbwords_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbwords.SelectedIndexChanged
        If mnadddelete.Text = "Delete Word" Then
            If lbwords.SelectedIndex = -1 Then
                mnadddelete.Enabled = False
            Else
                mnadddelete.Enabled = True
            End If
        Else
            If txnewword.Text = "" Then
                mnadddelete.Enabled = False
            Else
                mnadddelete.Enabled = True
            End If
        End If
    End Sub

    Private Sub txnewword_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txnewword.TextChanged
        If txnewword.Text = "" Then
            mnadddelete.Enabled = False
        Else
            mnadddelete.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' The panel is stretched to the form, and the list keeps the form height minus 4.5 text-box
    ''' heights. With a 20-pixel text box, that leaves out 90 pixels. The status bar sits further
    ''' from the bottom in vgamode.
    ''' </summary>
    Private Sub Editor_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        pnmain.Height = Me.Height
        pnmain.Width = Me.Width
        lbwords.Height = pnmain.Height - (txnewword.Height * 4.5)
        If main.vgamode Then
            sb.Location = New Point(txnewword.Location.X, Me.Height - 35)
        Else
            sb.Location = New Point(txnewword.Location.X, Me.Height - 18)
        End If
    End Sub

    Private Sub MenuItem1_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        sortlist()
    End Sub

    ''' <summary>
    ''' Removes the selected word without re-selecting. ContextMenu1_Popup disables this item when
    ''' nothing is selected.
    ''' </summary>
    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        Try
            If main.registered Then
                lbwords.Items.RemoveAt(lbwords.SelectedIndex)

                If mnadddelete.Text = "Delete Word" Then
                    If lbwords.SelectedIndex = -1 Then
                        mnadddelete.Enabled = False
                    Else
                        mnadddelete.Enabled = True
                    End If
                Else
                    If txnewword.Text = "" Then
                        mnadddelete.Enabled = False
                    Else
                        mnadddelete.Enabled = True
                    End If
                End If
                lstchanged = True
                sb.Text = "Total: " & lbwords.Items.Count & " Words"
            Else
                main.registermessage(True)
            End If
        Catch ex As Exception
            MsgBox("Error")
        End Try

    End Sub

    Private Sub ContextMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContextMenu1.Popup
        If lbwords.SelectedIndex = -1 Then
            MenuItem3.Enabled = False
        Else
            MenuItem3.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Rename: writes the current items under the name from the dialog, deletes the file named by
    ''' lbcat.Text, then loads the new list and rebuilds the menus.
    ''' </summary>
    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        Try
            Dim newlst As New newlist
            newlst.ShowDialog()
            newlst.Dispose()
            If main.newcatname = "" Then Exit Sub
            savelist(main.newcatname)
            Dim currentfile = main.GetAppPath & "\words\" & lbcat.Text & ".lwg"
            If File.Exists(currentfile) Then
                File.Delete(currentfile)
            End If
            loadfromfile(main.newcatname)
            loadgames()
        Catch ex As Exception
            MsgBox("Error")
        End Try
    End Sub

    Private Sub pnmain_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnmain.GotFocus

    End Sub

    ''' <summary>
    ''' Toggles focus between the list and the text box; the GotFocus handlers then switch
    ''' mnadddelete to the matching mode.
    ''' </summary>
    Private Sub MenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem6.Click
        If lbwords.Focused Then
            txnewword.Focus()
            MenuItem6.Text = "Delete Words"
        Else
            lbwords.Focus()
            MenuItem6.Text = "Add Words"
        End If
    End Sub
End Class
