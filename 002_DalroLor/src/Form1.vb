' The designer half of Form1, holding field declarations only: grid columns whose names point to
' bills, income and shop entries, a DataSet with a table and its DataColumns, a BindingSource and
' an upcoming-items grid. Beside them sit private fields for an image list, untyped lists of
' labels and panels, a Point offset, a few Panel and Label references, and eight Decimal day,
' week, month and year income and expense totals. Nothing here gives these fields values, so each
' holds its type's default until other code sets it.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Being WithEvents, each of these fields lets a method with a Handles clause receive its
    ''' events, and assigning a new object to the field moves those handlers onto the new object.
    ''' </summary>
    Friend WithEvents shoplastupdated As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents shopitmid As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' The DataSet, DataTable and DataColumn fields are separate references; a table belongs to the
    ''' DataSet only once added to its Tables collection, and a column to a table only once added to
    ''' its Columns.
    ''' </summary>
    Friend WithEvents dscal As System.Data.DataSet
    Friend WithEvents tblcalendar As System.Data.DataTable
    Friend WithEvents dcdate As System.Data.DataColumn
    Friend WithEvents DataColumn2 As System.Data.DataColumn
    Friend WithEvents DataColumn3 As System.Data.DataColumn
    Friend WithEvents dgupcoming As System.Windows.Forms.DataGridView
    Friend WithEvents calBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DataColumn4 As System.Data.DataColumn
    Friend WithEvents DataColumn5 As System.Data.DataColumn
    Friend WithEvents DataColumn7 As System.Data.DataColumn
    Friend WithEvents DateDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemnameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IsincomeDataGridViewCheckBoxColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItmidDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents imgincome As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents colincomename As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colincamount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colincomeaccount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colincomemethod As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colincomepatterb As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colincomemonthly As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colincomecategory As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colincomestartdate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colincomeenddate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colincomenotes As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colincomelastupdate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colincomeadvancedpattern As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colincomeid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents billsicon As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents billsname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents billsamount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents billsaccount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents billsmethod As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents billspattern As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents billsmonthly As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents billscategory As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents billsstart As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents billsend As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents billsnotes As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents billslastupdated As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents billsadvancedpattern As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents billsid As System.Windows.Forms.DataGridViewTextBoxColumn

    Private tempilist As ImageList

    ''' <summary>
    ''' ArrayList stores items as Object with no type check when they are added, so code reading a
    ''' label or panel back from these lists must cast it and may fail at run time if something else
    ''' was added.
    ''' </summary>
    Private calendarlabels As ArrayList
    Private calendarpanals As ArrayList
    ''' <summary>
    ''' Point is a structure, so this starts as (0, 0) rather than Nothing.
    ''' </summary>
    Private screenOffset As Point
    Private currentshowing As showing

    ''' <summary>
    ''' These Panel and Label references start as Nothing, so any code reading them before they are
    ''' set has to check for that first.
    ''' </summary>
    Private todaypanel As Panel
    Private selectedlabel As Label
    Private labelmoving As Label
    ''' <summary>
    ''' Decimal totals start at 0 and add in exact base-10 steps, so summing amounts such as 0.10 +
    ''' 0.20 gives exactly 0.30 where Double would give 0.30000000000000004.
    ''' </summary>
    Private nowmonthexpenses As Decimal
    Private nowmonthincome As Decimal
    Private nowweekexpenses As Decimal
    Private nowweekincome As Decimal
    Private nowdayexpenses As Decimal
    Private nowdayincome As Decimal
    Private nowyearexpenses As Decimal
    Private nowyearincome As Decimal

End Class
