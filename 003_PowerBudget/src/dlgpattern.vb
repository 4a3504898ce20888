' Edits a repeat pattern: loading tints the form by the kind of item being edited and, if a
' pattern string exists, fills the count, unit and workdays box from its colon-separated parts.
' The radio buttons keep reocurrence and the unit label in step. On closing, unless repeatcanceled
' is set, the values are copied into a new repeatpattern in rp and the result becomes OK.
Imports System.ComponentModel

Public Class dlgpattern

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#Region " Form Variables or properties "

    Enum occurtype As Integer
        days = 0
        weeks = 1
        months = 2
        years = 3
    End Enum
    ''' <summary>
    ''' Starts as days; closing casts its integer value to repeatpattern.repeattype, so values 0 to
    ''' 3 must match that type's order.
    ''' </summary>
    Dim reocurrence As occurtype = occurtype.days
    Dim isweekdays As Boolean

    ''' <summary>
    ''' For example "3:1:True" gives {"3", "1", "True"}; text with no colon gives a one-element
    ''' array.
    ''' </summary>
    Function getpatternstring(ByVal strtosplit As String) As String()
        Dim delienator() As Char = {":"c}
        Return strtosplit.Split(delienator)

    End Function

    Private Sub dlgpattern_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles MyBase.Closing

        If repeatcanceled = True Then Exit Sub
        rp = New repeatpattern

        rp.repeatingtype = CType(Me.reocurrence, repeatpattern.repeattype)
        rp.repeatnumber = Me.NumericUpDown1.Value
        rp.repeatworkdaysonly = Me.chworkdaysonly.CheckState
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub


    Private Sub dlgpattern_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        Select Case edititmtype
            Case itemtype.expenseitm : Me.BackColor = Color.Salmon : Me.Panel2.BackColor = Color.Salmon
            Case itemtype.incomeitm : Me.BackColor = Color.LimeGreen : Me.Panel2.BackColor = Color.LimeGreen
            Case itemtype.shoppingitm : Me.BackColor = Color.SkyBlue : Me.Panel2.BackColor = Color.SkyBlue
        End Select
        ' With no stored pattern the form keeps its defaults: days and an unchecked workdays box.
        If repeatstring = "" Then Exit Sub
        Dim p() As String = getpatternstring(repeatstring)
        Me.NumericUpDown1.Value = p(0)

        ' The second part is compared with the enum's numbers, so "1" checks RadioButton2, whose
        ' handler then sets reocurrence to weeks.
        Select Case p(1)
            Case occurtype.days : Me.RadioButton1.Checked = True
            Case occurtype.weeks : Me.RadioButton2.Checked = True
            Case occurtype.months : Me.RadioButton3.Checked = True
            Case occurtype.years : Me.RadioButton4.Checked = True
        End Select
        ' The comparison ignores case; any other text clears the box.
        If UCase(p(2)) = "TRUE" Then
            Me.chworkdaysonly.Checked = True
        Else
            Me.chworkdaysonly.Checked = False
        End If
    End Sub

#End Region

    Private Sub RadioButton2_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RadioButton2.CheckedChanged
        If RadioButton2.Checked = True Then
            reocurrence = occurtype.weeks
            Label1.Text = "Weeks"
        End If
    End Sub

    Private Sub RadioButton1_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RadioButton1.CheckedChanged
        If RadioButton1.Checked = True Then

            reocurrence = occurtype.days
            Label1.Text = "Days"
        End If
    End Sub

    Private Sub RadioButton3_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RadioButton3.CheckedChanged
        If RadioButton3.Checked = True Then
            reocurrence = occurtype.months

            Label1.Text = "Months"
        End If
    End Sub

    Private Sub RadioButton4_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RadioButton4.CheckedChanged
        If RadioButton4.Checked = True Then
            reocurrence = occurtype.years

            Label1.Text = "Years"
        End If
    End Sub

    Sub toggleday(ByVal btn As Button)
        ' The back colour itself holds the on or off state, so each call flips it.
        If btn.BackColor = SystemColors.Highlight Then
            btn.BackColor = SystemColors.Control
            btn.ForeColor = Color.Black
        Else
            btn.BackColor = SystemColors.Highlight
            btn.ForeColor = Color.White
        End If
    End Sub

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Set before closing so the closing handler skips building rp.
        repeatcanceled = True
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
