''' <summary>
''' Adds or edits the current shopping row of Form1.ShoppingBindingSource, as newexpense does for
''' expenses: the Cancel soft key drops the edit, closing the dialog otherwise checks the fields and
''' saves them into the row, with TotalCost as Price times Quantity.
''' </summary>
Public Class newshopping
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The Cancel soft key sets newitmcanceled before closing, so Closing skips validation and
    ''' leaves the row as it was.
    ''' </summary>
    Friend WithEvents MenuItem1 As New MenuItem
    Friend WithEvents txshopitmname As New TextBox
    Friend WithEvents txshquantity As New NumericUpDown
    Friend WithEvents txshopprice As New TextBox
    Friend WithEvents cbostorename As New ComboBox
    Friend WithEvents cboshopcategory As New ComboBox
    Friend WithEvents cbshitemfor As New ComboBox
    Friend WithEvents chbought As New CheckBox
    Friend WithEvents txshopnotes As New TextBox
    ''' <summary>
    ''' This is the current row of Form1.ShoppingBindingSource, taken at Load and written back in
    ''' Closing.
    ''' </summary>
    Dim row As DataRowView

    Public Sub New()
        MenuItem1.Text = "Cancel"
        Me.Menu = New MainMenu(New MenuItem() {MenuItem1})
        ' Load assigns the stored Quantity to Value, and NumericUpDown only accepts a Value inside
        ' this 1 to 1000 range.
        txshquantity.Minimum = 1
        txshquantity.Maximum = 1000
        cboshopcategory.Items.AddRange(New Object() {"Clothing", "Electronics", "Groceries", "Household", "Other"})
        cbshitemfor.Items.Add("N/A")
        txshopnotes.Multiline = True
        Dim fields() As Control = {txshopitmname, txshquantity, txshopprice, cbostorename, cboshopcategory, cbshitemfor, chbought, txshopnotes}
        Dim titles() As String = {"Item:", "Quantity:", "Price:", "Store:", "Category:", "Item For:", "Bought:", "Notes:"}
        layoutfields(Me, fields, titles)
        txshopnotes.Height = 40
        Me.ClientSize = New Size(240, 268)
        Me.Text = "Shopping Item"
    End Sub

    Private Sub newshopping_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        edititmtype = itemtype.shoppingitm
        newitmcanceled = False
        fillcombo(cbostorename, storelist.ToArray)
        fillcombo(cboshopcategory, shopcategory.ToArray)
        fillcombo(cbshitemfor, itemforlist.ToArray)
        Form1.sortcombo(cboshopcategory)
        row = CType(Form1.ShoppingBindingSource.Current, DataRowView)
        txshopitmname.Text = row("Item").ToString
        ' A null Quantity starts at 1, the control's minimum. A null Price shows as a zero
        ' currency text.
        txshquantity.Value = If(IsDBNull(row("Quantity")), 1, row("Quantity"))
        txshopprice.Text = FormatCurrency(If(IsDBNull(row("Price")), 0, row("Price")))
        cbostorename.Text = row("Store").ToString
        cboshopcategory.Text = row("Category").ToString
        cbshitemfor.Text = row("ItemFor").ToString
        ' Equals(True) treats both DBNull and False as unchecked without needing a cast.
        chbought.Checked = row("Bought").Equals(True)
        txshopnotes.Text = row("Notes").ToString
    End Sub

    ''' <summary>Returns True at the first field that fails, after a message and focusing it.</summary>
    Public Function checkforerrors() As Boolean
        ' Only the item name, a numeric price and the category are required. Store, Item For and
        ' Notes may stay empty.
        Dim missing As Control = Nothing
        If txshopitmname.Text = "" Then
            missing = txshopitmname
        ElseIf Not IsNumeric(txshopprice.Text) Then
            missing = txshopprice
        ElseIf cboshopcategory.Text = "" Then
            missing = cboshopcategory
        End If
        Return reportmissing(Me, missing, "Shopping")
    End Function

    Private Sub newshopping_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If newitmcanceled Then
            Me.DialogResult = DialogResult.Cancel
            Exit Sub
        End If
        ' A failed check cancels the close, so the dialog stays open and nothing is written.
        If checkforerrors() Then
            e.Cancel = True
            Exit Sub
        End If
        row("Item") = txshopitmname.Text
        row("Quantity") = txshquantity.Value
        row("Price") = CDec(txshopprice.Text)
        ' TotalCost is the price times the quantity. For example, 0.5 times 4 gives 2, which the
        ' shopping test checks.
        row("TotalCost") = CDec(txshopprice.Text) * txshquantity.Value
        row("Store") = cbostorename.Text
        row("Category") = cboshopcategory.Text
        row("ItemFor") = cbshitemfor.Text
        row("Bought") = chbought.Checked
        row("Notes") = txshopnotes.Text
        ' last_updated is stamped each time the row is saved.
        row("last_updated") = Now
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
