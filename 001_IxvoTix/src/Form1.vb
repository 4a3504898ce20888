' Runs a letter-guessing word game. Each game hides a word or phrase of at most 15 characters,
' drawn from a randomly chosen category file, behind blank label slots, and the player reveals it
' by pressing letter buttons or typing letters. Form1_Load wires key input, reads the theme
' colour, the disabled categories and the show-answer setting from the registry, builds the
' category list from the words folder, and starts the first game through newgame. Every guess goes
' through checkletter, which reveals matching slots and then calls checkwon on a hit or setwrong
' on a miss; the sixth miss ends the game. Tag strings on labels and buttons ("found", "pressed")
' and the Gray life colour carry the game state between these methods, while win and loss counts
' and disabled categories persist under one registry key.
Imports System
Imports System.ComponentModel
Imports System.Drawing
Imports System.Data
Imports Microsoft.Win32


''' <summary>
''' The layout uses one of two design widths, 240 pixels normally or 480 when vgamode is set, and
''' every size and offset below is picked for one of those two widths.
''' </summary>
Public Class Form1

    ''' <summary>
    ''' Guard for input: checkletter ignores every guess while this is False, from the end of one
    ''' game until newgame has laid out the next word.
    ''' </summary>
    Private gameactive As Boolean = False
    ''' <summary>
    ''' Built-in words dealt when main.registered is False. They are paired by index with
    ''' unregisteredttitle, so both collections must be filled in the same order and to the same
    ''' length.
    ''' </summary>
    Private unregisteredwords As Collection
    Private unregisteredttitle As Collection
    ''' <summary>
    ''' Holds the previous word exactly as it was read, not uppercased, so the next draw can be
    ''' compared with it and the same word is not dealt twice in a row.
    ''' </summary>
    Private lastgameword As String = ""
    ''' <summary>
    ''' Counts calls to newgame while unregistered. Because it starts at 4, the first game only
    ''' wraps it to 0, and the reminder first appears on the second game.
    ''' </summary>
    Private regmsgskip As Integer = 4
    ''' <summary>
    ''' Word of the current game, uppercased once setup ends. checkwon and setwrong test it for ""
    ''' to decide whether newgame must run a second time.
    ''' </summary>
    Dim currentwords As String
    ''' <summary>
    ''' The six life panels t1 to t6 in spending order, filled in Form1_Load and recoloured by
    ''' resetlives and resetcolors.
    ''' </summary>
    Private livesctrls As Collection
    ''' <summary>
    ''' Names of categories the player has unchecked. It mirrors the value names under the Disabled
    ''' registry subkey, and loadgames leaves these names out of cbotype.
    ''' </summary>
    Dim hidearray As New ArrayList
    ''' <summary>
    ''' Number of categories currently offered in cbotype, used as the exclusive upper bound when a
    ''' category index is drawn at random.
    ''' </summary>
    Dim totalgames As Integer = 0
    ''' <summary>
    ''' Becomes True on the first guess of a game, so MenuItem1_Click asks for confirmation only
    ''' when a started game would be thrown away.
    ''' </summary>
    Dim playing As Boolean = False
    ''' <summary>
    ''' Set from the OS major version in Form1_Load: False for version 4 or lower, True above that.
    ''' </summary>
    Public wm5os As Boolean = True

    ''' <summary>
    ''' Order matters here: the hidden list must be loaded before loadgames filters by it, and the
    ''' life panels and theme colour must exist before newgame resets and paints them.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' An exception anywhere in this block ends the remaining setup steps without any message.
        Try
            'check for valid key
            If checkregistered() = False Then
                setunregisteredwords()
            End If
            'loop through list controlls and set event handler to all so they will accept key input
            Dim c As Button
            ' Every guess button gets the same KeyDown handler, so whichever button holds focus
            ' turns a typed letter into a press of the matching letter button.
            For Each c In pnguesses.Controls
                AddHandler c.KeyDown, AddressOf letterkeydown
            Next
            'create new list to hold disabled words
            hidearray = New ArrayList
            fillfileinvalids()
            'load os version
            If (Environment.OSVersion.Version.Major <= 4) Then
                wm5os = False
            Else
                wm5os = True
            End If
            'get lives controls
            livesctrls = New Collection()
            livesctrls.Add(t1)
            livesctrls.Add(t2)
            livesctrls.Add(t3)
            livesctrls.Add(t4)
            livesctrls.Add(t5)
            livesctrls.Add(t6)
            'get hidden categories
            loadarray()
            'set base themes
            loadedwm5color = getcurrentbasehue()
            setbackgrounds()
            'get show lose word
            Dim regkey As RegistryKey = Registry.LocalMachine.CreateSubKey("Software\IxvoTix")
            ' "showlose" defaults to 1 when the value is missing, so the answer is revealed on a
            ' loss unless the setting has been stored as 0.
            shoeanswer = CBool(regkey.GetValue("showlose", 1))
            regkey.Close()
            'set background color
            repaint()
            'load categories
            loadgames()
            'start game
            newgame()

        Catch ex As Exception
        End Try
    End Sub

    ' check letter clicked
    Public Sub letterkeydown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Only the Select case uses the sender. Letter keys always act on their own fixed button,
        ' whatever button raised the event.
        Dim btn As Button = CType(sender, Button)
        Try

            ' Routing each key to its own button gives a typed guess the same struck-through
            ' styling and "pressed" tag as a tap on that button.
            Select Case e.KeyCode
                Case Keys.A
                    checkletter(la, "a")
                Case Keys.B
                    checkletter(lb, "b")
                Case Keys.C
                    checkletter(lc, "c")
                Case Keys.D
                    checkletter(ld, "d")
                Case Keys.E
                    checkletter(le, "e")
                Case Keys.F
                    checkletter(lf, "f")
                Case Keys.G
                    checkletter(lg, "g")
                Case Keys.H
                    checkletter(lh, "h")
                Case Keys.I
                    checkletter(li, "i")
                Case Keys.J
                    checkletter(lj, "j")
                Case Keys.K
                    checkletter(lk, "k")
                Case Keys.L
                    checkletter(ll, "l")
                Case Keys.M
                    checkletter(lm, "m")
                Case Keys.N
                    checkletter(ln, "n")
                Case Keys.O
                    checkletter(lo, "o")
                Case Keys.P
                    checkletter(lp, "p")
                Case Keys.Q
                    checkletter(lq, "q")
                Case Keys.R
                    checkletter(lr, "r")
                Case Keys.S
                    checkletter(ls, "s")
                Case Keys.T
                    checkletter(lt, "t")
                Case Keys.U
                    checkletter(lu, "u")
                Case Keys.V
                    checkletter(lv, "v")
                Case Keys.W
                    checkletter(lw, "w")
                Case Keys.X
                    checkletter(lx, "x")
                Case Keys.Y
                    checkletter(ly, "y")
                Case Keys.Z
                    checkletter(lz, "z")
                ' The Select key presses the button that currently has focus, using that button's
                ' caption as the guess.
                Case Keys.Select
                    checkletter(btn, btn.Text)
            End Select
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Each Click handler below passes its own button on; checkletter matches the word's labels
    ''' against that button's caption.
    ''' </summary>
    Private Sub lj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lj.Click
        Dim btn As Button = CType(sender, Button)
        checkletter(btn, "j")
    End Sub

    Private Sub la_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles la.Click
        Dim btn As Button = CType(sender, Button)
        checkletter(btn, "a")
    End Sub

    Private Sub lb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lb.Click
        Dim btn As Button = CType(sender, Button)
        checkletter(btn, "b")
    End Sub

    Private Sub lc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lc.Click
        Dim btn As Button = CType(sender, Button)
        checkletter(btn, "c")
    End Sub

    Private Sub ld_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ld.Click
        Dim btn As Button = CType(sender, Button)
        checkletter(btn, "d")
    End Sub

    Private Sub le_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles le.Click
        Dim btn As Button = CType(sender, Button)
        checkletter(btn, "e")
    End Sub

    Private Sub lf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lf.Click
        Dim btn As Button = CType(sender, Button)
        checkletter(btn, "f")
    End Sub

    Private Sub lg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lg.Click
        Dim btn As Button = CType(sender, Button)
        checkletter(btn, "g")
    End Sub

    Private Sub lh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lh.Click
        Dim btn As Button = CType(sender, Button)
        checkletter(btn, "h")
    End Sub

    Private Sub li_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles li.Click
        Dim btn As Button = CType(sender, Button)
        checkletter(btn, "i")
    End Sub

    Private Sub lk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lk.Click
        Dim btn As Button = CType(sender, Button)
        checkletter(btn, "k")
    End Sub

    Private Sub ll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ll.Click
        Dim btn As Button = CType(sender, Button)
        checkletter(btn, "l")
    End Sub

    Private Sub lm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lm.Click
        Dim btn As Button = CType(sender, Button)
        checkletter(btn, "m")
    End Sub

    Private Sub lp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lp.Click
        Dim btn As Button = CType(sender, Button)
        checkletter(btn, "p")
    End Sub

    Private Sub lq_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lq.Click
        Dim btn As Button = CType(sender, Button)
        checkletter(btn, "q")
    End Sub

    Private Sub lr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lr.Click
        Dim btn As Button = CType(sender, Button)
        checkletter(btn, "r")
    End Sub

    Private Sub ls_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ls.Click
        Dim btn As Button = CType(sender, Button)
        checkletter(btn, "s")
    End Sub

    Private Sub lt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lt.Click
        Dim btn As Button = CType(sender, Button)
        checkletter(btn, "t")
    End Sub

    Private Sub lu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lu.Click
        Dim btn As Button = CType(sender, Button)
        checkletter(btn, "u")
    End Sub

    Private Sub lv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lv.Click
        Dim btn As Button = CType(sender, Button)
        checkletter(btn, "v")
    End Sub

    Private Sub lw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lw.Click
        Dim btn As Button = CType(sender, Button)
        checkletter(btn, "w")
    End Sub

    Private Sub lx_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lx.Click
        Dim btn As Button = CType(sender, Button)
        checkletter(btn, "x")
    End Sub

    Private Sub ly_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ly.Click
        Dim btn As Button = CType(sender, Button)
        checkletter(btn, "y")
    End Sub

    Private Sub lz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lz.Click
        Dim btn As Button = CType(sender, Button)
        checkletter(btn, "z")
    End Sub

    Private Sub ln_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ln.Click
        Dim btn As Button = CType(sender, Button)
        checkletter(btn, "n")
    End Sub

    Private Sub lo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lo.Click
        Dim btn As Button = CType(sender, Button)
        checkletter(btn, "o")
    End Sub

    ''' <summary>
    ''' The word counts as solved only when every label in pnword is tagged "found". setletters tags
    ''' unused slots, spaces and punctuation up front, so only letters still hidden can hold up a
    ''' win.
    ''' </summary>
    Public Sub checkwon()
        Dim finishedword As Boolean = True
        Dim ctrl As Control
        For Each ctrl In pnword.Controls
            If ctrl.Tag = "found" Then
                'do nothing
            Else
                finishedword = False
                Exit For
            End If
        Next
        'WORD IS FOUND
        If finishedword = True Then
            ' The question is asked before the win is recorded, and the game is closed to input
            ' whichever answer is chosen.
            Dim res As DialogResult = MessageBox.Show("You Won!" & vbCrLf & " Play again?", "Congratulations!", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
            gameactive = False
            playing = False
            ' Adds one to the "gw" counter in the registry.
            addwon()
            If res = DialogResult.Yes Then
                Me.Refresh()
                newgame()
                ' newgame is tried a second time when the first call leaves no word set.
                If currentwords = "" Then
                    newgame()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fallback board for when no category can be played. All slots become empty white-on-black
    ''' labels, and gameactive stays False so that no guess is accepted.
    ''' </summary>
    Public Sub showemptyword()
        currentwords = "No words loaded"
        ' setletters takes its length checks from currentwords, so currentwords is set to the same
        ' text first.
        setletters("No words loaded")
        resetlives()
        resetguesses()
        pnword.Visible = True
        gameactive = False
        Try
            Dim ctrl As Control
            For Each ctrl In pnword.Controls
                ctrl.Tag = ""
                ctrl.Text = ""
                ctrl.BackColor = Color.Black
                ctrl.ForeColor = Color.White
            Next
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Draws the next word and lays out the board. The labels are restart points: newgame re-runs
    ''' the registration check and the whole draw, do1 draws another category, do2 retries with the
    ''' category already selected, and gameend skips straight to laying out whatever currentwords
    ''' holds.
    ''' </summary>
    Public Sub newgame()
        Dim tmpgames As ArrayList
        Try
newgame:
1:
            'check registration
            If main.registered = False Then
                ' The reminder is shown when the counter is 0. The counter cycles
                ' 4,0,1,2,3,4,0..., so the reminder appears on the second, seventh, twelfth and
                ' later calls.
                If regmsgskip = 0 Then
                    registermessage(False)
                End If
                If regmsgskip = 4 Then
                    regmsgskip = 0
                Else
                    regmsgskip = regmsgskip + 1
                End If
                ' Registration is tested again after the reminder. An unregistered game never
                ' opens a category file and jumps straight to the built-in words.
                If main.registered = False Then
                    GoTo gameend
                End If
            End If
            'get number of available games
do1:
45:
            ' Every category that fails below is removed from cbotype, so repeated failures end
            ' here once the list is empty.
            If cbotype.Items.Count < 1 Then
                pnword.Visible = True
                MsgBox("No valid categories loaded")
                lbtype.Text = ProperCase("No words")
                showemptyword()
                Exit Sub
            End If
            cbotype.SelectedIndex = 0
            ' With 5 categories, totalgames is 5 and Random.Next(0, 5) gives an index from 0 to 4.
            totalgames = cbotype.Items.Count
            'choose a random game
            Try
                Dim sndgid As Object = RandomNumber(0, totalgames)
                cbotype.SelectedIndex = CInt(sndgid)
            Catch ex As Exception
                cbotype.SelectedIndex = 0
            End Try
            Dim filepath As Object
            Dim sr As System.IO.StreamReader
do2:
46:
            lbtype.Text = ProperCase(cbotype.Text)
            pnword.Visible = False
            ' The category name doubles as the file name: "Movies" reads
            ' GetAppPath\words\Movies.lwg.
            filepath = main.GetAppPath & "\words\" & cbotype.Text & ".lwg"
            'see if word file exists
            If System.IO.File.Exists(filepath) = False Then
                ' A missing file makes the list be rebuilt from the words folder, and then the
                ' whole draw starts over.
                loadgames()
                GoTo newgame
            End If
            'open file
            Try
                sr = System.IO.File.OpenText(filepath)
            Catch ex As Exception
                ' A file that cannot be opened is dropped only from cbotype; a later loadgames
                ' adds it back if it is still in the folder.
                cbotype.Items.Remove(cbotype.Text)
                GoTo newgame
            End Try
            'create readline var to hold lines
            Dim ln As String = ""
            tmpgames = New ArrayList()
            ' Blank lines are skipped, and lines longer than 15 characters are dropped because the
            ' board has exactly 15 slots, l1 to l15. Continue Do jumps to the Loop While test, so
            ' the Nothing returned at end of file ends the loop.
            Do
                ln = sr.ReadLine()
                If ln Is Nothing Then
                    Continue Do
                End If
                If ln = "" Then
                    Continue Do
                End If
                If ln.Length <= 15 Then
                    tmpgames.Add(ln)
                End If
            Loop While Not ln Is Nothing
            ' A category with no usable lines is removed and another one is drawn.
            If tmpgames.Count = 0 Then
                Try
                    cbotype.Items.Remove(cbotype.Text)
                    sr.Close()
                    GoTo newgame
                Catch ex As Exception
                    GoTo newgame
                End Try
            End If
            sr.Close()

            'see if there are any words left
            If tmpgames.Count < 1 Then
                Dim res As DialogResult
                If cbotype.Items.Count < 2 Then
                    res = MessageBox.Show("There are no words in the category '" & lbtype.Text & "'" & vbCrLf & "Would you like to use the Word Editor to add words?", "Empty Category", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                    If res = DialogResult.Yes Then
                        Dim e As New Editor
                        e.ShowDialog()
                        e.Dispose()
                        newgame()
                    End If
                    Exit Sub
                End If
                Dim originalnum As Integer = cbotype.SelectedIndex
                Dim cidx As Integer = originalnum
                Do While cidx = originalnum
                    cidx = RandomNumber(0, totalgames)
                Loop
                cbotype.SelectedIndex = cidx
                GoTo do2
            End If
            ' Shuffling and then taking the first entry gives every usable line an equal chance of
            ' being dealt.
            ShuffleInPlace(tmpgames)
            Dim wordid As Integer
            currentwords = tmpgames(0).ToString
            wordid = 0
            ' With only one usable word the repeat checks are skipped, so a one-word category
            ' deals the same word every time.
            If tmpgames.Count <= 1 Then
                GoTo gameend
            End If
            If currentwords.Length > 15 Then
                GoTo do1
            End If
            If currentwords = "" Then
                GoTo do1
            End If
            ' A repeat of the previous word sends the draw back to do1 for a fresh category.
            If currentwords = lastgameword Then
                GoTo do1
            End If
gameend:

            'show normal word if registered
50:
            If main.registered = False Then
do_ur:
51:
                ' Collection indices start at 1, so the bounds 1 and Count + 1 give 1 to 8 for the
                ' eight built-in words, and the same index picks the matching title.
                Dim urn As Object = RandomNumber(1, unregisteredwords.Count + 1)
                currentwords = CStr(unregisteredwords.Item(urn))
                lbtype.Text = CStr(unregisteredttitle.Item(urn))
                If currentwords = lastgameword Then
                    GoTo do_ur
                End If
            End If
            Dim wordlen As Integer = currentwords.Length
            ' Stored before UCase, so the next comparison is made against the word as it was read
            ' from the file or the collection.
            lastgameword = currentwords
            ' Slots and the revealed answer show uppercase letters from here on.
            currentwords = UCase(currentwords)
            setletters(currentwords)
            resetlives()
            resetguesses()
            If tmpgames IsNot Nothing Then
                tmpgames.Clear()
                tmpgames = Nothing
            End If
            If vgamode = False Then
                'choose size
                'size boxes
                pnword.Width = ((currentwords.Length * 16) + 6)
                centerme(pnword, 240)
                'size background image
                Dim tpws As Integer = pnword.Width + 10
                If tpws > 240 Then tpws = 240
                backpanel.Width = tpws
                centerme(backpanel, 240)
            Else
                ' VGA doubles the figures: 32 pixels a slot plus 12, and a back panel 20 wider,
                ' capped at 480.
                pnword.Width = ((currentwords.Length * 32) + 12)
                centerme(pnword, 480)
                'size background image
                Dim tpws As Integer = pnword.Width + 20
                If tpws > 480 Then tpws = 480
                backpanel.Width = tpws
                centerme(backpanel, 480)
            End If
            ' Guesses are accepted only from this point on.
            gameactive = True
        Catch ex As Exception
        End Try
        ' These lines run after the Try, so the board is shown again even if setup failed. Focus
        ' goes to a letter button so that its KeyDown handler receives typed letters.
        pnword.Visible = True
        la.Focus()
    End Sub


    ''' <summary>
    ''' Loads word into slots l1 to l15. Each Tag holds the character still to be found, and "found"
    ''' marks a slot that no longer blocks a win.
    ''' </summary>
    Public Sub setletters(ByVal word As String)
        'clear letters
        Try
            ' The first pass blanks every slot to black on black, so no letter from the previous
            ' word stays visible.
            Dim ctrl As Label
            For Each ctrl In pnword.Controls
                ctrl.Tag = ""
                ctrl.Text = ""
                ctrl.BackColor = Color.Black
                ctrl.ForeColor = Color.Black
            Next
        Catch ex As Exception

        End Try
        'populate letters
        If currentwords.Length > 0 Then l1.Tag = word.Chars(0)
        If currentwords.Length > 1 Then l2.Tag = word.Chars(1)
        If currentwords.Length > 2 Then l3.Tag = word.Chars(2)
        If currentwords.Length > 3 Then l4.Tag = word.Chars(3)
        If currentwords.Length > 4 Then l5.Tag = word.Chars(4)
        If currentwords.Length > 5 Then l6.Tag = word.Chars(5)
        If currentwords.Length > 6 Then l7.Tag = word.Chars(6)
        If currentwords.Length > 7 Then l8.Tag = word.Chars(7)
        If currentwords.Length > 8 Then l9.Tag = word.Chars(8)
        If currentwords.Length > 9 Then l10.Tag = word.Chars(9)
        If currentwords.Length > 10 Then l11.Tag = word.Chars(10)
        If currentwords.Length > 11 Then l12.Tag = word.Chars(11)
        If currentwords.Length > 12 Then l13.Tag = word.Chars(12)
        If currentwords.Length > 13 Then l14.Tag = word.Chars(13)
        If currentwords.Length > 14 Then l15.Tag = word.Chars(14)
        'loop through and set hidden labels
        Try
            Dim col As Label
            ' Sorts each slot. An empty tag (past the end of the word) and a space count as found
            ' and show nothing. The characters . ' - & ! ? are shown in white and also count as
            ' found. Any other character becomes an underlined blank in the pressed colour and
            ' keeps its character as the tag to guess. For "WHAM - FREEDOM" the two spaces and the
            ' dash are shown, 11 letters are hidden, and slot 15 is empty.
            For Each col In pnword.Controls
                col.BackColor = Color.Black
                col.Font = New Font(col.Font.Name, col.Font.Size, FontStyle.Bold)
                If col.Tag = "" Then
                    col.Tag = "found"
                ElseIf col.Tag = " " Then
                    col.Text = col.Tag
                    col.Tag = "found"
                ElseIf col.Tag = "." Then
                    col.Text = col.Tag
                    col.Tag = "found"
                    col.ForeColor = Color.White
                ElseIf col.Tag = "'" Then
                    col.Text = col.Tag
                    col.Tag = "found"
                    col.ForeColor = Color.White
                ElseIf col.Tag = "-" Then
                    col.Text = col.Tag
                    col.Tag = "found"
                    col.ForeColor = Color.White
                ElseIf col.Tag = "&" Then
                    col.Text = col.Tag
                    col.Tag = "found"
                    col.ForeColor = Color.White
                ElseIf col.Tag = "!" Then
                    col.Text = col.Tag
                    col.Tag = "found"
                    col.ForeColor = Color.White
                ElseIf col.Tag = "?" Then
                    col.Text = col.Tag
                    col.Tag = "found"
                    col.ForeColor = Color.White
                Else
                    col.BackColor = Color.Black
                    col.ForeColor = getpressedColor(loadedwm5color)
                    col.Font = New Font(col.Font.Name, col.Font.Size, FontStyle.Bold Or FontStyle.Underline)
                    col.Text = " "
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds cbotype and the category menu from the files in the words folder. Every file
    ''' becomes a menu item, checked unless its name is in hidearray, and only checked names are
    ''' added to cbotype.
    ''' </summary>
    Public Sub loadgames()
        Try
            'reset combobox box
            cbotype.Items.Clear()
            mncat.MenuItems.Clear()
            'load games from folder
            Dim path As String = main.GetAppPath() & "\words"
            If (System.IO.Directory.Exists(path) = True) Then
                ' The pattern "*lwg" matches any file name ending in lwg. Sorting the full paths
                ' of one folder orders the categories by file name.
                Dim gamelist() As Object = System.IO.Directory.GetFiles(path, "*lwg")
                Array.Sort(gamelist)
                Dim fname As String
                For Each fname In gamelist
                    Dim gfilter As New System.IO.FileInfo(fname)
                    Dim ni As New MenuItem
                    ' Drops the extension, so "Movies.lwg" becomes "Movies". This one text serves
                    ' as the menu caption, the cbotype item, the registry value name and the file
                    ' name rebuilt in newgame.
                    ni.Text = gfilter.Name.Replace(gfilter.Extension, "")
                    Dim ishidden As Boolean = False
                    For Each strh As String In hidearray
                        If ni.Text = strh Then
                            ni.Checked = False
                            ishidden = True
                        End If
                    Next
                    'hide sub
                    If ishidden = False Then
                        ni.Checked = True
                        cbotype.Items.Add(gfilter.Name.Replace(gfilter.Extension, ""))
                    End If
                    mncat.MenuItems.Add(ni)
                    AddHandler ni.Click, AddressOf clickitm
                Next
                totalgames = cbotype.Items.Count
                ' The three items after the categories are recognised only by their captions in
                ' checkallitms and uncheckallitms, so those captions must stay in step with the
                ' strings tested there.
                Dim m1 As New MenuItem
                m1.Text = "-"
                mncat.MenuItems.Add(m1)
                Dim m2 As New MenuItem
                With m2
                    .Text = "Check all"
                End With
                mncat.MenuItems.Add(m2)
                AddHandler m2.Click, AddressOf checkallitms
                Dim m3 As New MenuItem
                With m3
                    .Text = "Uncheck all"
                End With
                mncat.MenuItems.Add(m3)
                AddHandler m3.Click, AddressOf uncheckallitms
                ' The category menu is usable only when registered; MenuItem2_Popup and
                ' MenuItem10_Click apply the same rule after the menu is built.
                If main.registered = False Then
                    For Each ms As MenuItem In mncat.MenuItems
                        ms.Enabled = False
                    Next
                Else
                    For Each ms As MenuItem In mncat.MenuItems
                        ms.Enabled = True
                    Next
                End If
            End If
        Catch ex As Exception
            MsgBox("Error loading categories")
        End Try
    End Sub

    ''' <summary>
    ''' A white fore colour marks an unpressed button, which resetcolors depends on, and the empty
    ''' tag lets checkletter accept the button again.
    ''' </summary>
    Public Sub resetguesses()
        Dim col As Button
        For Each col In pnguesses.Controls
            col.Font = New Font(col.Font.Name, col.Font.Size, FontStyle.Bold)
            col.BackColor = getreallydark(loadedwm5color)
            col.ForeColor = Color.White
            col.Enabled = True
            col.Tag = ""
        Next
        playing = False
    End Sub

    'check for letters
    Public Sub checkletter(ByVal btn As Button, ByVal letter As String)

        ' A button already tagged "pressed" is ignored, so a repeated key or tap never costs a
        ' second life.
        If btn.Tag = "pressed" Then
            Exit Sub
        End If
        If gameactive = False Then
            Exit Sub
        End If
        'check letters
        Dim col As Label
        Dim foundit As Boolean = False
        btn.Focus()
        ' Solved slots hold "found", which uppercased never equals a one-letter caption, so only
        ' hidden slots can match. Every match is revealed at once: "E" fills three slots in
        ' "FREEDOM".
        For Each col In pnword.Controls
            Try
                If UCase(col.Tag.ToString) = UCase(btn.Text) Then
                    col.ForeColor = Color.White
                    col.Text = col.Tag.ToString
                    col.Font = New Font(col.Font.Name, col.Font.Size, FontStyle.Bold)
                    col.Tag = "found"
                    foundit = True
                End If
            Catch ex As Exception

            End Try
        Next
        'check for invalid moves
        btn.Font = New Font(btn.Font.Name, btn.Font.Size, FontStyle.Bold Or FontStyle.Strikeout)
        btn.ForeColor = getpressedColor(loadedwm5color)
        btn.BackColor = getsldarkercolor(loadedwm5color)
        btn.Tag = "pressed"
        playing = True
        ' A hit checks for a finished word; a miss spends a life through setwrong.
        If foundit = False Then setwrong() Else checkwon()
    End Sub

    'bring up menu
    Public Sub clickitm(ByVal sender As Object, ByVal e As EventArgs)
        ' Toggles one category. Unchecking removes it from play and writes it to the Disabled
        ' registry list; checking puts it back in both places. totalgames is updated so the next
        ' random draw uses the new count.
        Dim me12 As MenuItem = CType(sender, MenuItem)
        If me12.Checked = True Then
            me12.Checked = False
            cbotype.Items.Remove(me12.Text)
            addhidden(me12.Text)
        Else
            me12.Checked = True
            cbotype.Items.Add(me12.Text)
            removehidden(me12.Text)
        End If
        totalgames = cbotype.Items.Count
    End Sub

    'bad guess
    Public Sub setwrong()
        'life 1
        If t1.BackColor = Color.Gray Then
            'else life 2
        Else
            ' Lives are spent in order t1 to t6: the first panel not yet Gray turns Gray and the
            ' method returns. A fresh life must therefore never be painted Gray.
            t1.BackColor = Color.Gray
            Exit Sub
        End If
        If t2.BackColor = Color.Gray Then
            'else life 3
        Else
            t2.BackColor = Color.Gray
            Exit Sub
        End If
        If t3.BackColor = Color.Gray Then
            'else life 4
        Else
            t3.BackColor = Color.Gray
            Exit Sub
        End If
        If t4.BackColor = Color.Gray Then
            'else life 5
        Else
            t4.BackColor = Color.Gray
            Exit Sub
        End If
        If t5.BackColor = Color.Gray Then
            'else life 6
        Else
            t5.BackColor = Color.Gray
            Exit Sub
        End If
        If t6.BackColor = Color.Gray Then
        Else
            t6.BackColor = Color.Gray

        End If
        ' Reached only after t6 turns Gray, which is the sixth wrong guess of the game.
        gameactive = False
        ' With the setting on, every hidden slot shows its letter, and all slots turn white and
        ' bold, which removes the placeholder underline.
        If shoeanswer = True Then
            Dim col As Label
            For Each col In pnword.Controls
                If col.Tag = "found" Then
                    'do nothing
                Else
                    col.Text = col.Tag
                End If
                col.ForeColor = Color.White
                col.Font = New Font(col.Font.Name, col.Font.Size, FontStyle.Bold)
            Next
        End If
        Dim res As DialogResult = MessageBox.Show("You Lose!" & vbCrLf & "Would you like to Play again?", "New Word", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
        ' The loss is added to the "gl" counter after the dialog closes, whichever answer was
        ' given.
        addlost()
        gameactive = False
        playing = False
        If res = DialogResult.Yes Then
            Me.Refresh()
            newgame()
            If currentwords = "" Then
                newgame()
            End If
        End If
    End Sub

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        Dim res As DialogResult
        ' Confirmation is asked only once a guess has been made; an untouched board is replaced
        ' without asking.
        If playing = True Then
            res = MessageBox.Show("Would you like to dismiss your current game?", "End current game", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
            If res = DialogResult.No Then Exit Sub
            If res = DialogResult.Cancel Then Exit Sub
        End If
        newgame()
    End Sub

    ''' <summary>
    ''' Fixed offsets for a board about as tall as it is wide, doubled in VGA mode; Label1 is hidden
    ''' to save height.
    ''' </summary>
    Public Sub setsquare()
        If vgamode = False Then
            centerme(pnmain, Me.Width)
            moveitm(pnwordtry, 0, 24)
            moveitm(pnguesses, 0, 60)
            Label1.Visible = False
            moveitm(pnlives, 2, 163)
        Else
            centerme(pnmain, Me.Width)
            moveitm(pnwordtry, 0, 48)
            moveitm(pnguesses, 0, 120)
            Label1.Visible = False
            moveitm(pnlives, 4, 326)
        End If
    End Sub

    ''' <summary>
    ''' Layout for a tall screen: the guesses and lives sit lower than in setsquare (78 against 60
    ''' at 240 width), and Label1 is shown in the extra space.
    ''' </summary>
    Public Sub setportrait()
        If vgamode = False Then
            centerme(pnmain, Me.Width)
            moveitm(pnwordtry, 0, 24)
            moveitm(pnguesses, 0, 78)
            Label1.Visible = True
            moveitm(pnlives, 2, 213)
        Else
            centerme(pnmain, Me.Width)
            moveitm(pnwordtry, 0, 48)
            moveitm(pnguesses, 0, 156)
            Label1.Visible = True
            moveitm(pnlives, 4, 426)
        End If
    End Sub

    ''' <summary>
    ''' Same offsets as setsquare but shifted right by a few pixels, again doubled in VGA mode.
    ''' </summary>
    Public Sub setlandscape()
        If vgamode = False Then
            centerme(pnmain, Me.Width)
            moveitm(pnwordtry, 4, 24)
            moveitm(pnguesses, 4, 60)
            Label1.Visible = False
            moveitm(pnlives, 6, 160)
        Else
            centerme(pnmain, Me.Width)
            moveitm(pnwordtry, 8, 48)
            moveitm(pnguesses, 8, 120)
            Label1.Visible = False
            moveitm(pnlives, 12, 320)
        End If
    End Sub

    Public Sub moveitm(ByVal itmname As Control, ByVal x As Integer, ByVal y As Integer)
        itmname.Location = New Point(x, y)
    End Sub

    ''' <summary>
    ''' Centres control horizontally and keeps its Y. X is (formwidth - width) / 2, so an 86-wide
    ''' board in 240 gets X = 77.
    ''' </summary>
    Public Sub centerme(ByVal control As Control, ByVal formwidth As Integer)
        Try
            Dim areawidth As Integer = (formwidth)
            Dim centerPoint As New System.Drawing.Point
            centerPoint.Y = control.Bounds.Y
            centerPoint.X = (areawidth - control.Width) / 2
            control.Location = centerPoint
        Catch ex As Exception

        End Try
    End Sub
    'set background color
    Public Sub repaint()
        ' Runs on every Paint, so the layout follows any resize of the form.
        pnback.Size = Me.Size
        pnmain.Height = Me.Height
        ' VGA layout is turned off when the form is no more than 320 in both directions, so small
        ' screens always use the 240 layout.
        If Me.Width <= 320 AndAlso Me.Height <= 320 Then
            vgamode = False
        End If
        If vgamode = True Then
            pnmain.Width = 480
        Else
            pnmain.Width = 240
        End If
        'set for y
        Try
            ' Portrait is chosen when the panel is taller than the design width: a height of 320
            ' with the 240 layout gives portrait, and 240 gives square.
            If vgamode = False Then
                If pnmain.Height > 240 Then
                    setportrait()
                Else
                    setsquare()
                End If
            Else
                If pnmain.Height > 480 Then
                    setportrait()
                Else
                    setsquare()
                End If
            End If
        Catch ex As Exception

        End Try

        centerme(lbtype, pnmain.Width)
    End Sub

    ''' <summary>
    ''' Fresh lives take the theme colour 70 darker, with a DarkGray result replaced by Silver. They
    ''' must not come out Gray, because setwrong treats Gray as a spent life.
    ''' </summary>
    Public Sub resetlives()
        Dim col As Panel
        For Each col In livesctrls
            Dim clc As Color = getdarkercolor(loadedwm5color)
            If clc = Color.DarkGray Then clc = Color.Silver
            col.BackColor = clc
        Next
    End Sub

    ''' <summary>
    ''' Recolours the board after a theme change without ending the game. Spent (Gray) lives stay
    ''' Gray and the rest take the 100-darker shade. A button with white text is treated as
    ''' unpressed; any other is given the pressed colours again.
    ''' </summary>
    Public Sub resetcolors()
        Try
            Dim col As Panel
            For Each col In livesctrls
                If col.BackColor = Color.Gray Then
                    col.BackColor = Color.Gray
                Else
                    col.BackColor = getreallydark(loadedwm5color)
                End If
            Next
        Catch ex As Exception

        End Try
        Try
            Dim col As Button
            For Each col In pnguesses.Controls
                If col.ForeColor = Color.White Then
                    col.BackColor = getreallydark(loadedwm5color)
                    col.ForeColor = Color.White
                Else
                    col.ForeColor = getpressedColor(loadedwm5color)
                    col.BackColor = getsldarkercolor(loadedwm5color)
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' A repaint runs the full relayout in repaint.
    ''' </summary>
    Private Sub Form1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        repaint()
    End Sub

    Private Sub lbtype_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbtype.TextChanged
        currentcategory = lbtype.Text
    End Sub

    ''' <summary>
    ''' Each word stays within the 15 slots of the board, and its title is added right after it so
    ''' the two collections stay aligned by index.
    ''' </summary>
    Public Sub setunregisteredwords()
        unregisteredttitle = New Collection
        unregisteredwords = New Collection
        unregisteredwords.Add("Lethal Weapon")
        unregisteredttitle.Add("Movie")
        unregisteredwords.Add("Karate Kid")
        unregisteredttitle.Add("Movie")
        unregisteredwords.Add("Titanic")
        unregisteredttitle.Add("Movie")
        unregisteredwords.Add("Men in Black")
        unregisteredttitle.Add("Movie")
        unregisteredwords.Add("Julia Roberts")
        unregisteredttitle.Add("Actress")
        unregisteredwords.Add("Tom Hanks")
        unregisteredttitle.Add("Actor")
        unregisteredwords.Add("Britney Spears")
        unregisteredttitle.Add("Singer")
        unregisteredwords.Add("Wham - Freedom")
        unregisteredttitle.Add("Band - Song")
    End Sub

    ''' <summary>
    ''' A new generator each call. min is inclusive and max exclusive, so (0, 5) returns 0 to 4.
    ''' </summary>
    Private Function RandomNumber(ByVal min As Integer, ByVal max As Integer) As Integer
        Dim generator As New System.Random()
        Return generator.Next(min, max)
    End Function

    ''' <summary>
    ''' Capitalises the first letter of each space-separated word and lowercases the rest, then
    ''' trims. Input whose first character is not lowercase is returned unchanged.
    ''' </summary>
    Public Function ProperCase(ByVal strInput As String) As String
        Dim strOut As String
        Dim charPlace As Integer
        Dim spacePlace As Integer

        ' The loop examines only the first character. A lowercase first character continues to the
        ' conversion, anything else returns the input as is, and an empty string skips the loop
        ' and ends as "".
        For Each ch As Char In strInput
            If Char.IsLower(ch) Then Exit For
            Return strInput
        Next

        strOut = ""
        charPlace = 1

        ' Trace for "movie stars": the space is found at 6, giving "M" + "ovie " = "Movie ";
        ' charPlace moves to 7, no space is left, and the tail adds "S" + "tars" to give "Movie
        ' Stars".
        Do Until InStr(charPlace, strInput, " ", CompareMethod.Text) = 0
            'get the positions of the space
            spacePlace = InStr(charPlace, strInput, " ", CompareMethod.Text)
            strOut = strOut & UCase(Mid(strInput, charPlace, 1))
            'lcase all the chars after 1st
            strOut = strOut & LCase(Mid(strInput, charPlace + 1, spacePlace - charPlace))
            charPlace = spacePlace + 1
        Loop

        strOut = strOut & UCase(Mid(strInput, charPlace, 1))
        'lcase all the rest
        strOut = strOut & LCase(Mid(strInput, charPlace + 1))
        ProperCase = Trim(strOut)
    End Function

    'Fisher-Yates Shuffle
    Public Function ShuffleInPlace(ByVal source As ArrayList)
        ' Fisher-Yates: walks i from the last index down to 1 and swaps entry i with a random
        ' index from 0 to i, so every order is equally likely. Lists of 0 or 1 entries are left
        ' untouched.
        Dim ThisClass As New Random
        For i As Integer = (source.Count - 1) To 1 Step -1
            'Our random selection
            Dim cur As Integer = ThisClass.Next(i + 1)
            'Holds our current value
            Dim curVal = source(i)
            'Swap values at position i and our cur selection
            source(i) = source(cur)
            source(cur) = curVal
        Next
        ' The list passed in is the one rearranged; returning it is a convenience.
        Return source
    End Function

    ''' <summary>
    ''' Unchecks every category item and hides it from play. The separator and the two command items
    ''' are skipped by their text. addhidden rewrites the whole registry list on each item.
    ''' </summary>
    Public Sub uncheckallitms(ByVal sender As Object, ByVal e As EventArgs)
        'loop thoguh all controls
        Dim I As MenuItem
        For Each I In mncat.MenuItems
            If I.Text = "-" Then
                Continue For
            ElseIf I.Text = "Uncheck all" Then
                Continue For
            ElseIf I.Text = "Check all" Then
                Continue For
            Else
                I.Checked = False
                If cbotype.Items.Contains(I.Text) Then
                    cbotype.Items.Remove(I.Text)
                End If
                addhidden(I.Text)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Clears cbotype and refills it with every category item, so none is left out, then empties
    ''' the hidden list in memory and in the registry.
    ''' </summary>
    Public Sub checkallitms(ByVal sender As Object, ByVal e As EventArgs)
        'loop thoguh all controls
        cbotype.Items.Clear()
        Dim I As MenuItem
        For Each I In mncat.MenuItems
            If I.Text = "-" Then
                Continue For
            ElseIf I.Text = "Uncheck all" Then
                Continue For
            ElseIf I.Text = "Check all" Then
                Continue For
            Else
                I.Checked = True
                cbotype.Items.Add(I.Text)
            End If
        Next
        resethidden()
    End Sub

    ''' <summary>
    ''' Panels share the theme colour, while the picture, lives panel and back panel take the
    ''' 100-darker shade.
    ''' </summary>
    Public Sub setbackgrounds()
        Try
            pnback.BackColor = loadedwm5color
            Me.BackColor = loadedwm5color
            pnwordtry.BackColor = loadedwm5color
            pnmain.BackColor = loadedwm5color
            pnguesses.BackColor = loadedwm5color
            PictureBox1.BackColor = getreallydark(loadedwm5color)
            pnlives.BackColor = getreallydark(loadedwm5color)
            backpanel.BackColor = getreallydark(loadedwm5color)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Reads the theme as a stored ARGB integer. A missing value or a failed read falls back to the
    ''' system highlight colour, and to CornflowerBlue if even that fails.
    ''' </summary>
    Public Function getcurrentbasehue() As Color
        Try
            Dim regkey As RegistryKey = Registry.LocalMachine.CreateSubKey("Software\IxvoTix")
            Dim scheme As Object = regkey.GetValue("scheme", Nothing)
            regkey.Close()
            If scheme = Nothing Then GoTo other
            ' FromArgb with one integer keeps the alpha stored with the colour.
            Dim c As Color = Color.FromArgb(CInt(scheme))
            Return c
        Catch ex As Exception
            GoTo other
        End Try
other:
        'get themed color
        Try
            Return System.Drawing.SystemColors.Highlight
        Catch ex As Exception
            Return Color.CornflowerBlue
        End Try
    End Function

    ''' <summary>
    ''' Moves each channel 2.5/3.5 (about 71%) of the way toward 255 and rounds: 0 gives 182, and
    ''' 100 gives 211.
    ''' </summary>
    Public Function getlightestColor(ByVal col As Color) As Color
        Dim r As Integer, g As Integer, b As Integer
        r = col.R
        g = col.G
        b = col.B
        r = r + ((255 - r) / 3.5 * 2.5)
        g = g + ((255 - g) / 3.5 * 2.5)
        b = b + ((255 - b) / 3.5 * 2.5)
        Return Color.FromArgb(r, g, b)
    End Function

    ''' <summary>
    ''' Subtracts 45 from each channel and floors it at 0: (100, 50, 20) gives (55, 5, 0).
    ''' </summary>
    Public Function getsldarkercolor(ByVal col As Color) As Color
        Dim r As Integer, g As Integer, b As Integer
        r = col.R
        g = col.G
        b = col.B
        r = r - 45
        g = g - 45
        b = b - 45
        If r < 0 Then r = 0
        If g < 0 Then g = 0
        If b < 0 Then b = 0
        Return Color.FromArgb(r, g, b)
    End Function

    ''' <summary>
    ''' Subtracts 100 from each channel and floors it at 0: (150, 80, 200) gives (50, 0, 100).
    ''' </summary>
    Public Function getreallydark(ByVal col As Color) As Color
        Dim r As Integer, g As Integer, b As Integer
        r = col.R
        g = col.G
        b = col.B
        r = r - 100
        g = g - 100
        b = b - 100
        If r < 0 Then r = 0
        If g < 0 Then g = 0
        If b < 0 Then b = 0
        Return Color.FromArgb(r, g, b)
    End Function
    ''' <summary>
    ''' Adds 65 to each channel and caps it at 255: 200 gives 255.
    ''' </summary>
    Public Function getslLighterColor(ByVal col As Color) As Color
        Dim r As Integer, g As Integer, b As Integer
        r = col.R
        g = col.G
        b = col.B

        r = r + 65
        g = g + 65
        b = b + 65
        If r > 255 Then r = 255
        If g > 255 Then g = 255
        If b > 255 Then b = 255
        Return Color.FromArgb(r, g, b)
    End Function
    ''' <summary>
    ''' Subtracts 20 from each channel, floored at 0.
    ''' </summary>
    Public Function getjustdarkercolor(ByVal col As Color) As Color
        Dim r As Integer, g As Integer, b As Integer
        r = col.R
        g = col.G
        b = col.B
        r = r - 20
        g = g - 20
        b = b - 20
        If r < 0 Then r = 0
        If g < 0 Then g = 0
        If b < 0 Then b = 0
        Return Color.FromArgb(r, g, b)
    End Function

    ''' <summary>
    ''' Moves each channel three quarters of the way toward 255 and rounds: 0 gives 191, and 100
    ''' gives 216. Used for placeholder underlines and pressed buttons.
    ''' </summary>
    Public Function getpressedColor(ByVal col As Color) As Color
        Dim r As Integer, g As Integer, b As Integer
        r = col.R
        g = col.G
        b = col.B
        r = r + ((255 - r) / 4 * 3)
        g = g + ((255 - g) / 4 * 3)
        b = b + ((255 - b) / 4 * 3)

        Return Color.FromArgb(r, g, b)
    End Function

    ''' <summary>
    ''' Moves each channel a quarter of the way toward 255: 0 gives 64, and 100 gives 139.
    ''' </summary>
    Public Function getLighterColor(ByVal col As Color) As Color
        Dim r As Integer, g As Integer, b As Integer
        r = col.R
        g = col.G
        b = col.B
        r = r + ((255 - r) / 8 * 2)
        g = g + ((255 - g) / 8 * 2)
        b = b + ((255 - b) / 8 * 2)

        Return Color.FromArgb(r, g, b)
    End Function
    ''' <summary>
    ''' Subtracts 70 from each channel, floored at 0: (100, 100, 100) gives (30, 30, 30).
    ''' </summary>
    Public Function getdarkercolor(ByVal col As Color) As Color
        Dim r As Integer, g As Integer, b As Integer
        r = col.R
        g = col.G
        b = col.B
        r = r - 70
        g = g - 70
        b = b - 70
        If r < 0 Then r = 0
        If g < 0 Then g = 0
        If b < 0 Then b = 0
        Return Color.FromArgb(r, g, b)
    End Function

    ''' <summary>
    ''' Adds 20 to each channel, capped at 255.
    ''' </summary>
    Public Function sllighter(ByVal col As Color) As Color
        Dim r As Integer, g As Integer, b As Integer
        r = col.R
        g = col.G
        b = col.B
        r = r + 20
        g = g + 20
        b = b + 20
        If r > 255 Then r = 255
        If g > 255 Then g = 255
        If b > 255 Then b = 255
        Return Color.FromArgb(r, g, b)
    End Function

    ''' <summary>
    ''' Rebuilds hidearray from the value names under the Disabled subkey, which CreateSubKey makes
    ''' if it is missing. The default value, whose name is empty, is skipped.
    ''' </summary>
    Public Sub loadarray()
        hidearray.Clear()
        Dim rgkey As RegistryKey = Registry.LocalMachine.CreateSubKey("Software\IxvoTix\Disabled")
        Dim keyname As String
        For Each keyname In rgkey.GetValueNames
            If keyname = "" Then
                Continue For
            End If
            hidearray.Add(keyname)
        Next
        rgkey.Close()
    End Sub
    ''' <summary>
    ''' Reads the "gw" count, default 0, and writes it back one higher.
    ''' </summary>
    Public Sub addwon()
        Dim rgkey As RegistryKey = Registry.LocalMachine.CreateSubKey("Software\IxvoTix")
        Dim a As Long = rgkey.GetValue("gw", 0)
        a = a + 1
        rgkey.SetValue("gw", a)
        rgkey.Close()
    End Sub

    ''' <summary>
    ''' Same as addwon, for the "gl" loss count.
    ''' </summary>
    Public Sub addlost()
        Dim rgkey As RegistryKey = Registry.LocalMachine.CreateSubKey("Software\IxvoTix")
        Dim a As Long = rgkey.GetValue("gl", 0)
        a = a + 1
        rgkey.SetValue("gl", a)
        rgkey.Close()
    End Sub

    ''' <summary>
    ''' Removes the name from memory and deletes only its matching value under Disabled.
    ''' </summary>
    Public Sub removehidden(ByVal catname As String)
        If hidearray.Contains(catname) Then
            hidearray.Remove(catname)
        End If
        'make new reg entry
        Dim keyname As String
        Dim rgkey As RegistryKey = Registry.LocalMachine.CreateSubKey("Software\IxvoTix\Disabled")
        For Each keyname In rgkey.GetValueNames
            If keyname = catname Then
                rgkey.DeleteValue(keyname)
            End If
        Next
        rgkey.Close()
    End Sub

    ''' <summary>
    ''' Adds the name once to hidearray, then replaces every value under Disabled with one
    ''' empty-data value per hidden name, so the registry matches the list exactly.
    ''' </summary>
    Public Sub addhidden(ByVal catname As String)
        If hidearray.Contains(catname) Then
            'do nothing
        Else
            hidearray.Add(catname)
        End If
        'make new reg entry
        Dim strh As String
        Dim rgkey As RegistryKey = Registry.LocalMachine.CreateSubKey("Software\IxvoTix\Disabled")
        Dim keyname As String
        For Each keyname In rgkey.GetValueNames
            rgkey.DeleteValue(keyname)
        Next
        For Each strh In hidearray
            rgkey.SetValue(strh, "")
        Next

        rgkey.Close()
    End Sub
    ''' <summary>
    ''' Empties the hidden list both in memory and in the registry.
    ''' </summary>
    Public Sub resethidden()
        hidearray.Clear()
        Dim keyname As String
        Dim rgkey As RegistryKey = Registry.LocalMachine.CreateSubKey("Software\IxvoTix\Disabled")
        For Each keyname In rgkey.GetValueNames
            rgkey.DeleteValue(keyname)
        Next
        rgkey.Close()
    End Sub

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        Me.Close()
        Application.Exit()
    End Sub

    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        Dim ed As New Editor
        ed.ShowDialog()
        ed.Dispose()
        ' The category list is rebuilt only when menuchanged was set while the editor was open,
        ' and the flag is cleared for the next time.
        If menuchanged = True Then
            loadgames()
            menuchanged = False
        End If
    End Sub

    Private Sub MenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem8.Click
        Dim ed As New frmsettings
        ed.ShowDialog()
        ed.Dispose()
        ' Colours are reapplied only when colorchanged was set in the settings dialog; resetcolors
        ' keeps the current game's spent lives and pressed buttons.
        If colorchanged = True Then
            setbackgrounds()
            resetcolors()
            colorchanged = False
        End If
    End Sub

    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        Dim fs As New frmscore
        fs.ShowDialog()
        fs.Dispose()
    End Sub

    Private Sub MenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem10.Click
        Dim fs As New frmabout
        fs.ShowDialog()
        fs.Dispose()
        ' Registration is checked again after the about dialog closes; once registered, the menu
        ' is rebuilt with its items enabled.
        If Not registered Then
            For Each ms As MenuItem In mncat.MenuItems
                ms.Enabled = False
            Next
        Else
            loadgames()
        End If
    End Sub

    ''' <summary>
    ''' Each time the menu opens, the category items are enabled or disabled to match the current
    ''' registration.
    ''' </summary>
    Private Sub MenuItem2_Popup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Popup
        If Not registered Then
            For Each ms As MenuItem In mncat.MenuItems
                ms.Enabled = False
            Next
        Else
            For Each ms As MenuItem In mncat.MenuItems
                ms.Enabled = True
            Next
        End If
    End Sub

    Private Sub lbtype_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbtype.ParentChanged
    End Sub
End Class
