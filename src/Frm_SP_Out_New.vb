''' <summary>
''' Search ▸ ເອກະສານອອກ ▸ ຕາມເງື່ອນໄຂທົ່ວໄປ: the checkbox search of Frm_RPT_SATITE_Out (btnServ_Click,
''' LdData into FG), with the search button and result grid that form keeps hidden shown.
''' </summary>
Public Class Frm_SP_Out_New
    Inherits Frm_RPT_SATITE_Out

    Private Sub Frm_SP_Out_New_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label2.Text = "ຄົ້ນຫາເອກະສານອອກຕາມເງື່ອນໄຂທົ່ວໄປ"
        btnServ.Visible = True
        FG.Visible = True
    End Sub
End Class
