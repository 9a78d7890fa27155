''' <summary>
''' Search ▸ ເອກະສານເຂົ້າ ▸ ຕາມເງື່ອນໄຂທົ່ວໄປ: the checkbox search of Frm_RPT_SATITE_IN (btnServ_Click,
''' LdData into FG), with the search button and result grid that form keeps hidden shown.
''' </summary>
Public Class Frm_SP_in_New
    Inherits Frm_RPT_SATITE_IN

    Private Sub Frm_SP_in_New_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label2.Text = "ຄົ້ນຫາເອກະສານເຂົ້າຕາມເງື່ອນໄຂທົ່ວໄປ"
        btnServ.Visible = True
        FG.Visible = True
    End Sub
End Class
