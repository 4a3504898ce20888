''' <summary>
''' Adds or edits the current income row of Form1.IncomeBindingSource, as newexpense does for
''' expenses: the Cancel soft key drops the edit, closing the dialog otherwise checks the fields and
''' saves them into the row.
''' </summary>
Public Class newincome
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' MenuItem1 is the Cancel soft key. Its click sets newitmcanceled before closing, so the
    ''' Closing handler returns Cancel and never validates or writes the row.
    ''' </summary>
    Friend WithEvents MenuItem1 As New MenuItem
    Friend WithEvents txincomename As New TextBox
    Friend WithEvents txincomeamount As New TextBox
    Friend WithEvents cbincomeaccount As New ComboBox
    Friend WithEvents cbincomefrequency As New ComboBox
    Friend WithEvents cbincomecategory As New ComboBox
    Friend WithEvents cbincomemethod As New ComboBox
    Friend WithEvents txincsd As New DateTimePicker
    Friend WithEvents txinced As New DateTimePicker
    Friend WithEvents txincomenote As New TextBox
    ''' <summary>
    ''' This is the DataRowView taken from Form1.IncomeBindingSource.Current at Load. Closing writes
    ''' the fields back into this same view, so it is the row that gets edited even if the binding
    ''' source moves while the dialog is open.
    ''' </summary>
    Dim row As DataRowView

    Public Sub New()
        MenuItem1.Text = "Cancel"
        Me.Menu = New MainMenu(New MenuItem() {MenuItem1})
        cbincomefrequency.DropDownStyle = ComboBoxStyle.DropDownList
        ' DropDownList limits the frequency to these five texts, which SelectedIndexChanged
        ' matches case by case to build the pattern kept in the Tag.
        cbincomefrequency.Items.AddRange(New Object() {"Daily", "Weekly", "Monthly", "Yearly", "Advanced"})
        cbincomecategory.Items.AddRange(New Object() {"Investment Income", "Other Income", "Salary/Wages"})
        txincomenote.Multiline = True
        Dim fields() As Control = {txincomename, txincomeamount, cbincomeaccount, cbincomefrequency, cbincomecategory, txincsd, txinced, cbincomemethod, txincomenote}
        Dim titles() As String = {"Income:", "Amount:", "Account:", "Frequency:", "Category:", "Start Date:", "End Date:", "Method:", "Notes:"}
        layoutfields(Me, fields, titles)
        txincomenote.Height = 40
        Me.ClientSize = New Size(240, 268)
        Me.Text = "Income Item"
    End Sub

    Private Sub newincome_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Both shared flags are set at each Load, so a cancel left over from an earlier dialog
        ' cannot carry into this one.
        edititmtype = itemtype.incomeitm
        newitmcanceled = False
        fillcombo(cbincomeaccount, accountlist.ToArray)
        fillcombo(cbincomemethod, incomemethod.ToArray)
        fillcombo(cbincomecategory, incomecategory.ToArray)
        Form1.sortcombo(cbincomecategory)
        row = CType(Form1.IncomeBindingSource.Current, DataRowView)
        txincomename.Text = row("Name").ToString
        ' A fresh row with a null Amount shows as a zero currency text instead of an empty box, so
        ' the amount check in checkforerrors sees a number.
        txincomeamount.Text = FormatCurrency(If(IsDBNull(row("Amount")), 0, row("Amount")))
        cbincomeaccount.Text = row("Account").ToString
        cbincomemethod.Text = row("Payment Method").ToString
        cbincomefrequency.Text = row("Pattern").ToString
        ' The Tag carries the repeat pattern between the stored advancedpattern column, the
        ' frequency handler and Closing, which saves it and passes it to getmonthlyamount.
        cbincomefrequency.Tag = row("advancedpattern").ToString
        cbincomecategory.Text = row("Category").ToString
        txincomenote.Text = row("Notes").ToString
        ' A new item starts both dates at today. An existing one keeps its stored start, and a
        ' null End Date falls back to today.
        If newitm Then
            txincsd.Value = Today
            txinced.Value = Today
        Else
            txincsd.Value = row("Start Date")
            txinced.Value = If(IsDBNull(row("End Date")), Today, row("End Date"))
        End If
    End Sub

    Private Sub cbincomefrequency_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbincomefrequency.SelectedIndexChanged
        ' Load sets the frequency Text before the form is visible. This check keeps that from
        ' opening the pattern dialog or replacing the loaded Tag.
        If Not Me.Visible Then Exit Sub
        Select Case cbincomefrequency.Text
            Case "Advanced"
                ' repeatstring hands the current pattern to dlgpattern. repeatcanceled is cleared
                ' first, so only a dialog that was not cancelled replaces the Tag with
                ' setpatternstring.
                repeatcanceled = False
                repeatstring = cbincomefrequency.Tag
                Dim newdlgpattern As New dlgpattern()
                newdlgpattern.ShowDialog()
                If repeatcanceled = False Then cbincomefrequency.Tag = setpatternstring()
            Case "Daily"
                ' Plain frequencies build "1:n:flag", with n 0 to 3 for Daily to Yearly and the
                ' flag from defaultworkdaysonly at selection time. For example, Yearly with the
                ' flag True gives "1:3:True".
                cbincomefrequency.Tag = "1:0:" & defaultworkdaysonly.ToString
            Case "Weekly"
                cbincomefrequency.Tag = "1:1:" & defaultworkdaysonly.ToString
            Case "Monthly"
                cbincomefrequency.Tag = "1:2:" & defaultworkdaysonly.ToString
            Case "Yearly"
                cbincomefrequency.Tag = "1:3:" & defaultworkdaysonly.ToString
        End Select
    End Sub

    ''' <summary>Returns True at the first field that fails, after a message and focusing it.</summary>
    Public Function checkforerrors() As Boolean
        ' The checks run in field order and stop at the first failure. missing stays Nothing when
        ' all pass. Dates and notes are not checked.
        Dim missing As Control = Nothing
        If txincomename.Text = "" Then
            missing = txincomename
        ElseIf Not IsNumeric(txincomeamount.Text) Then
            missing = txincomeamount
        ElseIf cbincomeaccount.Text = "" Then
            missing = cbincomeaccount
        ElseIf cbincomefrequency.Text = "" Then
            missing = cbincomefrequency
        ElseIf cbincomecategory.Text = "" Then
            missing = cbincomecategory
        ElseIf cbincomemethod.Text = "" Then
            missing = cbincomemethod
        End If
        Return reportmissing(Me, missing, "Income")
    End Function

    Private Sub newincome_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If newitmcanceled Then
            Me.DialogResult = DialogResult.Cancel
            Exit Sub
        End If
        ' Cancelling the close keeps the dialog open with the row untouched, so the user can
        ' correct the field and close again.
        If checkforerrors() Then
            e.Cancel = True
            Exit Sub
        End If
        ' The amount is parsed once and used both for Amount and for the monthly figure.
        Dim amount As Decimal = CDec(txincomeamount.Text)
        row("Name") = txincomename.Text
        row("Amount") = amount
        row("Account") = cbincomeaccount.Text
        row("Payment Method") = cbincomemethod.Text
        row("Pattern") = cbincomefrequency.Text
        row("Category") = cbincomecategory.Text
        row("Start Date") = txincsd.Value.Date
        row("End Date") = txinced.Value.Date
        ' The monthly figure comes from the frequency text, the amount and the Tag pattern. For
        ' example, Yearly 120 with "1:3:True" gives 10, as the tests expect.
        row("Monthly Amount") = Form1.getmonthlyamount(cbincomefrequency.Text, amount, cbincomefrequency.Tag)
        row("Notes") = txincomenote.Text
        row("last_updated") = Now
        row("advancedpattern") = cbincomefrequency.Tag
        Me.DialogResult = DialogResult.OK
    End Sub

    ''' <summary>The dialog reads and writes its row itself and holds no bindings, so there is nothing to clear.</summary>
    Public Sub removebindings()
    End Sub

    Private Sub MenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        newitmcanceled = True
        Me.Close()
    End Sub
End Class
