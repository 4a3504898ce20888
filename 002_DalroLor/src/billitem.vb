''' <summary>
''' A dialog that edits the current expense row of Form1.BillsBindingSource. Load binds each control
''' to a column of that row, then snapshots the loaded values into value() with getvalues and fills
''' the combo lists. The repeat combo keeps its pattern string in its Tag, which feeds
''' lbadvancedpattern and the monthly amount from Form1.getmonthlyamount. The OK button validates
''' with checkforerrors and then saves with writerow. Any other close goes through FormClosing,
''' which compares the controls with the snapshot and asks whether to save, restoring the snapshot
''' if the user declines. Shared flags newitm, newitmcanceled and repeatcanceled carry state between
''' this form, dlgpattern and the caller.
''' </summary>
Public Class billitem
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Keeps the frequency handler idle until Load has finished binding and filling the controls.
    ''' </summary>
    Dim frmloaded As Boolean = False
    ''' <summary>
    ''' These tag strings are built once, when the form instance is created, so a later change to
    ''' defaultbillworkdaysonly does not reach a form that is already open.
    ''' </summary>
    Dim dailytag As String = "1:0:" & defaultbillworkdaysonly.ToString
    Dim weeklytag As String = "1:1:" & defaultbillworkdaysonly.ToString
    Dim monthltag As String = "1:2:" & defaultbillworkdaysonly.ToString
    Dim yearlytag As String = "1:3:" & defaultbillworkdaysonly.ToString
    Dim norepeattag As String = "0:0:" & defaultbillworkdaysonly.ToString
    ''' <summary>
    ''' Snapshot of the eleven edited values, indexes 0 to 10. getvalues, resetvalues and changed
    ''' all use the same index order.
    ''' </summary>
    Dim value(10) As Object
    ''' <summary>
    ''' Set only by the OK button, so FormClosing skips its checks once the row is already saved.
    ''' </summary>
    Dim okclick As Boolean = False
    ''' <summary>
    ''' Puts the snapshot from getvalues back into the controls. It needs getvalues to have run
    ''' first.
    ''' </summary>
    Public Sub resetvalues()

        txbillname.Text = value(0)
        cbbillmethod.Text = value(1)
        cbbillaccount.Text = value(2)
        cbbillfrequency.Text = value(3)
        txbillamount.Text = value(4)
        cbbillcategory.Text = value(5)
        txbillnd.Value = value(6)
        txexpensenote.Text = value(7)
        lbmonthly.Text = value(8)
        lbadvancedpattern.Text = value(9)
        txbillld.Value = value(10)

    End Sub
    ''' <summary>
    ''' Clears the bindings of every control, dttoday included. Without this, running Load again
    ''' would add a second binding to the same property, which WinForms rejects.
    ''' </summary>
    Public Sub removebindings()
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

    ''' <summary>
    ''' Returns True on the first failed check, after marking and focusing that field. It returns
    ''' False only when every check passes, and in that case it also refreshes the pattern label and
    ''' the monthly amount so writerow stores current values.
    ''' </summary>
    Public Function checkforerrors() As Boolean
        ErrorProvider1.Clear()

        If txbillname.Text = "" Then
            ErrorProvider1.SetError(txbillname, "Enter an Expense Name")
            txbillname.Focus()
            Return True
        End If
        If txbillamount.Text = "" Then
            ErrorProvider1.SetError(txbillamount, "Enter an Expense Amount")
            txbillamount.Focus()
            Return True
        End If

        Try
            ' Normalises the amount to currency text, for example 12.5 becomes 12.50 with the
            ' culture's currency symbol. Text that cannot be read as a number throws and is
            ' reported.
            txbillamount.Text = FormatCurrency(txbillamount.Text)
        Catch ex As Exception
            ErrorProvider1.SetError(txbillamount, "Enter an valid Expense Amount")
            txbillamount.Focus()
            checkforerrors = True
            Exit Function
        End Try
        If cbbillaccount.Text = "" Then
            ErrorProvider1.SetError(cbbillaccount, "Enter an Expense Account")
            cbbillaccount.Focus()
            Return True
        End If
        If cbbillfrequency.Text = "" Then
            ErrorProvider1.SetError(cbbillfrequency, "Enter an Expense Repeat Pattern")
            cbbillfrequency.Focus()
            Return True
        End If
        If cbbillcategory.Text = "" Then
            ErrorProvider1.SetError(cbbillcategory, "Enter an Expense Category")
            cbbillcategory.Focus()
            Return True
        End If

        Try
            ' Rebuilds the start date from its year, month and day, which drops any time of day.
            txbillnd.Value = New Date(txbillnd.Value.Year, txbillnd.Value.Month, txbillnd.Value.Day)
        Catch ex As Exception
            ErrorProvider1.SetError(txbillnd, "Enter an Expense Start Date")
            txbillnd.Focus()
            checkforerrors = True
            Exit Function
        End Try

        If cbbillmethod.Text = "" Then
            ErrorProvider1.SetError(cbbillmethod, "Enter an Expense Payment Method")
            cbbillmethod.Focus()
            Return True
        End If
        ErrorProvider1.Clear()
        lbadvancedpattern.Text = cbbillfrequency.Tag
        ' CDec reads the currency text produced above, and the Tag supplies the pattern that
        ' getmonthlyamount uses for the conversion.
        lbmonthly.Text = CStr(Form1.getmonthlyamount(CDec(txbillamount.Text), CStr(cbbillfrequency.Tag)))
        Return False
    End Function
    ''' <summary>
    ''' Called from Load after the bindings are in place, so it captures the row as loaded.
    ''' </summary>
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

    ''' <summary>
    ''' Checks run in order: cancel, then OK already done, then validation, then unchanged, then the
    ''' save prompt. An earlier check ends the handler before a later one runs.
    ''' </summary>
    Private Sub billitem_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Dim result As DialogResult
        'set result variable for dialog, for main window to verify action
        Me.DialogResult = Windows.Forms.DialogResult.OK
        ' Set by the Cancel button. A new item returns Cancel so the caller can discard it, while
        ' an edit of an existing item still returns OK.
        If newitmcanceled = True Then
            If newitm = True Then
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If
            Exit Sub
        End If
        If okclick = True Then
            Exit Sub
        End If
        If checkforerrors() = True Then
            ' Invalid input keeps the dialog open with the error shown.
            e.Cancel = True
            Exit Sub
        End If
        If Me.changed = False Then
            Exit Sub
        End If

        result = MessageBox.Show("Would you like to save the changes", "Save Changes", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
        If result = Windows.Forms.DialogResult.Yes Then
            ' Stamps the save time before writerow copies it into the row.
            dttoday.Value = Now()
            writerow()
        Else
            ' Declining restores the snapshot, and a new item is then reported as cancelled.
            resetvalues()
            If newitm = True Then Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End If

    End Sub
    ''' <summary>
    ''' Returns False only when all eleven values equal the snapshot. The amount and the labels are
    ''' compared as text, so a difference in formatting alone counts as a change.
    ''' </summary>
    Public Function changed() As Boolean
        ' Both sides of each date comparison go through the same Date.Parse conversion.
        Dim lastdate As Date = Date.Parse(txbillld.Value)
        Dim oldlastdate As Date = Date.Parse(value(10))

        Dim startdate As Date = Date.Parse(txbillnd.Value)
        Dim oldstartdate As Date = Date.Parse(value(6))
        If txbillname.Text = value(0) Then

            If cbbillmethod.Text = value(1) Then

                If cbbillaccount.Text = value(2) Then

                    If cbbillfrequency.Text = value(3) Then

                        If txbillamount.Text = value(4) Then

                            If cbbillcategory.Text = value(5) Then

                                If startdate = oldstartdate Then

                                    If txexpensenote.Text = value(7) Then

                                        If lbmonthly.Text = value(8) Then

                                            If lbadvancedpattern.Text = value(9) Then

                                                If lastdate = oldlastdate Then

                                                    Return False

                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
        Return True

    End Function
    Private Sub billitem_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'set databindingsource for form loading controls to collection of data in database
        newitmcanceled = False
        txbillname.DataBindings.Add(New Binding("Text", Form1.BillsBindingSource, "Name", True))
        ' Shows the amount with the C2 currency format.
        txbillamount.DataBindings.Add(New Binding("Text", Form1.BillsBindingSource, "Amount", True, DataSourceUpdateMode.OnValidation, Nothing, "C2"))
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
        'run functions that Create Payment Method, Category and Bank Account Field bindings
        cbbillfrequency.Tag = lbadvancedpattern.Text
        ' Taken before the new-item dates below are set. Those dates therefore count as changes
        ' unless they already equalled today.
        getvalues()
        ' Removes duplicates from the shared category list before it fills the combo.
        Form1.removecomboduplicates(expensecategory)
        cbbillaccount.Items.AddRange(accountlist.ToArray)
        cbbillmethod.Items.AddRange(Payment_Method.ToArray)
        cbbillcategory.Items.AddRange(expensecategory.ToArray)
        Form1.sortcombo(cbbillcategory)
        frmloaded = True
        If newitm = True Then
            txbillnd.Value = New Date(Today.Year, Today.Month, Today.Day)
            txbillld.Value = New Date(Today.Year, Today.Month, Today.Day)
        End If
        If showtt = True Then
            ToolTip1.Active = True
        End If
    End Sub

    ''' <summary>
    ''' A cancelled pattern dialog leaves the Tag as it was. The label and the monthly amount are
    ''' still recomputed from the Tag even when the text matches no option.
    ''' </summary>
    Private Sub cbbillfrequency_SelectedIndexChanged1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbbillfrequency.SelectedIndexChanged
        If Me.Visible = True Then
            If frmloaded = True Then
                If cbbillfrequency.Visible Then
                    If cbbillfrequency.Text = "Advanced" Then

                        repeatcanceled = False
                        Dim newpattern As New dlgpattern
                        newpattern.ShowDialog()
                        If repeatcanceled = False Then
                            ' Builds the pattern string from the choices made in dlgpattern.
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
                lbadvancedpattern.Text = cbbillfrequency.Tag
                Try
                    lbmonthly.Text = CStr(Form1.getmonthlyamount(CDec(txbillamount.Text), CStr(cbbillfrequency.Tag)))
                Catch ex As Exception
                    ' An empty or invalid amount leaves the monthly label as is; checkforerrors reports it.
                End Try
            End If
        End If
    End Sub

    Private Sub txbillamount_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txbillamount.GotFocus
        Try
            ' Clears a zero amount so the user can type a new one. Non-numeric text is left as it
            ' is.
            If CDec(txbillamount.Text) = 0D Then
                txbillamount.Text = ""
            End If
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    Private Sub txbillamount_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txbillamount.Validated
        Try
            ' Reformats the amount as currency once focus leaves the field, and leaves text that
            ' is not a number unchanged.
            txbillamount.Text = FormatCurrency(txbillamount.Text)
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Validation also refreshes the monthly amount and the pattern label that writerow reads.
        If checkforerrors() = True Then
            Exit Sub
        End If
        dttoday.Value = Now()
        writerow()
        ' Tells FormClosing that validation already passed, so no save prompt is shown. Set first:
        ' Mono closes the dialog as soon as DialogResult is set.
        okclick = True
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Restores the snapshot first. The flag then makes FormClosing skip validation and the
        ' save prompt.
        resetvalues()
        newitmcanceled = True
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Writes into the edited row what Mono's bindings do not carry back: the currency amount, which
    ''' they fail to parse, and the values set in code on labels and hidden controls.
    ''' </summary>
    Private Sub writerow()
        ' This is the row the bindings point at. The cast fails if the current item is not a
        ' DataRowView.
        Dim row As DataRowView = CType(Form1.BillsBindingSource.Current, DataRowView)
        ' Reads the currency text left by checkforerrors.
        row("Amount") = CDec(txbillamount.Text)
        row("Monthly Amount") = CDec(lbmonthly.Text)
        row("advancedpattern") = lbadvancedpattern.Text
        ' Copies the time stamped by the caller just before this call.
        row("last_updated") = dttoday.Value
    End Sub
End Class
