' Stands in for the local-report viewer control (Microsoft.Reporting.WinForms). No .rdlc layout is
' rendered: RefreshReport shows the report's name and the rows of its data sources in a grid.
Imports System.Windows.Forms

Namespace Microsoft.Reporting.WinForms
    Public Class ReportDataSource
        Public Property Name As String
        ''' <summary>The rows: a DataTable, BindingSource or anything a DataGridView binds to.</summary>
        Public Property Value As Object
    End Class

    Public Class ReportDataSourceCollection
        Inherits System.Collections.ObjectModel.Collection(Of ReportDataSource)
    End Class

    Public Class LocalReport
        Public ReadOnly Property DataSources As New ReportDataSourceCollection
        Public Property ReportEmbeddedResource As String
    End Class

    Public Class ReportViewer
        Inherits Control
        Public ReadOnly Property LocalReport As New LocalReport
        Private ReadOnly Title As New Label With {.Dock = DockStyle.Top}
        Private ReadOnly Grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False}

        Public Sub New()
            Controls.Add(Grid)
            Controls.Add(Title)
        End Sub

        Public Sub RefreshReport()
            Title.Text = LocalReport.ReportEmbeddedResource
            For Each ds As ReportDataSource In LocalReport.DataSources
                Title.Text &= "  " & ds.Name
                Grid.DataSource = ds.Value
            Next
        End Sub
    End Class
End Namespace
