Imports System.IO
Imports Microsoft.Win32
Imports Power_Budget

''' <summary>The device program's jobs, unregistered, from a profile with items.</summary>
Public Class DeviceTests
    Implements IDisposable

    ''' <summary>
    ''' Each test builds a new instance, so every test starts from a fresh registry and a reseeded
    ''' Data.ppb.
    ''' </summary>
    Public Sub New()
        Device.Reset()
    End Sub

    ''' <summary>
    ''' Closing Form1 after each test lets the next test's Start show the main form again from the
    ''' new profile.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Device.Quit()
    End Sub

    ''' <summary>
    ''' Reading the profile file from disk lets asserts check what was actually saved, not only the
    ''' in-memory dataset.
    ''' </summary>
    Private Shared Function Saved() As String
        Return File.ReadAllText(mainload.profiletoload)
    End Function

    <Fact>
    Public Sub StartsOnTheMonthlyOverview()
        Dim f = Device.Start()
        ' The seeded profile holds income 2000 and expense 500, so the amount left is 2000 minus
        ' 500, which is 1500.
        Assert.Equal(2000D, CDec(f.lbtotalincome.Text))
        Assert.Equal(500D, CDec(f.lbtotalexpenses.Text))
        Assert.Equal(1500D, CDec(f.lbamountleft.Text))
    End Sub

    <Fact>
    Public Sub ListsOpenFromTheMenuAndTheKeys()
        Dim f = Device.Start()
        Device.Menu(f, "Expenses")
        ' SubItems(1) holds the item name. Expenses and income share lvincbils, while shopping
        ' uses lvdisplay.
        Assert.Equal("Rent", f.lvincbils.Items(0).SubItems(1).Text)
        Device.Menu(f, "Income")
        Assert.Equal("Pay", f.lvincbils.Items(0).SubItems(1).Text)
        Device.Menu(f, "Shopping")
        Assert.Equal("Milk", f.lvdisplay.Items(0).SubItems(1).Text)
    End Sub

    <Fact>
    Public Sub AddExpenseSavesMonthlyAmountAndPattern()
        Dim f = Device.Start()
        ' Each handler receives the next dialog shown, in order. d.Shown records every dialog
        ' seen, so its count tells how many windows appeared.
        Using d As New Dialogs(Sub(x)
                                   Dim b = CType(x, newexpense)
                                   Dialogs.Type(b.txbillname, "Phone")
                                   Dialogs.Type(b.txbillamount, "30")
                                   b.cbbillaccount.SelectedItem = "Bank"
                                   b.cbbillmethod.SelectedItem = "Cheque"
                                   b.cbbillcategory.SelectedItem = "Telephone"
                                   b.cbbillfrequency.Focus()
                                   ' The frequency is chosen while the dialog is visible, so its
                                   ' handler stores the Weekly pattern with the workdays flag True
                                   ' set by Reset.
                                   b.cbbillfrequency.SelectedItem = "Weekly"
                                   b.Close()
                               End Sub)
            Device.Menu(f, "Expense Item")
            Assert.Equal(1, d.Shown.Count)
        End Using
        Dim row = f.Ds.Bills.Rows(1)
        Assert.Equal("Phone", row("Name"))
        Assert.Equal(30D, CDec(row("Amount")))
        Assert.Equal("1:1:True", row("advancedpattern"))
        ' Weekly 30 becomes 30 times 52 divided by 12, which is about 130 a month.
        Assert.Equal(Math.Round(30D * 52 / 12, 2), Math.Round(CDec(row("Monthly Amount")), 2))
        Assert.Contains("<Name>Phone</Name>", Saved())
    End Sub

    <Fact>
    Public Sub FirstExpenseTakesATypedAccountAndMethod()
        ' With no seeded profile there are no earlier items, so the account and method are typed
        ' rather than picked.
        Device.Reset(False)
        Dim f = Device.Start()
        Using d As New Dialogs(Sub(x)
                                   Dim b = CType(x, newexpense)
                                   Dialogs.Type(b.txbillname, "Rent")
                                   Dialogs.Type(b.txbillamount, "280")
                                   Dialogs.Type(b.cbbillmethod, "Cash")
                                   b.cbbillcategory.SelectedItem = "Rent"
                                   b.cbbillfrequency.SelectedItem = "Monthly"
                                   ' This first close lacks an account, so it fails and shows a
                                   ' message. The second close succeeds once the account is typed.
                                   b.Close()
                                   Dialogs.Type(b.cbbillaccount, "Bank")
                                   b.Close()
                                   ' If the dialog is still open, it is cancelled so the test
                                   ' cannot hang on a modal window.
                                   If b.Visible Then b.MenuItem1.PerformClick()
                               End Sub)
            Device.Menu(f, "Expense Item")
            ' Two dialogs appear: the expense dialog and the message naming the missing account.
            Assert.Equal(2, d.Shown.Count)
            Assert.EndsWith("Enter an Expense Account", d.Shown(1))
        End Using
        Dim row = Assert.Single(f.Ds.Bills.Rows.Cast(Of DataRow)())
        Assert.Equal({"Rent", "Bank", "Cash", 280D}, {row("Name"), row("Account"), row("Payment Method"), row("Amount")})
    End Sub

    ''' <summary>Clicks a list's column header and returns the names in the order then shown.</summary>
    Private Shared Function SortBy(ByVal list As ListView, ByVal header As String) As String()
        Dim column = list.Columns.Cast(Of ColumnHeader)().First(Function(c) c.Text = header).Index
        ' OnColumnClick is protected, so it is invoked through reflection to raise ColumnClick as
        ' a header tap would.
        GetType(ListView).GetMethod("OnColumnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(list, {New ColumnClickEventArgs(column)})
        Return list.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(1).Text).ToArray()
    End Function

    <Fact>
    Public Sub ShoppingSortsDescendingOnASecondClick()
        Dim f = Device.Start()
        ' The row is added straight to the dataset before the list opens. The first click sorts
        ' ascending (Eggs before Milk) and the second reverses it.
        f.Ds.Shopping.Rows.Add(False, "Eggs", 4, "Market", "Groceries", 0.5D, "N/A", 2D, "", Now)
        Device.Menu(f, "Shopping")
        Assert.Equal({"Eggs", "Milk"}, SortBy(f.lvdisplay, "Item"))
        Assert.Equal({"Milk", "Eggs"}, SortBy(f.lvdisplay, "Item"))
    End Sub

    <Fact>
    Public Sub ExpensesSortByMonthlyBothWays()
        Dim f = Device.Start()
        ' Phone's monthly 30 is below Rent's 500, so the first click puts Phone first and the
        ' second puts Rent first.
        f.Ds.Bills.Rows.Add("Phone", 30D, "Bank", "Cash", "Monthly", "Telephone", Today, Today, 30D, "", Now, "1:2:False")
        Device.Menu(f, "Expenses")
        Assert.Equal({"Phone", "Rent"}, SortBy(f.lvincbils, "Monthly"))
        Assert.Equal({"Rent", "Phone"}, SortBy(f.lvincbils, "Monthly"))
    End Sub

    <Fact>
    Public Sub OverviewBarsAndCaptionsStayInTheWindow()
        Dim f = Device.Start()
        Assert.InRange(f.lbexp.Bottom, 0, f.ClientSize.Height)
        Assert.InRange(f.pbexpenses.Top, 0, f.lbexp.Top)
        ' Bar heights follow the totals, so the income bar (2000) must stand taller than the
        ' expenses bar (500).
        Assert.True(f.pbexpenses.Height > 1 AndAlso f.pbincome.Height > f.pbexpenses.Height)
    End Sub

    <Fact>
    Public Sub AddIncomeAndShoppingItems()
        Dim f = Device.Start()
        Using d As New Dialogs(Sub(x)
                                   Dim b = CType(x, newincome)
                                   Dialogs.Type(b.txincomename, "Bonus")
                                   Dialogs.Type(b.txincomeamount, "120")
                                   b.cbincomeaccount.SelectedItem = "Bank"
                                   b.cbincomemethod.SelectedItem = "Transfer"
                                   b.cbincomecategory.Text = "Other Income"
                                   ' Yearly is picked last, so the Tag becomes "1:3:True" and the
                                   ' monthly amount is 120 divided by 12, which is 10.
                                   b.cbincomefrequency.SelectedItem = "Yearly"
                                   b.Close()
                               End Sub,
                               Sub(x)
                                   Dim b = CType(x, newshopping)
                                   Dialogs.Type(b.txshopitmname, "Eggs")
                                   b.txshquantity.Value = 4
                                   Dialogs.Type(b.txshopprice, "0.5")
                                   b.cbostorename.SelectedItem = "Market"
                                   b.cboshopcategory.SelectedItem = "Groceries"
                                   b.Close()
                               End Sub)
            ' The handlers match the dialogs in this order: income first, then shopping.
            Device.Menu(f, "Income Item")
            Device.Menu(f, "Shopping Item")
        End Using
        Dim income = f.Ds.Income.Rows(1)
        Assert.Equal("Bonus", income("Name"))
        Assert.Equal(10D, CDec(income("Monthly Amount")))
        Assert.Equal("1:3:True", income("advancedpattern"))
        Dim eggs = f.Ds.Shopping.Rows(1)
        Assert.Equal(2D, CDec(eggs("TotalCost")))
        Assert.Contains("<Item>Eggs</Item>", Saved())
    End Sub

    <Fact>
    Public Sub CancelDropsANewItem()
        Dim f = Device.Start()
        ' Cancelling a new item leaves only the seeded Pay row.
        Using d As New Dialogs(Sub(x) CType(x, newincome).MenuItem1.PerformClick())
            Device.Menu(f, "Income Item")
        End Using
        Assert.Equal(1, f.Ds.Income.Rows.Count)
    End Sub

    <Fact>
    Public Sub EditAndDeleteAnExpense()
        Dim f = Device.Start()
        Device.Menu(f, "Expenses")
        ' Picking focuses and selects the first row, so the edit command opens that expense.
        Device.Pick(f.lvincbils, 0)
        Using d As New Dialogs(Sub(x)
                                   Dim b = CType(x, newexpense)
                                   Dialogs.Type(b.txbillamount, "550")
                                   b.txbillname.Focus()
                                   b.Close()
                               End Sub)
            f.cmnedit.PerformClick()
        End Using
        Assert.Equal(550D, CDec(f.Ds.Bills.Rows(0)("Amount")))
        ' Press("Yes") answers the delete confirmation, which must be the only dialog shown.
        Using d As New Dialogs(Dialogs.Press("Yes"))
            Device.Pick(f.lvincbils, 0)
            f.cxmndelete.PerformClick()
            Assert.Single(d.Shown)
        End Using
        Assert.DoesNotContain("<Name>Rent</Name>", Saved())
        ' The saved file keeps a delexpense entry for the removed expense as well as dropping its
        ' row.
        Assert.Contains("<delexpense>", Saved())
        ' A Dialogs with no handlers records anything shown, so the Overview must open with no
        ' message at all.
        Using d As New Dialogs()
            Device.Menu(f, "Overview")
            Assert.Empty(d.Shown)
        End Using
        Assert.Equal(0D, CDec(f.lbtotalexpenses.Text))
    End Sub

    <Fact>
    Public Sub CancelKeepsAnExpenseAsItWas()
        Dim f = Device.Start()
        Device.Menu(f, "Expenses")
        Device.Pick(f.lvincbils, 0)
        Using d As New Dialogs(Sub(x)
                                   Dim b = CType(x, newexpense)
                                   Dialogs.Type(b.txbillamount, "33")
                                   b.txbillname.Focus()
                                   ' Cancelling after typing 33 must leave the amount at 500.
                                   b.MenuItem1.PerformClick()
                               End Sub)
            f.cmnedit.PerformClick()
        End Using
        Device.Menu(f, "Income")
        Device.Pick(f.lvincbils, 0)
        ' Closing the income dialog saves the profile again, so the file check below shows the
        ' cancelled expense edit was not written either.
        Using d As New Dialogs(Sub(x) CType(x, newincome).Close())
            f.cmnedit.PerformClick()
        End Using
        Assert.Equal(500D, CDec(f.Ds.Bills.Rows(0)("Amount")))
        Assert.Contains("<Amount>500", Saved())
    End Sub

    <Fact>
    Public Sub BoughtCheckAllUncheckAllAndDeleteChecked()
        Dim f = Device.Start()
        Device.Menu(f, "Shopping")
        ' Checking an item in the list writes Bought into its row. Uncheck All and Check All then
        ' set it for every row.
        f.lvdisplay.Items(0).Checked = True
        Dialogs.Pump(50)
        Assert.Equal(True, f.Ds.Shopping.Rows(0)("Bought"))
        f.mnshopuncheckall.PerformClick()
        Assert.Equal(False, f.Ds.Shopping.Rows(0)("Bought"))
        f.mnshopcheckall.PerformClick()
        ' Confirming Delete Checked removes the only (checked) item from both the list and the
        ' file.
        Using d As New Dialogs(Dialogs.Press("Yes"))
            f.mnshopdelcheck.PerformClick()
        End Using
        Assert.Equal(0, f.lvdisplay.Items.Count)
        Assert.DoesNotContain("<Item>Milk</Item>", Saved())
    End Sub

    <Fact>
    Public Sub FilterByAccountAndOff()
        Device.Reset(False)
        Dim data As New ds()
        data.Bills.Rows.Add("Rent", 500D, "Bank", "Cheque", "Monthly", "Rent", Today, Today, 500D, "", Now, "1:2:False")
        ' The two expenses sit on different accounts, so filtering on Cash must leave only Bus,
        ' and Filter Off shows both again.
        data.Bills.Rows.Add("Bus", 20D, "Cash", "Cash", "Weekly", "Automobile", Today, Today, 86.67D, "", Now, "1:1:False")
        data.WriteXml(Path.Combine(Device.Folder, "Data.ppb"))
        Dim f = Device.Start()
        Device.Menu(f, "Expenses")
        Device.Menu(f, "Account")
        f.cbofilterstring.SelectedItem = "Cash"
        Dialogs.Pump(50)
        Assert.Equal("Bus", Assert.Single(f.lvincbils.Items.Cast(Of ListViewItem)()).SubItems(1).Text)
        Device.Menu(f, "Filter Off")
        Assert.Equal(2, f.lvincbils.Items.Count)
    End Sub

    <Fact>
    Public Sub SettingsAreKeptAcrossARestart()
        Dim f = Device.Start()
        ' The first message is answered No. The settings dialog then turns advanced view on and
        ' both the shopping delete and workdays options off.
        Using d As New Dialogs(Dialogs.Press("No"), Sub(x)
                                   Dim s = CType(x, frmSettings)
                                   s.CheckBox1.CheckState = CheckState.Checked
                                   s.chshopdelete.CheckState = CheckState.Unchecked
                                   s.chincomeworkdays.CheckState = CheckState.Unchecked
                                   s.Close()
                               End Sub)
            Device.Menu(f, "Settings")
            Assert.Contains("set the Owner name", d.Shown(0))
        End Using
        Device.Quit()
        ' The globals are set back to Reset's values before restarting, so the asserts pass only
        ' if the settings are read back at start.
        mainload.advancedview = False
        mainload.defaultdelete = True
        mainload.defaultworkdaysonly = True
        Device.Start()
        Assert.True(mainload.advancedview)
        Assert.False(mainload.defaultdelete)
        Assert.False(mainload.defaultworkdaysonly)
    End Sub

    <Fact>
    Public Sub ProductLinkOpensInTheDesktopBrowser()
        Dim f = Device.Start()
        ' Dialogs.Browser captures the link opened, so clicking LinkLabel1 can be checked without
        ' a real browser.
        Dim visited = Dialogs.Browser()
        Using d As New Dialogs(Dialogs.Press("No"), Sub(x)
                                                        Dialogs.Click(CType(x, frmSettings).LinkLabel1)
                                                        x.Close()
                                                    End Sub)
            Device.Menu(f, "Settings")
        End Using
        Assert.Equal("http://www.lymadesign.example/pocketpowerbudget.htm", Dialogs.Opened(visited))
    End Sub

    <Fact>
    Public Sub RegisterRefusesAWrongSerial()
        ' An owner name is set in the registry before start. The wrong key entered below must
        ' bring a "Wrong key" message and leave registered False.
        Dim owner = Registry.CurrentUser.CreateSubKey("ControlPanel\Owner")
        owner.SetValue("name", "Pat Tester")
        owner.Close()
        Dim f = Device.Start()
        Using d As New Dialogs(Sub(x)
                                   Dim s = CType(x, frmSettings)
                                   s.txregisterkey.Text = "00000"
                                   s.Close()
                               End Sub, Dialogs.Press("OK"))
            Device.Menu(f, "Register")
            Assert.Contains(d.Shown, Function(s) s.Contains("Wrong key"))
        End Using
        Assert.False(mainload.registered)
    End Sub

    <Fact>
    Public Sub ProfilesChooseAnotherFile()
        ' Copying Data.ppb as Home.ppb gives the profile list a second entry to choose.
        File.Copy(Path.Combine(Device.Folder, "Data.ppb"), Path.Combine(Device.Folder, "Home.ppb"))
        Dim f = Device.Start()
        Using d As New Dialogs(Sub(x)
                                   Dim p = CType(x, profile)
                                   p.lstprofiles.SelectedItem = "Home"
                                   p.mnload.PerformClick()
                               End Sub)
            Device.Menu(f, "Profiles")
        End Using
        ' GetFullPath puts both sides in one form, since profiletoload is built from GetAppPath.
        Assert.Equal(Path.Combine(Device.Folder, "Home.ppb"), Path.GetFullPath(mainload.profiletoload))
        Assert.Equal("Rent", f.Ds.Bills.Rows(0)("Name"))
    End Sub

    <Fact>
    Public Sub ChartsAndCalendarOpen()
        Dim f = Device.Start()
        ' The shopping list is not priced yet, so its charts have no height to scale to.
        f.Ds.Shopping.Rows(0)("TotalCost") = 0D
        Dim charts As String = Nothing, calendar As String = Nothing
        Dim days As String = Nothing, ratio As Double, alpha As Integer = -1
        Using d As New Dialogs(Sub(x)
                                   charts = x.Text
                                   ' Chart bars are the PictureBoxes whose Tag reads "label:
                                   ' value", keyed by the label before the colon.
                                   Dim bars = Dialogs.AllControls(x).OfType(Of PictureBox)().Where(Function(p) CStr(p.Tag) Like "*: *").ToDictionary(Function(p) CStr(p.Tag).Split(":"c)(0))
                                   ratio = bars("Income").Height / bars("Expenses").Height
                                   alpha = CType(bars("Income").Image, Bitmap).GetPixel(0, 0).A
                                   ' Each entry of the Select Chart menu except separators is
                                   ' clicked, so every chart is drawn once without error.
                                   For Each chart As MenuItem In Dialogs.FindMenu(x.Menu.MenuItems, "Select Chart").MenuItems
                                       If chart.Text <> "-" Then chart.PerformClick()
                                   Next
                                   CType(x, frmcharts).MenuItem5.PerformClick()
                                   x.Close()
                               End Sub,
                               Sub(x)
                                   Dim c = CType(x, frmCalendar)
                                   calendar = c.lbcalexpense.Text & "|" & c.lbcalincome.Text
                                   ' Keys arrive at the focused date picker, as a key press does.
                                   c.DateTimePicker1.Focus()
                                   ' Right, Right, Left leaves the date one day past today, and
                                   ' Enter confirms it. No expense falls on that day, so its total
                                   ' reads 0.
                                   For Each key In {Keys.Right, Keys.Right, Keys.Left, Keys.Enter}
                                       Dialogs.Key(c.DateTimePicker1, key)
                                   Next
                                   Dialogs.Pump()
                                   days = (c.DateTimePicker1.Value.Date - Today).Days & "|" & c.lbcalexpense.Text
                                   x.Close()
                               End Sub)
            Device.Menu(f, "Show Charts")
            Device.Menu(f, "Show Calendar")
            Assert.Empty(Dialogs.Errors)
            Assert.DoesNotContain(d.Shown, Function(s) s.StartsWith("error"))
            ' Exactly two dialogs are shown: the charts and the calendar.
            Assert.Equal(2, d.Shown.Count)
        End Using
        Assert.NotNull(charts)
        ' Income (2000) stands four times as tall as Expenses (500), in the colour the code gives it.
        Assert.InRange(ratio, 3.5, 4.5)
        Assert.Equal(0, alpha)
        ' The calendar opens on today, which shows the seeded Rent of 500 and Pay of 2000.
        Assert.Equal({500D, 2000D}, calendar.Split("|"c).Select(Function(v) CDec(v)).ToArray())
        Assert.Equal(1, CInt(days.Split("|"c)(0)))
        Assert.Equal(0D, CDec(days.Split("|"c)(1)))
    End Sub

    <Fact>
    Public Sub GetdayAndMonthlyAmountFollowTheRepeatType()
        Device.Reset(False)
        Dim data As New ds()
        Dim start As New Date(2025, 1, 6)
        data.Bills.Rows.Add("Weekly", 10D, "Bank", "Cash", "Weekly", "Rent", start, start, 0D, "", Now, "1:1:False")
        data.Bills.Rows.Add("Yearly on a Saturday 1st", 100D, "Bank", "Cash", "Yearly", "Rent", #8/1/2026#, #8/1/2026#, 0D, "", Now, "1:3:True")
        data.Income.Rows.Add("Every 3 days", 1D, "Bank", "Cash", "Advanced", "Other", start, start, 0D, "", Now, "3:0:False")
        data.WriteXml(Path.Combine(Device.Folder, "Data.ppb"))
        Dim f = Device.Start()
        ' Over 2025, weekly 10 from 6 January gives 52 dates, so 520. The income every 3 days from
        ' 6 January gives 120 dates of 1, so 120. The 2026 yearly item adds nothing.
        Dim year = f.getday(New Date(2025, 6, 15), Form1.lnth.year)
        Assert.Equal(520D, CDec(year(0)))
        Assert.Equal(120D, CDec(year(1)))
        ' January 2025 has Mondays on the 6th, 13th, 20th and 27th, giving 40. The income falls on
        ' the 6th, 9th and so on to the 30th, which is 9 dates.
        Dim month = f.getday(New Date(2025, 1, 20), Form1.lnth.month)
        Assert.Equal(40D, CDec(month(0)))
        Assert.Equal(9D, CDec(month(1)))
        Assert.Equal(Math.Round(10D * 52 / 12, 2), Math.Round(f.getmonthlyamount("Weekly", 10D, "1:1:False"), 2))
        ' Every 3 days counts as 122 times a year, so 50 becomes 50 times 122 divided by 12.
        ' Below, every 24 months turns 1200 into 50.
        Assert.Equal(Math.Round(50D * 122 / 12, 2), Math.Round(f.getmonthlyamount("Advanced", 50D, "3:0:False"), 2))
        Assert.Equal(100D, f.getmonthlyamount("Yearly", 1200D, "1:3:False"))
        Assert.Equal(50D, f.getmonthlyamount("Advanced", 1200D, "24:2:False"))
        Dim dates = f.getmonthpaydates(False, CInt(f.Ds.Bills.Rows(0)("ID")), New Date(2025, 2, 1))
        ' February 2025's Mondays are the 3rd, 10th, 17th and 24th.
        Assert.Equal({3, 10, 17, 24}, dates.Cast(Of Date)().Select(Function(d) d.Day).ToArray())
        ' A weekend date that moving back to Friday would take out of its month moves on to Monday.
        dates = f.getmonthpaydates(False, CInt(f.Ds.Bills.Rows(1)("ID")), New Date(2026, 8, 1))
        Assert.Equal({3}, dates.Cast(Of Date)().Select(Function(d) d.Day).ToArray())
    End Sub
End Class
