' Stand-in for Microsoft.Reporting.WinForms (the ReportViewer control and its LocalReport), which
' no package registry serves. A report renderer is not rebuilt: this control takes the report's
' name and data sources and, on RefreshReport, shows the rows each data source holds.

''' <summary>Shows the report's name and, for each data source, its rows in a read-only grid.</summary>
Public Class ReportViewer
    Inherits UserControl

    Public Property LocalReport As New LocalReport
    Public Property ShowBackButton As Boolean = True
    Public Property ShowCredentialPrompts As Boolean = True
    Public Property ShowDocumentMapButton As Boolean = True
    Public Property ShowFindControls As Boolean = True
    Public Property ShowParameterPrompts As Boolean = True
    Public Property ShowProgress As Boolean = True
    Public Property ShowPromptAreaButton As Boolean = True
    Public Property ShowRefreshButton As Boolean = True
    Public Property ShowStopButton As Boolean = True
    Public Property ShowZoomControl As Boolean = True

    ''' <summary>Back to an empty report with no data sources.</summary>
    Public Sub Reset()
        LocalReport = New LocalReport
        Controls.Clear()
    End Sub

    Public Sub RefreshReport()
        Controls.Clear()
        AutoScroll = True
        ' Docked to the top in reverse, so the title comes first and the grids follow in order.
        For Each source In Enumerable.Reverse(LocalReport.DataSources)
            Dim grid As New DataGridView()
            grid.Name = source.Name
            grid.ReadOnly = True
            grid.AllowUserToAddRows = False
            grid.Dock = DockStyle.Top
            grid.Height = 200
            grid.DataSource = source.Value
            Controls.Add(grid)
            Controls.Add(New Label() With {.Text = source.Name, .Dock = DockStyle.Top})
        Next
        Controls.Add(New Label() With {.Name = "title", .Text = LocalReport.ReportEmbeddedResource, .Dock = DockStyle.Top, .Font = New Font(Font, FontStyle.Bold)})
    End Sub
End Class

Public Class LocalReport
    ''' <summary>The manifest name of the report definition (.rdlc) to show.</summary>
    Public Property ReportEmbeddedResource As String
    Public ReadOnly Property DataSources As New List(Of ReportDataSource)
End Class

''' <summary>A named data source of a report: a DataTable or a BindingSource.</summary>
Public Class ReportDataSource
    Public Property Name As String
    Public Property Value As Object
End Class
