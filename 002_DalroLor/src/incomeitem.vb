''' <summary>
''' Edits one income record, the current row of Form1.IncomeBindingSource, in a dialog whose
''' controls are bound to that row's columns on load. Load snapshots the bound values into the value
''' array; changed compares the controls against that snapshot and resetvalues restores it.
''' checkforerrors validates the fields in a fixed order, reformats the amount and derives the
''' pattern label and monthly amount. The OK button runs it, then writerow, and closes. Closing any
''' other way goes through FormClosing, which revalidates, offers to save changes, and sets
''' DialogResult to Cancel for a new item that was abandoned, while the frequency combo's Tag
''' carries the pattern string between the selection handler, checkforerrors and the pattern label.
''' </summary>
Public Class incomeitem
    Dim frmloaded As Boolean = False

    ''' <summary>
    ''' Pattern strings are colon-separated. The repeating tags start with 1 and differ in the
    ''' second field, 0 through 3, while norepeattag starts 0:0. The last field copies
    ''' defaultincomeworkdaysonly when the form instance is created, so a later change to it is not
    ''' seen by this form.
    ''' </summary>
    Dim dailytag As String = "1:0:" & defaultincomeworkdaysonly.ToString


    Dim weeklytag As String = "1:1:" & defaultincomeworkdaysonly.ToString

    Dim monthltag As String = "1:2:" & defaultincomeworkdaysonly.ToString

    Dim yearlytag As String = "1:3:" & defaultincomeworkdaysonly.ToString

    Dim norepeattag As String = "0:0:" & defaultincomeworkdaysonly.ToString


    Dim okclick As Boolean = False
    ''' <summary>
    ''' Snapshot of eleven control values, indexed as in getvalues. resetvalues writes them back and
    ''' changed compares against them. It is declared without a type, so its elements are Object.
    ''' </summary>
    Dim value(10)
    ''' <summary>
    ''' Detaches the bound controls from Form1.IncomeBindingSource, so they stop reading and writing
    ''' the shared row.
    ''' </summary>
    Public Sub removebindings()
        txincomeamount.DataBindings.Clear()
        cbincomeaccount.DataBindings.Clear()
        cbincomemethod.DataBindings.Clear()
        cbincomefrequency.DataBindings.Clear()
        cbincomecategory.DataBindings.Clear()
        txincsd.DataBindings.Clear()
        lbmonthly.DataBindings.Clear()
        txincomenote.DataBindings.Clear()
        lbadvancedpattern.DataBindings.Clear()
        txinced.DataBindings.Clear()
        dttoday.DataBindings.Clear()
    End Sub
    ''' <summary>
    ''' Returns True at the first problem found, after flagging and focusing that control. Fields
    ''' are checked in this order: name, amount, account, repeat pattern, category, start date, then
    ''' payment method. Returning False means every check passed and the derived labels have been
    ''' refreshed.
    ''' </summary>
    Public Function checkforerrors() As Boolean
        ErrorProvider1.Clear()
        If txincomename.Text = "" Then
            ErrorProvider1.SetError(txincomename, "Enter an Income Name")

            txincomename.Focus()
            Return True
        End If
        If txincomeamount.Text = "" Then
            ErrorProvider1.SetError(txincomeamount, "Enter an Income Amount")
            txincomeamount.Focus()
            Return True
        Else
            Try
                ' FormatCurrency throws on text that is not numeric, which is how a bad amount is
                ' caught. A valid amount is rewritten in currency form, which the later CDec calls
                ' in changed and writerow read.
                txincomeamount.Text = FormatCurrency(txincomeamount.Text)
            Catch ex As Exception
                ErrorProvider1.SetError(txincomeamount, "Enter an valid Income Amount")

                txincomeamount.Focus()
                Return True
            End Try
        End If

        If cbincomeaccount.Text = "" Then
            ErrorProvider1.SetError(cbincomeaccount, "Enter an Income Account")

            cbincomeaccount.Focus()
            Return True
        End If

        If cbincomefrequency.Text = "" Then
            ErrorProvider1.SetError(cbincomefrequency, "Enter an Income Repeat Pattern")
            cbincomefrequency.Focus()
            Return True
        End If

        If cbincomecategory.Text = "" Then
            ErrorProvider1.SetError(cbincomecategory, "Enter an Income Category")
            cbincomecategory.Focus()
            Return True
        End If

        Try
            ' Rebuilds the start date from year, month and day alone, dropping any time of day.
            txincsd.Value = New Date(txincsd.Value.Year, txincsd.Value.Month, txincsd.Value.Day)
        Catch ex As Exception
            ErrorProvider1.SetError(txincsd, "Enter an Income Start Date")
            txincsd.Focus()
            Return True
        End Try

        If cbincomemethod.Text = "" Then
            ErrorProvider1.SetError(cbincomemethod, "Enter an Income Payment Method")

            cbincomemethod.Focus()
            Return True
        End If
        ErrorProvider1.Clear()
        ' The Tag holds the pattern string chosen in the frequency combo, or the one loaded from
        ' the row. Copying it here keeps the label, which writerow saves, in step with the
        ' selection.
        lbadvancedpattern.Text = cbincomefrequency.Tag
        ' The monthly figure is computed by Form1 from the decimal amount and that pattern string.
        lbmonthly.Text = Form1.getmonthlyamount(CDec(txincomeamount.Text), CStr(cbincomefrequency.Tag))
        Return False
    End Function
    Private Sub txincomeamount_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        If txincomeamount.Text = "" Then
            ErrorProvider1.SetError(txincomeamount, "Enter an Income Amount")
            txincomeamount.Focus()

        Else
            Try
                txincomeamount.Text = FormatCurrency(txincomeamount.Text)
                ErrorProvider1.Clear()
            Catch ex As Exception
                ErrorProvider1.SetError(txincomeamount, "Enter an valid Income Amount")

                txincomeamount.Focus()

            End Try
        End If

    End Sub

    Private Sub incomeitem_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' OK is the default result; only an abandoned new item turns it into Cancel below.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        ' newitmcanceled is set by the Cancel button, whose handler has already restored the
        ' snapshot, so no prompt is shown.
        If newitmcanceled = True Then
            If newitm = True Then
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If
        Else
            ' Reached when the window is closed without either button. The entry must pass
            ' validation before the form may close, and a save prompt appears only when changed
            ' finds a difference from the snapshot.
            If Not okclick Then
                If checkforerrors() = False Then
                    If changed() = True Then
                        Dim res As DialogResult
                        res = MessageBox.Show("Would you like to save the changes", "Save Changes", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                        If res = Windows.Forms.DialogResult.Yes Then
                            ' The update time is stamped first so writerow stores it.
                            dttoday.Value = Now
                            writerow()
                        Else
                            resetvalues()
                            If newitm = True Then
                                Me.DialogResult = Windows.Forms.DialogResult.Cancel
                            End If
                        End If
                    End If
                Else
                    ' Keeps the form open so the flagged field can be corrected.
                    e.Cancel = True
                End If
            End If
        End If
    End Sub

    Private Sub incomeitem_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The flag is declared outside this class and may still be set from an earlier dialog, so
        ' it is cleared on each load.
        newitmcanceled = False
        txincomename.DataBindings.Add(New Binding("Text", Form1.IncomeBindingSource, "Name", True))

        ' The amount updates the row only on validation and displays in the C2 currency format,
        ' with two decimals.
        txincomeamount.DataBindings.Add(New Binding("Text", Form1.IncomeBindingSource, "Amount", True, DataSourceUpdateMode.OnValidation, Nothing, "C2"))

        cbincomeaccount.DataBindings.Add(New Binding("Text", Form1.IncomeBindingSource, "Account", True))
        cbincomemethod.DataBindings.Add(New Binding("Text", Form1.IncomeBindingSource, "Payment Method", True))
        cbincomefrequency.DataBindings.Add(New Binding("Text", Form1.IncomeBindingSource, "Pattern", True))
        cbincomecategory.DataBindings.Add(New Binding("Text", Form1.IncomeBindingSource, "Category", True))
        txincsd.DataBindings.Add(New Binding("Value", Form1.IncomeBindingSource, "Start Date", True))
        lbmonthly.DataBindings.Add(New Binding("Text", Form1.IncomeBindingSource, "Monthly Amount", True))
        txincomenote.DataBindings.Add(New Binding("Text", Form1.IncomeBindingSource, "Notes", True))
        lbadvancedpattern.DataBindings.Add(New Binding("Text", Form1.IncomeBindingSource, "advancedpattern", True))
        txinced.DataBindings.Add(New Binding("Value", Form1.IncomeBindingSource, "End Date", True))
        dttoday.DataBindings.Add(New Binding("Value", Form1.IncomeBindingSource, "last_updated", True))
        ' The snapshot is taken after binding, so it holds the row's stored values from before
        ' this load sets the dates for a new item.
        getvalues()

        Form1.removecomboduplicates(incomecategory)
        ' Seeds the Tag with the row's saved pattern, so an untouched frequency keeps its pattern
        ' when checkforerrors copies the Tag back.
        cbincomefrequency.Tag = lbadvancedpattern.Text

        cbincomeaccount.Items.AddRange(accountlist.ToArray)
        cbincomemethod.Items.AddRange(incomemethod.ToArray)
        cbincomecategory.Items.AddRange(incomecategory.ToArray)
        Form1.sortcombo(cbincomecategory)
        ' Set only after the combos are filled, so selection events raised while loading do not
        ' run the frequency handler.
        frmloaded = True

        If newitm = True Then
            ' A new item starts and ends today, with no time part.
            txincsd.Value = New Date(Today.Year, Today.Month, Today.Day)
            txinced.Value = New Date(Today.Year, Today.Month, Today.Day)
        End If

        If showtt = True Then
            ToolTip1.Active = True
        End If

        Cursor.Current = Cursors.Default
    End Sub
    Sub getvalues()
        value(0) = txincomename.Text
        value(1) = cbincomemethod.Text
        value(2) = cbincomeaccount.Text
        value(3) = cbincomefrequency.Text
        value(4) = txincomeamount.Text
        value(5) = cbincomecategory.Text
        value(6) = txincsd.Value
        value(7) = txincomenote.Text
        value(8) = lbmonthly.Text
        value(9) = lbadvancedpattern.Text
        value(10) = txinced.Value

    End Sub
    Sub resetvalues()

        txincomename.Text = value(0)
        cbincomemethod.Text = value(1)
        cbincomeaccount.Text = value(2)
        cbincomefrequency.Text = value(3)
        txincomeamount.Text = value(4)
        cbincomecategory.Text = value(5)
        txincsd.Value = value(6)
        txincomenote.Text = value(7)
        lbmonthly.Text = value(8)
        lbadvancedpattern.Text = value(9)
        txinced.Value = value(10)



    End Sub
    ''' <summary>
    ''' Runs only for changes made after load while the form is visible. Fixed choices map to the
    ''' tag strings above. Advanced opens dlgpattern modally and takes setpatternstring() only if
    ''' repeatcanceled is still False afterward, so cancelling there keeps the previous Tag.
    ''' </summary>
    Private Sub cbincomefrequency_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbincomefrequency.SelectedIndexChanged
        If Visible = True Then
            If frmloaded = True Then
                If cbincomefrequency.Visible = True Then

                    If cbincomefrequency.Text = "Advanced" Then

                        repeatcanceled = False
                        Dim f As New dlgpattern
                        f.ShowDialog()
                        If repeatcanceled = False Then
                            cbincomefrequency.Tag = setpatternstring()
                        End If
                    ElseIf cbincomefrequency.Text = "Daily" Then
                        cbincomefrequency.Tag = dailytag
                    ElseIf cbincomefrequency.Text = "Weekly" Then
                        cbincomefrequency.Tag = weeklytag
                    ElseIf cbincomefrequency.Text = "Monthly" Then
                        cbincomefrequency.Tag = monthltag
                    ElseIf cbincomefrequency.Text = "Yearly" Then
                        cbincomefrequency.Tag = yearlytag
                    ElseIf cbincomefrequency.Text = "No Repeat" Then
                        cbincomefrequency.Tag = norepeattag
                    End If
                End If
                ' Mirrors the Tag in the label even when the combo is hidden.
                lbadvancedpattern.Text = cbincomefrequency.Tag
            End If
        End If
    End Sub
    Public Function changed() As Boolean
        ' Start dates are compared as parsed dates rather than as text.
        Dim dt As Date = Date.Parse(txincsd.Text)
        Dim dt2 As Date = Date.Parse(value(6))

        ' Amounts are compared as decimals, so a formatted and a plain form of the same number
        ' match, for example 50 and 50.00. CDec throws on non-numeric text, which checkforerrors
        ' rules out before FormClosing calls this.
        If txincomename.Text = value(0) AndAlso cbincomemethod.Text = value(1) AndAlso cbincomeaccount.Text = value(2) AndAlso cbincomefrequency.Text = value(3) AndAlso CDec(txincomeamount.Text) = CDec(value(4)) AndAlso cbincomecategory.Text = value(5) AndAlso Date.Compare(dt, dt2) = 0 AndAlso txincomenote.Text = value(7) AndAlso CDec(lbmonthly.Text) = CDec(value(8)) AndAlso lbadvancedpattern.Text = value(9) Then
            Return False
        Else
            Return True
        End If


    End Function

    Private Sub txincomeamount_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txincomeamount.GotFocus
        Try
            ' A zero amount is blanked on entry so the user types into an empty box. Text that is
            ' not a number is left as it is.
            If CDec(txincomeamount.Text) = 0 Then
                txincomeamount.Text = ""
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txincomeamount_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txincomeamount.Validated
        Try
            ' Reformats after the field is left. A failure is ignored here and reported later by
            ' checkforerrors.
            txincomeamount.Text = FormatCurrency(txincomeamount.Text)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' Validation must pass before anything is written. If it fails, the form stays open with
        ' the error shown.
        If checkforerrors() = False Then
            dttoday.Value = Now
            writerow()

            ' okclick lets FormClosing skip a second validation and the save prompt. Set first:
            ' Mono closes the dialog as soon as DialogResult is set.
            okclick = True
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Tells FormClosing this is a deliberate cancel, so it neither validates nor prompts.
        newitmcanceled = True
        ' Puts the snapshot back into the controls, undoing the edits made in this session.
        resetvalues()
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub cbincomemethod_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbincomemethod.SelectedIndexChanged

    End Sub

    Private Sub txinced_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txinced.ValueChanged

    End Sub

    Private Sub txincomeamount_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txincomeamount.TextChanged

    End Sub

    ''' <summary>
    ''' Writes into the edited row what Mono's bindings do not carry back: the currency amount, which
    ''' they fail to parse, and the values set in code on labels and hidden controls.
    ''' </summary>
    Private Sub writerow()
        ' Current is the row the controls are bound to. Amounts are stored as decimals parsed from
        ' the formatted text, so 1,250.00 becomes 1250.
        Dim row As DataRowView = CType(Form1.IncomeBindingSource.Current, DataRowView)
        row("Amount") = CDec(txincomeamount.Text)
        row("Monthly Amount") = CDec(lbmonthly.Text)
        row("advancedpattern") = lbadvancedpattern.Text
        row("last_updated") = dttoday.Value
    End Sub
End Class
