Imports System.IO
Imports Microsoft.Win32
Imports DalroLor

''' <summary>
''' Sync between the desktop program and the device program (003), both running here: the RAPI
''' stand-in's device files and registry are this machine's.
''' </summary>
Public Class SyncTests
    Implements IDisposable

    ''' <summary>
    ''' The device program's profile files and its newdata folder live next to its assembly.
    ''' </summary>
    Private ReadOnly deviceFolder As String = Path.GetDirectoryName(GetType(Power_Budget.Form1).Assembly.Location)
    Private device As Power_Budget.Form1

    Public Sub New()
        Program.Reset()
        ' Every device profile and any newdata, whether folder or file, is removed. File.Delete
        ' does not throw when the file does not exist.
        For Each f In Directory.GetFiles(deviceFolder, "*.ppb")
            File.Delete(f)
        Next
        If Directory.Exists(Path.Combine(deviceFolder, "newdata")) Then Directory.Delete(Path.Combine(deviceFolder, "newdata"), True)
        File.Delete(Path.Combine(deviceFolder, "newdata"))
        ' The device starts on Data.ppb in its app path, the same profile name the desktop uses.
        Power_Budget.mainload.startprofile = Power_Budget.mainload.GetAppPath() & "Data.ppb"
        Power_Budget.mainload.profiletoload = Power_Budget.mainload.startprofile
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Program.Quit()
        ' Tests that never start the device leave this field as Nothing.
        If device IsNot Nothing Then device.Close()
        Dialogs.Pump(50)
    End Sub

    ''' <summary>The device program starts and adds an income item with its own code.</summary>
    Private Sub StartDevice()
        device = Power_Budget.My.MyProject.Forms.Form1
        device.Show()
        Dialogs.Pump()
        ' Stopping the device form's timer keeps anything it drives from running between the
        ' test's steps. savechanges then writes the income row to the device profile.
        device.Timer1.Enabled = False
        device.Ds.Income.Rows.Add("Device pay", 900D, "Bank", "Transfer", "Monthly", "Salary/Wages", Today, Today, 900D, "", Now, "1:2:False")
        device.savechanges()
    End Sub

    ''' <summary>The desktop starts with sync enabled in the given mode, adds an expense and syncs.</summary>
    Private Function Sync(ByVal mode As Integer, Optional ByVal addexpense As Boolean = True) As Form1
        ' EnableSync and DSM are written before Start so the desktop reads them while starting.
        ' The tests below show mode 0 merging, 1 letting the device replace the desktop, 2 letting
        ' the desktop replace the device, and 3 letting the newer copy win.
        Dim settings = Registry.LocalMachine.CreateSubKey("Software\Minedex Design\Power Budget")
        settings.SetValue("EnableSync", True)
        settings.SetValue("DSM", mode)
        settings.Close()
        Dim f = Program.Start()
        Assert.True(f.syncbutton.Visible)
        If addexpense Then
            Using d As New Dialogs(MoneyTests.Expense("Desk rent", "500", "Bank", "Monthly"))
                f.tsnewexpense.PerformClick()
            End Using
        End If
        SyncAgain(f)
        Dim device = Registry.LocalMachine.OpenSubKey("Software\Minedex Power Budget")
        ' After a good sync, the device's registry key holds a last-sync time and a modified time
        ' named after the profile Data.
        Assert.NotNull(device.GetValue("lastSync_Data"))
        Assert.NotNull(device.GetValue("modified_Data"))
        Return f
    End Function

    Private Sub SyncAgain(ByVal f As Form1)
        Dim shown As String = Nothing
        Using d As New Dialogs(Sub(x)
                                   Dim s = CType(x, frmsync)
                                   ' The first OK starts the sync, the status is read while the
                                   ' dialog is still open, and the second OK closes it.
                                   s.OK_Button.PerformClick()
                                   shown = s.lbstatus.Text & "|" & s.lblastsync.Text & "|" & s.devicefolder.Text
                                   s.OK_Button.PerformClick()
                               End Sub)
            Dialogs.Click(f.syncbutton)
            Dialogs.Pump(100)
        End Using
        Assert.StartsWith("Sync Complete!", shown)
        ' The device folder shown in the dialog is the device program's app path.
        Assert.Contains(Power_Budget.mainload.GetAppPath(), shown)
    End Sub

    Private Function Names(ByVal data As DataSet) As String()
        ' Joins bill and income names and sorts them, so row order on either side does not affect
        ' the comparison.
        Return data.Tables("Bills").Rows.Cast(Of DataRow)().Concat(data.Tables("Income").Rows.Cast(Of DataRow)()).Select(Function(r) CStr(r("Name"))).OrderBy(Function(n) n).ToArray()
    End Function

    ''' <summary>The device takes over what the desktop pushed to its newdata folder.</summary>
    Private Function DeviceTakesOver() As String()
        Using d As New Dialogs(Dialogs.Press("OK"))
            ' checkupdated takes newdata/Data.ppb as the device's data, shows one message, and
            ' leaves no pushed file behind.
            device.checkupdated()
            Assert.Equal("Power Budget: Data Updated", Assert.Single(d.Shown))
        End Using
        Assert.False(File.Exists(Path.Combine(deviceFolder, "newdata", "Data.ppb")))
        Return Names(device.Ds)
    End Function

    <Fact>
    Public Sub MergeBringsBothSidesTogether()
        StartDevice()
        Dim f = Sync(0)
        Assert.Equal({"Desk rent", "Device pay"}, Names(f.Ds))
        Assert.Equal({"Desk rent", "Device pay"}, DeviceTakesOver())
    End Sub

    <Fact>
    Public Sub SecondMergeReplacesTheCopyStillWaitingOnTheDevice()
        StartDevice()
        Dim f = Sync(0)
        Using d As New Dialogs(MoneyTests.Expense("Desk phone", "30", "Bank", "Monthly"))
            f.tsnewexpense.PerformClick()
        End Using
        ' Only errors raised by the second sync count. Its push replaces the Data.ppb the device
        ' has not yet taken from newdata.
        Dialogs.Errors.Clear()
        SyncAgain(f)
        Assert.Empty(Dialogs.Errors)
        Assert.Equal({"Desk phone", "Desk rent", "Device pay"}, DeviceTakesOver())
    End Sub

    <Fact>
    Public Sub DeviceReplacesDesktop()
        StartDevice()
        ' Mode 1 keeps only the device's data, so the desktop's Desk rent is dropped.
        Dim f = Sync(1)
        Assert.Equal({"Device pay"}, Names(f.Ds))
    End Sub

    <Fact>
    Public Sub DesktopReplacesDevice()
        StartDevice()
        Sync(2)
        Assert.Equal({"Desk rent"}, DeviceTakesOver())
    End Sub

    <Fact>
    Public Sub NewerCopyWins()
        StartDevice()
        ' The dates compared are kept to the second: the desktop's change comes a second later.
        Threading.Thread.Sleep(1100)
        Dim f = Sync(3)
        Assert.Equal({"Desk rent"}, DeviceTakesOver())
    End Sub

    <Fact>
    Public Sub NoDeviceProgramOffersToInstallAndMissingCabAnswers()
        Dim settings = Registry.LocalMachine.CreateSubKey("Software\Minedex Design\Power Budget")
        settings.SetValue("EnableSync", True)
        settings.Close()
        Dim f = Program.Start()
        ' With no device program started, the first message offers to install it and is answered
        ' Yes. The second reports that the setup file is missing.
        Using d As New Dialogs(Dialogs.Press("Yes"), Dialogs.Press("OK"))
            Dialogs.Click(f.syncbutton)
            Dialogs.Pump(100)
            Assert.Contains("not installed on this device", d.Shown(0))
            Assert.Contains("Error locating the setup file", d.Shown(1))
        End Using
    End Sub

    ''' <summary>Syncs once and gives the last dialog shown.</summary>
    Private Function FailedSync(ByVal f As Form1) As String
        Using d As New Dialogs(Sub(x)
                                   CType(x, frmsync).OK_Button.PerformClick()
                                   ' If the failed sync leaves the dialog open, it is closed here
                                   ' so the test can go on. The last entry in Shown is then the
                                   ' error message.
                                   If x.Visible Then x.Close()
                               End Sub, Dialogs.Press("OK"))
            Dialogs.Click(f.syncbutton)
            Dialogs.Pump(100)
            Return d.Shown.Last()
        End Using
    End Function

    <Fact>
    Public Sub ASyncThatCannotReadOrCopyASideSaysSoAndStampsNothing()
        StartDevice()
        Directory.CreateDirectory(Path.Combine(Program.Folder, "Data"))
        ' A cut-off XML profile that cannot be read as data.
        File.WriteAllText(loader.profiletoload, "<ds><Bills>")
        Dim settings = Registry.LocalMachine.CreateSubKey("Software\Minedex Design\Power Budget")
        settings.SetValue("EnableSync", True)
        settings.Close()
        Dim f = Program.Start()
        ' A desktop profile that cannot be read is not merged over.
        Assert.EndsWith("Error syncing with the device", FailedSync(f))
        Assert.Equal("<ds><Bills>", File.ReadAllText(loader.profiletoload))
        ' Nothing reaches the device when the desktop side cannot be read.
        Assert.False(Directory.Exists(Path.Combine(deviceFolder, "newdata")))
        ' A copy to the device that fails: a file stands where the newdata folder goes.
        File.WriteAllText(Path.Combine(deviceFolder, "newdata"), "")
        ' Mode 2 forces a copy to the device, which fails because a plain file occupies the
        ' newdata path.
        loader.devicesyncmode = 2
        Assert.EndsWith("Error syncing with the device", FailedSync(f))
        ' A failed sync leaves no last-sync stamp.
        Assert.Null(Registry.LocalMachine.OpenSubKey("Software\Minedex Power Budget").GetValue("lastSync_Data"))
    End Sub

    Private Shared Sub Bill(ByVal data As DataSet, ByVal id As Integer, ByVal name As String, ByVal updated As Date)
        Dim row = data.Tables("Bills").NewRow()
        ' Values follow the Bills column order with the id last. The updated time is what decides
        ' between two rows with the same id.
        row.ItemArray = {name, 10D, "Bank", "Cheque", "Monthly", "Rent", Today, Today, 10D, "", updated, "1:2:False", id}
        data.Tables("Bills").Rows.Add(row)
    End Sub

    <Fact>
    Public Sub MergeKeepsTheNewerRowOneSidedRowsAndDropsDeletedOnes()
        ' Id 0 is on both sides, and the device's newer row wins. Id 1 is desktop-only and id 5
        ' device-only, so both stay. Id 2 is in the device's delexpense table, so it is dropped,
        ' leaving Device only, Gym and Rent new.
        Dim desk As New ds(), dev As New ds()
        Bill(desk, 0, "Rent old", New Date(2025, 1, 1))
        Bill(desk, 1, "Gym", New Date(2025, 1, 1))
        Bill(desk, 2, "Phone", New Date(2025, 1, 1))
        Bill(dev, 0, "Rent new", New Date(2025, 6, 1))
        Bill(dev, 5, "Device only", New Date(2025, 6, 1))
        dev.Tables("delexpense").Rows.Add(2)
        Directory.CreateDirectory(Path.Combine(Program.Folder, "Data"))
        desk.WriteXml(Path.Combine(Program.Folder, "Data", "Data.ppb"))
        dev.WriteXml(Path.Combine(deviceFolder, "Data.ppb"))
        ' The device form is shown directly, without StartDevice, so its profile keeps only the
        ' rows written above.
        device = Power_Budget.My.MyProject.Forms.Form1
        device.Show()
        device.Timer1.Enabled = False
        ' No expense is added, so only the prepared rows take part in the merge.
        Dim f = Sync(0, False)
        Assert.Equal({"Device only", "Gym", "Rent new"}, Names(f.Ds))
    End Sub
End Class
