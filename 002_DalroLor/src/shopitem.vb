''' <summary>
''' A Windows Forms dialog that edits one row of the shopping data through bindings to
''' Form1.ShoppingBindingSource. On load it binds every control, snapshots their values with
''' getvalues and fills the combo lists from loader. The OK button validates with checkforerrors,
''' which also recomputes the total through updateshopcost, and then writerow copies price, total
''' and timestamp into the current row. Closing any other way compares the controls with the
''' snapshot through changed and offers to save; declining or pressing Cancel restores the snapshot
''' with resetvalues. The flags loader.newitm and loader.newitmcanceled decide when the dialog
''' result is Cancel.
''' </summary>
Public Class shopitem
    ''' <summary>
    ''' Nine slots, indexes 0 to 8, one per control in the order getvalues fills them; changed and
    ''' resetvalues read them in that same order.
    ''' </summary>
    Dim value(8) As Object
    ''' <summary>
    ''' Set by the OK button so that the FormClosing run triggered by Me.Close skips validation and
    ''' the save prompt.
    ''' </summary>
    Dim okclick As Boolean = False
    ''' <summary>
    ''' Stops at the first failing check, marks and focuses that control and returns True; False
    ''' means every check passed. Along the way it reformats the price, fills a blank item-for field
    ''' and recomputes the total.
    ''' </summary>
    Public Function checkforerrors() As Boolean
        ErrorProvider1.Clear()
        ' check all values to see if all data has been entered 
        If txshopitmname.Text = "" Then
            ErrorProvider1.SetError(txshopitmname, "Enter an Item Name")
            txshopitmname.Focus()
            Return True
        End If

        If txshquantity.Value < 0 Then
            ErrorProvider1.SetError(txshquantity, "Select a valid Item Quantity")
            txshquantity.Focus()

            Return True
        End If
        Try
            ' Rounds the quantity to a whole number, so 3.6 becomes 4; any exception here is
            ' reported as an invalid quantity.
            txshquantity.Value = Convert.ToInt32(txshquantity.Value)
        Catch ex As Exception
            ErrorProvider1.SetError(txshquantity, "Select a valid Item Quantity")
            txshquantity.Focus()
            Return True
        End Try

        If cbostorename.Text = "" Then
            ErrorProvider1.SetError(cbostorename, "Select a Store")
            cbostorename.Focus()
            Return True
        End If

        If txshopprice.Text = "" Then
            ErrorProvider1.SetError(txshopprice, "Enter an Item Cost")
            txshopprice.Focus()

            Return True
        End If
        Try
            ' Rewrites the price in the culture's currency format, so "4.5" shows as "$4.50" under
            ' US settings; text that cannot be parsed throws and is rejected.
            txshopprice.Text = FormatCurrency(txshopprice.Text)
        Catch ex As Exception
            ErrorProvider1.SetError(txshopprice, "Enter a valid Item Cost")
            txshopprice.Focus()
            Return True
        End Try

        If cboshopcategory.Text = "" Then
            ErrorProvider1.SetError(cboshopcategory, "Select an Item Category")
            cboshopcategory.Focus()
            Return True
        End If
        ' Item-for is optional: a blank is filled in rather than rejected.
        If cbshitemfor.Text = "" Then
            cbshitemfor.Text = "N/A"

        End If

        ' Runs last because it multiplies by the price text, which only now is known to parse.
        updateshopcost()
        Return False

    End Function
    Public Sub updateshopcost()
        Dim totalcost As Decimal
        ' The price text is converted implicitly by the multiplication, so quantity 3 at 4.50
        ' gives 13.50.
        totalcost = Convert.ToDouble(txshquantity.Text) * txshopprice.Text
        TotalCostTextBox.Text = totalcost
        ' Clears the cancel flag so the next close counts as an ordinary close.
        loader.newitmcanceled = False
    End Sub
    Public Function changed() As Boolean
        ' Any one of the nine controls differing from its snapshot counts as a change.
        If txshopitmname.Text = value(0) AndAlso txshopnotes.Text = value(1) AndAlso txshopprice.Text = value(2) AndAlso txshquantity.Text = value(3) AndAlso cboshopcategory.Text = value(4) AndAlso cbostorename.Text = value(5) AndAlso cbshitemfor.Text = value(6) AndAlso TotalCostTextBox.Text = value(7) AndAlso chbought.CheckState = value(8) Then
            Return False
        Else
            Return True

        End If
    End Function
    Private Sub shopitem_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        DialogResult = System.Windows.Forms.DialogResult.OK

        ' After the Cancel button no prompt is shown; the result becomes Cancel only for a new
        ' item, otherwise it stays OK.
        If loader.newitmcanceled Then
            If loader.newitm Then
                DialogResult = System.Windows.Forms.DialogResult.Cancel

            End If
        Else
            ' A close started by the OK button has already saved, so nothing more is done.
            If okclick = False Then
                If checkforerrors() = False Then

                    If changed() Then
                        Dim result As DialogResult = MessageBox.Show("Would you like to save the changes", "Save Changes", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                        If result = System.Windows.Forms.DialogResult.Yes Then
                            dttoday.Value = Now
                            writerow()
                        Else
                            resetvalues()
                            If loader.newitm Then
                                DialogResult = System.Windows.Forms.DialogResult.Cancel
                            End If

                        End If

                    End If
                Else
                    ' Invalid data keeps the form open so the marked field can be corrected.
                    e.Cancel = True
                End If

            End If
        End If

    End Sub
    Private Sub shopitem_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txshopitmname.DataBindings.Add(New Binding("Text", Form1.ShoppingBindingSource, "Item", True))
        txshopnotes.DataBindings.Add(New Binding("Text", Form1.ShoppingBindingSource, "Notes", True))
        ' Price is shown with format "C2" and pushed back to the row only on validation.
        txshopprice.DataBindings.Add(New Binding("Text", Form1.ShoppingBindingSource, "Price", True, DataSourceUpdateMode.OnValidation, Nothing, "C2"))
        txshquantity.DataBindings.Add(New Binding("Text", Form1.ShoppingBindingSource, "Quantity", True))
        cboshopcategory.DataBindings.Add(New Binding("Text", Form1.ShoppingBindingSource, "Category", True))
        cbostorename.DataBindings.Add(New Binding("Text", Form1.ShoppingBindingSource, "Store", True))
        cbshitemfor.DataBindings.Add(New Binding("Text", Form1.ShoppingBindingSource, "ItemFor", True))
        lbshopid.DataBindings.Add(New Binding("Text", Form1.ShoppingBindingSource, "ID", True))
        TotalCostTextBox.DataBindings.Add(New Binding("Text", Form1.ShoppingBindingSource, "TotalCost", True))
        ' Bound to Checked: Mono can't turn the Boolean column into a CheckState.
        chbought.DataBindings.Add(New Binding("Checked", Form1.ShoppingBindingSource, "Bought", True))
        dttoday.DataBindings.Add(New Binding("Value", Form1.ShoppingBindingSource, "last_updated", True))
        ' Taken after binding, so the snapshot holds the row's values as loaded.
        getvalues()
        cboshopcategory.Items.AddRange(loader.shopcategory.ToArray())
        cbostorename.Items.AddRange(loader.storelist.ToArray())
        cbshitemfor.Items.AddRange(loader.itemforlist.ToArray())
        If loader.newitm Then
            ' New items always start unbought.
            chbought.Checked = False

        End If
        loader.newitmcanceled = False
        If loader.showtt Then
            ToolTip1.Active = True

        End If
    End Sub
    ''' <summary>
    ''' Detaches all eleven controls bound in shopitem_Load.
    ''' </summary>
    Public Sub removebindings()
        txshopitmname.DataBindings.Clear()
        txshopnotes.DataBindings.Clear()
        txshopprice.DataBindings.Clear()
        txshquantity.DataBindings.Clear()
        cboshopcategory.DataBindings.Clear()
        cbostorename.DataBindings.Clear()
        cbshitemfor.DataBindings.Clear()
        lbshopid.DataBindings.Clear()
        TotalCostTextBox.DataBindings.Clear()
        chbought.DataBindings.Clear()
        dttoday.DataBindings.Clear()
    End Sub
    Public Sub getvalues()
        value(0) = txshopitmname.Text
        value(1) = txshopnotes.Text
        value(2) = txshopprice.Text
        value(3) = txshquantity.Text
        value(4) = cboshopcategory.Text
        value(5) = cbostorename.Text
        value(6) = cbshitemfor.Text
        value(7) = TotalCostTextBox.Text
        value(8) = chbought.CheckState
    End Sub
    Public Sub resetvalues()
        txshopitmname.Text = value(0)
        txshopnotes.Text = value(1)
        txshopprice.Text = value(2)
        txshquantity.Text = value(3)
        cboshopcategory.Text = value(4)
        cbostorename.Text = value(5)
        cbshitemfor.Text = value(6)
        TotalCostTextBox.Text = value(7)
        chbought.CheckState = value(8)
    End Sub

    ''' <summary>
    ''' Reformats the price when the field is left; text that cannot be parsed stays as typed for
    ''' checkforerrors to reject.
    ''' </summary>
    Private Sub txshopprice_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txshopprice.Validated
        Try
            txshopprice.Text = FormatCurrency(txshopprice.Text)
        Catch ex As Exception

        End Try

    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If checkforerrors() = False Then
            ' Set before Me.Close so FormClosing does not revalidate or prompt.
            okclick = True
            dttoday.Value = Now
            writerow()
            DialogResult = System.Windows.Forms.DialogResult.OK

            Me.Close()
        End If

    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Set before Me.Close so FormClosing skips the save prompt.
        loader.newitmcanceled = True
        resetvalues()
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub cboshopcategory_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboshopcategory.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Writes into the edited row what Mono's bindings do not carry back: the currency amount, which
    ''' they fail to parse, and the values set in code on labels and hidden controls.
    ''' </summary>
    Private Sub writerow()
        ' Writes into whatever row is current in the shared binding source, so that row must still
        ' be the one being edited.
        Dim row As DataRowView = CType(Form1.ShoppingBindingSource.Current, DataRowView)
        ' CDec turns the currency text back into a number, so "$4.50" is stored as 4.50.
        row("Price") = CDec(txshopprice.Text)
        row("TotalCost") = CDec(TotalCostTextBox.Text)
        ' Both callers set dttoday to Now just before calling here, so this stores the save time.
        row("last_updated") = dttoday.Value
    End Sub
End Class
