' Declares the budget window's state: menus, context menus, panels, labels, list views and grid
' table styles for the income, bills and shopping views, binding sources over the typed dataset
' Ds, a separate calendar dataset, and running income and expense totals by day, week, month and
' year. Every control and component is declared WithEvents, so any method of this class can handle
' its events with a Handles clause instead of wiring them with AddHandler. The Imports makes the
' OleDb types usable unqualified in this file.
Imports System.Data.OleDb

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "
    Friend WithEvents mnleftbutton As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem

    Friend WithEvents mnbills As System.Windows.Forms.MenuItem
    Friend WithEvents mnincome As System.Windows.Forms.MenuItem
    Friend WithEvents mnshopping As System.Windows.Forms.MenuItem
    Friend WithEvents pnoverview As System.Windows.Forms.Panel
    Friend WithEvents lbamountleft As System.Windows.Forms.Label
    Friend WithEvents lbtotalexpenses As System.Windows.Forms.Label
    Friend WithEvents lbtotalincome As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lbov As System.Windows.Forms.Label
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' Private, unlike the Friend designer fields, so no other class can reach this container.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Friend WithEvents IncomeBindingSource As System.Windows.Forms.BindingSource
    ''' <summary>
    ''' Public, unlike the other components, so other forms can reach this typed dataset through a
    ''' Form1 reference, and WithEvents also lets this class handle its events.
    ''' </summary>
    Public WithEvents Ds As Power_Budget.ds
    Friend WithEvents BillsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ShoppingBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents mncalendar As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem17 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem13 As System.Windows.Forms.MenuItem
    Friend WithEvents mnnewshop As System.Windows.Forms.MenuItem
    Friend WithEvents mnnewincome As System.Windows.Forms.MenuItem
    Friend WithEvents mnnewexpense As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' Each ContextMenu holds its own MenuItems, so the bill menu (cmnedit, cxmndelete) and the
    ''' shopping menu (mneditshop, mndeleteshop) can differ for each view.
    ''' </summary>
    Friend WithEvents cmeditbill As System.Windows.Forms.ContextMenu
    Friend WithEvents cmnedit As System.Windows.Forms.MenuItem
    Friend WithEvents cxmndelete As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem18 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem19 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' Being WithEvents, its Tick event can be handled here by a Handles clause, and ticks raise
    ''' only while the timer is enabled.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents pndatagrid As System.Windows.Forms.Panel
    ''' <summary>
    ''' A DataGridTableStyle takes effect only after it is added to a DataGrid's TableStyles
    ''' collection and its MappingName matches the name of the table being shown.
    ''' </summary>
    Friend WithEvents shoppingstyle As System.Windows.Forms.DataGridTableStyle
    Friend WithEvents billsStyle As System.Windows.Forms.DataGridTableStyle
    Friend WithEvents IncomeTableStyle As System.Windows.Forms.DataGridTableStyle
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents sb1 As System.Windows.Forms.StatusBar
    Friend WithEvents pbexpenses As System.Windows.Forms.PictureBox
    Friend WithEvents pbincome As System.Windows.Forms.PictureBox
    Friend WithEvents lbexp As System.Windows.Forms.Label
    Friend WithEvents lbinc As System.Windows.Forms.Label
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents mnfilter As System.Windows.Forms.MenuItem
    Friend WithEvents mnfiltercategory As System.Windows.Forms.MenuItem
    Friend WithEvents mnfilteraccount As System.Windows.Forms.MenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cbofilterstring As System.Windows.Forms.ComboBox
    Friend WithEvents mnfilteritemsfor As System.Windows.Forms.MenuItem
    Friend WithEvents mnfilterstore As System.Windows.Forms.MenuItem
    Friend WithEvents pbheaderr As System.Windows.Forms.PictureBox
    Friend WithEvents pbfilterclose As System.Windows.Forms.PictureBox
    Friend WithEvents MenuItem25 As System.Windows.Forms.MenuItem
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnfilteroff As System.Windows.Forms.MenuItem
    Friend WithEvents pncenter As System.Windows.Forms.Panel
    ''' <summary>
    ''' Both list views are declared here. The ColumnHeader fields after each one give that view's
    ''' columns, and their order sets the subitem index of each column.
    ''' </summary>
    Friend WithEvents lvdisplay As System.Windows.Forms.ListView
    Friend WithEvents cmitm As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmquantity As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmtotalcost As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmbought As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmcategory As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmstore As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmitemfor As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmcost As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmnotes As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvincbils As System.Windows.Forms.ListView
    Friend WithEvents itmname As System.Windows.Forms.ColumnHeader
    Friend WithEvents itmamount As System.Windows.Forms.ColumnHeader
    Friend WithEvents itmaccount As System.Windows.Forms.ColumnHeader
    Friend WithEvents itmcategory As System.Windows.Forms.ColumnHeader
    Friend WithEvents itmstartdate As System.Windows.Forms.ColumnHeader
    Friend WithEvents itmamt As System.Windows.Forms.ColumnHeader
    Friend WithEvents itmmethod As System.Windows.Forms.ColumnHeader
    Friend WithEvents itmpattern As System.Windows.Forms.ColumnHeader
    Friend WithEvents itmicon As System.Windows.Forms.ColumnHeader
    Friend WithEvents itmnotes As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmeditshop As System.Windows.Forms.ContextMenu
    Friend WithEvents mneditshop As System.Windows.Forms.MenuItem
    Friend WithEvents mndeleteshop As System.Windows.Forms.MenuItem
    Friend WithEvents pnbot As System.Windows.Forms.Panel
    Friend WithEvents mntogglebought As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents mnreg As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
    Friend WithEvents mnshopdelcheck As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem12 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem11 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem14 As System.Windows.Forms.MenuItem
    Friend WithEvents mnshopcheckall As System.Windows.Forms.MenuItem
    Friend WithEvents mnshopuncheckall As System.Windows.Forms.MenuItem
    Friend WithEvents calBindingSource As System.Windows.Forms.BindingSource
    ''' <summary>
    ''' An untyped DataSet built from the tblcalendar table and the DataColumn fields below, unlike
    ''' Ds, which has a generated schema.
    ''' </summary>
    Friend WithEvents dscal As System.Data.DataSet
    Friend WithEvents dcdate As System.Data.DataColumn
    Friend WithEvents DataColumn2 As System.Data.DataColumn
    Friend WithEvents DataColumn3 As System.Data.DataColumn
    Friend WithEvents DataColumn4 As System.Data.DataColumn
    Friend WithEvents DataColumn5 As System.Data.DataColumn
    Friend WithEvents DataColumn7 As System.Data.DataColumn
    Friend WithEvents tblcalendar As System.Data.DataTable
    Friend WithEvents DataColumn1 As System.Data.DataColumn
    Friend WithEvents Itemname As System.Data.DataColumn
    Friend WithEvents DataColumn8 As System.Data.DataColumn
    Friend WithEvents DataColumn6 As System.Data.DataColumn
    Friend WithEvents DataColumn9 As System.Data.DataColumn
    Friend WithEvents DataColumn10 As System.Data.DataColumn
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu

    ''' <summary>
    ''' Decimal keeps currency sums exact: adding 0.10 and 0.20 gives exactly 0.30, where Double
    ''' would give 0.30000000000000004. Like every numeric field here, each total starts at 0 until
    ''' it is assigned.
    ''' </summary>
    Dim nowmonthexpenses As Decimal
    Dim nowmonthincome As Decimal
    Dim nowweekexpenses As Decimal
    Dim nowweekincome As Decimal
    Dim nowdayexpenses As Decimal
    Dim nowdayincome As Decimal
    Dim nowyearexpenses As Decimal
    Dim nowyearincome As Decimal
    ''' <summary>
    ''' Until assigned this holds DateTime.MinValue, so any comparison made before the first
    ''' assignment sees the earliest possible date.
    ''' </summary>
    Dim datemodified As DateTime

    ''' <summary>
    ''' Dim at class level declares a Private field, so this id and the others below cannot be seen
    ''' outside Form1, and each starts at 0.
    ''' </summary>
    Dim currentid As Integer
    ''' <summary>
    ''' Public, so other forms can read or set which view this one reports.
    ''' </summary>
    Public currentshowing As showing
    Dim graphbottom As Integer

    ''' <summary>
    ''' Kept apart from currentid, so each of the three lists can hold its own id without
    ''' overwriting another's.
    ''' </summary>
    Dim incomeid As Integer
    Dim shoppingid As Integer
    Dim expenseid As Integer

    'Filtering

    Const WM_LBUTTONDOWN As Integer = &H201

    ''' <summary>
    ''' Holds a Form, not a Panel, and stays Nothing until assigned, so any member access through it
    ''' before then raises a NullReferenceException.
    ''' </summary>
    Dim activepanel As Form

    'Shopping checks

#End Region

End Class
