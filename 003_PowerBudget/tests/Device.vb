Imports System.IO
Imports Power_Budget

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the device program as its Sub Main does (Form1, the My.Forms default instance), shown
''' here rather than run in a loop of its own, from a fresh registry and a profile with items.
''' </summary>
Public Class Device
    Public Shared ReadOnly Folder As String = Path.GetDirectoryName(GetType(Form1).Assembly.Location)

    ''' <summary>A profile with an expense, an income and a shopping item, as a sync brings them.</summary>
    Public Shared Sub Reset(Optional ByVal seed As Boolean = True)
        Dialogs.FreshRegistry()
        For Each f In Directory.GetFiles(Folder, "*.ppb")
            File.Delete(f)
        Next
        If Directory.Exists(Path.Combine(Folder, "newdata")) Then Directory.Delete(Path.Combine(Folder, "newdata"), True)
        mainload.startprofile = GetAppPath() & "Data.ppb"
        mainload.profiletoload = mainload.startprofile
        mainload.defaultdelete = True
        mainload.advancedview = False
        mainload.defaultworkdaysonly = True
        If Not seed Then Exit Sub
        Dim data As New ds()
        data.Bills.Rows.Add("Rent", 500D, "Bank", "Cheque", "Monthly", "Rent", Today, Today, 500D, "", Now, "1:2:False")
        data.Income.Rows.Add("Pay", 2000D, "Bank", "Transfer", "Monthly", "Salary/Wages", Today, Today, 2000D, "", Now, "1:2:False")
        data.Shopping.Rows.Add(False, "Milk", 2, "Market", "Groceries", 1.5D, "N/A", 3D, "", Now)
        data.WriteXml(Path.Combine(Folder, "Data.ppb"))
    End Sub

    Public Shared Function Start() As Form1
        Dim f As Form1 = Power_Budget.My.MyProject.Forms.Form1
        f.Show()
        Dialogs.Pump()
        Return f
    End Function

    Public Shared Sub Quit()
        Dialogs.Pump(50)
        Power_Budget.My.MyProject.Forms.Form1.Close()
        Dialogs.Pump(50)
    End Sub

    Public Shared Sub Menu(ByVal f As Form, ByVal text As String)
        Dialogs.FindMenu(f.Menu.MenuItems, text).PerformClick()
        Dialogs.Pump(50)
    End Sub

    Public Shared Sub Pick(ByVal list As ListView, ByVal index As Integer)
        list.Items(index).Focused = True
        list.Items(index).Selected = True
        Dialogs.Pump(50)
    End Sub
End Class
