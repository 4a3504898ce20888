Imports System.IO
''' <summary>
''' Names a new profile. OK creates an empty Data\&lt;name&gt;.ppb under the program folder and makes it
''' loader.profiletoload; Cancel sets loadprofilecanceled and leaves the profile as it was. The
''' callers then run loaddata.
''' </summary>
Public Class newprofile
    Inherits System.Windows.Forms.Form

    Friend WithEvents txprofilename As New TextBox
    Friend WithEvents OK_Button As New Button
    Friend WithEvents Cancel_Button As New Button

    Public Sub New()
        Dim lbname As New Label
        lbname.AutoSize = True
        lbname.Font = New Font("Arial", 9.75!)
        lbname.ForeColor = Color.White
        lbname.Location = New Point(12, 15)
        lbname.Text = "Enter a name for the new profile."
        txprofilename.Location = New Point(15, 42)
        txprofilename.Size = New Size(260, 20)
        OK_Button.BackColor = SystemColors.Control
        OK_Button.Location = New Point(208, 75)
        OK_Button.Size = New Size(67, 23)
        OK_Button.Text = "OK"
        Cancel_Button.BackColor = SystemColors.Control
        Cancel_Button.Location = New Point(135, 75)
        Cancel_Button.Size = New Size(67, 23)
        Cancel_Button.Text = "Cancel"
        Me.AcceptButton = OK_Button
        Me.CancelButton = Cancel_Button
        Me.BackColor = Color.SteelBlue
        Me.ClientSize = New Size(290, 110)
        Me.Controls.AddRange(New Control() {lbname, txprofilename, Cancel_Button, OK_Button})
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = FormStartPosition.CenterParent
        Me.Text = "New Profile"
    End Sub

    ''' <summary>
    ''' The name is trimmed first, so padding neither names the file nor hides an empty entry.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim name As String = txprofilename.Text.Trim
        Dim newfile As String = Application.StartupPath & "\Data\" & name & ".ppb"
        If name = "" Then
            MsgBox("Enter a name for the profile")
        ElseIf name.IndexOfAny(Path.GetInvalidFileNameChars().Concat("\/:*?""<>|").ToArray()) >= 0 Then
            MsgBox("A profile name can not contain \ / : * ? "" < > |")
        ElseIf File.Exists(newfile) Then
            MsgBox("The profile '" & name & "' already exists")
        Else
            ' This creates Data on the first profile and does nothing when the folder already
            ' exists.
            Directory.CreateDirectory(Application.StartupPath & "\Data")
            ' File.Create returns an open stream. Closing it at once leaves an empty file that the
            ' caller's loaddata can open.
            File.Create(newfile).Close()
            ' Only a created file becomes the profile to load, and clearing the cancel flag tells
            ' the callers to load it.
            profiletoload = newfile
            loadprofilecanceled = False
            DialogResult = DialogResult.OK
            Exit Sub
        End If
        ' Every refusal keeps the dialog open and puts the cursor back in the name box.
        txprofilename.Focus()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' The flag tells the callers to keep the previous profile. DialogResult closes the modal
        ' dialog.
        loadprofilecanceled = True
        DialogResult = DialogResult.Cancel
    End Sub
End Class
