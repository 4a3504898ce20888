''' <summary>
''' Chooses the profile to load: lists the *.ppb files in the program folder. Load sets profiletoload
''' to the chosen file; Cancel (or closing) sets loadprofilecanceled and leaves the profile as it was.
''' </summary>
Public Class profile
    Inherits System.Windows.Forms.Form

    Friend WithEvents lstprofiles As New ListBox
    Friend WithEvents mnload As New MenuItem
    Friend WithEvents mncancel As New MenuItem

    Public Sub New()
        mnload.Text = "Load"
        mncancel.Text = "Cancel"
        Me.Menu = New MainMenu(New MenuItem() {mnload, mncancel})
        lstprofiles.Dock = DockStyle.Fill
        Me.Controls.Add(lstprofiles)
        Me.ClientSize = New Size(240, 268)
        Me.Text = "Profiles"
    End Sub

    Private Sub profile_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        loadprofilecanceled = True
        For Each file As String In IO.Directory.GetFiles(GetAppPath(), "*.ppb")
            lstprofiles.Items.Add(IO.Path.GetFileNameWithoutExtension(file))
        Next
        lstprofiles.SelectedItem = IO.Path.GetFileNameWithoutExtension(profiletoload)
    End Sub

    Private Sub mnload_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnload.Click
        If lstprofiles.SelectedIndex = -1 Then Exit Sub
        profiletoload = GetAppPath() & lstprofiles.SelectedItem & ".ppb"
        loadprofilecanceled = False
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub mncancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mncancel.Click
        Me.Close()
    End Sub
End Class
