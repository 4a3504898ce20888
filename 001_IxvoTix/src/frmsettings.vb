' Keeps the game's settings in the registry key Software\IxvoTix under HKEY_LOCAL_MACHINE: a
' show-lose check box, a colour scheme and the gw/gl counters. Load reads the check box from the
' registry, and the colour from the shared main.loadedwm5color. Every colour button copies its own
' BackColor into main.loadedwm5color, sets main.colorchanged and tints this form. Closing then
' writes the check box and the form's current colour back and pushes the check state to
' main.shoeanswer.
Imports Microsoft.Win32
Public Class frmsettings
    ''' <summary>
    ''' Runs on every close, so the last colour clicked is what gets saved as the scheme.
    ''' </summary>
    Private Sub frmsettings_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        'save setting to registry
        Try
            Dim rg As RegistryKey = Registry.LocalMachine.CreateSubKey("Software\IxvoTix")
            ' GetHashCode on the enum yields its underlying integer: Unchecked is 0, Checked is 1
            ' and Indeterminate is 2.
            rg.SetValue("showlose", Me.Chshow.CheckState.GetHashCode)
            ' ToArgb packs alpha, red, green and blue into one Int32; opaque black, for example,
            ' is stored as -16777216.
            rg.SetValue("scheme", Me.BackColor.ToArgb)
            rg.Close()
            ' This only runs after both writes succeed, so a registry error leaves main.shoeanswer
            ' at its old value.
            main.shoeanswer = Me.Chshow.CheckState
        Catch ex As Exception

            MsgBox("Error Saving settings")
        End Try

    End Sub

    ''' <summary>
    ''' Any exception here is swallowed, leaving the designer's defaults for whatever step was not
    ''' reached.
    ''' </summary>
    Private Sub frmsettings_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'check settings
        Try
            Dim rg As RegistryKey = Registry.LocalMachine.CreateSubKey("Software\IxvoTix")
            ' The default of 1 means Checked when showlose was never saved; the integer read back
            ' is converted straight to a CheckState.
            Me.Chshow.CheckState = CInt(rg.GetValue("showlose", 1))
            rg.Close()
            ' The colour comes from main rather than the stored scheme value, so an unsaved pick
            ' made earlier is shown.
            Me.BackColor = main.loadedwm5color
            ' Giving btnregcolor the system Highlight colour makes its click handler apply that
            ' colour, the same way the other buttons apply theirs.
            btnregcolor.BackColor = System.Drawing.SystemColors.Highlight

            Me.Chshow.Focus()


        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Each colour handler reads the colour from the clicked button itself, so changing a button's
    ''' BackColor in the designer changes what it applies.
    ''' </summary>
    Private Sub clorangered_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clorangered.Click
        Dim b As Button = DirectCast(sender, Button)
        main.loadedwm5color = b.BackColor
        main.colorchanged = True
        Me.BackColor = b.BackColor
    End Sub
    Private Sub cldodgeblue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cldodgeblue.Click
        Dim b As Button = DirectCast(sender, Button)
        main.loadedwm5color = b.BackColor
        main.colorchanged = True
        Me.BackColor = b.BackColor
    End Sub
    Private Sub cldarkgreen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cldarkgreen.Click
        Dim b As Button = DirectCast(sender, Button)
        main.loadedwm5color = b.BackColor
        main.colorchanged = True
        Me.BackColor = b.BackColor
    End Sub
    Private Sub clgold_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clgold.Click
        Dim b As Button = DirectCast(sender, Button)
        main.loadedwm5color = b.BackColor
        main.colorchanged = True
        Me.BackColor = b.BackColor
    End Sub
    Private Sub cllightsg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cllightsg.Click
        Dim b As Button = DirectCast(sender, Button)
        main.loadedwm5color = b.BackColor
        main.colorchanged = True
        Me.BackColor = b.BackColor
    End Sub
    Private Sub cllime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cllime.Click
        Dim b As Button = DirectCast(sender, Button)
        main.loadedwm5color = b.BackColor
        main.colorchanged = True
        Me.BackColor = b.BackColor
    End Sub
    Private Sub clmedorchid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clmedorchid.Click
        Dim b As Button = DirectCast(sender, Button)
        main.loadedwm5color = b.BackColor
        main.colorchanged = True
        Me.BackColor = b.BackColor
    End Sub
    Private Sub clviolet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clviolet.Click
        Dim b As Button = DirectCast(sender, Button)
        main.loadedwm5color = b.BackColor
        main.colorchanged = True
        Me.BackColor = b.BackColor
    End Sub
    Private Sub clsilver_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clsilver.Click
        Dim b As Button = DirectCast(sender, Button)
        main.loadedwm5color = b.BackColor
        main.colorchanged = True
        Me.BackColor = b.BackColor
    End Sub
    Private Sub clblack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clblack.Click
        Dim b As Button = DirectCast(sender, Button)
        main.loadedwm5color = b.BackColor
        main.colorchanged = True
        Me.BackColor = b.BackColor
    End Sub
    Private Sub btnregcolor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnregcolor.Click
        Dim b As Button = DirectCast(sender, Button)
        main.loadedwm5color = b.BackColor
        main.colorchanged = True
        Me.BackColor = b.BackColor
    End Sub

    ''' <summary>
    ''' Button1 follows the same pattern, applying whatever BackColor it was given.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim b As Button = DirectCast(sender, Button)
        main.loadedwm5color = b.BackColor
        main.colorchanged = True
        Me.BackColor = b.BackColor
    End Sub
    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            ' Button1 is the default button, so pressing Enter answers Yes and resets the scores.
            Dim dresult As System.Windows.Forms.DialogResult = System.Windows.Forms.MessageBox.Show("Are you sure you want to reset the Scores?", "Reset Scores!", System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Question, System.Windows.Forms.MessageBoxDefaultButton.Button1)
            If dresult = Windows.Forms.DialogResult.Yes Then
                Dim rg As RegistryKey = Registry.LocalMachine.CreateSubKey("Software\IxvoTix")
                ' Only the gw and gl counters are set to 0; showlose and scheme are left as they
                ' are.
                rg.SetValue("gw", 0)
                rg.SetValue("gl", 0)
                rg.Close()
            End If

        Catch ex As System.Exception
            MsgBox("Error")
        End Try

    End Sub


    Private Sub Label3_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label3.ParentChanged

    End Sub
End Class
