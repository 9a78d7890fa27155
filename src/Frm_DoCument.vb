''' <summary>
''' Document types (AP_Document), kept like Frm_OffSend: a blank code gets the next five-digit
''' number when saved; a row picked in the grid is renamed or deleted.
''' </summary>
Public Class Frm_DoCument
    Private Sub CndClose_Click(sender As Object, e As EventArgs) Handles CndClose.Click
        Me.Close()
    End Sub

    Private Sub Frm_DoCument_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FG.FormatString = " ລດ |<ລະຫັດ             |<ຊື່ເອກະສານ                                                "
        LoadData_new()
        btnAdd_Click(sender, e)
    End Sub

    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        If txtDcm_Nm.Text = "" Then
            MsgBox("ກະລຸນາໃສ່ຊື່ເອກະສານ ກ່ອນ!")
            txtDcm_Nm.Focus()
            Exit Sub
        End If
        ' A blank code means a new type; a code picked from the grid renames that type.
        If txtDcm_Id.Text = "" Then
            AutoNumber()
            ExecuteSql(CNN, "INSERT INTO AP_Document (Dcm_Id,Dcm_Nm) VALUES(?, ?)", txtDcm_Id.Text, txtDcm_Nm.Text)
        Else
            ExecuteSql(CNN, "UPDATE AP_Document SET Dcm_Nm=? WHERE Dcm_Id=?", txtDcm_Nm.Text, txtDcm_Id.Text)
        End If
        MsgBox("Save complete!")
        LoadData_new()
    End Sub

    Private Sub AutoNumber()
        Dim RS As New ADODB.Recordset
        LoadData("SELECT top 1 right(Dcm_Id,5) As Dcm_Id from AP_Document Order by Dcm_Id DESC", RS)
        If RS.RecordCount <> 0 Then
            txtDcm_Id.Text = Format(CDbl(RS.Fields("Dcm_Id").Value) + 1, "00000")
        Else
            txtDcm_Id.Text = Format(1, "00000")
        End If
        If RS.State = ADODB.ObjectStateEnum.adStateOpen Then RS.Close()
    End Sub

    Sub LoadData_new()
        Dim RS As New ADODB.Recordset
        FG.Rows = 1
        LoadData("select *  from AP_Document order by Dcm_Id", RS)
        Do While Not RS.EOF
            FG.AddItem(RS.AbsolutePosition & vbTab & RS.Fields("Dcm_Id").Value.ToString & vbTab & RS.Fields("Dcm_Nm").Value.ToString)
            RS.MoveNext()
        Loop
        If RS.State = ADODB.ObjectStateEnum.adStateOpen Then RS.Close()
    End Sub

    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        txtDcm_Id.Text = ""
        txtDcm_Nm.Text = ""
        txtDcm_Nm.Focus()
    End Sub

    Private Sub FG_SelChange(sender As Object, e As EventArgs) Handles FG.SelChange
        If FG.Row = 0 Or FG.TextMatrix(FG.Row, 1) = "" Then Exit Sub
        txtDcm_Id.Text = FG.TextMatrix(FG.Row, 1)
        txtDcm_Nm.Text = FG.TextMatrix(FG.Row, 2)
    End Sub

    Private Sub btnDel_Click(sender As Object, e As EventArgs) Handles btnDel.Click
        If MessageBox.Show("ທ່ານຕ້ອງການລຶບລາຍການນີ້: " & Trim(FG.TextMatrix(FG.Row, 1)) & "  ນີ້ແທ້ບໍ່?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            ExecuteSql(CNN, "Delete From AP_Document Where Dcm_Id=?", Trim(FG.TextMatrix(FG.Row, 1)))
            LoadData_new()
            btnAdd_Click(sender, e)
        End If
    End Sub
End Class
