''' <summary>
''' Asks the Category Editor for a list name (New List, Rename Current List). The name is handed
''' back through main.newcatname, and "" there means no name was given.
''' </summary>
Public Class newlist
    Inherits System.Windows.Forms.Form

    Friend WithEvents txname As New TextBox
    Friend WithEvents mnok As New MenuItem
    Friend WithEvents mncancel As New MenuItem

    Public Sub New()
        Dim lbname As New Label
        lbname.ForeColor = Color.White
        lbname.Location = New Point(10, 12)
        lbname.Size = New Size(200, 20)
        lbname.Text = "List Name:"
        txname.Location = New Point(10, 34)
        txname.Size = New Size(218, 21)
        mnok.Text = "OK"
        mncancel.Text = "Cancel"
        Me.Menu = New MainMenu(New MenuItem() {mnok, mncancel})
        Me.BackColor = main.loadedwm5color
        Me.ClientSize = New Size(240, 80)
        Me.Controls.Add(txname)
        Me.Controls.Add(lbname)
        Me.Text = "List Name"
        ' Rename does not clear it first, so a cancelled dialog must leave "" behind.
        main.newcatname = ""
    End Sub

    Private Sub mnok_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnok.Click
        txname.Text = txname.Text.Trim
        If txname.Text = "" Then
            MsgBox("Enter a name for the list")
            txname.Focus()
            Exit Sub
        End If
        If main.checkchars(txname, True) Then Exit Sub
        If IO.File.Exists(main.GetAppPath & "\words\" & txname.Text & ".lwg") Then
            MsgBox("The list '" & txname.Text & "' already exists")
            txname.Focus()
            Exit Sub
        End If
        main.newcatname = txname.Text
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub mncancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mncancel.Click
        Me.Close()
    End Sub
End Class
