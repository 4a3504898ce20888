''' <summary>
''' The start screen of an unregistered copy: Form1_Load shows it modally before the data loads. It
''' says that the copy is unregistered and lets the user go on.
''' </summary>
Public Class SplashScreen1
    Inherits System.Windows.Forms.Form

    Friend WithEvents lbmessage As New Label
    Friend WithEvents btncontinue As New Button

    Public Sub New()
        lbmessage.Font = New Font("Arial", 9.75!)
        lbmessage.ForeColor = Color.White
        lbmessage.Location = New Point(12, 15)
        lbmessage.Size = New Size(300, 80)
        lbmessage.Text = "Unregistered Version" & vbCrLf & vbCrLf & "Only 3 items can be added to each section until the program is registered in Settings."
        btncontinue.DialogResult = DialogResult.OK
        btncontinue.BackColor = SystemColors.Control
        btncontinue.Location = New Point(237, 100)
        btncontinue.Size = New Size(75, 23)
        btncontinue.Text = "Continue"
        Me.AcceptButton = btncontinue
        Me.BackColor = Color.SteelBlue
        Me.ClientSize = New Size(324, 135)
        Me.Controls.Add(lbmessage)
        Me.Controls.Add(btncontinue)
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Text = "Unregistered Version"
    End Sub
End Class
