Imports System.IO
Imports System.Reflection
Imports Microsoft.Win32
Imports IxvoTix

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>The jobs of the game, through Form1 as Sub Main creates it, unregistered.</summary>
Public Class GameTests
    Implements IDisposable

    ''' <summary>
    ''' The word lists live in a "words" folder beside the game's assembly, the folder whose .lwg
    ''' files the list-name dialog checks for existing names.
    ''' </summary>
    Private ReadOnly words As String = Path.Combine(Path.GetDirectoryName(GetType(Form1).Assembly.Location), "words")
    Private game As Form1

    Public Sub New()
        ' Every test starts from an empty registry and a freshly written words folder. Tests share
        ' both, which is why the assembly turns off parallel test runs.
        Dialogs.FreshRegistry()
        ' Deleted recursively so lists that earlier tests renamed, added or deleted do not leak
        ' into this one.
        If Directory.Exists(words) Then Directory.Delete(words, True)
        Directory.CreateDirectory(words)
        File.WriteAllLines(Path.Combine(words, "Animal.lwg"), {"Zebra", "Giraffe", "Kangaroo"})
        ' Fruit holds a 20-letter word so the editor's Refresh has one word to drop. Animal's
        ' words are written unsorted, so the rename test can show they come back sorted.
        File.WriteAllLines(Path.Combine(words, "Fruit.lwg"), {"Aaaaaaaaaaaaaaaaaaaa", "Pear", "Apple"})
    End Sub

    Private Function Start() As Form1
        ' Kept in the field so Dispose can close whichever game the test last started.
        game = New Form1()
        game.Show()
        ' Pumping lets Load and anything it queues finish before the test inspects the form.
        Dialogs.Pump()
        Return game
    End Function

    Private Sub Menu(ByVal f As Form, ByVal text As String)
        ' Finds the menu item by its caption, clicks it, and pumps so that any dialog it opens is
        ' answered before the caller continues.
        Dialogs.FindMenu(f.Menu.MenuItems, text).PerformClick()
        Dialogs.Pump()
    End Sub

    Private Function Hidden(ByVal f As Form1) As List(Of String)
        ' Reads the single-letter Tags of the word panel's cells, once per distinct letter. The
        ' tests rely on a letter leaving this list once it has been guessed.
        Return f.pnword.Controls.Cast(Of Control)().Select(Function(c) CStr(c.Tag)).Where(Function(t) t.Length = 1 AndAlso Char.IsLetter(t(0))).Distinct().ToList()
    End Function

    Private Function Letter(ByVal f As Form1, ByVal l As String) As Button
        ' The guess buttons carry upper-case captions. First throws if no button matches, which
        ' fails the test.
        Return f.pnguesses.Controls.OfType(Of Button)().First(Function(b) b.Text = l.ToUpper())
    End Function

    Private Function Stored(ByVal name As String) As Object
        ' CreateSubKey opens the key or creates it, so the read works even on a fresh registry. A
        ' value that was never written comes back as Nothing.
        Return Registry.LocalMachine.CreateSubKey("Software\IxvoTix").GetValue(name)
    End Function

    <Fact>
    Public Sub NewGameShowsTheNagOnItsCycle()
        ' No declines the unregistered nag that New Game is expected to raise.
        Using d As New Dialogs(Dialogs.Press("No"))
            Dim f = Start()
            ' The first word comes up without the nag. Only the New Game menu brings it up.
            Assert.Empty(d.Shown)
            Menu(f, "New Game")
            Assert.Equal(1, d.Shown.Count)
            Assert.Contains("only 10 words", d.Shown(0))
            ' The category label must name one of the built-in categories.
            Assert.Contains(f.lbtype.Text, {"Movie", "Actress", "Actor", "Singer", "Band - Song"})
            Assert.NotEmpty(Hidden(f))
        End Using
    End Sub

    <Fact>
    Public Sub GuessByClickAndByKey()
        Dim f = Start()
        Dim letters = Hidden(f)
        Letter(f, letters(0)).PerformClick()
        Assert.DoesNotContain(letters(0), Hidden(f))
        ' A single letter parses straight to the matching Keys member, for example "Q" to Keys.Q.
        Dim key = New KeyEventArgs(CType([Enum].Parse(GetType(Keys), letters(1)), Keys))
        ' OnKeyDown is protected, so it is invoked by reflection on the label, as though the key
        ' had been pressed while that label had focus.
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f.la, {key})
        Assert.DoesNotContain(letters(1), Hidden(f))
        ' A guessed letter's button is marked with the Tag "pressed".
        Assert.Equal("pressed", Letter(f, letters(1)).Tag)
        ' A correct guess leaves the first life marker ungreyed.
        Assert.Equal(f.t1.BackColor <> Color.Gray, True)
    End Sub

    <Fact>
    Public Sub AKeyTypedOnTheSButtonIsGuessedOnce()
        ' Yes answers the win message's offer to play again. The second reply covers the next
        ' dialog the new game brings up.
        Using d As New Dialogs(Dialogs.Press("Yes"), Dialogs.Press("No"))
            Dim f = Start()
            Dim letters = Hidden(f)
            Dim last = letters.Last()
            ' Every letter but the last is guessed by clicking, so the key sent below is the
            ' winning one.
            For Each l In letters.Take(letters.Count - 1)
                Letter(f, l).PerformClick()
            Next
            ' The winning key reaches the focused S button; Play again starts a new word.
            f.ls.Focus()
            Dim key = New KeyEventArgs(CType([Enum].Parse(GetType(Keys), last), Keys))
            ' The key goes to the focused S button rather than the form. The assertions expect it
            ' to count as exactly one guess, which wins the game.
            GetType(Control).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f.ls, {key})
            Dialogs.Pump()
            Assert.Contains("You Won!", d.Shown(0))
            ' Play again starts a new word, so the button for the last letter is no longer marked
            ' pressed and the first life is not grey.
            Assert.NotEqual("pressed", Letter(f, last).Tag)
            Assert.NotEqual(Color.Gray, f.t1.BackColor)
        End Using
    End Sub

    <Fact>
    Public Sub ColourChangeKeepsLostLives()
        ' The reply picks black in Settings and closes it, which makes the game repaint in the new
        ' colour.
        Using d As New Dialogs(Sub(s)
                                   CType(s, frmsettings).clblack.PerformClick()
                                   s.Close()
                               End Sub)
            Dim f = Start()
            Dim word = Hidden(f)
            ' Two letters that are not in the word are wrong guesses, so the first two life
            ' markers turn grey.
            For Each b In f.pnguesses.Controls.OfType(Of Button)().Where(Function(x) Not word.Contains(x.Text)).Take(2)
                b.PerformClick()
            Next
            Menu(f, "Settings")
            ' The repaint after the colour change must keep both lost lives grey and leave the
            ' third one as it was.
            Assert.Equal({Color.Gray, Color.Gray}, {f.t1.BackColor, f.t2.BackColor})
            Assert.NotEqual(Color.Gray, f.t3.BackColor)
        End Using
    End Sub

    <Fact>
    Public Sub WinCountsAndAsksToPlayAgain()
        ' No turns down the offer to play again, so the game sends no further dialogs.
        Using d As New Dialogs(Dialogs.Press("No"))
            Dim f = Start()
            For Each l In Hidden(f)
                Letter(f, l).PerformClick()
            Next
            Dialogs.Pump()
            ' Assert.Single also shows that nothing else was shown. The win count "gw" goes from
            ' nothing to 1.
            Assert.Contains("You Won!", Assert.Single(d.Shown))
            Assert.Equal(1L, CLng(Stored("gw")))
        End Using
    End Sub

    <Fact>
    Public Sub LossShowsTheAnswerAndCounts()
        Using d As New Dialogs(Dialogs.Press("No"))
            Dim f = Start()
            Dim word = Hidden(f)
            ' Six wrong guesses use up every life, from t1 to t6.
            For Each b In f.pnguesses.Controls.OfType(Of Button)().Where(Function(x) Not word.Contains(x.Text)).Take(6)
                b.PerformClick()
            Next
            Dialogs.Pump()
            Assert.Contains("You Lose!", Assert.Single(d.Shown))
            Assert.Equal(Color.Gray, f.t6.BackColor)
            ' On a loss, every cell of the word shows its letter, so each cell's Text equals its
            ' Tag.
            Assert.All(f.pnword.Controls.Cast(Of Control)().Where(Function(c) word.Contains(CStr(c.Tag))), Sub(c) Assert.Equal(c.Tag, c.Text))
            ' The loss count "gl" is written to the same registry key that the Scores form reads.
            Assert.Equal(1L, CLng(Stored("gl")))
        End Using
    End Sub

    <Fact>
    Public Sub CategoriesAreDisabledWhileUnregistered()
        Dim f = Start()
        ' The category menu lists one item per .lwg file, named without the extension. Separators
        ' and the check-all item are filtered out, and matching on "heck all" allows either case
        ' of the first letter.
        Assert.Equal({"Animal", "Fruit"}, f.mncat.MenuItems.Cast(Of MenuItem)().Select(Function(m) m.Text).Where(Function(t) t <> "-" AndAlso Not t.Contains("heck all")).ToArray())
        ' While the copy is unregistered, every category item is disabled.
        Assert.All(f.mncat.MenuItems.Cast(Of MenuItem)(), Sub(m) Assert.False(m.Enabled))
    End Sub

    ''' <summary>
    ''' The first reply receives the Category Editor itself. The others answer the dialogs that the
    ''' editor opens in turn. The editor is opened before this returns, so the work has already run
    ''' by the time the caller asserts.
    ''' </summary>
    Private Function InEditor(ByVal work As Action(Of Editor), ParamArray more() As Action(Of Form)) As Dialogs
        Dim replies As New List(Of Action(Of Form))
        ' The first reply casts to Editor here, so callers get typed access to the editor's
        ' controls.
        replies.Add(Sub(ed) work(CType(ed, Editor)))
        replies.AddRange(more)
        Dim d As New Dialogs(replies.ToArray())
        Menu(Start(), "Category Editor")
        Return d
    End Function

    <Fact>
    Public Sub EditorOpensTheCurrentListAndSwitches()
        ' These are captured inside the reply, because the editor is closed by the time the test
        ' asserts.
        Dim seen As String = Nothing, count As Integer
        Using d = InEditor(Sub(ed)
                               seen = ed.lbcat.Text
                               Dialogs.FindMenu(ed.mnlists.MenuItems, "Animal").PerformClick()
                               count = ed.lbwords.Items.Count
                               ed.Close()
                           End Sub)
            ' The editor opens on the list that the game is currently using.
            Assert.Equal(game.lbtype.Text, seen)
            ' Switching to Animal loads its three words.
            Assert.Equal(3, count)
        End Using
    End Sub

    <Fact>
    Public Sub EditorAddAndDeleteAskToRegister()
        Dim count As Integer
        Using d = InEditor(Sub(ed)
                               Dialogs.FindMenu(ed.mnlists.MenuItems, "Animal").PerformClick()
                               ed.txnewword.Text = "Lion"
                               ed.mnadddelete.Text = "Add Word"
                               ed.mnadddelete.PerformClick()
                               ed.lbwords.SelectedIndex = 0
                               ed.MenuItem3.PerformClick()
                               count = ed.lbwords.Items.Count
                               ed.Close()
                           End Sub, Dialogs.Press("No"), Dialogs.Press("No"))
            ' Adding and deleting each bring up the register prompt once, and each is declined.
            ' The list keeps its three words.
            Assert.Equal(2, d.Shown.Where(Function(s) s.Contains("only featured in the Registered version")).Count())
            Assert.Equal(3, count)
        End Using
    End Sub

    <Fact>
    Public Sub RefreshDropsLongWordsAndClosingOffersToSave()
        Using d = InEditor(Sub(ed)
                               Dialogs.FindMenu(ed.mnlists.MenuItems, "Fruit").PerformClick()
                               Assert.Equal(3, ed.lbwords.Items.Count)
                               ' Refresh drops the word that is too long, which counts as an edit.
                               ' Closing the editor then offers to save, and Yes saves.
                               ed.MenuItem1.PerformClick()
                               ed.Close()
                           End Sub, Dialogs.Press("Yes"))
            Assert.Contains("Would you like to save the Changes?", d.Shown.Last())
            ' The saved file holds the two short words in sorted order, not the order in which
            ' they were written.
            Assert.Equal({"Apple", "Pear"}, File.ReadAllLines(Path.Combine(words, "Fruit.lwg")))
        End Using
    End Sub

    <Fact>
    Public Sub NewListAsksToRegister()
        Using d = InEditor(Sub(ed)
                               ed.mnnewlist.PerformClick()
                               ed.Close()
                           End Sub, Dialogs.Press("No"))
            ' Shown(0) is the editor itself, so the register prompt is the second entry.
            Assert.Contains("only featured in the Registered version", d.Shown(1))
        End Using
    End Sub

    <Fact>
    Public Sub RenameTakesANewNameOnly()
        Using d = InEditor(Sub(ed)
                               Dialogs.FindMenu(ed.mnlists.MenuItems, "Animal").PerformClick()
                               ' Rename is clicked twice. The first dialog tries three bad names
                               ' and is cancelled, and the second is filled in and accepted.
                               ed.MenuItem4.PerformClick()
                               ed.MenuItem4.PerformClick()
                               ed.Close()
                           End Sub,
                           Sub(f)
                               Dim dlg = CType(f, newlist)
                               ' These are a blank name, a name already in use, and a name with a
                               ' path separator. Each is refused with a message, and each message
                               ' is answered OK.
                               For Each newname In {"  ", "Fruit", "Wild/Cats"}
                                   dlg.txname.Text = newname
                                   dlg.mnok.PerformClick()
                               Next
                               dlg.mncancel.PerformClick()
                           End Sub, Dialogs.Press("OK"), Dialogs.Press("OK"), Dialogs.Press("OK"),
                           Dialogs.Fill(Sub(f) CType(f, newlist).txname.Text = " Big Cats ", "OK"))
            ' After the editor (0) and the first name dialog (1) come the three refusals, in the
            ' order the names were tried.
            Assert.Contains("Enter a name", d.Shown(2))
            Assert.Contains("already exists", d.Shown(3))
            Assert.Contains("invalid characters", d.Shown(4))
            Assert.False(File.Exists(Path.Combine(words, "Animal.lwg")))
            ' The surrounding spaces are trimmed before the file is named. The renamed list keeps
            ' its words, sorted.
            Assert.Equal({"Giraffe", "Kangaroo", "Zebra"}, File.ReadAllLines(Path.Combine(words, "Big Cats.lwg")))
        End Using
    End Sub

    <Fact>
    Public Sub DeleteListAfterConfirmation()
        Dim kept As String = Nothing
        Using d = InEditor(Sub(ed)
                               ' Refresh drops a long word, an edit; No keeps the open list and the edit.
                               Dialogs.FindMenu(ed.mnlists.MenuItems, "Fruit").PerformClick()
                               ' Refresh edits Fruit, the open list. The reply No to deleting
                               ' Fruit keeps it open, with two words after Refresh.
                               ed.MenuItem1.PerformClick()
                               Dialogs.FindMenu(ed.mndeletelist.MenuItems, "Fruit").PerformClick()
                               kept = ed.lbcat.Text & ed.lbwords.Items.Count
                               Dialogs.FindMenu(ed.mndeletelist.MenuItems, "Animal").PerformClick()
                               ed.Close()
                           End Sub, Dialogs.Press("No"), Dialogs.Press("Yes"), Dialogs.Press("No"))
            ' The captured value is the open list's name followed by its word count: "Fruit" and
            ' 2.
            Assert.Equal("Fruit2", kept)
            ' Yes deletes Animal after the confirmation, which comes third after the editor and
            ' the No for Fruit.
            Assert.Contains("delete the Category 'Animal'", d.Shown(2))
            ' The unsaved Refresh edit is still there, so closing the editor asks to save. It is
            ' answered No, which leaves Fruit.lwg on disk.
            Assert.Contains("save the Changes", d.Shown.Last())
            Assert.False(File.Exists(Path.Combine(words, "Animal.lwg")))
            Assert.True(File.Exists(Path.Combine(words, "Fruit.lwg")))
        End Using
    End Sub

    <Fact>
    Public Sub SettingsAreKeptForTheNextStart()
        Dim black As Color
        Using d As New Dialogs(Sub(f)
                                   Dim s = CType(f, frmsettings)
                                   ' Unchecking this turns off showing the answer on a loss. The
                                   ' test expects it stored as "showlose" = 0.
                                   s.Chshow.Checked = False
                                   s.clblack.PerformClick()
                                   black = s.clblack.BackColor
                                   s.Close()
                               End Sub)
            Menu(Start(), "Settings")
        End Using
        Assert.Equal(0, CInt(Stored("showlose")))
        ' A second start must read both settings back from the registry into main.
        game.Close()
        Start()
        Assert.False(IxvoTix.main.shoeanswer)
        ' Compared as ARGB values, because Color equality also compares how a colour was created,
        ' not only its value.
        Assert.Equal(black.ToArgb(), IxvoTix.main.loadedwm5color.ToArgb())
    End Sub

    <Fact>
    Public Sub ResetScoresAfterConfirmation()
        ' A nonzero win count lets the reset be seen taking effect.
        Registry.LocalMachine.CreateSubKey("Software\IxvoTix").SetValue("gw", 4)
        Using d As New Dialogs(Sub(f)
                                   ' The reply presses the reset button in Settings and closes the
                                   ' form. Yes answers the confirmation that the button brings up.
                                   CType(f, frmsettings).Button2.PerformClick()
                                   f.Close()
                               End Sub, Dialogs.Press("Yes"))
            Menu(Start(), "Settings")
            Assert.Contains("reset the Scores", d.Shown(1))
        End Using
        Assert.Equal(0, CInt(Stored("gw")))
    End Sub

    <Fact>
    Public Sub ScoresShowWonAndLost()
        Using d As New Dialogs()
            Dim f = Start()
            ' Two wins and one loss. The Scores form reads them back from the registry as 2 and 1.
            f.addwon()
            f.addwon()
            f.addlost()
            Menu(f, "Scores")
            ' Shown renders the form's title followed by its label texts.
            Assert.Equal("Scores: Games Won: 2 | Games Lost: 1", d.Shown(0))
        End Using
    End Sub

    <Fact>
    Public Sub AboutWithoutOwnerNameOffersToSetIt()
        ' Starts True, so a False afterwards proves the reply ran and found the serial box
        ' disabled.
        Dim serialbox As Boolean = True
        ' No turns down the offer to set the owner name. The About form then follows, and its
        ' reply reads the serial box.
        Using d As New Dialogs(Dialogs.Press("No"), Sub(f)
                                                        serialbox = CType(f, frmabout).TextBox1.Enabled
                                                        f.Close()
                                                    End Sub)
            Menu(Start(), "About/Registration")
            Assert.Contains("set the Owner name", d.Shown(0))
        End Using
        Assert.False(serialbox)
    End Sub

    <Fact>
    Public Sub AboutRefusesAWrongSerial()
        ' The owner name comes from outside the game (the device's control panel): written and closed first.
        Dim owner = Registry.CurrentUser.CreateSubKey("ControlPanel\Owner")
        ' The owner name is written under the current user's ControlPanel\Owner key.
        owner.SetValue("name", "Pat Tester")
        owner.Close()
        Dim state As String = Nothing, about As Form = Nothing
        Using d As New Dialogs(Sub(f)
                                   about = f
                                   Dim a = CType(f, frmabout)
                                   ' A wrong serial is typed. The "Wrong key" message is answered
                                   ' OK, and the form still reads "Not Registered".
                                   a.TextBox1.Text = "00000"
                                   state = a.lbreginfo.Text
                                   f.Close()
                               End Sub, Dialogs.Press("OK"))
            Menu(Start(), "About/Registration")
            Assert.Contains("Wrong key", d.Shown(1))
        End Using
        Assert.Equal("Not Registered", state)
        ' Left to Mono's finalizer, a dialog's Dispose re-lays its owner with freed fonts and ends the program.
        Assert.True(about.IsDisposed)
        ' A refused key is never stored, and the program stays unregistered.
        Assert.Null(Stored("Key"))
        Assert.False(IxvoTix.main.registered)
    End Sub

    <Fact>
    Public Sub MoreProductsOpensInTheDesktopBrowser()
        ' The helper records the address handed to the browser instead of opening it. The test
        ' then checks the recorded address.
        Dim visited = Dialogs.Browser()
        Using d As New Dialogs(Dialogs.Press("No"), Sub(f)
                                                        Dialogs.Press("More Products")(f)
                                                        f.Close()
                                                    End Sub)
            Menu(Start(), "About/Registration")
        End Using
        Assert.Equal("http://www.softwarehouse.example", Dialogs.Opened(visited))
    End Sub

    <Fact>
    Public Sub QuitClosesTheGame()
        Dim f = Start()
        Menu(f, "Quit")
        ' Either outcome counts as quitting: the form is disposed or it is hidden.
        Assert.True(f.IsDisposed OrElse Not f.Visible)
    End Sub

    <Fact>
    Public Sub KeyCheckRefusesWrongAndEmptyInput()
        ' The check refuses a wrong key, an empty key, and an empty owner name.
        Assert.False(IxvoTix.main.checkkeyandname("Pat Tester", "00000"))
        Assert.False(IxvoTix.main.checkkeyandname("Pat Tester", ""))
        Assert.False(IxvoTix.main.checkkeyandname("", "12345"))
    End Sub

    <Fact>
    Public Sub CheckCharsRejectsDigitsInWordsAndSeparatorsInNames()
        ' The invalid-character set is filled before the checks below use it.
        IxvoTix.main.fillfileinvalids()
        Using d As New Dialogs(Dialogs.Press("OK"), Dialogs.Press("OK"))
            Dim box As New TextBox()
            box.Text = "Route 66"
            ' checkchars returns True when it refuses the text and shows a message. For a word
            ' (False) digits are refused; for a name (True) they pass, but a "/" is refused. "Big
            ' Cats" passes as a word. That makes two refusals, which matches the two messages
            ' counted.
            Assert.True(IxvoTix.main.checkchars(box, False))
            Assert.False(IxvoTix.main.checkchars(box, True))
            box.Text = "a/b"
            Assert.True(IxvoTix.main.checkchars(box, True))
            box.Text = "Big Cats"
            Assert.False(IxvoTix.main.checkchars(box, False))
            Assert.Equal(2, d.Shown.Count)
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The last game a test started is disposed here, unless it was already disposed, for
        ' example by Quit.
        If game IsNot Nothing AndAlso Not game.IsDisposed Then game.Dispose()
    End Sub
End Class
