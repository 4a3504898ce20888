' Shows the owner name and registration state, and lets the user enter a five-character key that
' is checked against that name. On load, it reads the name and may offer to open the control panel
' to set it. It then calls checkregistered and shows or hides the key entry by the shared
' registered flag. A correct key sets that flag and is written to the registry, where getregkey
' reads it later. The menu items open web pages through startapp, which swallows any failure.
Imports Microsoft.Win32

Public Class frmabout
  Inherits System.Windows.Forms.Form

  Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
    Try
      startapp("http://www.softwarehouse.example", "", True)
    Catch ex As Exception

    End Try
  End Sub

  Sub startapp(ByVal mfile As String, ByVal args As String, ByVal windowsshell As Boolean)
    Try

      Dim myprogram As ProcessStartInfo = New ProcessStartInfo()

      myprogram.UseShellExecute = windowsshell
      myprogram.FileName = mfile
      myprogram.Arguments = args
      ' Mono's shell execute does not reach the desktop's handler of a URL: xdg-open does.
      If windowsshell AndAlso Environment.OSVersion.Platform = PlatformID.Unix Then
        ' On this path the args parameter is not passed on, and only the target goes to xdg-open.
        myprogram.FileName = "xdg-open"
        myprogram.Arguments = mfile
        myprogram.UseShellExecute = False
      End If
      Diagnostics.Process.Start(myprogram)

    Catch ex As Exception

    End Try


  End Sub

  Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
    Try
      startapp("http://www.softwarehouse.example/wordgame.htm", "", True)

    Catch ex As Exception


    End Try
  End Sub


  Private Sub frmabout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    BackColor = loadedwm5color
    lbowner.Text = getregname()
    If lbowner.Text = "" Then

      Dim result As DialogResult = MessageBox.Show("You will need to set the Owner name for this device, would you like to do this now?", "Registration", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
      If result = DialogResult.Yes Then

        Try
          Dim Prcs As New Process
          Prcs.StartInfo.FileName = "\Windows\ctlpnl.exe"
          Prcs.StartInfo.Arguments = "cplmain.cpl,2"
          Prcs.Start()
          ' Waits at most 50 seconds for the control panel to close, so the name read next can
          ' include what the user just set.
          Prcs.WaitForExit(50000)

        Catch ex As Exception
        End Try

      End If
      lbowner.Text = getregname()


    End If

    ' Without an owner name no key can match, since checkkeyandname rejects an empty name, so key
    ' entry is disabled.
    If lbowner.Text = "" Then
      TextBox1.ReadOnly = True
      TextBox1.Enabled = False
      registered = False

    Else

     checkregistered()
      If registered Then
        lbreginfo.Text = "Registered"
        MenuItem4.Enabled = False
        TextBox1.Visible = False
        Label6.Visible = False
        reginfo.Visible = False

      Else
        lbreginfo.Text = "Not Registered"
        MenuItem4.Enabled = True
        TextBox1.Visible = True
        Label6.Visible = True
        reginfo.Visible = True

      End If


    End If
  End Sub

  Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
    ' The key is checked only when the text reaches exactly five characters, and a wrong key
    ' leaves the text in place for editing.
    If TextBox1.Text.Length = 5 Then
      If checkkeyandname(lbowner.Text, TextBox1.Text) = False Then
        MsgBox("Wrong key")
        Exit Sub
      End If

      registered = True
      lbreginfo.Text = "Registered"
      TextBox1.Visible = False
      Label6.Visible = False
      reginfo.Visible = False
      MenuItem4.Enabled = False
      ' Storing the key under the local machine hive lets checkregistered, through getregkey, find
      ' it on the next start.
      Dim rkey As Microsoft.Win32.RegistryKey = Registry.LocalMachine.CreateSubKey("Software\IxvoTix")
      rkey.SetValue("Key", TextBox1.Text)
      rkey.Close()
      MsgBox("Thank you for registering - all features now available", MsgBoxStyle.OkOnly, "successfully Registered")

    End If

  End Sub
End Class
