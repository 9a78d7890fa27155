''' <summary>
''' Changes the logged-in user's password: the old one once, the new one twice. It is stored with
''' the login's encoding (FrmLogin.Cypp).
''' </summary>
Public Class FrmChngPss

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        If FrmLogin.Cypp(txtOld.Text) <> MPws Then
            MsgBox("ລະຫັດຜ່ານເກົ່າບໍ່ຖືກ")
            txtOld.Focus()
            Exit Sub
        End If
        If txtNew.Text = "" Then
            MsgBox("ກະລຸນາໃສ່ລະຫັດຜ່ານໃໝ່ກ່ອນ!")
            txtNew.Focus()
            Exit Sub
        End If
        If txtNew.Text <> txtConfirm.Text Then
            MsgBox("ລະຫັດຜ່ານໃໝ່ທັງສອງບໍ່ກົງກັນ")
            txtConfirm.Focus()
            Exit Sub
        End If
        Dim pss As String = FrmLogin.Cypp(txtNew.Text)
        ExecuteSql(CNN, "UPDATE AP_Users SET Password = ? WHERE User_id = ?", pss, MUserID)
        MPws = pss
        MsgBox("ປ່ຽນລະຫັດຜ່ານສຳເລັດ")
        Me.Close()
    End Sub

    Private Sub CndClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CndClose.Click
        Me.Close()
    End Sub
End Class
