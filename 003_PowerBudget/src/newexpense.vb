''' <summary>
''' Edits one expense row of Form1.BillsBindingSource through data-bound controls. Load binds the
''' controls, snapshots their values with getvalues and remembers the repeat pattern in
''' cbbillfrequency.Tag. Picking a frequency rewrites that tag and refreshes the pattern and
''' monthly-amount labels. On closing, changed compares the controls with the snapshot; a changed,
''' uncancelled edit must pass checkforerrors before writerow stores the derived fields and the form
''' returns OK. State is shared with the rest of the program through newitm, newitmcanceled,
''' repeatstring and repeatcanceled.
''' </summary>
Public Class newexpense
    ''' <summary>
    ''' Keeps cbbillfrequency_SelectedIndexChanged1 from reacting while Load is still binding and
    ''' filling the combos.
    ''' </summary>
    Dim frmloaded As Boolean = False
    ''' <summary>
    ''' The preset pattern tags differ only in their first two fields. The third field takes
    ''' defaultworkdaysonly as it is when the form instance is built.
    ''' </summary>
    Dim dailytag As String = "1:0:" & defaultworkdaysonly.ToString
    Dim weeklytag As String = "1:1:" & defaultworkdaysonly.ToString
    Dim monthltag As String = "1:2:" & defaultworkdaysonly.ToString
    Dim yearlytag As String = "1:3:" & defaultworkdaysonly.ToString
    Dim norepeattag As String = "0:0:" & defaultworkdaysonly.ToString
    ''' <summary>
    ''' The snapshot has 11 slots, indexed 0 to 10 in the same order by getvalues, resetvalues and
    ''' changed.
    ''' </summary>
    Dim value(10) As Object
    Public Sub resetvalues()

        ' Puts the snapshot back into the controls. Closing uses it to undo the edits when an
        ' existing item is cancelled.
        txbillname.Text = value(0)
        cbbillmethod.Text = value(1)
        cbbillaccount.Text = value(2)
        cbbillfrequency.Text = value(3)
        txbillamount.Text = value(4)
        cbbillcategory.Text = value(5)
        txbillnd.Value = CDate(value(6))
        txexpensenote.Text = value(7)
        lbmonthly.Text = value(8)
        lbadvancedpattern.Text = value(9)
        txbillld.Value = CDate(value(10))
    End Sub
    Public Function changed() As Boolean

        ' Going through a short-date string and back drops the time of day, so dates compare by
        ' day only. For example, 9:30 and 14:00 on the same day count as equal.
        Dim tld As Date = FormatDateTime(Date.Parse(txbillld.Value), DateFormat.ShortDate)
        Dim ild As Date = FormatDateTime(Date.Parse(value(10)), DateFormat.ShortDate)
        Dim tnd As Date = FormatDateTime(Date.Parse(txbillnd.Value), DateFormat.ShortDate)
        Dim ind As Date = FormatDateTime(Date.Parse(value(6)), DateFormat.ShortDate)
        ' Returns False only when all eleven fields match the snapshot. Any single difference
        ' makes the edit count as changed.
        If txbillname.Text = value(0) AndAlso _
        cbbillmethod.Text = value(1) AndAlso _
        cbbillaccount.Text = value(2) AndAlso _
        cbbillfrequency.Text = value(3) AndAlso _
        txbillamount.Text = value(4) AndAlso _
        cbbillcategory.Text = value(5) AndAlso _
        DateTime.Compare(tnd, ind) = 0 AndAlso _
        txexpensenote.Text = value(7) AndAlso _
        lbmonthly.Text = value(8) AndAlso _
        lbadvancedpattern.Text = value(9) AndAlso _
        DateTime.Compare(tld, ild) = 0 Then


            Return False
        Else
            Return True
        End If
    End Function
    Public Function checkforerrors() As Boolean

        ' Checks run in screen order and stop at the first failure. Each failure shows a message,
        ' focuses the field and returns True.
        If txbillname.Text = "" Then
            MsgBox("Enter an Expense Name")
            txbillname.Focus()
            Return True
        End If


        If txbillamount.Text = "" Then
            MsgBox("Enter an Expense Amount")
            txbillamount.Focus()
            Return True
        Else
            Try
                ' Rewrites the amount in the current culture's currency format, for example 12.5
                ' to 12.50 with the currency sign. Text that FormatCurrency cannot convert raises
                ' the error caught below.
                txbillamount.Text = FormatCurrency(txbillamount.Text)
            Catch e As Exception
                MsgBox("Enter an valid Expense Amount")
                txbillamount.Focus()
                Return True
            End Try
        End If

        If cbbillaccount.Text = "" Then
            MsgBox("Enter an Expense Account")
            cbbillaccount.Focus()
            Return True
        End If

        If cbbillfrequency.Text = "" Then
            MsgBox("Enter an Expense Repeat Pattern")
            cbbillfrequency.Focus()
            Return True
        End If

        If cbbillcategory.Text = "" Then
            MsgBox("Enter an Expense Category")
            cbbillcategory.Focus()
            Return True
        End If


        Try
            ' Rebuilding the date from its year, month and day strips the time of day from the
            ' start date.
            txbillnd.Value = New Date(txbillnd.Value.Year, txbillnd.Value.Month, txbillnd.Value.Day)
        Catch e As Exception
            MsgBox("Enter an Expense Start Date")
            txbillnd.Focus()
            Return True
        End Try
        If cbbillmethod.Text = "" Then
            MsgBox("Enter an Expense Payment Method")
            cbbillmethod.Focus()
            Return True
        End If
        ' Runs only once every check has passed. It fills the two derived labels that writerow
        ' later copies into the row.
        lbadvancedpattern.Text = cbbillfrequency.Tag
        lbmonthly.Text = Form1.getmonthlyamount(cbbillfrequency.Text, txbillamount.Text, cbbillfrequency.Tag)
        Return False

    End Function
    Public Sub getvalues()
        value(0) = txbillname.Text
        value(1) = cbbillmethod.Text
        value(2) = cbbillaccount.Text
        value(3) = cbbillfrequency.Text
        value(4) = txbillamount.Text
        value(5) = cbbillcategory.Text
        value(6) = txbillnd.Value
        value(7) = txexpensenote.Text
        value(8) = lbmonthly.Text
        value(9) = lbadvancedpattern.Text
        value(10) = txbillld.Value
    End Sub

    Private Sub newexpense_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' A menu cancel on a new item closes at once, with no comparison or reset.
        If newitmcanceled = True AndAlso newitm Then
            Me.DialogResult = DialogResult.Cancel
            ' Every exit path shows the wait cursor. Load hid the cursor.
            Cursor.Current = Cursors.WaitCursor
            Cursor.Show()
            Exit Sub
        End If
        If changed() Then
            If Not newitmcanceled Then
                ' The checks run before writerow because they format the amount and fill
                ' lbmonthly, which writerow converts with CDec.
                If Not checkforerrors() Then

                    ' Stamps the edit time into the hidden picker, so writerow stores it as
                    ' last_updated.
                    dttoday.Value = Now
                    writerow()
                    Me.DialogResult = DialogResult.OK
                    Cursor.Current = Cursors.WaitCursor
                    Cursor.Show()

                Else
                    ' Keeps the form open so the user can fix the field that checkforerrors
                    ' focused.
                    e.Cancel = True
                End If

            Else
                ' The item is cancelled but differs from its snapshot, so the original values are
                ' put back into the controls before closing.
                resetvalues()
                Me.DialogResult = DialogResult.Cancel
                Cursor.Current = Cursors.WaitCursor
                Cursor.Show()
            End If
        Else
            Me.DialogResult = DialogResult.Cancel
            Cursor.Current = Cursors.WaitCursor
            Cursor.Show()
        End If


    End Sub


    Private Sub billitem_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Cursor.Current = Cursors.Default
        Cursor.Hide()
        ' Sets the shared item type and clears any cancel flag left over from an earlier use of
        ' the form.
        edititmtype = itemtype.expenseitm
        newitmcanceled = False
        fillcombo(cbbillaccount, accountlist.ToArray)
        fillcombo(cbbillmethod, Payment_Method.ToArray)
        fillcombo(cbbillcategory, expensecategory.ToArray)
        Form1.sortcombo(cbbillcategory)
        txbillname.DataBindings.Add(New Binding("Text", Form1.BillsBindingSource, "Name", True))
        ' The amount is shown with the C2 format, currency with two decimals.
        txbillamount.DataBindings.Add(New Binding("Text", Form1.BillsBindingSource, "Amount", True, DataSourceUpdateMode.OnValidation, Nothing, "C2"))
        ' Mono's binding does not read the currency text back, as Windows' does; CDec reads it.
        AddHandler txbillamount.DataBindings("Text").Parse, Sub(o, ev) If IsNumeric(ev.Value) Then ev.Value = CDec(ev.Value)
        cbbillaccount.DataBindings.Add(New Binding("Text", Form1.BillsBindingSource, "Account", True))
        cbbillmethod.DataBindings.Add(New Binding("Text", Form1.BillsBindingSource, "Payment Method", True))
        cbbillfrequency.DataBindings.Add(New Binding("Text", Form1.BillsBindingSource, "Pattern", True))
        cbbillcategory.DataBindings.Add(New Binding("Text", Form1.BillsBindingSource, "Category", True))
        txbillnd.DataBindings.Add(New Binding("Value", Form1.BillsBindingSource, "Start Date", True))
        lbmonthly.DataBindings.Add(New Binding("Text", Form1.BillsBindingSource, "Monthly Amount", True))
        txexpensenote.DataBindings.Add(New Binding("Text", Form1.BillsBindingSource, "Notes", True))
        lbadvancedpattern.DataBindings.Add(New Binding("Text", Form1.BillsBindingSource, "advancedpattern", True))
        txbillld.DataBindings.Add(New Binding("Value", Form1.BillsBindingSource, "End Date", True))
        dttoday.DataBindings.Add(New Binding("Value", Form1.BillsBindingSource, "last_updated", True))
        ' Starts the tag from the row's stored pattern, so an existing item keeps its advanced
        ' pattern until another frequency is picked.
        cbbillfrequency.Tag = lbadvancedpattern.Text
        ' The snapshot is taken before the new-item dates below are set. Where they differ from
        ' it, changed counts them as edits.
        getvalues()
        frmloaded = True
        If newitm Then
            txbillnd.Value = New Date(Today.Year, Today.Month, Today.Day)
            txbillld.Value = New Date(Today.Year, Today.Month, Today.Day)
        End If
        TabPage1.Focus()
        txbillname.Focus()
    End Sub

    Private Sub cbbillfrequency_SelectedIndexChanged1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbbillfrequency.SelectedIndexChanged
        If Me.Visible = True AndAlso frmloaded = True Then
            If cbbillfrequency.Visible = True Then
                ' Advanced hands the current tag to dlgpattern through repeatstring. The tag is
                ' replaced only if the dialog was not cancelled. The other choices use the preset
                ' tags.
                If cbbillfrequency.Text = "Advanced" Then
                    repeatcanceled = False
                    repeatstring = cbbillfrequency.Tag
                    Dim newdlgpattern As New dlgpattern()
                    newdlgpattern.ShowDialog()
                    If repeatcanceled = False Then
                        cbbillfrequency.Tag = setpatternstring()
                    End If
                ElseIf cbbillfrequency.Text = "Daily" Then
                    cbbillfrequency.Tag = dailytag
                ElseIf cbbillfrequency.Text = "Weekly" Then
                    cbbillfrequency.Tag = weeklytag
                ElseIf cbbillfrequency.Text = "Monthly" Then
                    cbbillfrequency.Tag = monthltag
                ElseIf cbbillfrequency.Text = "Yearly" Then
                    cbbillfrequency.Tag = yearlytag
                ElseIf cbbillfrequency.Text = "No Repeat" Then
                    cbbillfrequency.Tag = norepeattag
                End If
            End If
            ' Both labels are refreshed even when the combo is hidden and the tag is left
            ' unchanged.
            lbadvancedpattern.Text = cbbillfrequency.Tag
            lbmonthly.Text = Form1.getmonthlyamount(cbbillfrequency.Text, txbillamount.Text, cbbillfrequency.Tag)

        End If

    End Sub

    Private Sub txbillamount_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txbillamount.GotFocus
        Try
            ' Clears a zero amount on focus, so typing replaces it. Text that CDec cannot convert
            ' is left as it is, because the exception is ignored.
            If CDec(txbillamount.Text) = 0 Then
                txbillamount.Text = ""
            End If
        Catch e1 As System.Exception
        End Try

    End Sub
    Public Sub removebindings()

        ' Detaches every control bound in Load, after which the form no longer reads or writes the
        ' row.
        txbillname.DataBindings.Clear()
        txbillamount.DataBindings.Clear()
        cbbillaccount.DataBindings.Clear()
        cbbillmethod.DataBindings.Clear()
        cbbillfrequency.DataBindings.Clear()
        cbbillcategory.DataBindings.Clear()
        txbillnd.DataBindings.Clear()
        lbmonthly.DataBindings.Clear()
        txexpensenote.DataBindings.Clear()
        lbadvancedpattern.DataBindings.Clear()
        txbillld.DataBindings.Clear()
        dttoday.DataBindings.Clear()

    End Sub

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        ' Set before Close, so the Closing handler takes its cancel branches.
        newitmcanceled = True
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub txbillname_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txbillname.TextChanged
        ' Mirrors the name into the header label as it is typed.
        lbname.Text = txbillname.Text
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        ' Focuses the name on the first tab and the note on any other tab.
        If TabControl1.SelectedIndex = 0 Then
            txbillname.Focus()
        Else
            txexpensenote.Focus()
        End If
    End Sub

    Private Sub txbillnd_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txbillnd.KeyPress
        Select Case e.KeyChar
            ' Marks Tab (character 9) as handled so the start-date picker does not process it.
            Case ChrW(9)
                e.Handled = True
        End Select

    End Sub

    Private Sub pnnewexpense_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnnewexpense.GotFocus

    End Sub
    ''' <summary>
    ''' Writes into the edited row what Mono's bindings do not carry back: the values set in code on
    ''' labels and the hidden date picker.
    ''' </summary>
    Private Sub writerow()
        Dim row As DataRowView = CType(Form1.BillsBindingSource.Current, DataRowView)
        ' lbmonthly was filled by checkforerrors, so it holds the currency text that CDec converts
        ' here.
        row("Monthly Amount") = CDec(lbmonthly.Text)
        row("advancedpattern") = lbadvancedpattern.Text
        row("last_updated") = dttoday.Value
    End Sub
End Class
