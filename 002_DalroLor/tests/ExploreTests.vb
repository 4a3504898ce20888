Imports DalroLor
Public Class ExploreTests
    <Fact>
    Public Sub Explore()
        Program.Reset()
        Dim f = Program.Start()
        Using d As New Dialogs(Sub(x)
                                   IO.File.AppendAllText("/tmp/dlg.log", "reply" & vbLf)
                                   Dim b = CType(x, billitem)
                                   Dialogs.Type(b.txbillname, "Rent")
                                   Dialogs.Type(b.txbillamount, "500")
                                   Dialogs.Type(b.cbbillaccount, "Bank")
                                   Dialogs.Type(b.cbbillmethod, "Cheque")
                                   Dialogs.Type(b.cbbillcategory, "Rent")
                                   b.cbbillfrequency.Focus()
                                   b.cbbillfrequency.SelectedItem = "Monthly"
                                   b.Button1.Focus()
                                   b.Button1.PerformClick()
                               End Sub)
            f.showexpenses(False, "")
            Dialogs.Pump(300)
            Try
                f.btnnew.PerformClick()
            Catch ex As Exception
                IO.File.WriteAllText("/tmp/explore0.log", ex.ToString())
            End Try
            Dialogs.Pump(300)
            IO.File.WriteAllText("/tmp/explore.log", String.Join(vbLf, d.Shown) & vbLf)
        End Using
        IO.File.AppendAllText("/tmp/explore.log", f.Ds.Bills.Count & vbLf & IO.File.ReadAllText(loader.profiletoload) & vbLf & f.sb1.Text & vbLf)
        f.showoverview()
        IO.File.AppendAllText("/tmp/explore.log", f.lbexpenseamount.Text & " " & f.lbincomeamount.Text & vbLf)
        Program.Quit()
    End Sub
End Class
