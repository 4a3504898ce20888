Imports System.IO
Imports DalroLor

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the program as StartUpTest.Main does (its two probes, then Form1 as the My.Forms default
''' instance), shown here rather than run in a loop of its own, and answers the unregistered start
''' screen. Each test starts from a fresh registry and no profile. The program keeps its files beside
''' the running executable, which under dotnet test is the test host's: the schema SHM.lpb is copied
''' there.
''' </summary>
Public Class Program
    Public Shared ReadOnly Folder As String = Application.StartupPath

    Public Shared Sub Reset()
        Dialogs.FreshRegistry()
        File.Copy(Path.Combine(Path.GetDirectoryName(GetType(Form1).Assembly.Location), "SHM.lpb"), Path.Combine(Folder, "SHM.lpb"), True)
        If Directory.Exists(Path.Combine(Folder, "Data")) Then Directory.Delete(Path.Combine(Folder, "Data"), True)
        loader.startprofile = Folder & "\Data\Data.ppb"
        loader.profiletoload = loader.startprofile
        loader.defaultexpensedelete = True
        loader.defaultincomedelete = True
        loader.defaultshopdelete = True
        loader.defaultbillworkdaysonly = True
        loader.defaultincomeworkdaysonly = True
        loader.showtt = True
        loader.showprofile = False
        loader.devicesyncmode = 0
    End Sub

    Public Shared Function Start() As Form1
        StartUpTest.checknetframework()
        StartUpTest.checkactivesync()
        Dim f As Form1 = DalroLor.My.MyProject.Forms.Form1
        Using d As New Dialogs(Dialogs.Press("Continue"))
            f.Show()
            Dialogs.Pump()
            Assert.StartsWith("Unregistered Version", Assert.Single(d.Shown))
        End Using
        Return f
    End Function

    ''' <summary>Closes the program the way its window's close box does.</summary>
    Public Shared Sub Quit()
        DalroLor.My.MyProject.Forms.Form1.Close()
        Dialogs.Pump(50)
    End Sub
End Class
