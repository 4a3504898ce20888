' Shows the profile files (*.ppb) in the Data folder under the application's startup path and lets
' the user load, create, delete or mark one as the startup default. The chosen profile's full path
' goes into the shared profiletoload, and the default into startprofile, which is also written to
' the registry. loadprofiles rebuilds the list and then calls focusdefault, so the current profile
' is selected whenever it is listed. FormClosing only lets the dialog close while profiletoload
' names an existing file, whichever button was pressed.
Imports Microsoft.Win32
Public Class profiles

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim lvwitem As ListViewItem = ListView1.FocusedItem
        Dim oldprofileload As String = profiletoload
        ' Set before the existence check so that a missing file can be rolled back to
        ' oldprofileload, leaving FormClosing to test the previous profile.
        profiletoload = lvwitem.Tag

        Try
            If System.IO.File.Exists(profiletoload) Then

                profiletoload = ListView1.FocusedItem.Tag
                DialogResult = DialogResult.OK
                Me.Close()


            Else
                profiletoload = oldprofileload
                MsgBox("Error loading the profile " + "'" + ListView1.FocusedItem.Text + "'")

            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Only flags the cancel; FormClosing still blocks the close unless profiletoload points at a
    ''' file that exists.
    ''' </summary>
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        loadprofilecanceled = True
        DialogResult = Windows.Forms.DialogResult.Cancel

        Me.Close()
    End Sub

    Private Sub profiles_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' The close is refused when profiletoload is empty or its file is gone, or when
        ' unabletoloadprofile is set while OK is disabled. For example, a dialog opened with
        ' profiletoload = "" has no Cancel (see Load) and closes only through OK on an existing
        ' file.
        If unabletoloadprofile = True AndAlso OK_Button.Enabled = False Then e.Cancel = True

        If Not profiletoload = "" Then
            If System.IO.File.Exists(profiletoload) Then

            Else

                MsgBox("Unable to load profile")
                e.Cancel = True
            End If
        Else

            e.Cancel = True

        End If

    End Sub

    ''' <summary>
    ''' Each item's Tag holds the full path and its text is the file name without extension. "
    ''' (Default)" is appended when the path equals startprofile after its separators are
    ''' normalised, so Data\Site.ppb shows as "Site (Default)" when it is the default.
    ''' </summary>
    Public Sub loadprofiles()
        ListView1.Items.Clear()


        Dim dirinfo As New System.IO.DirectoryInfo(Application.StartupPath + "\Data")

        Dim arrinfo() As System.IO.FileInfo
        arrinfo = dirinfo.GetFiles("*.ppb", System.IO.SearchOption.TopDirectoryOnly)
        For Each fileinfo As System.IO.FileInfo In arrinfo

            Dim item As New ListViewItem

            item.Tag = fileinfo.FullName
            If fileinfo.FullName = startprofile.Replace("\", IO.Path.DirectorySeparatorChar) Then
                item.Text = IO.Path.GetFileNameWithoutExtension(fileinfo.Name) + " (Default)"
            Else
                item.Text = IO.Path.GetFileNameWithoutExtension(fileinfo.Name)
            End If

            ListView1.Items.Add(item)

        Next
        focusdefault()
        ' Falls back to the first item when focusdefault found no match, for example when
        ' profiletoload is empty.
        If ListView1.SelectedItems.Count < 1 AndAlso ListView1.Items.Count > 0 Then
            ListView1.Focus()
            ListView1.Items(0).Selected = True
            ListView1.Items(0).Focused = True
        End If
    End Sub

    Private Sub profiles_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' With no profile loaded there is nothing to return to, so Cancel is disabled.
        If profiletoload = "" Then
            Cancel_Button.Enabled = False

        End If
        loadprofilecanceled = False
        loadprofiles()

    End Sub

    ''' <summary>
    ''' Matches by full path against Tag, so profiletoload must hold a full path in the same form as
    ''' FileInfo.FullName.
    ''' </summary>
    Public Sub focusdefault()
        For Each current As ListViewItem In ListView1.Items
            If current.Tag = profiletoload.Replace("\", IO.Path.DirectorySeparatorChar) Then

                ListView1.Focus()

                ListView1.Items(current.Index).Selected = True

                ListView1.FocusedItem = current

                Exit For
            End If


        Next

    End Sub

    Public Sub focusnewdefault()
        For Each current As ListViewItem In ListView1.Items
            If current.Tag = startprofile.Replace("\", IO.Path.DirectorySeparatorChar) Then

                ListView1.Focus()

                ListView1.Items(current.Index).Selected = True

                ListView1.FocusedItem = current

                Exit For
            End If


        Next

    End Sub


    Public Sub setstartprofile(ByVal str As String)
        startprofile = str

        ' CreateSubKey opens the key, or creates it if it is missing, before the value "SP" is
        ' written.
        Dim regkey As RegistryKey = Registry.LocalMachine.CreateSubKey("Software\Minedex Design\Power Budget")

        ''Add a value
        regkey.SetValue("SP", startprofile)

        ''close the key
        regkey.Close()

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btncreatenew.Click

        ' profiletoload is saved here and restored after newprofile, and the list is refreshed
        ' only when that dialog was not cancelled.
        Dim oldprofileload As String = profiletoload


        Dim createnewprofile As New newprofile
        If createnewprofile.ShowDialog <> Windows.Forms.DialogResult.Cancel Then


            profiletoload = oldprofileload
            loadprofiles()
        End If

    End Sub

    Public Function removedefaultstr(ByVal str As String) As String

        ' Turns display text back into the bare file name, e.g. "Site (Default)" becomes "Site".
        Return str.Replace(" (Default)", "")


    End Function
    Private Sub mndelete_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mndelete.Click
        ' The path is rebuilt from the display text, not the Tag. removedefaultstr strips the
        ' marker so that the default profile still maps to Data\Site.ppb.
        If System.IO.File.Exists(removedefaultstr(Application.StartupPath + "\Data\" + ListView1.FocusedItem.Text + ".ppb")) Then

            Dim d As DialogResult
            d = MessageBox.Show("Delete the Profile '" + ListView1.FocusedItem.Text + "'?", "Delete Confirmation?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)

            If d = Windows.Forms.DialogResult.Yes Then

                System.IO.File.Delete(removedefaultstr(Application.StartupPath + "\Data\" + ListView1.FocusedItem.Text + ".ppb"))
                ListView1.Items.Remove(ListView1.FocusedItem)

            Else
                ListView1.Focus()
                Exit Sub
            End If

        Else
            MsgBox("Error locating the profile.")

        End If

        ' An empty list clears profiletoload and disables OK, so FormClosing keeps the dialog open
        ' until a profile is created.
        If ListView1.Items.Count < 1 Then
            noprofiles = True
            profiletoload = ""

            OK_Button.Enabled = False
        Else
            focusdefault()

        End If

    End Sub


    Private Sub btnsetdefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsetdefault.Click
        If System.IO.File.Exists(ListView1.FocusedItem.Tag) Then

            setstartprofile(ListView1.FocusedItem.Tag)

        End If

        ' The list is rebuilt so the " (Default)" marker moves to the new default, which is then
        ' selected.
        loadprofiles()
        focusnewdefault()

    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged

        Try

            If ListView1.SelectedItems.Count > 0 Then

                Dim lvwitem As ListViewItem = ListView1.SelectedItems(0)

                OK_Button.Enabled = True
                mndelete.Enabled = True

                ' The profile that is already loaded cannot be reloaded or deleted, and the
                ' current default cannot be set again. If nothing is selected, or an exception is
                ' thrown, all three buttons are disabled.
                If lvwitem.Tag = profiletoload.Replace("\", IO.Path.DirectorySeparatorChar) Then
                    mndelete.Enabled = False
                    OK_Button.Enabled = False

                Else
                    OK_Button.Enabled = True
                    mndelete.Enabled = True
                    btnsetdefault.Enabled = True
                End If

                If lvwitem.Tag = startprofile.Replace("\", IO.Path.DirectorySeparatorChar) Then
                    btnsetdefault.Enabled = False
                Else
                    btnsetdefault.Enabled = True
                End If
            Else
                OK_Button.Enabled = False
                mndelete.Enabled = False
                btnsetdefault.Enabled = False
            End If
        Catch ex As Exception
            OK_Button.Enabled = False
            mndelete.Enabled = False
            btnsetdefault.Enabled = False
        End Try
        ListView1.Focus()
    End Sub
End Class
