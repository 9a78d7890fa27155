''' <summary>
''' The office information: the AP_Office row MdlOffice.Office reads for the logged-in office (its
''' first two characters), with the fields Office reads; saved back and read again by Office.
''' </summary>
Public Class FrmDocView

    Private Sub FrmDocView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Office()
        txtName.Text = OffName
        txtAddress.Text = OffAddress1
        txtTel.Text = OffTel
        txtFax.Text = OffFax
        txtSign1.Text = SG1
        txtSign2.Text = SG2
        txtSign3.Text = SG3
        txtEmail.Text = Email
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        If Trim(txtName.Text) = "" Then
            MsgBox("ກະລຸນາໃສ່ຊື່ສຳນັກງານກ່ອນ!")
            txtName.Focus()
            Exit Sub
        End If
        ExecuteSql(CNN, "UPDATE AP_Office SET off_nm = ?, off_StrtL = ?, tel = ?, fax = ?, Signal1 = ?, Signal2 = ?, Signal3 = ?, Email = ? WHERE off_id = ?", _
                   Trim(txtName.Text), Trim(txtAddress.Text), Trim(txtTel.Text), Trim(txtFax.Text), Trim(txtSign1.Text), Trim(txtSign2.Text), Trim(txtSign3.Text), Trim(txtEmail.Text), Mid(office_id, 1, 2))
        Office()
        MsgBox("ການບັນທຶກສໍາເລັດ")
    End Sub

    Private Sub CndClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CndClose.Click
        Me.Close()
    End Sub
End Class
