Imports System.IO
Imports Microsoft.Win32
' Stand-in for OpenNETCF.Desktop.Communication (RAPI: a Pocket PC reached through ActiveSync),
' which no package registry serves. The device is not rebuilt: this one is always present, and its
' file system and registry are this machine's, so a device path is the same path here and the
' device's HKEY_LOCAL_MACHINE is this machine's, where the device program writes when it runs here.

Public Class RAPI
    Public ReadOnly Property DevicePresent As Boolean
        Get
            Return True
        End Get
    End Property

    Private mconnected As Boolean

    Public ReadOnly Property Connected As Boolean
        Get
            Return mconnected
        End Get
    End Property

    ''' <summary>Records what ActiveSync records on connecting: the kind of device.</summary>
    Public Sub Connect()
        mconnected = True
        Dim k As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\Microsoft\Windows CE Services")
        k.SetValue("DeviceType", "PocketPC")
        k.Close()
    End Sub

    Public Sub Disconnect()
        mconnected = False
    End Sub

    Public Function DeviceFileExists(ByVal remoteFileName As String) As Boolean
        Return File.Exists(remoteFileName) OrElse Directory.Exists(remoteFileName)
    End Function

    Public Sub CopyFileToDevice(ByVal localFileName As String, ByVal remoteFileName As String, Optional ByVal overwrite As Boolean = False)
        File.Copy(localFileName, remoteFileName, overwrite)
    End Sub

    Public Sub CopyFileFromDevice(ByVal localFileName As String, ByVal remoteFileName As String, Optional ByVal overwrite As Boolean = False)
        File.Copy(remoteFileName, localFileName, overwrite)
    End Sub

    Public Sub CreateDeviceDirectory(ByVal path As String)
        Directory.CreateDirectory(path)
    End Sub

    ''' <summary>The stand-in device runs no program.</summary>
    Public Sub CreateProcess(ByVal applicationName As String, ByVal commandLine As String)
    End Sub
End Class

Public Class CERegistry
    Public Shared ReadOnly LocalMachine As New CERegistryKey(Registry.LocalMachine)
End Class

Public Class CERegistryKey
    Private ReadOnly key As RegistryKey

    Friend Sub New(ByVal key As RegistryKey)
        Me.key = key
    End Sub

    ''' <summary>Nothing when the key does not exist.</summary>
    Public Function OpenSubKey(ByVal name As String, ByVal writable As Boolean) As CERegistryKey
        Dim k As RegistryKey = key.OpenSubKey(name, writable)
        If k Is Nothing Then Return Nothing
        Return New CERegistryKey(k)
    End Function

    Public Function GetValue(ByVal name As String, ByVal defaultValue As Object) As Object
        Return key.GetValue(name, defaultValue)
    End Function

    Public Sub SetValue(ByVal name As String, ByVal value As Object)
        key.SetValue(name, value)
    End Sub

    Public Sub Close()
        key.Close()
    End Sub
End Class
