Imports ADODB
''' <summary>
''' The users of the program (AP_Users), in the style of the list forms: ເພີ່ມ starts a new user,
''' picking a row edits it. The password is stored with the login's encoding (FrmLogin.Cypp); left
''' empty while editing, the old one stays. Picking a row also hands its id and name back in
''' UseAll.UserID / UserNames (FrmSamNuon's Button6 reads them).
''' </summary>
Public Class FrmUser_DDC
    ' The Se_id of each cmbDeprt item, in the same order.
    Private deptIds As New List(Of String)

    Private Sub CndClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CndClose.Click
        Me.Close()
    End Sub

    Private Sub FrmUser_DDC_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FG.FormatString = " ລດ |<ລະຫັດ         |<ຊື່ຜູ່ໃຊ້                         |<ສະຖານະ    |<ລະຫັດພະແນກ |<ພະແນກ                         |^ເພີ່ມ |^ແກ້ໄຂ |^ລຶບ "
        Dim rs As New Recordset
        deptIds.Clear() : cmbDeprt.Items.Clear()
        LoadData("select Se_id, se_nm from AP_section order by Se_id", rs)
        Do While Not rs.EOF
            deptIds.Add(Trim(rs.Fields("Se_id").Value.ToString))
            cmbDeprt.Items.Add(Trim(rs.Fields("se_nm").Value.ToString))
            rs.MoveNext()
        Loop
        LoadData_new()
        btnAdd_Click(sender, e)
    End Sub

    Sub LoadData_new()
        Dim RS As New ADODB.Recordset
        FG.Rows = 1
        With RS
            LoadData("select * from AP_Users order by User_id", RS)
            While (Not RS.EOF)
                FG.AddItem(.AbsolutePosition & Chr(9) & _
                           Trim(.Fields("User_id").Value.ToString) & Chr(9) & _
                           Trim(.Fields("User_name").Value.ToString) & Chr(9) & _
                           Trim(.Fields("Permiss").Value.ToString) & Chr(9) & _
                           Trim(.Fields("DeprtID").Value.ToString) & Chr(9) & _
                           Trim(.Fields("Deprtment").Value.ToString) & Chr(9) & _
                           Trim(.Fields("isAdd").Value.ToString) & Chr(9) & _
                           Trim(.Fields("isEdt").Value.ToString) & Chr(9) & _
                           Trim(.Fields("isDel").Value.ToString))
                .MoveNext()
            End While
        End With
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        txtUserID.Text = "" : txtUserName.Text = "" : txtPassword.Text = ""
        cmbPermiss.SelectedIndex = 1 : cmbDeprt.SelectedIndex = -1
        chkAdd.Checked = False : chkEdt.Checked = False : chkDel.Checked = False
        ' An enabled id box means a new user.
        txtUserID.Enabled = True
        txtUserID.Focus()
    End Sub

    Private Sub FG_SelChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles FG.SelChange
        If FG.Row = 0 Or FG.TextMatrix(FG.Row, 1) = "" Then Exit Sub
        txtUserID.Enabled = False
        txtUserID.Text = FG.TextMatrix(FG.Row, 1)
        txtUserName.Text = FG.TextMatrix(FG.Row, 2)
        txtPassword.Text = ""
        cmbPermiss.SelectedIndex = cmbPermiss.FindStringExact(FG.TextMatrix(FG.Row, 3))
        cmbDeprt.SelectedIndex = deptIds.IndexOf(FG.TextMatrix(FG.Row, 4))
        chkAdd.Checked = FG.TextMatrix(FG.Row, 6) = "1"
        chkEdt.Checked = FG.TextMatrix(FG.Row, 7) = "1"
        chkDel.Checked = FG.TextMatrix(FG.Row, 8) = "1"
        UserID = txtUserID.Text
        UserNames = txtUserName.Text
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        If Trim(txtUserID.Text) = "" Or Trim(txtUserName.Text) = "" Or cmbDeprt.SelectedIndex < 0 Then
            MsgBox("ກະລຸນາໃສ່ລະຫັດ, ຊື່ຜູ່ໃຊ້ ແລະ ພະແນກ ກ່ອນ!")
            txtUserID.Focus()
            Exit Sub
        End If
        Dim id As String = Trim(txtUserID.Text)
        Dim flags() As String = {IIf(chkAdd.Checked, "1", "0"), IIf(chkEdt.Checked, "1", "0"), IIf(chkDel.Checked, "1", "0")}
        If txtUserID.Enabled Then
            If ExecuteSql(CNN, "SELECT User_id FROM AP_Users WHERE User_id = ?", id).RecordCount > 0 Then
                MsgBox("ລະຫັດນີ້ມີແລ້ວ : " & id & "  ກະລຸນາປ່ຽນເລກໃໝ່!")
                txtUserID.Focus()
                Exit Sub
            End If
            ExecuteSql(CNN, "INSERT INTO AP_Users (User_id, User_name, Password, Permiss, DeprtID, Deprtment, isAdd, isEdt, isDel) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?)", _
                       id, Trim(txtUserName.Text), FrmLogin.Cypp(txtPassword.Text), cmbPermiss.Text, deptIds(cmbDeprt.SelectedIndex), cmbDeprt.Text, flags(0), flags(1), flags(2))
        Else
            ExecuteSql(CNN, "UPDATE AP_Users SET User_name = ?, Permiss = ?, DeprtID = ?, Deprtment = ?, isAdd = ?, isEdt = ?, isDel = ? WHERE User_id = ?", _
                       Trim(txtUserName.Text), cmbPermiss.Text, deptIds(cmbDeprt.SelectedIndex), cmbDeprt.Text, flags(0), flags(1), flags(2), id)
            If txtPassword.Text <> "" Then ExecuteSql(CNN, "UPDATE AP_Users SET Password = ? WHERE User_id = ?", FrmLogin.Cypp(txtPassword.Text), id)
        End If
        txtUserID.Enabled = False
        MsgBox("Save complete!")
        LoadData_new()
    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        If FG.Row = 0 Then Exit Sub
        If MessageBox.Show("ທ່ານຕ້ອງການລຶບລາຍການນີ້: " & Trim(FG.TextMatrix(FG.Row, 1)) & "  ນີ້ແທ້ບໍ່?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            ExecuteSql(CNN, "DELETE FROM AP_Users WHERE User_id = ?", Trim(FG.TextMatrix(FG.Row, 1)))
            LoadData_new()
            btnAdd_Click(sender, e)
        End If
    End Sub
End Class

''' <summary>FrmUser and FrmUser1 (APMAIN, FrmSamNuon) are the users form under other names.</summary>
Public Class FrmUser
    Inherits FrmUser_DDC
End Class

Public Class FrmUser1
    Inherits FrmUser_DDC
End Class
