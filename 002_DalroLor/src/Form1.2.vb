' Declares the per-instance state of Form1 with its starting values, builds the form's controls in
' the constructor, and releases the designer's component container when the form is disposed.
Imports System.Data.SqlClient

Partial Public Class Form1
    Inherits Form

    Dim startbalance As Decimal = 0
    Dim firstdayofweek As Integer = 1
    Dim changemade As Boolean = False
    Dim monthlyincome As Decimal = 0
    Dim monthlybills As Decimal = 0
    Dim shoppingtotalitems As Integer = 0
    Dim shoppingtotalcost As Decimal = 0
    Dim accountloaded As Boolean = False
    Dim showingtype As showtype = showtype.monthly
    ''' <summary>
    ''' Today is read once, as each Form1 instance is created, so these hold that creation date
    ''' rather than a live value.
    ''' </summary>
    Dim calmonth As DateTime = Today
    Dim fltercontrols As ArrayList = New ArrayList
    Dim consortcolumn As Integer = 0
    Dim shoploaded As Boolean = False
    Dim newdata As Boolean = False
    Dim weekstartday As String = "Monday"
    Dim currentfilter As String = ""
    Public overviewaccount As String = "All Accounts"
    Dim calpnls As Collection = New Collection
    Dim currentcalday As Date = Today
    Dim movinglabel As Boolean = False
    Dim filteron As Boolean = False
    Dim editmode As Boolean = False
    Dim loading As Boolean = True

    'Required by the Windows Form Designer

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components may be Nothing, and disposing is False when called from a finalizer, where
        ' managed objects must not be touched.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base dispose runs in every case, even when components was never created.
        MyBase.Dispose(disposing)
    End Sub
End Class
