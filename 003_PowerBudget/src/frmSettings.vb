Imports System.ComponentModel
Imports System.IO
Imports Microsoft.Win32
Public Class frmSettings
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' This button is never added to the form's controls here. Its Enabled state decides whether
    ''' closing saves, and a new Button starts enabled, so closing saves unless something disables
    ''' it.
    ''' </summary>
    Private ok_button As New Button
    ''' <summary>
    ''' Filled by fillprofiles with the .ppb files in the application folder, while the combo box
    ''' holds only their base names.
    ''' </summary>
    Private profiles As FileInfo()

    Public Sub New()
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Reads the owner name and, if it is empty, offers to open the control panel applet where the
    ''' user can set it, then reads it again. With still no name, key entry is blocked and
    ''' registered is cleared; otherwise the registration panel is hidden when checkregistered
    ''' passes and shown when it fails.
    ''' </summary>
    Public Sub getregsettings()
        txregistername.Text = getregname()
        If txregistername.Text = "" Then
            Dim msgresult As DialogResult = MessageBox.Show("You will need to set the Owner name for this device, would you like to do this now?", "Registration", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
            If msgresult = DialogResult.Yes Then
                Try
                    Dim myprocess As New Process
                    ' Change StartInfo properties.
                    myprocess.StartInfo.FileName = "\Windows\ctlpnl.exe"
                    myprocess.StartInfo.Arguments = "cplmain.cpl,2"
                    myprocess.Start()
                    ' Waits at most 50000 ms so the name can be reread after the user finishes; if
                    ' the applet stays open longer, the name is reread anyway and may still be
                    ' empty.
                    myprocess.WaitForExit(50000)
                Catch ex As Exception
                End Try
            End If
            ' Read again because the user may have just set the name in the applet.
            txregistername.Text = getregname()
            If txregistername.Text = "" Then
                txregistername.ReadOnly = True
                txregisterkey.Enabled = False
                registered = False
            Else
                If checkregistered() = True Then
                    lbregisterinfo.Text = "Registered to: " + txregistername.Text
                    pnregister.Visible = False
                    reginfo.Text = "Registered to: " + txregistername.Text
                    reginfo.ForeColor = Color.Black
                Else
                    pnregister.Visible = True
                End If
            End If
        Else
            If checkregistered() = True Then
                lbregisterinfo.Text = "Registered to: " + txregistername.Text
                pnregister.Visible = False
                reginfo.Text = "Registered to: " + txregistername.Text
                reginfo.ForeColor = Color.Black
            Else
                pnregister.Visible = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' While ok_button is enabled, every close saves and clears showreg, so the next load starts on
    ''' the general tab instead of the registration tab.
    ''' </summary>
    Private Sub frmsettings_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        '**********
        'Called when menubar exit is choosen or form close
        '**********
        If ok_button.Enabled = False Then
        Else
            savesettings()
            showreg = False
            DialogResult = DialogResult.OK ' OK
        End If
    End Sub

    ''' <summary>
    ''' Items are appended without clearing the list, so a second call lists each profile twice.
    ''' </summary>
    Public Sub fillprofiles()
        Dim fi As FileInfo
        Dim sDirPath As String = GetAppPath
        Dim masterFolder As New DirectoryInfo(sDirPath)
        ' For example, a folder holding Home.ppb and Work.ppb yields the items Home and Work.
        profiles = masterFolder.GetFiles("*.ppb")
        For Each fi In profiles
            Me.cbprofiletoload.Items.Add(Path.GetFileNameWithoutExtension(fi.Name))
        Next
    End Sub

    ''' <summary>
    ''' Starts mfile with args, optionally through the shell; any failure to start is swallowed, so
    ''' callers get no signal.
    ''' </summary>
    Public Sub startapp(ByVal mfile As String, ByVal args As String, ByVal windowsshell As Boolean)
        Try
            Dim myprocess As New ProcessStartInfo
            myprocess.UseShellExecute = windowsshell
            myprocess.FileName = mfile
            myprocess.Arguments = args
            ' Mono's shell execute does not reach the desktop's handler of a URL: xdg-open does.
            If windowsshell AndAlso Environment.OSVersion.Platform = PlatformID.Unix Then
                ' In this branch args are dropped and only mfile is passed to xdg-open.
                myprocess.FileName = "xdg-open"
                myprocess.Arguments = mfile
                myprocess.UseShellExecute = False
            End If
            Process.Start(myprocess)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Order matters: getregsettings sets the registration panel, and fillprofiles fills the list
    ''' before loadsettings sets the combo box text from the stored start profile. If registered is
    ''' then set, the labels and panel are forced to the registered state.
    ''' </summary>
    Private Sub frmsettings_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Cursor.Current = Cursors.WaitCursor
        Cursor.Show()
        ' Cleared so that only savesettings or a successful key entry during this session marks
        ' settings as changed.
        settingchanged = False
        getregsettings()
        fillprofiles()
        loadsettings()
        If registered Then
            lbregisterinfo.Text = "Registered to: " + txregistername.Text
            reginfo.Text = "Registered to: " + txregistername.Text
            reginfo.ForeColor = Color.Black
            pnregister.Visible = False
        End If
        Dim tf As New FileInfo(profiletoload)
        Dim teloadedprofile As String = Path.GetFileNameWithoutExtension(tf.Name)

        'do access select tab - saves time
        If showreg Then
            ' Index 2 is the registration tab, chosen when the form is opened to enter a key.
            TabControl1.SelectedIndex = 2
            TabPage4.BringToFront()
            txregisterkey.Focus()
        Else
            TabControl1.SelectedIndex = 0
            TabPage1.BringToFront()
            CheckBox1.Focus()
        End If

        Cursor.Current = Cursors.Default
        Cursor.Hide()
    End Sub

    Private Sub chshopdelete_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chshopdelete.CheckStateChanged
        ' CBool of a CheckState maps Unchecked (0) to False and both Checked (1) and Indeterminate
        ' (2) to True.
        defaultdelete = CBool(chshopdelete.CheckState)
    End Sub

    Private Sub chincomeworkdays_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chincomeworkdays.CheckStateChanged
        defaultworkdaysonly = CBool(chincomeworkdays.CheckState)
    End Sub

    Public Sub setprofiletoload()
        ' The path is GetAppPath plus the name plus .ppb, so GetAppPath must end with a separator.
        ' On a miss, startprofile keeps its previous value.
        If File.Exists(GetAppPath + cbprofiletoload.Text + ".ppb") Then
            startprofile = GetAppPath + cbprofiletoload.Text + ".ppb"
        Else
            MsgBox("Error locating the profile.")
        End If
    End Sub

    ''' <summary>
    ''' Writes each setting that differs from what is stored; a value never stored differs from any.
    ''' </summary>
    Public Sub savesettings()
        Dim key As RegistryKey
        ' CreateSubKey opens the key if it exists and creates it otherwise, so saving works on
        ' first run.
        key = Registry.LocalMachine.CreateSubKey("Software\Minedex Power Budget")
        ' Values are compared as strings. SetValue stores a Boolean as its text, so a stored
        ' "False" matches CStr(False) and nothing is written, while a missing entry reads as ""
        ' and always differs.
        If CStr(key.GetValue("DWD", "")) <> CStr(defaultworkdaysonly) Then
            key.SetValue("DWD", defaultworkdaysonly)
            settingchanged = True
        End If
        If CStr(key.GetValue("DDELETE", "")) <> CStr(defaultdelete) Then
            key.SetValue("DDELETE", defaultdelete)
            settingchanged = True
        End If
        If CStr(key.GetValue("SP", "")) <> CStr(startprofile) Then
            key.SetValue("SP", startprofile)
            settingchanged = True
        End If
        If CStr(key.GetValue("RN", "")) <> CStr(registername) Then
            key.SetValue("RN", registername)
            settingchanged = True
        End If
        If CStr(key.GetValue("RK", "")) <> CStr(registerkey) Then
            key.SetValue("RK", registerkey)
            settingchanged = True
        End If
        If CStr(key.GetValue("ADV", "")) <> CStr(advancedview) Then
            key.SetValue("ADV", advancedview)
            settingchanged = True
        End If
        ' settingchanged is left set for whoever checks it after the form closes.
        key.Flush()
        key.Close()
    End Sub

    ''' <summary>
    ''' Each read falls back to the value currently held, so a missing entry leaves that setting
    ''' unchanged. Setting Checked on the boxes fires their CheckStateChanged handlers, which write
    ''' the same value back.
    ''' </summary>
    Public Sub loadsettings()
        Dim key As RegistryKey
        key = Registry.LocalMachine.CreateSubKey("Software\Minedex Power Budget")
        defaultworkdaysonly = CBool(key.GetValue("DWD", defaultworkdaysonly))
        chincomeworkdays.Checked = defaultworkdaysonly
        defaultdelete = CBool(key.GetValue("DDELETE", defaultdelete))
        chshopdelete.Checked = defaultdelete

        advancedview = CBool(key.GetValue("ADV", advancedview))
        CheckBox1.Checked = advancedview

        startprofile = CStr(key.GetValue("SP", startprofile))
        Dim tf As New FileInfo(startprofile)
        ' Only the base name is shown; a stored path ending in Work.ppb shows Work.
        cbprofiletoload.Text = Path.GetFileNameWithoutExtension(tf.Name)
        ' The name comes from getregname, not from the stored RN entry, so savesettings writes it
        ' back whenever the two differ.
        registername = getregname()
        registerkey = CStr(key.GetValue("RK", registerkey))
        txregisterkey.Text = registerkey

        key.Flush()
        key.Close()
    End Sub

    Private Sub cbprofiletoload_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbprofiletoload.SelectedIndexChanged
        setprofiletoload()
    End Sub

    Private Sub CheckBox1_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckStateChanged
        advancedview = CBool(CheckBox1.CheckState)
    End Sub

    ''' <summary>
    ''' Checks a key only when exactly 5 characters have been typed. Shorter input is ignored, a
    ''' wrong 5-character key shows a message on each such change, and once registered is set
    ''' nothing is checked.
    ''' </summary>
    Private Sub txregisterkey_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txregisterkey.TextChanged
        If registered Then
        Else
            If txregisterkey.Text.Length = 5 Then
                If checkkeyandname(txregistername.Text, txregisterkey.Text) = False Then
                    MsgBox("Wrong key")
                Else
                    registered = True
                    lbregisterinfo.Text = "Registered to: " + txregistername.Text
                    reginfo.Text = "Registered to: " + txregistername.Text
                    reginfo.ForeColor = Color.Black
                    pnregister.Visible = False
                    Dim key As RegistryKey
                    key = Registry.LocalMachine.CreateSubKey("Software\\Minedex Power Budget")
                    key.SetValue("K101", txregisterkey.Text)
                    key.Close()
                    MsgBox("Thank you for registering - all features now available", MsgBoxStyle.OkOnly, "successfully Registered")
                    ' Both boxes are disabled so the accepted name and key can no longer change.
                    txregisterkey.Enabled = False
                    txregistername.Enabled = False
                    Try
                        ' Removing the main form's registration menu item may fail, for example if
                        ' it is already gone, and the error is ignored.
                        Form1.MenuItem2.MenuItems.Remove(Form1.mnreg)
                    Catch ex As Exception
                    End Try
                    ' Set directly because savesettings raises the flag only for values that
                    ' differ from what is stored.
                    settingchanged = True
                End If
            End If
        End If
    End Sub

    Private Sub LinkLabel1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LinkLabel1.Click
        Try
            startapp("http://www.lymadesign.example/pocketpowerbudget.htm", "", True)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        Select Case TabControl1.SelectedIndex
            Case 0 'general
                CheckBox1.Focus()
            Case 1 'profile
                cbprofiletoload.Focus()
            Case 2 'registration
                ' Rerun each time the registration tab is shown, so the prompt to set the owner
                ' name can appear again while the name is still empty.
                getregsettings()
                If pnregister.Visible = True Then
                    txregisterkey.Focus()
                End If
        End Select
    End Sub

End Class
