''' <summary>
''' On form load, fills the AP_Sign table, then refreshes the report viewer.
''' </summary>
Public Class FrmReport

    Private Sub FrmReport_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Me.AP_SignTableAdapter.Fill(Me.SyreRenDataSet.AP_Sign)

        Me.ReportViewer1.RefreshReport()
    End Sub
End Class
