' Synchronises one budget profile file between the desktop and a connected Pocket PC over RAPI, in
' one of four modes chosen by loader.devicesyncmode. Loading the form checks for a device and
' reads the app folder and this profile's stamps from the device registry. It decides which side
' is newer, or offers to install the mobile program when no folder is recorded. The first OK click
' runs dosyncmode, which calls the mode method; the default mode merges Bills, Income and Shopping
' by ID, writes the result over the desktop file and pushes it to the device's newdata folder. The
' mode methods share the form's fields and report failure only through syncfailed, and the device
' stamps are written only when it stays False.
Imports Microsoft.Win32
Imports OpenNETCF.Desktop.Communication


Public Class frmsync
    Dim mfile As New System.IO.FileInfo(loader.profiletoload)
    ''' <summary>
    ''' The profile's file name without its extension keys its device registry values, e.g.
    ''' "Home.hof" gives "Home" and the value name "modified_Home".
    ''' </summary>
    Dim strname As String = mfile.Name.Replace(mfile.Extension, "")
    Dim newprofiledata As New ds
    ' Typed like the profiles, so a table with no rows on one side still exists, and the rows of
    ' both sides line up column for column with newds.
    Dim profiledata As New ds
    ''' <summary>
    ''' Holds the device's copy, as read back from the temporary file Tempdev.hof.
    ''' </summary>
    Dim mobileprofiledata As New ds
    ''' <summary>
    ''' Merge result: each merge method adds the winning rows to its typed table, and defaultsync
    ''' writes the whole set over the desktop profile.
    ''' </summary>
    Dim newds As New ds
    ''' <summary>
    ''' IDs gathered from the delete tables of both sides; a row found on only one side is left out
    ''' of the merge when its ID is listed here.
    ''' </summary>
    Dim billsdeletelist As New ArrayList
    Dim incomedeletelist As New ArrayList
    Dim shopdeletelist As New ArrayList
    ''' <summary>
    ''' True when the desktop file is newer than the device's stored stamp; it stays True when the
    ''' stamps cannot be compared, so replacenewersync then pushes the desktop file.
    ''' </summary>
    Dim desktopnewest As Boolean = True
    ''' <summary>
    ''' Set when a side cannot be read or a copy fails, so dosyncmode reports the error instead of
    ''' a completed sync.
    ''' </summary>
    Dim syncfailed As Boolean = False
    ''' <summary>
    ''' newdevicefile lies in the device's newdata subfolder, where desktop copies are pushed;
    ''' olddevicefile is the device's live profile, which the pull and merge modes read.
    ''' </summary>
    Dim newdevicefile As String
    Dim olddevicefile As String
    Dim desktopfile As String = loader.profiletoload

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' The first click runs the sync and sets this text on success; only a later click closes
        ' the form, and a failed sync closes it from dosyncmode.
        If lbstatus.Text = "Sync Complete! - Click 'OK' to close this window" Then
            Me.Close()
        Else
            dosyncmode()
            
        End If

    End Sub

    ''' <summary>
    ''' Stores on the device, under this profile's name, the desktop modified time held in
    ''' lastmodified and the current time as the last sync; Load reads both back to show them and to
    ''' pick the newer side.
    ''' </summary>
    Sub setmodifiedondevice()
        Dim rk As CERegistryKey = CERegistry.LocalMachine.OpenSubKey("Software\Minedex Power Budget", True)
        rk.SetValue("modified_" & strname, lastmodified.Text)
        rk.SetValue("lastSync_" & strname, Now.ToString)
        lblastsync.Text = Now.ToString
        rk.Close()
    End Sub


    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each check that finds no usable device closes the form before any path or stamp is set.
    ''' Errors from Connect are ignored, while a missing CE Services key or a device type other than
    ''' "PocketPC" shows the message.
    ''' </summary>
    Private Sub frmsync_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            If rapiinstalled = False Then
                MsgBox("No Device connected")
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Me.Close()
                Exit Sub
            End If

            Dim RAPI As New OpenNETCF.Desktop.Communication.RAPI

            Try
                If RAPI.DevicePresent = True Then
                    RAPI.Connect()
                Else
                    MsgBox("No Device connected")
                    Me.Close()
                    Exit Sub
                End If

            Catch ex As Exception

            End Try

            ' OpenSubKey returns Nothing when the key is absent, so GetValue throws and the catch
            ' below reports no device.
            Dim rkey As Microsoft.Win32.RegistryKey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows CE Services")

            Try
                If rkey.GetValue("DeviceType", "") = "PocketPC" Then
                    rkey.Close()
                Else
                    rkey.Close()
                    MsgBox("No Device connected")
                    Me.Close()
                    Exit Sub
                End If


            Catch ex As Exception
                MsgBox("No Device connected")
                Me.Close()
                Exit Sub
            End Try

        Catch ex As Exception
            MsgBox("No Device connected")
            Me.Close()
            Exit Sub

        End Try

        Dim finfo As New IO.FileInfo(desktopfile)

        ' Kept as text in the label; the comparison further down parses it back into a Date, and
        ' setmodifiedondevice stores this same text.
        lastmodified.Text = finfo.LastWriteTime

        Try


            ' A missing key leaves rk as Nothing; the error is ignored and the three labels keep
            ' the values they had.
            Dim rk As CERegistryKey = CERegistry.LocalMachine.OpenSubKey("Software\Minedex Power Budget", True)
            devicefolder.Text = rk.GetValue("Path", "")
            lblastsync.Text = rk.GetValue("lastSync_" & strname, "Never")
            lbdevmodified.Text = rk.GetValue("modified_" & strname, "Never")
            rk.Close()

        Catch ex As Exception

        End Try

        ' An empty Path means the mobile program has not recorded its folder; the form closes
        ' either way, after installapp when the user answers Yes.
        If devicefolder.Text = "" Then
            Dim result As DialogResult = MessageBox.Show("Pocket Power budget is not installed on this device, would you like to install it now?", "Install application?", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
            If result = Windows.Forms.DialogResult.Yes Then
                installapp()
                Me.Close()
                Exit Sub
            Else
                Me.Close()
                Exit Sub
            End If
        Else

            Dim RAPI As New OpenNETCF.Desktop.Communication.RAPI

            ' The mobile executable is looked for directly under the recorded folder.
            If RAPI.DeviceFileExists(devicefolder.Text & "Power Budget.exe") = False Then
                MsgBox("Unable to locate the Mobile Program files on this device." & vbCrLf & "Run the application on your device to correct this problem")
                Me.Close()
            End If

        End If


        Try
            ' A stamp of "Never" fails the Date conversion, so the catch treats the desktop as
            ' newest. Desktop 10:05 against device 10:00 gives True; equal times give False, so
            ' the device counts as newest.
            Dim devicenewer As Date = lbdevmodified.Text
            Dim desktopnewer As Date = lastmodified.Text

            If desktopnewer > devicenewer Then
                desktopnewest = True
            Else
                desktopnewest = False
            End If

        Catch ex As Exception
            desktopnewest = True
        End Try

        ' Both paths depend on devicefolder, so they are built only after the folder has been
        ' read.
        newdevicefile = devicefolder.Text & "\newdata\" & mfile.Name
        olddevicefile = devicefolder.Text & "\" & mfile.Name

        ' Only the label is set here; the mode itself runs when OK is clicked. A value outside 0
        ' to 3 leaves the label unchanged, and dosyncmode rewrites it to 0.
        Select Case loader.devicesyncmode
            Case 0
                lbsyncmode.Text = "Sync items from both platforms (Default)"
            Case 1
                lbsyncmode.Text = "Replace Items on Desktop"
            Case 2
                lbsyncmode.Text = "Replace Items on Device"
            Case 3
                lbsyncmode.Text = "Replace newer file"
        End Select


    End Sub
    ''' <summary>
    ''' Runs the chosen mode, then either reports failure and closes, or flags the data as changed
    ''' for the loader and stamps the device registry. An unknown mode is rewritten to 0 and runs
    ''' the default sync.
    ''' </summary>
    Function dosyncmode()

        Select Case loader.devicesyncmode
            Case 0
                defaultsync()
            Case 1
                replacedesktopsync()
            Case 2
                replacedevicesync()
            Case 3
                replacenewersync()
            Case Else
                loader.devicesyncmode = 0
                defaultsync()
        End Select

        ' A mode whose copy or read failed sets syncfailed, and the device's stamps are left as
        ' they were.
        If syncfailed Then
            MsgBox("Error syncing with the device")
            Me.Close()
            Exit Function
        End If
        loader.datachanged = True
        lbstatus.Text = "Sync Complete! - Click 'OK' to close this window"
        setmodifiedondevice()
    End Function


    ''' <summary>
    ''' Pushes the desktop profile: straight into the device folder when no copy is there, otherwise
    ''' into the newdata subfolder, created first if missing, so the live device file is not
    ''' touched. The pull modes also fall back to this push when the device has no profile. Any RAPI
    ''' error sets syncfailed.
    ''' </summary>
    Function replacedevicesync()

        If rapiinstalled = False Then
            MsgBox("No Device connected")
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Me.Close()
        End If

        Dim RAPI As New RAPI
        Try
            If RAPI.DeviceFileExists(devicefolder.Text & mfile.Name) = False Then
                RAPI.CopyFileToDevice(desktopfile, devicefolder.Text & mfile.Name, True)
            Else

                If RAPI.DeviceFileExists(devicefolder.Text & "newdata") = False Then
                    RAPI.CreateDeviceDirectory(devicefolder.Text & "newdata")
                End If
                RAPI.CopyFileToDevice(desktopfile, newdevicefile, True)
            End If

            System.Threading.Thread.Sleep(2000)
            pbsync.Value = 10
        Catch ex As Exception
            syncfailed = True
        End Try

    End Function

    ''' <summary>
    ''' Copies the device's live profile over the desktop file; when the device has none, the
    ''' desktop file is pushed instead through replacedevicesync.
    ''' </summary>
    Function replacedesktopsync()

        If rapiinstalled = False Then
            MsgBox("No Device connected")
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Me.Close()
        End If

        Dim RAPI As New RAPI
        Try
            If RAPI.DeviceFileExists(olddevicefile) = False Then
                replacedevicesync()
                Exit Function
            End If
            RAPI.CopyFileFromDevice(desktopfile, olddevicefile, True)
            System.Threading.Thread.Sleep(2000)
            pbsync.Value = 10
        Catch ex As Exception
            syncfailed = True
        End Try


    End Function

    ''' <summary>
    ''' Merge mode; without a device copy it only pushes the desktop file. Order matters: the device
    ''' file goes to Tempdev.hof before both sides are read, the delete lists are filled before the
    ''' merges consult them, and newds is written to the desktop profile before that same file is
    ''' copied to the device.
    ''' </summary>
    Function defaultsync()

        If rapiinstalled = False Then
            MsgBox("No Device connected")
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Me.Close()
        End If


        Dim RAPI As New RAPI

        If RAPI.DeviceFileExists(olddevicefile) = False Then
            replacedevicesync()
            Exit Function
        End If

        copyfilesfromdevice()
        loaddatafrombothfiles()
        ' Stops before anything is written, so a failed copy or an unreadable desktop file leaves
        ' both files as they were.
        If syncfailed Then Exit Function
        filldeletelist()
        mergebills()
        mergeincome()
        mergeshopping()
        ' Only Bills, Income and Shopping were filled into newds, so any other table is written as
        ' newds holds it.
        newds.WriteXml(profiletoload)
        If RAPI.DeviceFileExists(devicefolder.Text & "\newdata") = False Then
            RAPI.CreateDeviceDirectory(devicefolder.Text & "\newdata")
        End If
        RAPI.CopyFileToDevice(profiletoload, newdevicefile, True)
        System.Threading.Thread.Sleep(2000)
        pbsync.Value = 10
    End Function

    ''' <summary>
    ''' Merges bills by ID into newds.Bills; here profiledata holds the desktop file and
    ''' mobileprofiledata the device copy. In the first pass an ID on both sides is added once,
    ''' taking the row with the later last_updated, with ties going to the device. A desktop-only ID
    ''' is added unless a delete list holds it; the delete list is consulted only for rows found on
    ''' one side.
    ''' </summary>
    Sub mergebills()
        Dim desktopbills As DataTable = newds.Bills
        Dim devicebills As DataTable = profiledata.Tables("Bills")
        Dim mobilebills As DataTable = mobileprofiledata.Tables("Bills")
        Dim jjj As Integer
        Dim kkk As Integer
        Dim l As Integer
        Dim m As Integer

        ' With no desktop table nothing is merged, device rows included.
        If devicebills Is Nothing Then
            Exit Sub
        End If

        For i = 0 To devicebills.Rows.Count - 1
            jjj = devicebills.Rows(i)("ID")
            If mobilebills Is Nothing Then
            Else
                If mobilebills.Rows.Count > 0 Then
                    For j = 0 To mobilebills.Rows.Count - 1
                        kkk = mobilebills.Rows(j)("ID")
                        If kkk = jjj Then
                            ' Skips an ID already in the output, so duplicate IDs on one side lead
                            ' to only one added row.
                            If checkifrowexists(desktopbills, jjj) = True Then
                                Exit For
                            End If
                            Dim ddevices As Date = devicebills.Rows(i)("last_updated")
                            Dim ddtopbills As Date = mobilebills.Rows(j)("last_updated")
                            ' Desktop stamped 10:05 against device 10:00 keeps the desktop row;
                            ' both at 10:00 keeps the device row.
                            If isdesktopnewer(ddevices, ddtopbills) = True Then
                                desktopbills.Rows.Add(devicebills.Rows(i).ItemArray)
                            Else
                                desktopbills.Rows.Add(mobilebills.Rows(j).ItemArray)
                            End If
                            Exit For
                        End If
                    Next
                End If
            End If

            ' Runs for every desktop row, but a matched ID was already added above, so only
            ' desktop-only IDs get here, and only when neither side's delete table lists them.
            If checkifrowexists(desktopbills, jjj) = False Then
                If checkdeletelist(billsdeletelist, jjj) = False Then
                    desktopbills.Rows.Add(devicebills.Rows(i).ItemArray)
                End If
            End If
        Next

        If mobilebills Is Nothing Then
            Exit Sub
        End If

        ' The second pass adds device-only IDs under the same delete-list rule; an ID on both
        ' sides already has a row from the first pass, so the existence check ends the inner loop.
        For i = 0 To mobilebills.Rows.Count - 1
            l = mobilebills.Rows(i)("ID")
            If devicebills Is Nothing Then
            ElseIf devicebills.Rows.Count > 0 Then

                For j = 0 To devicebills.Rows.Count - 1
                    m = devicebills.Rows(j)("ID")
                    If l = m Then

                        If checkifrowexists(desktopbills, l) = True Then
                            Exit For
                        End If
                        Dim ddevices As Date = devicebills.Rows(i)("last_updated")
                        Dim ddtopbills As Date = mobilebills.Rows(j)("last_updated")
                        If isdesktopnewer(ddevices, ddtopbills) = True Then
                            desktopbills.Rows.Add(devicebills.Rows(i).ItemArray)
                        Else
                            desktopbills.Rows.Add(mobilebills.Rows(j).ItemArray)
                        End If

                        Exit For
                    End If
                Next
            End If
            If checkifrowexists(desktopbills, l) = False Then
                If checkdeletelist(billsdeletelist, l) = False Then
                    desktopbills.Rows.Add(mobilebills.Rows(i).ItemArray)
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Collects the first column of each delete table from both sides. Each loop has its own Try,
    ''' so a missing table on one side skips only that list. The same ID may be listed twice, which
    ''' is harmless as only membership is checked.
    ''' </summary>
    Sub filldeletelist()

        Dim delbills As DataTable = profiledata.Tables("delexpense")
        Dim delincome As DataTable = profiledata.Tables("delincome")
        Dim delshopping As DataTable = profiledata.Tables("delshop")
        Dim tempbillsdellist As DataTable = mobileprofiledata.Tables("delexpense")
        Dim tempshopdellist As DataTable = mobileprofiledata.Tables("delshop")
        Dim tempincomedellist As DataTable = mobileprofiledata.Tables("delincome")

        Dim x As Integer

        Try
            For x = 0 To delbills.Rows.Count - 1
                billsdeletelist.Add(delbills.Rows(x)(0))
            Next
        Catch ex As Exception

        End Try

        Try
            For x = 0 To delincome.Rows.Count - 1
                incomedeletelist.Add(delincome.Rows(x)(0))
            Next
        Catch ex As Exception

        End Try

        Try
            For x = 0 To delshopping.Rows.Count - 1
                shopdeletelist.Add(delshopping.Rows(x)(0))
            Next

        Catch ex As Exception

        End Try

        Try
            For x = 0 To tempbillsdellist.Rows.Count - 1
                billsdeletelist.Add(tempbillsdellist.Rows(x)(0))
            Next
        Catch ex As Exception

        End Try

        Try
            For x = 0 To tempincomedellist.Rows.Count - 1
                incomedeletelist.Add(tempincomedellist.Rows(x)(0))
            Next
        Catch ex As Exception

        End Try

        Try
            For x = 0 To tempshopdellist.Rows.Count - 1
                shopdeletelist.Add(tempshopdellist.Rows(x)(0))
            Next
        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Only a strictly later desktop time returns True; equal times return False, so callers take
    ''' the device row.
    ''' </summary>
    Function isdesktopnewer(ByVal desktopdate As Date, ByVal devicedate As Date) As Boolean
        If desktopdate > devicedate Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Pulls the device's live profile into Tempdev.hof beside the program, overwriting any earlier
    ''' copy; a failed copy sets syncfailed, which defaultsync checks after reading.
    ''' </summary>
    Sub copyfilesfromdevice()
        If rapiinstalled = False Then
            MsgBox("No Device connected")
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Me.Close()
        End If

        Dim RAPI As New RAPI
        Try

            RAPI.CopyFileFromDevice(Application.StartupPath & "\Tempdev.hof", olddevicefile, True)
        Catch ex As Exception
            syncfailed = True
        End Try

    End Sub

    Sub loaddatafrombothfiles()
        Try
            ' An unreadable desktop file with content stops the sync, so it is not overwritten. An
            ' empty one, as a new profile is, and an unreadable device copy leave their tables
            ' empty.
            profiledata.ReadXml(profiletoload)
        Catch ex As Exception
            If mfile.Exists AndAlso mfile.Length > 0 Then syncfailed = True
        End Try

        ' A failed read leaves the device tables empty, so the merge keeps the desktop rows that
        ' no delete list names, as if the device held none.
        Try
            mobileprofiledata.ReadXml(Application.StartupPath & "\Tempdev.hof")
        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Income follows the same two-pass rule as mergebills: one row per ID, the later last_updated
    ''' winning when both sides hold the ID, ties to the device, and one-side rows dropped when
    ''' incomedeletelist names them.
    ''' </summary>
    Sub mergeincome()

        Dim deskincome As DataTable = profiledata.Tables("Income")
        Dim devinceme As DataTable = mobileprofiledata.Tables("Income")
        Dim desktopincome As DataTable = newds.Income
        Dim f, ff, gg, ggg As Integer

        ' With no desktop table the merge stops here, device rows included.
        If deskincome Is Nothing Then
            Exit Sub
        End If

        For f = 0 To deskincome.Rows.Count - 1

            ff = deskincome.Rows(f)("ID")

            If devinceme Is Nothing Then
            ElseIf devinceme.Rows.Count > 0 Then
                For g = 0 To devinceme.Rows.Count - 1
                    ggg = devinceme.Rows(g)("ID")
                    If ggg = ff Then
                        If checkifrowexists(desktopincome, ff) = True Then
                            Exit For
                        End If
                        Dim ddevices As Date = deskincome.Rows(f)("last_updated")
                        Dim ddtopbills As Date = devinceme.Rows(g)("last_updated")
                        If isdesktopnewer(ddevices, ddtopbills) = True Then
                            desktopincome.Rows.Add(deskincome.Rows(f).ItemArray)
                        Else
                            desktopincome.Rows.Add(devinceme.Rows(g).ItemArray)
                        End If
                        Exit For
                    End If
                Next
            End If

            ' Matched IDs are already present, so only desktop-only IDs that no delete table lists
            ' are added here.
            If checkifrowexists(desktopincome, ff) = False Then
                If checkdeletelist(incomedeletelist, ff) = False Then
                    desktopincome.Rows.Add(deskincome.Rows(f).ItemArray)
                End If
            End If


        Next


        If devinceme Is Nothing Then
            Exit Sub
        End If

        ' Device-only IDs are added in this pass; IDs both sides hold were added in the first
        ' loop.
        For f = 0 To devinceme.Rows.Count - 1

            gg = devinceme.Rows(f)("ID")

            If deskincome Is Nothing Then
            ElseIf deskincome.Rows.Count > 0 Then
                For g = 0 To deskincome.Rows.Count - 1
                    ggg = deskincome.Rows(g)("ID")
                    If gg = ggg Then
                        If checkifrowexists(desktopincome, gg) = True Then
                            Exit For
                        End If
                        Dim ddevices As Date = deskincome.Rows(f)("last_updated")
                        Dim ddtopbills As Date = devinceme.Rows(g)("last_updated")
                        If isdesktopnewer(ddevices, ddtopbills) = True Then
                            desktopincome.Rows.Add(deskincome.Rows(f).ItemArray)
                        Else
                            desktopincome.Rows.Add(devinceme.Rows(g).ItemArray)
                        End If
                        Exit For
                    End If
                Next
            End If
            If checkifrowexists(desktopincome, gg) = False Then
                If checkdeletelist(incomedeletelist, gg) = False Then
                    desktopincome.Rows.Add(devinceme.Rows(f).ItemArray)
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Looks the ID up by the table's primary key; any error from Find, such as a table without a
    ''' key, is swallowed and reported as not found.
    ''' </summary>
    Function checkifrowexists(ByVal tbl As DataTable, ByVal uid As Integer) As Boolean
        Dim r As DataRow
        Try
            r = tbl.Rows.Find(uid)
        Catch ex As Exception
        End Try
        If r Is Nothing Then

            Return False
        End If
        Return True

    End Function


    ''' <summary>
    ''' Shopping follows the same two-pass merge as the other tables, with shopdeletelist as the
    ''' delete list.
    ''' </summary>
    Sub mergeshopping()
        Dim tabdeskshopping As DataTable = profiledata.Tables("Shopping")
        Dim tabdeviceshopping As DataTable = mobileprofiledata.Tables("Shopping")
        Dim tabdesktopshopping As DataTable = newds.Shopping
        Dim f, ff, gg, ggg As Integer

        If tabdeskshopping Is Nothing Then
            Exit Sub
        End If

        For f = 0 To tabdeskshopping.Rows.Count - 1

            ff = tabdeskshopping.Rows(f)("ID")

            If tabdeviceshopping Is Nothing Then
            ElseIf tabdeviceshopping.Rows.Count > 0 Then
                For g = 0 To tabdeviceshopping.Rows.Count - 1
                    ggg = tabdeviceshopping.Rows(g)("ID")
                    If ggg = ff Then

                        If checkifrowexists(tabdesktopshopping, ff) = True Then
                            Exit For
                        End If

                        Dim ddevices As Date = tabdeskshopping.Rows(f)("last_updated")
                        Dim ddtopbills As Date = tabdeviceshopping.Rows(g)("last_updated")

                        If isdesktopnewer(ddevices, ddtopbills) = True Then
                            tabdesktopshopping.Rows.Add(tabdeskshopping.Rows(f).ItemArray)
                        Else
                            tabdesktopshopping.Rows.Add(tabdeviceshopping.Rows(g).ItemArray)
                        End If

                        Exit For
                    End If
                Next
            End If
            ' Only desktop-only IDs reach this add, and only when shopdeletelist does not hold
            ' them.
            If checkifrowexists(tabdesktopshopping, ff) = False Then
                If checkdeletelist(shopdeletelist, ff) = False Then
                    tabdesktopshopping.Rows.Add(tabdeskshopping.Rows(f).ItemArray)
                End If


            End If

        Next


        If tabdeviceshopping Is Nothing Then
            Exit Sub
        End If

        ' Adds device-only shopping rows; IDs both sides hold were settled in the first loop.
        For f = 0 To tabdeviceshopping.Rows.Count - 1

            gg = tabdeviceshopping.Rows(f)("ID")

            If tabdeskshopping Is Nothing Then
            ElseIf tabdeskshopping.Rows.Count > 0 Then
                For g = 0 To tabdeskshopping.Rows.Count - 1
                    ggg = tabdeskshopping.Rows(g)("ID")
                    If gg = ggg Then
                        If checkifrowexists(tabdesktopshopping, gg) = True Then
                            Exit For
                        End If

                        Dim ddevices As Date = tabdeskshopping.Rows(f)("last_updated")
                        Dim ddtopbills As Date = tabdeviceshopping.Rows(g)("last_updated")

                        If isdesktopnewer(ddevices, ddtopbills) = True Then
                            tabdesktopshopping.Rows.Add(tabdeskshopping.Rows(f).ItemArray)
                        Else
                            tabdesktopshopping.Rows.Add(tabdeviceshopping.Rows(g).ItemArray)
                        End If

                        Exit For
                    End If
                Next
            End If
            If checkifrowexists(tabdesktopshopping, gg) = False Then
                If checkdeletelist(shopdeletelist, gg) = False Then
                    tabdesktopshopping.Rows.Add(tabdeviceshopping.Rows(f).ItemArray)
                End If


            End If
        Next
    End Sub
    ''' <summary>
    ''' Compares each listed value with the ID by late-bound equality, since the list holds Objects
    ''' read from the delete tables. An error during the scan ends it and returns False.
    ''' </summary>
    Function checkdeletelist(ByVal ilist As ArrayList, ByVal mnum As Integer) As Boolean
        Try
            Dim x As Object
            For Each x In ilist
                If x = mnum Then
                    Return True
                End If
            Next
        Catch ex As Exception

        End Try

        Return False
    End Function


    ''' <summary>
    ''' Mode 3 uses desktopnewest from Load. A newer desktop is pushed to newdata. Otherwise the
    ''' device's live file is pulled over the desktop one, or the desktop file is pushed when the
    ''' device has none. Errors set syncfailed.
    ''' </summary>
    Function replacenewersync()

        If desktopnewest = True Then

            If rapiinstalled = False Then
                MsgBox("No Device connected")
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Me.Close()
            End If

            Dim RAPI As New RAPI
            Try
                If RAPI.DeviceFileExists(devicefolder.Text & "\newdata") = False Then
                    RAPI.CreateDeviceDirectory(devicefolder.Text & "\newdata")
                End If
                RAPI.CopyFileToDevice(desktopfile, newdevicefile, True)
                System.Threading.Thread.Sleep(2000)
                pbsync.Value = 10
            Catch ex As Exception
                syncfailed = True
            End Try

        Else
            Try


                If rapiinstalled = False Then
                    MsgBox("No Device connected")
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
                    Me.Close()
                End If

                Dim RAPI As New RAPI
                If RAPI.DeviceFileExists(olddevicefile) = False Then
                    replacedevicesync()
                    Exit Function
                End If
                RAPI.CopyFileFromDevice(desktopfile, olddevicefile, True)
                pbsync.Value = 10
                System.Threading.Thread.Sleep(1000)
            Catch ex As Exception
                syncfailed = True
            End Try

        End If


    End Function

    ''' <summary>
    ''' Copies the setup cab from the program folder to \Temp on the device and starts wceload.exe
    ''' on it; a missing cab or a failed copy or start shows a message and closes the form, and Load
    ''' closes it after this returns.
    ''' </summary>
    Sub installapp()
        If rapiinstalled = False Then
            MsgBox("No Device connected")
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Me.Close()
        End If

        Dim RAPI As New OpenNETCF.Desktop.Communication.RAPI
        Dim cabfile As String = Application.StartupPath & "\Pocket_power_budget.cab"
        Dim tempfile As String = "\Temp\Pocket_power_budget.cab"

        If IO.File.Exists(cabfile) = True Then
            Try
                RAPI.CopyFileToDevice(cabfile, tempfile, True)
                RAPI.CreateProcess("\Windows\wceload.exe", tempfile)
            Catch ex As Exception
                MsgBox("Error installing 'Pocket Power Budget'")
                Me.Close()
            End Try

        Else
            MsgBox("Error locating the setup file for 'Pocket Power Budget'")
            Me.Close()
        End If


        Return

    End Sub


End Class
