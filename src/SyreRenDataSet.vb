''' <summary>
''' The data set behind FrmReport: one table AP_Sign, filled by AP_SignTableAdapter.
''' </summary>
Public Class SyreRenDataSet
    Inherits System.Data.DataSet

    Public ReadOnly AP_Sign As New System.Data.DataTable("AP_Sign")

    Public Sub New()
        AP_Sign.Columns.Add("Sign_id")
        AP_Sign.Columns.Add("Sign_nm")
        Tables.Add(AP_Sign)
    End Sub
End Class

Namespace SyreRenDataSetTableAdapters
    ''' <summary>
    ''' Reads table AP_Sign through the program's connection into the given table.
    ''' </summary>
    Public Class AP_SignTableAdapter
        Public Property ClearBeforeFill As Boolean

        Public Function Fill(ByVal dataTable As System.Data.DataTable) As Integer
            If ClearBeforeFill Then dataTable.Clear()
            Dim rs As New ADODB.Recordset
            LoadData("SELECT Sign_id, Sign_nm FROM AP_Sign", rs)
            Do Until rs.EOF
                dataTable.Rows.Add(rs.Fields("Sign_id").Value, rs.Fields("Sign_nm").Value)
                rs.MoveNext()
            Loop
            Return rs.RecordCount
        End Function
    End Class
End Namespace
