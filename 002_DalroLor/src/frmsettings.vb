' Runs a settings dialog. On load it reads option values from a registry key under LocalMachine
' into loader and into the form's controls. Each checkbox handler then keeps loader in step, and
' OK writes loader back to the registry. Cancel closes without writing, but loader fields already
' changed by the handlers keep their new values in memory. The dialog also lists .ppb profiles
' from the Data folder beside the program, checks a registration name and five-character key
' whenever either box changes, and can copy a cab installer to a connected device and run it
' there.
Imports System.IO

Public Class frmsettings
    ''' <summary>
    ''' Filled by fillprofiles with the top-level .ppb files of the Data folder, in the same order
    ''' their names are added to the combo box.
    ''' </summary>
    Dim profiles() As FileInfo
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Settings are written before DialogResult is set, so an exception thrown from
        ' savesettings leaves the dialog open.
        savesettings()

        Me.DialogResult = Windows.Forms.DialogResult.OK

        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    ''' <summary>
    ''' Each profile is listed by file name without extension, so Data\Home.ppb appears as Home, and
    ''' setprofiletoload rebuilds the full path from that text. Items are appended, not cleared, and
    ''' the Load handler is where it is called.
    ''' </summary>
    Sub fillprofiles()
        Dim strprogpath, strFolderPath As String
        Dim profdirinf As System.IO.DirectoryInfo
        Dim prof As System.IO.FileInfo
        strprogpath = System.Windows.Forms.Application.StartupPath
        strFolderPath = strprogpath & "\Data"
        profdirinf = New System.IO.DirectoryInfo(strFolderPath)
        ' Only the Data folder itself is searched, not its subfolders. GetFiles throws if the
        ' folder does not exist.
        profiles = profdirinf.GetFiles("*.ppb", SearchOption.TopDirectoryOnly)
        For Each prof In profiles
            cbprofiletoload.Items.Add(Path.GetFileNameWithoutExtension(prof.Name))
        Next

    End Sub
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txregisterkey.TextChanged

        ' The check runs only when the key is exactly five characters long. The name box runs the
        ' same steps, so name and key can be typed in either order.
        If txregisterkey.Text.Length = 5 Then
            If checkkeyandname(txregistername.Text, txregisterkey.Text) = False Then
                ' Only this handler reports a wrong key. The name handler exits without a message.
                MsgBox("Wrong key")
                Exit Sub
            End If

            registered = True
            lbregisterinfo.Text = "Registered to: " & txregistername.Text
            pnregister.Visible = False
            Dim regKey As Microsoft.Win32.RegistryKey

            Dim userKeyName As String = "Software\\Minedex Design\\Power Budget"
            ' CreateSubKey opens the key if it already exists or creates it, and writing under
            ' LocalMachine needs rights to that hive.
            regKey = Microsoft.Win32.Registry.LocalMachine.CreateSubKey(userKeyName)
            ' Registration is stored under K101 and N103, apart from RN and RK, which savesettings
            ' writes from loader.
            regKey.SetValue("K101", txregisterkey.Text)
            regKey.SetValue("N103", txregistername.Text)

            'Clean up
            regKey.Close()
            MsgBox("Thank you for registering - all features now available", MsgBoxStyle.OkOnly, "successfully Registered")
            registered = True
            ' Refreshing the main form is best effort: any exception from clearing its status text
            ' or reloading its data is swallowed, so registration still stands.
            Try
                Form1.tsregistered.Text = ""
                Call Form1.loaddata()
            Catch ex As Exception

            End Try

        End If

    End Sub

    ''' <summary>
    ''' Profiles are listed before loadsettings sets the combo text, and registration is checked
    ''' before loadsettings refills the name and key boxes.
    ''' </summary>
    Private Sub frmsettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        Call fillprofiles()
        If checkregistered() = True Then

            txregistername.Text = getregname()
            lbregisterinfo.Text = "Registered to: " & txregistername.Text
            pnregister.Visible = False
        Else
            pnregister.Visible = True
        End If



        Call loadsettings()
        Dim strprofile As String
        Dim profl As New System.IO.FileInfo(loader.profiletoload)
        strprofile = Path.GetFileNameWithoutExtension(profl.Name)

        ' showreg decides whether the dialog opens on the Register tab or the General tab. Selecting
        ' the tab shows its page; BringToFront would reorder Mono's tabs and show another page.
        If showreg = True Then
            tabs.SelectedTab = tbregister
            txregistername.Focus()
        Else

            tabs.SelectedTab = tbgeneral
            chshopdelete.Focus()
        End If

    End Sub



    'Expense Tab
    Private Sub chexpensedelete_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chexpensedelete.CheckedChanged
        ' Setting Checked inside loadsettings also fires these handlers, which write the same
        ' value straight back into loader.
        loader.defaultexpensedelete = chexpensedelete.CheckState

    End Sub

    Private Sub chexpenseworkdays_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chexpenseworkdays.CheckedChanged
        loader.defaultbillworkdaysonly = chexpenseworkdays.CheckState
    End Sub

    'income tab
    Private Sub chincomedelete_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chincomedelete.CheckedChanged
        loader.defaultincomedelete = chincomedelete.CheckState
    End Sub

    Private Sub chincomeworkdays_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chincomeworkdays.CheckedChanged
        loader.defaultincomeworkdaysonly = chincomeworkdays.CheckState
    End Sub

    'shopping tab
    Private Sub chshopdelete_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chshopdelete.CheckedChanged
        loader.defaultshopdelete = chshopdelete.CheckState
    End Sub

    ''' <summary>
    ''' The cab is copied from the program folder to \Temp on the device and then run with wceload
    ''' there. If no device is connected, the whole dialog is cancelled and closed, dropping unsaved
    ''' settings.
    ''' </summary>
    Sub installapp()
        If rapiinstalled = False Then
            MsgBox("No Device connected")
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Me.Close()
            Exit Sub
        End If
        Dim RAPI As New OpenNETCF.Desktop.Communication.RAPI
        Dim strDeviceLogFile, strPCLogFile As String
        strPCLogFile = System.Windows.Forms.Application.StartupPath & "\Pocket_power_budget.cab"


        strDeviceLogFile = "\Temp\Pocket_power_budget.cab"
        ' A connection is opened only when the local cab exists. Finally disconnects whether the
        ' copy or the launch failed, and the True argument overwrites an older copy on the device.
        If (System.IO.File.Exists(strPCLogFile)) Then
            Try
                RAPI.Connect()
                RAPI.CopyFileToDevice(strPCLogFile, strDeviceLogFile, True)
                RAPI.CreateProcess("\Windows\wceload.exe", strDeviceLogFile)
            Catch ex As Exception
                MsgBox("Error installing 'Pocket Power Budget'")
            Finally
                If RAPI.Connected Then
                    RAPI.Disconnect()
                End If
            End Try

        Else
            MsgBox("Error locating the setup file for 'Pocket Power Budget'")
        End If


    End Sub

    ''' <summary>
    ''' The chosen name becomes Data\&lt;name&gt;.ppb under the program folder again, and the
    ''' existence check catches a name that no longer matches a file.
    ''' </summary>
    Sub setprofiletoload()
        If System.IO.File.Exists(System.Windows.Forms.Application.StartupPath & "\Data\" & cbprofiletoload.Text & ".ppb") Then
            loader.startprofile = System.Windows.Forms.Application.StartupPath & "\Data\" & cbprofiletoload.Text & ".ppb"
        Else
            MsgBox("Error locating the profile.")
        End If
    End Sub
    ''' <summary>
    ''' Most values are taken from loader rather than from the controls, relying on the
    ''' CheckedChanged handlers to have copied each change. Only the sync mode is read from the
    ''' radio buttons here.
    ''' </summary>
    Sub savesettings()
        Dim regKey As Microsoft.Win32.RegistryKey
        Dim userKeyName As String = "Software\Minedex Design\Power Budget"
        regKey = Microsoft.Win32.Registry.LocalMachine.CreateSubKey(userKeyName)
        regKey.SetValue("DBWD", loader.defaultbillworkdaysonly)
        regKey.SetValue("DIWD", loader.defaultincomeworkdaysonly)
        regKey.SetValue("showtt", loader.showtt)
        regKey.SetValue("DSDC", loader.defaultshopdelete)
        regKey.SetValue("DEDC", loader.defaultexpensedelete)
        regKey.SetValue("DIDC", loader.defaultincomedelete)
        regKey.SetValue("SP", loader.startprofile)
        regKey.SetValue("EnableSync", loader.enablesync)
        regKey.SetValue("RN", loader.registername)
        regKey.SetValue("RK", loader.registerkey)
        regKey.SetValue("SPN", loader.showprofile)
        ' The main form's tooltip state is applied at once, not on its next load.
        If loader.showtt = False Then
            Form1.tt.Active = False
        Else
            Form1.tt.Active = True
        End If
        ' The checked radio button maps to 0 through 3, matching the Select Case in loadsettings.
        ' If none is checked, the previous devicesyncmode is kept and saved.
        If rbdefaultsync.Checked = True Then

            loader.devicesyncmode = 0
        ElseIf rbreplacedesktop.Checked = True Then

            loader.devicesyncmode = 1
        ElseIf rbreplacedevice.Checked = True Then

            loader.devicesyncmode = 2
        ElseIf rbreplacenewer.Checked = True Then

            loader.devicesyncmode = 3
        End If
        regKey.SetValue("DSM", loader.devicesyncmode)
        ' Flush pushes the written values to the registry store before the key is closed.
        regKey.Flush()

        'Clean up
        regKey.Close()
    End Sub
    ''' <summary>
    ''' Each GetValue falls back to the value already held in loader, so a missing entry leaves the
    ''' in-memory default, except EnableSync and SPN, which fall back to False.
    ''' </summary>
    Sub loadsettings()
        'Load from registry
        Dim regKey As Microsoft.Win32.RegistryKey
        Dim userKeyName As String = "Software\Minedex Design\Power Budget"

        ' OpenSubKey returns Nothing when the key does not exist, so this method expects
        ' savesettings or registration to have created it already.
        regKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(userKeyName)


        loader.defaultbillworkdaysonly = regKey.GetValue("DBWD", loader.defaultbillworkdaysonly)
        chexpenseworkdays.Checked = loader.defaultbillworkdaysonly
        loader.defaultincomeworkdaysonly = regKey.GetValue("DIWD", loader.defaultincomeworkdaysonly)
        chincomeworkdays.Checked = loader.defaultincomeworkdaysonly
        loader.showtt = regKey.GetValue("showtt", loader.showtt)
        chtooltips.Checked = loader.showtt
        If loader.showtt = True Then
            ttsettinngs.Active = True
        Else
            ttsettinngs.Active = False
        End If
        loader.defaultshopdelete = regKey.GetValue("DSDC", loader.defaultshopdelete)
        chshopdelete.Checked = loader.defaultshopdelete
        loader.defaultexpensedelete = regKey.GetValue("DEDC", loader.defaultexpensedelete)
        chexpensedelete.Checked = loader.defaultexpensedelete
        loader.defaultincomedelete = regKey.GetValue("DIDC", loader.defaultincomedelete)
        chincomedelete.Checked = loader.defaultincomedelete
        loader.startprofile = regKey.GetValue("SP", loader.startprofile)
        Dim prof As New System.IO.FileInfo(loader.startprofile)

        ' Only the bare profile name is shown, so a stored path ending in Data\Home.ppb shows as
        ' Home.
        cbprofiletoload.Text = Path.GetFileNameWithoutExtension(prof.Name)
        loader.enablesync = regKey.GetValue("EnableSync", False)
        chenablesync.Checked = loader.enablesync
        loader.showprofile = regKey.GetValue("SPN", False)
        chshowprofile.Checked = loader.showprofile
        loader.devicesyncmode = regKey.GetValue("DSM", loader.devicesyncmode)
        ' A stored value outside 0 to 3 leaves the radio buttons as the designer set them.
        Select Case loader.devicesyncmode
            Case 0
                rbdefaultsync.Checked = True
            Case 1
                rbreplacedesktop.Checked = True
            Case 2
                rbreplacedevice.Checked = True
            Case 3
                rbreplacenewer.Checked = True

            Case Else

        End Select
        loader.registername = regKey.GetValue("RN", loader.registername)
        txregistername.Text = loader.registername
        loader.registerkey = regKey.GetValue("RK", loader.registerkey)
        ' Setting the key text fires its TextChanged handler, so a stored five-character key that
        ' passes checkkeyandname repeats the registry write and the thank-you message on every
        ' load.
        txregisterkey.Text = loader.registerkey
        'Clean up
        regKey.Flush()
        regKey.Close()


    End Sub

    ''' <summary>
    ''' Picking a profile updates loader.startprofile at once, but it reaches the registry only when
    ''' OK runs savesettings.
    ''' </summary>
    Private Sub cbprofiletoload_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbprofiletoload.SelectedIndexChanged
        setprofiletoload()
    End Sub

    ''' <summary>
    ''' The sync mode buttons are enabled only while sync is on. When loadsettings changes this
    ''' checkbox, the buttons follow the stored value.
    ''' </summary>
    Private Sub chenablesync_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chenablesync.CheckedChanged
        loader.enablesync = chenablesync.CheckState
        If loader.enablesync = True Then
            rbdefaultsync.Enabled = True
            rbreplacedevice.Enabled = True
            rbreplacedesktop.Enabled = True
            rbreplacenewer.Enabled = True

        Else
            rbdefaultsync.Enabled = False
            rbreplacedevice.Enabled = False
            rbreplacedesktop.Enabled = False
            rbreplacenewer.Enabled = False
        End If
    End Sub

    Private Sub tbgeneral_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbgeneral.Click

    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        openlink("http://www.softvendor.example/DalroLor.htm")

    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        openlink("http://www.softvendor.example/DalroLor.htm")

    End Sub

    Private Sub LinkLabel4_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked
        openlink("http://www.softvendor.example/products_info.htm")

    End Sub

    Private Sub LinkLabel3_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        openlink("mailto:info@softvendor.example")
    End Sub

    Private Sub chshowprofile_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chshowprofile.CheckedChanged
        loader.showprofile = chshowprofile.CheckState
    End Sub

    Private Sub btninstalldeviceapp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btninstalldeviceapp.Click
        installapp()
    End Sub

    ''' <summary>
    ''' Focus moves to one control for each of the five tab positions, so these indexes must follow
    ''' the tab order set in the designer.
    ''' </summary>
    Private Sub tabs_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tabs.SelectedIndexChanged
        Select Case tabs.SelectedIndex
            Case 0
                chshopdelete.Focus()
            Case 1
                cbprofiletoload.Focus()
            Case 2
                chenablesync.Focus()
            Case 3
                txregistername.Focus()
            Case 4
                LinkLabel3.Focus()
            Case Else
        End Select
    End Sub

    ''' <summary>
    ''' Only this dialog's tooltips change here. The main form's tooltips follow when savesettings
    ''' runs.
    ''' </summary>
    Private Sub chtooltips_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chtooltips.CheckedChanged
        loader.showtt = chtooltips.CheckState
        If loader.showtt = True Then
            ttsettinngs.Active = True
        Else
            ttsettinngs.Active = False
        End If
    End Sub

    ''' <summary>
    ''' Runs the same registration steps as the key box handler, but a failing check exits without a
    ''' message.
    ''' </summary>
    Private Sub txregistername_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txregistername.TextChanged

        If txregisterkey.Text.Length = 5 Then
            If checkkeyandname(txregistername.Text, txregisterkey.Text) = False Then
                Exit Sub
            End If

            registered = True
            lbregisterinfo.Text = "Registered to: " & txregistername.Text
            pnregister.Visible = False
            Dim regKey As Microsoft.Win32.RegistryKey

            Dim userKeyName As String = "Software\\Minedex Design\\Power Budget"
            regKey = Microsoft.Win32.Registry.LocalMachine.CreateSubKey(userKeyName)
            regKey.SetValue("K101", txregisterkey.Text)
            regKey.SetValue("N103", txregistername.Text)

            'Clean up
            regKey.Close()
            MsgBox("Thank you for registering - all features now available", MsgBoxStyle.OkOnly, "successfully Registered")
            registered = True
            Try
                Form1.tsregistered.Text = ""
                Call Form1.loaddata()
            Catch ex As Exception

            End Try

        End If
    End Sub
End Class
