' A dialog for choosing how often something repeats: every N days, weeks, months or years,
' optionally on workdays only. On load it refills the controls from the colon-separated text in
' repeatstring, if there is any. The radio buttons keep reocurrence and the unit label in step. OK
' builds a new repeatpattern into rp, while Cancel only sets repeatcanceled. The day buttons
' toggle a highlighted look and store no other state.
Imports DalroLor.repeatpattern

Public Class dlgpattern
    Enum occurtype
        days
        weeks
        months
        years
    End Enum
    ''' <summary>
    ''' Defaults to days, so pressing OK without touching a radio button records a daily pattern.
    ''' </summary>
    Dim reocurrence As occurtype = occurtype.days
    Dim isweekdays As Boolean

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' A new pattern is built on every OK, and the enum value stored here (days=0 to years=3)
        ' matches the index read back in the Load handler.
        rp = New repeatpattern
        rp.repeatingtype = reocurrence
        rp.repeatnumber = NumericUpDown1.Value
        rp.repeatworkdaysonly = chworkdaysonly.CheckState

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' rp is left as it was, so the caller must check this flag to tell a cancel from a
        ' confirmed pattern.
        repeatcanceled = True
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    ''' <summary>
    ''' The text is split on colons with no checks, so "2:1:True" gives {"2","1","True"}; a string
    ''' with fewer than three fields makes the Load handler fail on a missing index.
    ''' </summary>
    Public Function getpatternstring(ByVal strtosplit As String) As String()

        Dim split() As String = strtosplit.Split(":")
        Return split

    End Function
    Private Sub dlgpattern_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        'check to see if repeat pattern is already in use
        If Not repeatstring = "" Then
            ' The fields are count, unit index and workdays flag; "2:1:True" sets the spinner to
            ' 2, checks RadioButton2 (whose handler sets weeks) and ticks the checkbox. An index
            ' outside 0 to 3 leaves the days default.
            Dim pattern() As Object = getpatternstring(repeatstring)
            NumericUpDown1.Value = pattern(0)
            Select Case pattern(1)
                Case 0
                    RadioButton1.Checked = True
                Case 1
                    RadioButton2.Checked = True
                Case 2
                    RadioButton3.Checked = True
                Case 3
                    RadioButton4.Checked = True

            End Select
            ' UCase makes "True" and "true" both match, and any other text unticks the box.
            If UCase(pattern(2)) = "TRUE" Then
                chworkdaysonly.Checked = True
            Else
                chworkdaysonly.Checked = False
            End If

        End If
        ' The day panel is hidden even when a pattern was loaded.
        pndays.Visible = False

    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        If RadioButton2.Checked = True Then
            reocurrence = occurtype.weeks
            Label1.Text = "Weeks"
        End If
    End Sub

    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        If RadioButton1.Checked = True Then
            reocurrence = occurtype.days
            Label1.Text = "Days"
        End If
    End Sub

    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
        If RadioButton3.Checked Then
            reocurrence = occurtype.months
            Label1.Text = "Months"
        End If
    End Sub

    Private Sub RadioButton4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton4.CheckedChanged
        If RadioButton4.Checked Then
            reocurrence = occurtype.years
            Label1.Text = "Years"
        End If
    End Sub
    Public Sub toggleday(ByVal btn As Button)
        ' The highlight colour itself is the selected state, so each click flips between selected
        ' and plain.
        If btn.BackColor = SystemColors.Highlight Then
            btn.BackColor = SystemColors.Control
            btn.ForeColor = Color.Black
        Else
            btn.BackColor = SystemColors.Highlight
            btn.ForeColor = Color.White
        End If
    End Sub
    Private Sub mon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mon.Click
        toggleday(sender)
    End Sub

    Private Sub tues_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tues.Click
        toggleday(sender)
    End Sub

    Private Sub wed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles wed.Click
        toggleday(sender)
    End Sub

    Private Sub sat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sat.Click
        toggleday(sender)

    End Sub

    Private Sub fri_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fri.Click
        toggleday(sender)
    End Sub

    Private Sub thur_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles thur.Click
        toggleday(sender)
    End Sub

    Private Sub sun_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sun.Click
        toggleday(sender)
    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

    End Sub

End Class
