Imports System.IO
Imports Microsoft.Win32
Imports DalroLor

''' <summary>The start, the overview and the expense, income and shopping lists, unregistered.</summary>
Public Class MoneyTests
    Implements IDisposable

    Public Sub New()
        ' Each test starts the program from a reset state and quits it in Dispose, so no profile,
        ' data or setting carries over.
        Program.Reset()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Program.Quit()
    End Sub

    ''' <summary>
    ''' Returns a reply that fills in the expense form and saves it. Focus goes to the frequency box
    ''' before the choice and to the button before the click, as a user's would, so handlers that
    ''' run when a field loses focus still run.
    ''' </summary>
    Public Shared Function Expense(ByVal name As String, ByVal amount As String, ByVal account As String, ByVal frequency As String) As Action(Of Form)
        Return Sub(x)
                   Dim b = CType(x, billitem)
                   Dialogs.Type(b.txbillname, name)
                   Dialogs.Type(b.txbillamount, amount)
                   Dialogs.Type(b.cbbillaccount, account)
                   Dialogs.Type(b.cbbillmethod, "Cheque")
                   Dialogs.Type(b.cbbillcategory, "Rent")
                   b.cbbillfrequency.Focus()
                   b.cbbillfrequency.SelectedItem = frequency
                   b.Button1.Focus()
                   b.Button1.PerformClick()
               End Sub
    End Function

    Public Shared Function Income(ByVal name As String, ByVal amount As String, ByVal account As String, ByVal frequency As String) As Action(Of Form)
        Return Sub(x)
                   Dim b = CType(x, incomeitem)
                   Dialogs.Type(b.txincomename, name)
                   Dialogs.Type(b.txincomeamount, amount)
                   Dialogs.Type(b.cbincomeaccount, account)
                   Dialogs.Type(b.cbincomemethod, "Transfer")
                   Dialogs.Type(b.cbincomecategory, "Salary/Wages")
                   b.cbincomefrequency.Focus()
                   b.cbincomefrequency.SelectedItem = frequency
                   b.Button1.Focus()
                   b.Button1.PerformClick()
               End Sub
    End Function

    ''' <summary>
    ''' The quantity is set on the spin box's Value, after it gets focus, unlike the text fields,
    ''' which are typed.
    ''' </summary>
    Public Shared Function Shopping(ByVal item As String, ByVal price As String, ByVal quantity As Integer) As Action(Of Form)
        Return Sub(x)
                   Dim b = CType(x, shopitem)
                   Dialogs.Type(b.txshopitmname, item)
                   Dialogs.Type(b.txshopprice, price)
                   b.txshquantity.Focus()
                   b.txshquantity.Value = quantity
                   Dialogs.Type(b.cbostorename, "Market")
                   Dialogs.Type(b.cboshopcategory, "Groceries")
                   Dialogs.Type(b.cbshitemfor, "N/A")
                   b.Button1.Focus()
                   b.Button1.PerformClick()
               End Sub
    End Function

    ''' <summary>
    ''' Clicks the button once per reply. Each item must open only its own form (hence Skip(1)) and
    ''' record no errors. Joining everything into one string makes a failure show every unexpected
    ''' message at once.
    ''' </summary>
    Private Shared Sub Add(ByVal button As ToolStripItem, ParamArray items() As Action(Of Form))
        For Each item In items
            Dialogs.Errors.Clear()
            Using d As New Dialogs(item)
                button.PerformClick()
                ' Pumping gives the save and the grid refresh time to finish before the check.
                Dialogs.Pump(100)
                Assert.Equal("", String.Join(vbLf, d.Shown.Skip(1).Concat(Dialogs.Errors.Select(Function(e) e.ToString()))))
            End Using
        Next
    End Sub

    <Fact>
    Public Sub StartsOnTheOverview()
        Dim f = Program.Start()
        Assert.Equal("Overview", f.lbshowing.Text)
        Assert.True(f.pnoverview.Visible)
        Assert.Equal("Unregistered Version", f.tsregistered.Text)
    End Sub

    <Fact>
    Public Sub NewExpenseIsSavedToTheProfile()
        Dim f = Program.Start()
        ' A frequency picked while the amount is still empty leaves the monthly figure to the save.
        Add(f.tsnewexpense, Sub(x)
                                Dim b = CType(x, billitem)
                                Dialogs.Type(b.txbillamount, "")
                                b.cbbillfrequency.Focus()
                                Try
                                    b.cbbillfrequency.SelectedItem = "Weekly"
                                Catch ex As Exception
                                    Dialogs.Errors.Add(ex)
                                End Try
                                Expense("Rent", "500", "Bank", "Monthly")(x)
                            End Sub)
        Dim row = Assert.Single(f.Ds.Bills.Rows.Cast(Of DataRow)())
        Assert.Equal(500D, CDec(row("Amount")))
        ' For a monthly item the monthly figure equals the amount: 500 gives 500.
        Assert.Equal(500D, CDec(row("Monthly Amount")))
        ' The pattern string reads repeat count, type code and workdays-only flag, so this is
        ' once, type 2, workdays only.
        Assert.Equal("1:2:True", row("advancedpattern"))
        ' Each save goes straight to the profile file.
        Assert.Contains("<Name>Rent</Name>", File.ReadAllText(loader.profiletoload))
        Assert.Equal("Expenses", f.lbshowing.Text)
    End Sub

    <Fact>
    Public Sub AProfileThatFailsToLoadIsNotOverwritten()
        Directory.CreateDirectory(Path.Combine(Program.Folder, "Data"))
        ' A cut-off XML profile cannot load. The test expects the later save to leave the file
        ' untouched, not overwrite it.
        File.WriteAllText(loader.profiletoload, "<ds><Bills>")
        Dim f = Program.Start()
        Add(f.tsnewexpense, Expense("Rent", "500", "Bank", "Monthly"))
        Assert.Equal("<ds><Bills>", File.ReadAllText(loader.profiletoload))
    End Sub

    <Fact>
    Public Sub EditExpenseKeepsTheChange()
        Dim f = Program.Start()
        Add(f.tsnewexpense, Expense("Gas", "40", "Bank", "Weekly"), Expense("Rent", "500", "Bank", "Monthly"))
        Using d As New Dialogs(Sub(x)
                                   Dim b = CType(x, billitem)
                                   Dialogs.Type(b.txbillamount, "650")
                                   b.Button1.Focus()
                                   b.Button1.PerformClick()
                               End Sub)
            ' The edit lands on the second expense added, Rent, as the assertions on row 1 and on
            ' the detail panel expect.
            f.btnedit.PerformClick()
        End Using
        Assert.Equal(650D, CDec(f.Ds.Bills.Rows(1)("Amount")))
        ' The amount is written with two decimals.
        Assert.Contains("<Amount>650.00</Amount>", File.ReadAllText(loader.profiletoload))
        ' The detail panel shows the saved values at once.
        Assert.Equal("Rent", f.lbbillname.Text)
        Assert.Equal(650D, CDec(f.lbbillamount.Text))
    End Sub

    <Fact>
    Public Sub DeleteExpenseAsksWhenTheSettingSaysSo()
        Dim f = Program.Start()
        Add(f.tsnewexpense, Expense("Rent", "500", "Bank", "Monthly"), Expense("Gas", "40", "Bank", "Weekly"))
        ' The first delete is answered No and keeps both rows. The second is answered Yes.
        Using d As New Dialogs(Dialogs.Press("No"), Dialogs.Press("Yes"))
            f.dgbills.Rows(0).Selected = True
            f.btndelete.PerformClick()
            Assert.Equal(2, f.Ds.Bills.Rows.Count)
            f.btndelete.PerformClick()
            Assert.Contains("Are you sure you want to delete the expense", d.Shown(0))
        End Using
        Assert.Equal(1, f.Ds.Bills.Rows.Count)
        ' The deleted row is kept in the "delexpense" table.
        Assert.Equal(1, f.Ds.Tables("delexpense").Rows.Count)
        ' With this setting off, deleting asks nothing.
        loader.defaultexpensedelete = False
        Using d As New Dialogs()
            f.dgbills.Rows(0).Selected = True
            f.btndelete.PerformClick()
            Assert.Empty(d.Shown)
        End Using
        Assert.Equal(0, f.Ds.Bills.Rows.Count)
    End Sub

    ''' <summary>The middle of a grid cell, where a user clicks it.</summary>
    Private Shared Function Cell(ByVal g As DataGridView, ByVal row As Integer, ByVal column As String) As Point
        ' Passing False for cutOverflow returns the whole cell even when part of it is scrolled
        ' out. A row of -1 gives the header cell, as the header test uses.
        Dim r = g.GetCellDisplayRectangle(g.Columns(column).Index, row, False)
        Return New Point(r.X + r.Width \ 2, r.Y + r.Height \ 2)
    End Function

    <Fact>
    Public Sub NewWorksAfterEditCancelAndDelete()
        Dim f = Program.Start()
        Add(f.tsnewshopitm, Shopping("Milk", "2", 3), Shopping("Bread", "1.5", 1))
        Dim g = f.dgshopping
        ' The replies cancel the edit form and then confirm the delete, both on the second row
        ' opened by a right-click.
        Using d As New Dialogs(Sub(x) CType(x, shopitem).Button2.PerformClick(), Dialogs.Press("Yes"))
            Dialogs.Mouse(g, Cell(g, 1, "shopitm"), True)
            f.ToolStripMenuItem1.PerformClick()
            Dialogs.Mouse(g, Cell(g, 1, "shopitm"), True)
            f.ToolStripMenuItem2.PerformClick()
        End Using
        ' New must still open and save after an edit was cancelled and a row deleted, which leaves
        ' one old row and Eggs.
        Add(f.btnnew, Shopping("Eggs", "1", 6))
        Assert.Equal(2, f.Ds.Shopping.Rows.Count)
        Assert.Contains("<Item>Eggs</Item>", File.ReadAllText(loader.profiletoload))
    End Sub

    <Fact>
    Public Sub OneClickOnBoughtTogglesOneItem()
        Dim data As New ds()
        ' Rows are added in column order: Bought, Item, Quantity, store, category, price, who for,
        ' TotalCost (3 × 2 = 6), then the rest.
        data.Shopping.Rows.Add(False, "Milk", 3, "Market", "Groceries", 2D, "N/A", 6D, "", Now)
        data.Shopping.Rows.Add(False, "Bread", 1, "Market", "Groceries", 1.5D, "N/A", 1.5D, "", Now)
        Directory.CreateDirectory(Path.Combine(Program.Folder, "Data"))
        data.WriteXml(Path.Combine(Program.Folder, "Data", "Data.ppb"))
        Dim f = Program.Start()
        Dialogs.Click(f.shoppinglink)
        Dim g = f.dgshopping
        Dim first = CStr(g.Rows(0).Cells("shopitm").Value)
        ' One left click on the check cell must toggle only the clicked item.
        Dialogs.Mouse(g, Cell(g, 0, "shopbought"))
        Dim bought = f.Ds.Shopping.Rows.Cast(Of DataRow)().Where(Function(r) CBool(r("Bought"))).Select(Function(r) CStr(r("Item")))
        Assert.Equal({first}, bought.ToArray())
        ' Unbought items sort first.
        Assert.Equal(first, g.Rows(1).Cells("shopitm").Value)
        ' Exactly one item is saved as bought.
        Assert.Equal(1, Text.RegularExpressions.Regex.Matches(File.ReadAllText(loader.profiletoload), "<Bought>true</Bought>").Count)
    End Sub

    <Fact>
    Public Sub ShoppingEditTotalsTheTypedQuantity()
        Dim data As New ds()
        data.Shopping.Rows.Add(False, "Milk", 2, "Market", "Groceries", 1.25D, "N/A", 2.5D, "", Now)
        Directory.CreateDirectory(Path.Combine(Program.Folder, "Data"))
        data.WriteXml(Path.Combine(Program.Folder, "Data", "Data.ppb"))
        Dim f = Program.Start()
        Dialogs.Click(f.shoppinglink)
        Dim g = f.dgshopping
        Using d As New Dialogs(Sub(x)
                                   Dim b = CType(x, shopitem)
                                   Dim box = b.txshquantity.Controls.OfType(Of TextBox)().First()
                                   box.Focus()
                                   box.SelectAll()
                                   ' The character 5 is posted straight to the spin box's inner
                                   ' text box over the selected text, so the value arrives as
                                   ' typed text rather than through Value.
                                   Dialogs.Post(box, &H102, AscW("5"c), 0)
                                   Dialogs.Pump(50)
                                   b.Button1.Focus()
                                   b.Button1.PerformClick()
                               End Sub)
            Dialogs.Mouse(g, Cell(g, 0, "shopitm"), True)
            f.ToolStripMenuItem1.PerformClick()
        End Using
        Dim row = f.Ds.Shopping.Rows(0)
        ' The typed quantity drives the total: 5 × 1.25 = 6.25.
        Assert.Equal({5D, 6.25D}, {CDec(row("Quantity")), CDec(row("TotalCost"))})
    End Sub

    <Fact>
    Public Sub TheDeleteKeyDeletesForGood()
        Dim f = Program.Start()
        Add(f.tsnewexpense, Expense("Rent", "500", "Bank", "Monthly"), Expense("Phone", "30", "Bank", "Monthly"))
        Dim g = f.dgbills
        Dialogs.Mouse(g, Cell(g, 0, "billsname"))
        Dim name = CStr(g.Rows(0).Cells("billsname").Value)
        ' The Delete key removes the row without asking, saves at once, and updates the status bar
        ' count.
        Dialogs.Key(g, Keys.Delete)
        Assert.Equal(1, f.Ds.Bills.Rows.Count)
        Assert.DoesNotContain("<Name>" & name & "</Name>", File.ReadAllText(loader.profiletoload))
        Assert.StartsWith("Total Bills: 1 ", f.sb1.Text)
    End Sub

    <Fact>
    Public Sub FillColumnsFillTheGridAtOnce()
        Dim f = Program.Start()
        Add(f.tsnewexpense, Expense("Rent", "500", "Bank", "Monthly"))
        Add(f.tsnewshopitm, Shopping("Milk", "2", 3))
        ' For each grid, size-to-fit runs and then fill. Fill must stretch the visible columns to
        ' within 10 pixels of the grid's inner width.
        For Each grid In {Tuple.Create(f.dgbills, f.tsbillsizetofit, f.tsbillfill), Tuple.Create(f.dgshopping, f.SizeToFitToolStripMenuItem, f.FillToolStripMenuItem)}
            Dim g = grid.Item1
            grid.Item2.PerformClick()
            grid.Item3.PerformClick()
            Dim used = g.Columns.Cast(Of DataGridViewColumn)().Where(Function(c) c.Visible).Sum(Function(c) c.Width)
            Assert.InRange(used, g.ClientSize.Width - 10, g.ClientSize.Width)
        Next
        ' The icon and check columns keep a narrow width and are not stretched.
        Assert.All(New DataGridViewColumn() {f.billsicon, f.shopicon, f.shopbought}, Sub(c) Assert.InRange(c.Width, 18, 25))
    End Sub

    <Fact>
    Public Sub ClickingASelectedRowThenDeleteKeepsTheOtherNames()
        Dim f = Program.Start()
        Add(f.tsnewexpense, Expense("Rent", "500", "Bank", "Monthly"), Expense("Insurance", "80", "Bank", "Monthly"), Expense("Phone", "30", "Bank", "Monthly"))
        Dim g = f.dgbills
        Dim names = g.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells("billsname").Value)).ToList()
        Dialogs.Mouse(g, Cell(g, 0, "billsname"))
        ' Two clicks on a row that is already selected must not change any name before the delete,
        ' which is answered Yes.
        Dialogs.Mouse(g, Cell(g, 0, "billsname"))
        Using d As New Dialogs(Dialogs.Press("Yes"))
            f.btndelete.PerformClick()
        End Using
        names.RemoveAt(0)
        ' Both sides are sorted, because grid order and table order can differ.
        Assert.Equal(names.OrderBy(Function(n) n), f.Ds.Bills.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("Name"))).OrderBy(Function(n) n))
    End Sub

    <Fact>
    Public Sub RightClickOnAHeaderOpensTheColumnMenuWithoutSorting()
        Dim f = Program.Start()
        Add(f.tsnewexpense, Expense("Rent", "500", "Bank", "Monthly"), Expense("Insurance", "80", "Bank", "Monthly"), Expense("Phone", "30", "Bank", "Monthly"))
        Dim names = Function() f.dgbills.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells("billsname").Value)).ToArray()
        Dim before = names()
        Dim header = f.dgbills.GetCellDisplayRectangle(f.dgbills.Columns("billsname").Index, -1, False)
        ' A right-click 5 pixels inside the name header must open the column menu, not the row
        ' menu, and must leave the row order unsorted.
        Dialogs.Mouse(f.dgbills, New Point(header.X + 5, header.Y + 5), True)
        Assert.True(f.cmbillcolums.Visible)
        Assert.False(f.expensemenu.Visible)
        f.cmbillcolums.Close()
        Assert.Equal(before, names())
    End Sub

    <Fact>
    Public Sub FourthItemAsksToRegister()
        Dim f = Program.Start()
        ' Three incomes fill the unregistered allowance for the section.
        Add(f.tsnewincome, Income("Pay", "2000", "Bank", "Monthly"), Income("Tips", "50", "Cash", "Weekly"), Income("Rent in", "300", "Bank", "Monthly"))
        Using d As New Dialogs(Dialogs.Press("No"))
            ' A fourth brings up only the register message. It is answered No, and no row is
            ' added.
            f.tsnewincome.PerformClick()
            Assert.Contains("Only 3 items can be added to each section", Assert.Single(d.Shown))
        End Using
        Assert.Equal(3, f.Ds.Income.Rows.Count)
    End Sub

    <Fact>
    Public Sub NewIncomeIsSavedAndCanBeDeleted()
        Dim f = Program.Start()
        Add(f.tsnewincome, Income("Pay", "2000", "Bank", "Monthly"))
        Assert.Equal(2000D, CDec(f.Ds.Income.Rows(0)("Monthly Amount")))
        Using d As New Dialogs(Dialogs.Press("Yes"))
            f.dgincome.Rows(0).Selected = True
            f.btndelete.PerformClick()
        End Using
        Assert.Equal(0, f.Ds.Income.Rows.Count)
        Assert.DoesNotContain("<Name>Pay</Name>", File.ReadAllText(loader.profiletoload))
    End Sub

    <Fact>
    Public Sub ShoppingTotalsCountWhatIsStillToBuy()
        Dim f = Program.Start()
        Add(f.tsnewshopitm, Shopping("Milk", "2", 3), Shopping("Bread", "1.5", 1))
        Assert.Equal(6D, CDec(f.Ds.Shopping.Rows.Cast(Of DataRow)().First(Function(r) r("Item") = "Milk")("TotalCost")))
        ' The total counts quantities, not rows: 3 Milk + 1 Bread = 4.
        Assert.Contains("Total Items: 4", f.sb1.Text)
        Dim milk = f.dgshopping.Rows.Cast(Of DataGridViewRow)().First(Function(r) r.Cells("shopitm").Value = "Milk")
        milk.Cells("shopbought").Value = True
        ' EndEdit pushes the grid's check into the row before the totals are worked out again.
        ' With Milk bought, only Bread's 1 remains.
        f.ShoppingBindingSource.EndEdit()
        f.updateshoppingdata()
        Assert.Contains("Total Items: 1", f.sb1.Text)
        Using d As New Dialogs(Dialogs.Press("Yes"))
            f.DeleteAllCheckedItemsToolStripMenuItem.PerformClick()
            ' The confirmation names how many checked items will be deleted.
            Assert.Contains("delete all 1 checked items", d.Shown(0))
        End Using
        Assert.Equal("Bread", Assert.Single(f.Ds.Shopping.Rows.Cast(Of DataRow)())("Item"))
    End Sub

    <Fact>
    Public Sub OverviewTotalsFollowPeriodAndAccount()
        Dim f = Program.Start()
        Add(f.tsnewexpense, Expense("Rent", "500", "Bank", "Monthly"))
        Add(f.tsnewincome, Income("Pay", "2000", "Bank", "Monthly"), Income("Tips", "10", "Cash", "Daily"))
        Dialogs.Click(f.overviewlink)
        ' Daily tips on working days from today to the month's end; the monthly items fall due today.
        Dim tips = 10D * Enumerable.Range(Today.Day, Date.DaysInMonth(Today.Year, Today.Month) - Today.Day + 1).Count(Function(d) New Date(Today.Year, Today.Month, d).DayOfWeek Mod 6 <> 0)
        Assert.Equal(2000D + tips, CDec(f.lbincomeamount.Text))
        Assert.Equal(500D, CDec(f.lbexpenseamount.Text))
        ' Left over is income minus expenses: 2000 + tips − 500.
        Assert.Equal(1500D + tips, CDec(f.lbleftover.Text))
        f.rbyear.Checked = True
        Assert.Equal(500D, CDec(f.lbexpenseamount.Text))
        f.rbweek.Checked = True
        ' The week holds the monthly pay plus at most five working days of tips at 10 each, hence
        ' the upper bound of 2050.
        Assert.InRange(CDec(f.lbincomeamount.Text), 2000D, 2050D)
        f.rbmonth.Checked = True
        f.ComboBox1.SelectedItem = "Cash"
        ' Filtering on Cash drops the Bank rent and the Bank pay, leaving only the tips.
        Assert.Equal(0D, CDec(f.lbexpenseamount.Text))
        Assert.Equal(tips, CDec(f.lbincomeamount.Text))
        Dialogs.Click(f.pbexpenses)
        Assert.Equal("Expenses", f.lbshowing.Text)
        ' Clicking the expense icon opens the expense list with the account filter carried over.
        Assert.Equal("Account = 'Cash'", f.BillsBindingSource.Filter)
    End Sub

    <Fact>
    Public Sub FilterByAColumnAndOff()
        Dim f = Program.Start()
        Add(f.tsnewexpense, Expense("Rent", "500", "Bank", "Monthly"), Expense("Gas", "40", "Card", "Weekly"))
        f.btnfilter.Checked = True
        ' Checking the filter, then choosing a column and a value, builds the binding source's
        ' filter expression.
        f.cbfiltertype.SelectedItem = "Account"
        f.cbofilterstring.SelectedItem = "Card"
        Assert.Equal("Account = 'Card'", f.BillsBindingSource.Filter)
        Assert.Equal(1, f.BillsBindingSource.Count)
        f.btnfilteroff.PerformClick()
        Assert.Equal(2, f.BillsBindingSource.Count)
    End Sub

    <Fact>
    Public Sub ItemsAreReadBackOnTheNextStart()
        Dim f = Program.Start()
        Add(f.tsnewexpense, Expense("Rent", "500", "Bank", "Monthly"))
        Add(f.tsnewshopitm, Shopping("Milk", "2", 3))
        Program.Quit()
        f = Program.Start()
        Assert.Equal("Rent", f.Ds.Bills.Rows(0)("Name"))
        Assert.Equal(6D, CDec(f.Ds.Shopping.Rows(0)("TotalCost")))
        ' The full path is compared, because profiletoload may be built from a relative start
        ' folder.
        Assert.Equal(Path.Combine(Program.Folder, "Data", "Data.ppb"), Path.GetFullPath(loader.profiletoload))
    End Sub
    <Fact>
    Public Sub AdvancedFrequencyAsksForTheRepeatPattern()
        Dim f = Program.Start()
        ' Choosing Advanced brings up the pattern dialog, the second reply. Expense then picks
        ' Advanced again, which is no change, so no second dialog appears.
        Using d As New Dialogs(Sub(x)
                                   Dim b = CType(x, billitem)
                                   Dialogs.Type(b.txbillamount, "100")
                                   b.cbbillfrequency.Focus()
                                   b.cbbillfrequency.SelectedItem = "Advanced"
                                   Expense("Insurance", "100", "Bank", "Advanced")(x)
                               End Sub,
                               Sub(p)
                                   Dim dp = CType(p, dlgpattern)
                                   dp.NumericUpDown1.Value = 2
                                   ' Every 2, type 2, not limited to workdays, gives "2:2:False".
                                   ' 100 every two months makes 50 a month.
                                   dp.RadioButton3.Checked = True
                                   dp.chworkdaysonly.Checked = False
                                   dp.OK_Button.PerformClick()
                               End Sub)
            f.tsnewexpense.PerformClick()
            ' Shown(1) is the pattern dialog's title.
            Assert.StartsWith("Re-occurance", d.Shown(1))
        End Using
        Dim row = f.Ds.Bills.Rows(0)
        Assert.Equal("2:2:False", row("advancedpattern"))
        Assert.Equal(50D, CDec(row("Monthly Amount")))
        ' The monthly figure divides the amount by the repeat count: 1200 / 24 = 50.
        Assert.Equal(50D, f.getmonthlyamount(1200D, "24:2:False"))
    End Sub

    <Fact>
    Public Sub ColumnChoiceIsKeptAcrossARestart()
        Dim f = Program.Start()
        ' Switches to the expense view so that the column menu item acts on the expense grid.
        f.showexpenses(False, "")
        f.AmountToolStripMenuItem.PerformClick()
        Assert.False(f.billsamount.Visible)
        Program.Quit()
        f = Program.Start()
        ' The hidden column and its unchecked menu item both come back after a restart.
        Assert.False(f.billsamount.Visible)
        Assert.False(f.AmountToolStripMenuItem.Checked)
    End Sub

    <Fact>
    Public Sub UnregisteredCopyShowsAndCountsThreeRows()
        Dim data As New ds()
        For i = 1 To 5
            ' Fields in order: Name, Amount, Account, method, Frequency, category, two dates,
            ' Monthly Amount, then note, time and pattern.
            data.Bills.Rows.Add("Bill " & i, 100D, "Bank", "Cheque", "Monthly", "Rent", Today, Today, 100D, "", Now, "1:2:False")
        Next
        Directory.CreateDirectory(Path.Combine(Program.Folder, "Data"))
        data.WriteXml(Path.Combine(Program.Folder, "Data", "Data.ppb"))
        Dim f = Program.Start()
        Assert.Equal(5, f.dgbills.Rows.Count)
        ' All five rows load, but an unregistered copy shows only three, and the total counts only
        ' those: 3 × 100 = 300.
        Assert.Equal(3, f.dgbills.Rows.Cast(Of DataGridViewRow)().Count(Function(r) r.Visible))
        Assert.Equal(300D, CDec(f.lbexpenseamount.Text))
    End Sub

    <Fact>
    Public Sub GetdayCountsEachRepeatTypeInThePeriod()
        Dim data As New ds()
        Dim start As New Date(2025, 1, 6)
        ' getday returns expenses first and income second. Weekly 10 over the year comes 52 times,
        ' plus one yearly 100: 620.
        data.Bills.Rows.Add("Weekly", 10D, "Bank", "Cheque", "Weekly", "Rent", start, start, 0D, "", Now, "1:1:False")
        data.Bills.Rows.Add("Yearly", 100D, "Bank", "Cheque", "Yearly", "Rent", start, start, 0D, "", Now, "1:3:False")
        data.Bills.Rows.Add("Yearly on a Saturday 1st", 100D, "Bank", "Cheque", "Yearly", "Rent", #8/1/2026#, #8/1/2026#, 0D, "", Now, "1:3:True")
        data.Income.Rows.Add("Every 3 days", 1D, "Bank", "Cash", "Advanced", "Other", start, start, 0D, "", Now, "3:0:False")
        Directory.CreateDirectory(Path.Combine(Program.Folder, "Data"))
        data.WriteXml(Path.Combine(Program.Folder, "Data", "Data.ppb"))
        Dim f = Program.Start()
        Dim year = f.getday(New Date(2025, 6, 15), Form1.lnth.year)
        Assert.Equal(10D * 52 + 100D, CDec(year(0)))
        ' Every third day from the 6th, for the rest of the year, is 120 payments of 1.
        Assert.Equal(120D, CDec(year(1)))
        Dim month = f.getday(New Date(2025, 1, 20), Form1.lnth.month)
        ' In the month, the weekly bill falls on the 6th, 13th, 20th and 27th (40), plus the
        ' yearly 100. Income falls on days 6, 9, …, 30, which is 9.
        Assert.Equal(40D + 100D, CDec(month(0)))
        Assert.Equal(9D, CDec(month(1)))
        Dim day = f.getday(New Date(2025, 1, 13), Form1.lnth.day)
        Assert.Equal(10D, CDec(day(0)))
        ' The 13th is one week after the start, so the weekly 10 is due. Every third day lands on
        ' the 12th and the 15th, so no income is due.
        Assert.Equal(0D, CDec(day(1)))
        ' A weekend date that moving back to Friday would take out of its month moves on to Monday.
        Dim dates = f.getmonthpaydates(False, CInt(f.Ds.Bills.Rows(2)("ID")), New Date(2026, 8, 1))
        ' The 1st is a Saturday. Moving back to Friday would leave the month, so the only pay date
        ' is Monday the 3rd.
        Assert.Equal({3}, dates.Cast(Of Date)().Select(Function(d) d.Day).ToArray())
    End Sub

    <Fact>
    Public Sub RepeatPatternStringIsNumberTypeAndWorkdays()
        loader.rp = New repeatpattern()
        ' A default pattern is "1:1:False", a years pattern uses type code 3, and with no pattern
        ' the string is Nothing.
        Assert.Equal("1:1:False", loader.setpatternstring())
        loader.rp = New repeatpattern() With {.repeatnumber = 3, .repeatingtype = repeatpattern.repeattype.years, .repeatworkdaysonly = True}
        Assert.Equal("3:3:True", loader.setpatternstring())
        loader.rp = Nothing
        Assert.Null(loader.setpatternstring())
    End Sub
End Class
