Imports Microsoft.Win32
''' <summary>
''' Shows the games won and lost that Form1.addwon and addlost count under HKLM\Software\IxvoTix
''' (gw, gl). A missing or unreadable count shows as 0. Settings resets them.
''' </summary>
Public Class frmscore
    Inherits System.Windows.Forms.Form

    Friend lbwon As New Label
    Friend lblost As New Label

    Public Sub New()
        lbwon.ForeColor = Color.White
        lbwon.Location = New Point(14, 14)
        lbwon.Size = New Size(210, 20)
        lblost.ForeColor = Color.White
        lblost.Location = New Point(14, 40)
        lblost.Size = New Size(210, 20)
        Me.Menu = New MainMenu()
        Me.ClientSize = New Size(240, 80)
        Me.Controls.Add(lbwon)
        Me.Controls.Add(lblost)
        Me.Text = "Scores"
    End Sub

    Private Sub frmscore_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackColor = main.loadedwm5color
        Dim won As Long = 0
        Dim lost As Long = 0
        Try
            Dim rg As RegistryKey = Registry.LocalMachine.CreateSubKey("Software\IxvoTix")
            won = CLng(rg.GetValue("gw", 0))
            lost = CLng(rg.GetValue("gl", 0))
            rg.Close()
        Catch ex As Exception
        End Try
        lbwon.Text = "Games Won: " & won
        lblost.Text = "Games Lost: " & lost
    End Sub
End Class
