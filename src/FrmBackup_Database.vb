''' <summary>
''' Backs the server database up to a file the user picks, with the server's own BACKUP DATABASE
''' statement.
''' </summary>
Public Class FrmBackup_Database

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        SaveFileDialog1.FileName = MDDatabaName & ".bak"
        If SaveFileDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then txtFile.Text = SaveFileDialog1.FileName
    End Sub

    Private Sub cmdBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBackup.Click
        If Trim(txtFile.Text) = "" Then
            MsgBox("ກະລຸນາເລືອກບ່ອນເກັບໄຟລ໌ກ່ອນ!")
            btnBrowse.Focus()
            Exit Sub
        End If
        Try
            CNN.Execute("BACKUP DATABASE " & MDDatabaName & " TO DISK = '" & Replace(Trim(txtFile.Text), "'", "''") & "'")
            MsgBox("ສຳຮອງຂໍ້ມູນສຳເລັດ")
        Catch ex As Exception
            MsgBox("ສຳຮອງຂໍ້ມູນບໍ່ສຳເລັດ: " & ex.Message)
        End Try
    End Sub

    Private Sub CndClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CndClose.Click
        Me.Close()
    End Sub
End Class
