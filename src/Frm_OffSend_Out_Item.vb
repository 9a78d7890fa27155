''' <summary>
''' Lists the AP_OffSend_out rows in the grid FG and filters them as the user types in the ID and
''' name boxes. Each keystroke rebuilds a LIKE clause, keeps it in the form fields sql or sql2, and
''' reloads the grid. Double-clicking a row passes its ID and name back through the shared MDSuppID
''' and MDSuppNm and closes the form. cmdSave_Click checks the input and looks for a duplicate ID,
''' then save() writes the row and the grid is reloaded.
''' </summary>
Public Class Frm_OffSend_Out_Item
    ''' <summary>
    ''' sql holds the ID filter and sql2 holds the name filter. Both start empty, so the first load
    ''' shows every row. Each filter stays in force until its own box is typed in again.
    ''' </summary>
    Dim sql As String = ""
    Dim sql2 As String = ""


    Private Sub CndClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CndClose.Click
        Me.Close()
    End Sub

    Private Sub Frm_OffSend_Out_Item_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Sets three columns: row number, ID and name. FG_DblClick reads columns 1 and 2.
        FG.FormatString = " ລດ |<ລະຫັດ             |<ຊື່ອົງການຜູ້ແຕ່ງເອກກະສານ                                                "
        LoadData_new()

    End Sub
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If txtOffSend_ID.Text = "" Then
            MsgBox("Please add product Type ID !")
            txtOffSend_ID.Focus()
            Exit Sub
        ElseIf txtOffSend_ID.Enabled = True Then
            If txtOffSend_nm.Text = "" Then
                MsgBox("Please add Unit Type name !")
                txtOffSend_nm.Focus()
                Exit Sub
            End If

            LoadSystem.LoadData("SELECT OffSend_id FROM AP_OffSend_out WHERE OffSend_id = '" & Replace(Trim(txtOffSend_ID.Text), "'", "''") & "'", RSC)
            If RSC.RecordCount > 0 Then
                MsgBox("ລະຫັດນີ້ມີແລ້ວ : " & Trim(txtOffSend_ID.Text) & "  ກະລຸນາປ່ຽນເລກໃໝ່!")
                txtOffSend_ID.Focus()
                If RSC.State = ADODB.ObjectStateEnum.adStateOpen Then RSC.Close()
                Exit Sub
            End If
            If RSC.State = ADODB.ObjectStateEnum.adStateOpen Then RSC.Close()
        End If

        Call save()

        MsgBox("Save complete!")
        LoadData_new()

        txtOffSend_ID.Focus()

    End Sub


    Sub save()
        Dim RSC As New ADODB.Recordset
        LoadSystem.LoadData("SELECT OffSend_id FROM AP_OffSend_out WHERE OffSend_id = '" & Replace(txtOffSend_ID.Text, "'", "''") & "'  ", RSC)
        With RSC
            ' A missing ID inserts a new row, and a found ID updates only the name. Single quotes
            ' are doubled, so a name such as O'Neil is stored as typed.
            If .RecordCount = 0 Then

                CNN.Execute("INSERT INTO AP_OffSend_out (OffSend_id,OffSend_nm)  VALUES(N'" & Apostrophe(txtOffSend_ID.Text.Trim) & "', N'" & Replace(txtOffSend_nm.Text, "'", "''") & "')")
            Else
                CNN.Execute("UPDATE AP_OffSend_out SET  OffSend_nm=N'" & Replace(txtOffSend_nm.Text, "'", "''") & "'  WHERE OffSend_id= '" & Replace(txtOffSend_ID.Text, "'", "''") & "'  ")
            End If
        End With
        If RSC.State = ADODB.ObjectStateEnum.adStateOpen Then RSC.Close()
    End Sub

    Sub LoadData_new()

        Dim rs As New ADODB.Recordset
        ' Keeping only the header row makes each reload replace the list rather than append to it.
        FG.Rows = 1
        ' WHERE 1=1 lets either filter be added with a leading AND. For example, typing A in the
        ' ID box adds AND OffSend_id LIKE N'%A%'.
        LoadSystem.LoadData("select *  from AP_OffSend_out WHERE 1=1  " & sql & " " & sql2 & " order by OffSend_id", rs)
        With rs
            If .RecordCount > 0 Then
                While Not rs.EOF
                    ' AbsolutePosition is the record's 1-based place in the result, shown as the
                    ' row number.
                    FG.AddItem(.AbsolutePosition & vbTab _
                              & .Fields("OffSend_id").Value.ToString & vbTab _
                              & .Fields("OffSend_nm").Value.ToString)
                    rs.MoveNext()
                End While
            End If
        End With
        If rs.State = ADODB.ObjectStateEnum.adStateOpen Then rs.Close()

    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Frm_OffSend_Out.ShowDialog()
    End Sub

    Private Sub FG_DblClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FG.DblClick
        ' Row 0 is the header, so double-clicking it selects nothing.
        If FG.Row < 1 Then Exit Sub
        MDSuppID = FG.TextMatrix(FG.Row, 1)
        MDSuppNm = FG.TextMatrix(FG.Row, 2)
        Me.Close()
    End Sub

    Private Sub FG_SelChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FG.SelChange

    End Sub

    Private Sub txtOffSend_ID_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtOffSend_ID.KeyUp
        sql = " AND AP_OffSend_out.OffSend_id LIKE N'%" & Replace(txtOffSend_ID.Text, "'", "''") & "%' "
        LoadData_new()
    End Sub

    Private Sub txtOffSend_ID_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOffSend_ID.TextChanged

    End Sub

    Private Sub txtOffSend_nm_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtOffSend_nm.KeyUp
        sql2 = " AND AP_OffSend_out.OffSend_nm LIKE N'%" & Replace(txtOffSend_nm.Text, "'", "''") & "%' "
        LoadData_new()
    End Sub

    Private Sub txtOffSend_nm_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOffSend_nm.TextChanged

    End Sub
End Class
