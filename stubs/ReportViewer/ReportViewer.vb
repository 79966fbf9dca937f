' Stand-in for Microsoft.Reporting.WinForms.ReportViewer (ReportViewer.WinForms): it does not
' render the .rdlc layout; RefreshReport shows each bound data source's rows in a plain grid,
' one tab per data source.

Public Class ReportViewer
    Inherits UserControl

    Public ReadOnly Property LocalReport As New LocalReport

    Public Sub RefreshReport()
        Dim tabs As New TabControl With {.Dock = DockStyle.Fill}
        For Each source As ReportDataSource In LocalReport.DataSources
            Dim page As New TabPage(source.Name)
            Dim grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False}
            grid.DataSource = source.Value
            page.Controls.Add(grid)
            tabs.TabPages.Add(page)
        Next
        Controls.Clear()
        Controls.Add(tabs)
    End Sub
End Class

Public Class LocalReport
    Public ReadOnly Property DataSources As New List(Of ReportDataSource)
    Public Property ReportEmbeddedResource As String
End Class

Public Class ReportDataSource
    Public Property Name As String
    Public Property Value As Object
End Class
