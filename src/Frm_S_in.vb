''' <summary>
''' Search ▸ ເອກະສານເຂົ້າ ▸ ຕາມເງື່ອນໄຂກຳນົດ: Frm_S_Out's search on the incoming tables (AP_DocIn,
''' AP_OffSend, AP_Location), printing with the incoming reports and editing in frmDocIn.
''' </summary>
Public Class Frm_S_in
    Inherits Frm_S_Out

    Private Sub Frm_S_in_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label2.Text = "ຄົ້ນຫາເອກະສານເຂົ້າຕາມເງື່ອນໄຂກຳນົດ"
        ComboBox1.Items(0) = "ເລກທີເຂົ້າ"
        ComboBox1.Items(1) = "ວັນທີເຂົ້າ"
        FG.TextMatrix(0, 1) = "ເລກທີເຂົ້າ"
        FG.TextMatrix(0, 2) = "ວັນທີເຂົ້າ"
    End Sub

    Protected Overrides Function Q(ByVal s As String) As String
        s = Replace(s, "AP_DocOut", "AP_DocIn", , , CompareMethod.Text)
        s = Replace(s, "AP_OffSend_out", "AP_OffSend", , , CompareMethod.Text)
        Return Replace(s, "AP_Location_out", "AP_Location", , , CompareMethod.Text)
    End Function

    Protected Overrides Function DocReport() As CrystalDecisions.CrystalReports.Engine.ReportClass
        Return New CrystalReport_Ducoment_in
    End Function

    Protected Overrides Function ListReport() As CrystalDecisions.CrystalReports.Engine.ReportClass
        Return New CrystalReport_Ducoment_In_ListNew
    End Function

    Protected Overrides Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        EditActive = True
        frmDocIn.MdiParent = APMAIN
        frmDocIn.Show()
        frmDocIn.Focus()
    End Sub

    ' frmDocIn edits the row whose Bill_no is SaleID and Bill_Run is SaleID2.
    Protected Overrides Sub FG_SelChange(ByVal sender As Object, ByVal e As System.EventArgs)
        SaleID = FG.TextMatrix(FG.Row, 1)
        SaleID2 = FG.TextMatrix(FG.Row, 25)
    End Sub
End Class
