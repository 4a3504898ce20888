Imports System.IO
Imports Microsoft.Win32
Imports DalroLor

''' <summary>Calendar, reports, profiles, settings and registration, unregistered.</summary>
Public Class ScreenTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit makes a new instance of this class for every test, so this constructor runs before
    ''' each one and gives every test a fresh registry, a fresh schema copy and no Data folder.
    ''' </summary>
    Public Sub New()
        Program.Reset()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Closing Form1 disposes the My.Forms default instance, so the next Program.Start, in this
        ' test or the next, gets a new form.
        Program.Quit()
    End Sub

    ''' <summary>
    ''' Adds a monthly expense of 500 and a monthly income of 2000, both on Bank, through the same
    ''' toolbar buttons a user presses, with each entry dialog answered by the scripted handler.
    ''' </summary>
    Private Shared Function StartWithItems() As Form1
        Dim f = Program.Start()
        Using d As New Dialogs(MoneyTests.Expense("Rent", "500", "Bank", "Monthly"))
            f.tsnewexpense.PerformClick()
        End Using
        Using d As New Dialogs(MoneyTests.Income("Pay", "2000", "Bank", "Monthly"))
            f.tsnewincome.PerformClick()
        End Using
        Return f
    End Function

    <Fact>
    Public Sub CalendarShowsItemsOnTheirDueDay()
        Dim f = StartWithItems()
        ' A weekly Groceries expense of 80 is added on top, so the day total checked below has two
        ' parts.
        Using d As New Dialogs(MoneyTests.Expense("Groceries", "80", "Card", "Weekly"))
            f.tsnewexpense.PerformClick()
        End Using
        Dialogs.Click(f.calendarlink)
        Assert.Equal("Calendar", f.lbshowing.Text)
        ' Collects the text of every label anywhere under the calendar, so nested day cells are
        ' searched too.
        Dim texts = Dialogs.AllControls(f.calendarback).OfType(Of Label)().Select(Function(l) l.Text).ToList()
        Assert.Contains(texts, Function(t) t.Contains("Rent"))
        Assert.Contains(texts, Function(t) t.Contains("Pay"))
        Dim flags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic
        ' Each day panel carries its day number as a string in Tag, so today's cell is the panel
        ' whose Tag equals Date.Today.Day as text.
        Dim today = Dialogs.AllControls(f.calendarback).OfType(Of Panel)().First(Function(p) CStr(p.Tag) = CStr(Date.Today.Day))
        ' OnMouseDown is protected, so it is called through reflection to give the panel a left
        ' press at (5, 5) without moving the real mouse.
        GetType(Control).GetMethod("OnMouseDown", flags).Invoke(today, {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
        ' 580 is Rent 500 plus Groceries 80, so both expenses count on the day they were entered.
        Assert.Contains("580", f.sb1.Text)
        ' The expenses button toggles: the first click hides every Rent label, and the second
        ' click on the next line shows them again before Rent is looked for.
        f.tsshowexpenses.PerformClick()
        Assert.DoesNotContain(Dialogs.AllControls(f.calendarback).OfType(Of Label)(), Function(l) l.Visible AndAlso l.Text.Contains("Rent"))
        f.tsshowexpenses.PerformClick()
        ' Groceries, added last, is the current expense until Rent is opened from its day.
        Dim rent = Dialogs.AllControls(f.calendarback).OfType(Of Label)().First(Function(l) l.Text.Contains("Rent"))
        ' A double click on the Rent label switches to the Expenses view and moves the binding
        ' source to Rent, which replaces Groceries as the current row.
        Dialogs.Mouse(rent, New Point(3, 3), twice:=True)
        Assert.Equal("Expenses", f.lbshowing.Text)
        Assert.Equal("Rent", CType(f.BillsBindingSource.Current, DataRowView)("Name"))
        Assert.Equal("Rent", f.lbbillname.Text)
    End Sub

    <Fact>
    Public Sub MonthlyItemsShowInTheNextYearsMonths()
        ' Writes the profile straight from the typed dataset before start: one monthly Rent of 500
        ' whose start and due dates are the first of a December, saved as Data.ppb so it loads as
        ' the start profile.
        Dim data As New ds()
        data.Bills.Rows.Add("Rent", 500D, "Bank", "Cheque", "Monthly", "Rent", New Date(2026, 12, 1), New Date(2026, 12, 1), 500D, "", Now, "1:2:False")
        Directory.CreateDirectory(Path.Combine(Program.Folder, "Data"))
        data.WriteXml(Path.Combine(Program.Folder, "Data", "Data.ppb"))
        Dim f = Program.Start()
        Dialogs.Click(f.calendarlink)
        ' Setting the picker to February of the following year redraws the calendar two months
        ' past the start, so the visible Rent label shows the monthly repeat crossing the year
        ' end.
        f.DateTimePicker1.Value = New Date(2027, 2, 1)
        Assert.Contains(Dialogs.AllControls(f.calendarback).OfType(Of Label)(), Function(l) l.Visible AndAlso l.Text.Contains("Rent"))
        ' For a day in the January between those months, getday with lnth.month gives 500 as its
        ' first value, the one Rent due that month.
        Assert.Equal(500D, CDec(f.getday(New Date(2027, 1, 15), Form1.lnth.month)(0)))
    End Sub

    <Fact>
    Public Sub EveryReportGetsItsData()
        Dim f = StartWithItems()
        Dialogs.Click(f.reportslink)
        ' Takes the root nodes and their children and keeps only the leaves. Deeper nodes would be
        ' missed, and 11 leaves are expected.
        Dim nodes = f.TreeView1.Nodes.Cast(Of TreeNode)().SelectMany(Function(n) {n}.Concat(n.Nodes.Cast(Of TreeNode)())).Where(Function(n) n.Nodes.Count = 0).ToList()
        Assert.Equal(11, nodes.Count)
        Dim shown As New List(Of String)
        ' Shopping reports are left out because no shopping items exist. Every other report must
        ' load an embedded rdlc with at least one data source and a grid that has rows.
        For Each node In nodes.Where(Function(n) Not n.Text.StartsWith("Shopping") AndAlso Not n.Text.Contains("Shopping"))
            f.TreeView1.SelectedNode = node
            ' Pumping after the selection change lets the report panel update before its report
            ' and grids are read.
            Dialogs.Pump(20)
            shown.Add(f.pnreports.LocalReport.ReportEmbeddedResource)
            Assert.NotEmpty(f.pnreports.LocalReport.DataSources)
            Assert.Contains(Dialogs.AllControls(f.pnreports).OfType(Of DataGridView)(), Function(g) g.Rows.Count > 0)
        Next
        Assert.Contains("DalroLor.Income vs Expenses.rdlc", shown)
        ' With no shopping data, the store report shows the no-items panel instead of a report.
        f.TreeView1.SelectedNode = nodes.First(Function(n) n.Text.Contains("Stores") OrElse n.Text.Contains("Store"))
        Assert.True(f.pnnoitems.Visible)
        ' Maps each overview shortcut to the report name it must load. The income shortcut loads
        ' the report named Income by Account.
        Dim links As New Dictionary(Of ToolStripItem, String) From {{f.tsmonthoutlook, "Income vs Expenses"}, {f.tsexpensebycategory, "Expenses by Category"}, {f.tsincomebycategory, "Income by Account"}}
        For Each link In links
            ' Going back to the overview before each click makes every shortcut start from the
            ' same page.
            Dialogs.Click(f.overviewlink)
            link.Key.PerformClick()
            Assert.Equal("DalroLor." & link.Value & ".rdlc", f.pnreports.LocalReport.ReportEmbeddedResource)
        Next
        ' Shopping by store also has nothing to show, so it ends on the no-items panel too.
        f.tsshoppingbystory.PerformClick()
        Assert.True(f.pnnoitems.Visible)
    End Sub

    <Fact>
    Public Sub NewProfileIsCreatedAndLoaded()
        Dim f = Program.Start()
        ' Tries three names that are refused in turn (blank, one with a slash, and Data, which
        ' already exists as the start profile), then Home. Each refusal raises a message answered
        ' by one Press("OK"). Entries in Shown follow the handler order, so entry 0 is the
        ' new-profile dialog and entries 1 to 3 are the refusals.
        Using d As New Dialogs(Sub(x)
                                   Dim p = CType(x, newprofile)
                                   For Each name In {" ", "a/b", "Data"}
                                       p.txprofilename.Text = name
                                       p.OK_Button.PerformClick()
                                   Next
                                   p.txprofilename.Text = "Home"
                                   p.OK_Button.PerformClick()
                               End Sub, Dialogs.Press("OK"), Dialogs.Press("OK"), Dialogs.Press("OK"))
            f.tsnewprofile.PerformClick()
            Assert.Contains("Enter a name", d.Shown(1))
            Assert.Contains("can not contain", d.Shown(2))
            Assert.Contains("already exists", d.Shown(3))
        End Using
        Assert.True(File.Exists(Path.Combine(Program.Folder, "Data", "Home.ppb")))
        ' GetFullPath evens out the path built by string concatenation, so it can be compared with
        ' Path.Combine.
        Assert.Equal(Path.Combine(Program.Folder, "Data", "Home.ppb"), Path.GetFullPath(loader.profiletoload))
        ' The new profile is loaded at once and starts empty, though the start profile was Data.
        Assert.Equal(0, f.Ds.Bills.Rows.Count)
    End Sub

    <Fact>
    Public Sub OpenProfileMarksTheDefaultAndLoadsAnother()
        Dim f = StartWithItems()
        ' Copies the saved start profile, which holds Rent and Pay, to Home.ppb, so a second
        ' profile exists with the same items.
        File.Copy(loader.profiletoload, Path.Combine(Program.Folder, "Data", "Home.ppb"))
        Dim listed As String() = Nothing
        Using d As New Dialogs(Sub(x)
                                   Dim p = CType(x, profiles)
                                   ' The names are sorted because the dialog's own order is not
                                   ' part of the check.
                                   listed = p.ListView1.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).OrderBy(Function(t) t).ToArray()
                                   Dim home = p.ListView1.Items.Cast(Of ListViewItem)().First(Function(i) i.Text = "Home")
                                   home.Focused = True
                                   home.Selected = True
                                   p.OK_Button.PerformClick()
                               End Sub)
            f.tsopenprofile.PerformClick()
        End Using
        ' The start profile appears with " (Default)" after its name.
        Assert.Equal({"Data (Default)", "Home"}, listed)
        Assert.EndsWith("Home.ppb", loader.profiletoload)
        ' Rent comes back only because Home was copied from the saved start profile.
        Assert.Equal("Rent", f.Ds.Bills.Rows(0)("Name"))
    End Sub

    <Fact>
    Public Sub ProfilesDialogGuardsSetsDefaultCreatesAndDeletes()
        Dim f = StartWithItems()
        File.Copy(loader.profiletoload, Path.Combine(Program.Folder, "Data", "Home.ppb"))
        Dim guarded As Boolean, listed As String() = Nothing
        Dim pick = Sub(p As profiles, text As String)
                       Dim item = p.ListView1.Items.Cast(Of ListViewItem)().First(Function(i) i.Text.StartsWith(text))
                       item.Focused = True
                       item.Selected = True
                   End Sub
        Using d As New Dialogs(Sub(x)
                                   Dim p = CType(x, profiles)
                                   pick(p, "Data")
                                   ' With the default profile picked, both delete and OK must be
                                   ' disabled.
                                   guarded = Not p.mndelete.Enabled AndAlso Not p.OK_Button.Enabled
                                   pick(p, "Home")
                                   ' Marking Home as default moves the "(Default)" suffix from
                                   ' Data to Home.
                                   p.btnsetdefault.PerformClick()
                                   ' Create New opens a new-profile dialog, which the second
                                   ' handler names Work. Picking Work and deleting it raises the
                                   ' confirmation answered Yes, which becomes Shown(2).
                                   p.btncreatenew.PerformClick()
                                   pick(p, "Work")
                                   p.mndelete.PerformClick()
                                   listed = p.ListView1.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).OrderBy(Function(t) t).ToArray()
                                   p.Cancel_Button.PerformClick()
                               End Sub,
                               Sub(x)
                                   CType(x, newprofile).txprofilename.Text = "Work"
                                   CType(x, newprofile).OK_Button.PerformClick()
                               End Sub, Dialogs.Press("Yes"))
            f.tsopenprofile.PerformClick()
            Assert.Contains("Delete the Profile 'Work'?", d.Shown(2))
        End Using
        Assert.True(guarded)
        Assert.Equal({"Data", "Home (Default)"}, listed)
        Assert.False(File.Exists(Path.Combine(Program.Folder, "Data", "Work.ppb")))
        ' The default profile is written to the program's registry key under SP and ends with
        ' Home.ppb.
        Assert.EndsWith("Home.ppb", CStr(Registry.LocalMachine.OpenSubKey("Software\Minedex Design\Power Budget").GetValue("SP")))
    End Sub

    <Fact>
    Public Sub SettingsAreInForceAfterARestart()
        Dim f = Program.Start()
        Using d As New Dialogs(Sub(x)
                                   Dim s = CType(x, frmsettings)
                                   s.chexpensedelete.Checked = False
                                   s.chincomeworkdays.Checked = False
                                   s.chtooltips.Checked = False
                                   s.chshowprofile.Checked = True
                                   s.chenablesync.Checked = True
                                   s.rbreplacenewer.Checked = True
                                   s.OK_Button.PerformClick()
                               End Sub)
            Dialogs.Click(f.btnsettings)
        End Using
        ' With the show-profile option on, the status bar shows the loaded profile's name.
        Assert.Equal("Data", f.ToolStripStatusLabel1.Text.Trim())
        Program.Quit()
        ' Setting the loader fields back to the opposite of the saved values before the restart
        ' shows that the values asserted afterwards come from stored settings read at start.
        loader.defaultexpensedelete = True
        loader.defaultincomeworkdaysonly = True
        loader.showtt = True
        loader.showprofile = False
        loader.devicesyncmode = 0
        f = Program.Start()
        Assert.False(loader.defaultexpensedelete)
        Assert.False(loader.defaultincomeworkdaysonly)
        Assert.False(loader.showtt)
        Assert.True(loader.showprofile)
        ' The replace-newer option is stored as sync mode 3.
        Assert.Equal(3, loader.devicesyncmode)
        Assert.True(f.syncbutton.Visible)
        Assert.Equal("Data", f.ToolStripStatusLabel1.Text.Trim())
    End Sub

    <Fact>
    Public Sub MailLinkOpensInTheDesktopMailer()
        Dim f = Program.Start()
        ' The returned handle records what the program asks to open, and Opened reads it back
        ' after the click.
        Dim visited = Dialogs.Browser()
        Using d As New Dialogs(Sub(x)
                                   Dim s = CType(x, frmsettings)
                                   ' OnLinkClicked is protected, so reflection raises a click on
                                   ' the link label's first link.
                                   GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(s.LinkLabel3, {New LinkLabelLinkClickedEventArgs(s.LinkLabel3.Links(0))})
                                   s.Cancel_Button.PerformClick()
                               End Sub)
            Dialogs.Click(f.btnsettings)
        End Using
        Assert.Equal("mailto:info@softvendor.example", Dialogs.Opened(visited))
    End Sub

    <Fact>
    Public Sub StatusBarLinkOpensRegisterAndAWrongSerialIsRefused()
        Dim f = Program.Start()
        Dim tab As String = Nothing
        Using d As New Dialogs(Sub(x)
                                   Dim s = CType(x, frmsettings)
                                   ' Packs into one string the selected tab's text, whether the
                                   ' Register and General pages are visible, and every page name
                                   ' in order.
                                   tab = s.tabs.SelectedTab.Text & "|" & s.tbregister.Visible & s.tbgeneral.Visible & "|" & String.Join(",", s.tabs.TabPages.Cast(Of TabPage)().Select(Function(p) p.Name))
                                   s.txregistername.Text = "Pat Tester"
                                   ' A made-up key is refused with a "Wrong key" message, answered
                                   ' by the Press("OK") handler and seen as Shown(1).
                                   s.txregisterkey.Text = "00000"
                                   s.Cancel_Button.PerformClick()
                               End Sub, Dialogs.Press("OK"))
            f.tsregistered.PerformClick()
            Assert.Contains("Wrong key", d.Shown(1))
        End Using
        ' The Register page is the one on screen, and the tabs keep their order.
        Assert.Equal("Register|TrueFalse|tbgeneral,tbprofiles,tbsync,tbregister,tbabout", tab)
        ' After the refusal, the program still counts as unregistered and the status link keeps
        ' its unregistered text.
        Assert.False(StartUpTest.registered)
        Assert.Equal("Unregistered Version", f.tsregistered.Text)
    End Sub
End Class
