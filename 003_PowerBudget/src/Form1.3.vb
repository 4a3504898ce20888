Imports System.data.DataTableReader
Imports System.Data.OleDb
Imports Microsoft.VisualBasic.ControlChars

Partial Public Class Form1
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' A Visual Basic Collection, whose items are indexed from 1, not 0.
    ''' </summary>
    Dim minvalid As New Collection
    Dim vgaint As Integer = 1
    Dim alternatingColor As Color = Color.WhiteSmoke

    Public vga As Boolean = False
    Dim currentfilter As String = ""
    Dim filteron As Boolean = False
    Dim showingtype As showtype = showtype.monthly
    ''' <summary>
    ''' Public, so other classes can set this. It starts as "All Accounts".
    ''' </summary>
    Public overviewaccount As String = "All Accounts"
    Dim incomesortcolumn As String = ""
    ''' <summary>
    ''' Starts as "Bought", while the income and expense sort columns start empty.
    ''' </summary>
    Dim shoppingsortcolumn As String = "Bought"
    Dim expensesortcolumn As String = ""
    Dim fill As Boolean = True
    ''' <summary>
    ''' Starts at zero and is held as a Long rather than an Integer.
    ''' </summary>
    Dim shopcheckedcount As Long = 0
#Region " Windows Form Designer generated code "

    Public Sub New()
        ' The base constructor call has to be the first statement in the constructor.
        MyBase.New()

        'The Windows Form Designer requires this call.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Passes the flag through, so managed resources are released only when disposing is True.
        MyBase.Dispose(disposing)
    End Sub

#End Region
End Class
