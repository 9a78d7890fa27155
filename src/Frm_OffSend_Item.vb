' A lookup form that lists AP_OffSend records in the FG grid and narrows the list as the user
' types into the ID and name boxes. Each key press rebuilds one filter clause and reloads the grid
' through LoadData_new. Double-clicking a row copies its ID and name into MDSuppID and MDSuppNm
' and then closes the form. A save path checks whether the ID exists, then inserts or updates the
' record and refreshes the grid.
Imports ADODB

Public Class Frm_OffSend_Item

    ''' <summary>
    ''' sql holds the ID filter and sql2 the name filter. Both persist between key presses, so
    ''' LoadData_new always applies them together with AND.
    ''' </summary>
    Dim sql As String = ""
    Dim sql2 As String = ""

    Private Sub CndClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CndClose.Click
        Me.Close()
    End Sub


    Private Sub Frm_OffSend_Item_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Defines three columns: row number, ID and name. A leading "<" left-aligns a column, and
        ' the padding spaces set its width.
        FG.FormatString = " ລດ |<ລະຫັດ             |<ຊື່ອົງການຜູ້ແຕ່ງເອກກະສານ                                                "
        LoadData_new()

    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If txtOffSend_ID.Text = "" Then
            MsgBox("Please add product Type ID !")
            txtOffSend_ID.Focus()
            Exit Sub
        End If

        ' The duplicate-ID check runs only while the ID box is enabled. Otherwise save goes
        ' straight to an UPDATE of the existing row.
        If txtOffSend_ID.Enabled = True Then
            If txtOffSend_nm.Text = "" Then
                MsgBox("Please add Unit Type name !")
                txtOffSend_nm.Focus()
                Exit Sub
            End If
            Call LoadData("SELECT OffSend_id FROM AP_OffSend WHERE OffSend_id = '" & Replace(Trim(txtOffSend_ID.Text), "'", "''") & "'", RSC)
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
        Dim RSC = New Recordset

        ' Insert or update is chosen by whether the ID already exists. The INSERT trims the ID,
        ' but the lookup and the UPDATE use the untrimmed text.
        Call LoadData("SELECT OffSend_id FROM AP_OffSend WHERE OffSend_id = '" & Replace(txtOffSend_ID.Text, "'", "''") & "'  ", RSC)
        With RSC
            If .RecordCount = 0 Then
                CNN.Execute("INSERT INTO AP_OffSend (OffSend_id,OffSend_nm)  VALUES(N'" & Apostrophe(txtOffSend_ID.Text.Trim) & "', N'" & Replace(txtOffSend_nm.Text, "'", "''") & "')")
            Else

                CNN.Execute("UPDATE AP_OffSend SET  OffSend_nm=N'" & Replace(txtOffSend_nm.Text, "'", "''") & "'  WHERE OffSend_id= '" & Replace(txtOffSend_ID.Text, "'", "''") & "'  ")

            End If
        End With
        If RSC.State = ADODB.ObjectStateEnum.adStateOpen Then RSC.Close()
    End Sub

    Sub LoadData_new()
        Dim rsc As New Recordset
        ' Setting Rows to 1 keeps only the header row, which clears the previous results before
        ' the refill.
        FG.Rows = 1

        With rsc
            Call LoadData("select *  from AP_OffSend WHERE 1=1  " & sql & " " & sql2 & " order by OffSend_id", rsc)
            If .RecordCount > 0 Then
                Do Until .EOF
                    ' AbsolutePosition gives the record's 1-based index, which fills the
                    ' row-number column.
                    FG.AddItem(.AbsolutePosition & vbTab & (!OffSend_id.Value).ToString & vbTab & (!OffSend_nm.Value).ToString)
                    .MoveNext()
                Loop
            End If
        End With
        If rsc.State = ADODB.ObjectStateEnum.adStateOpen Then rsc.Close()
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Frm_OffSend.ShowDialog()
    End Sub

    Private Sub FG_DblClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FG.DblClick
        ' Row 0 is the header, so a double-click there selects nothing.
        If FG.Row < 1 Then Exit Sub
        MDSuppID = FG.TextMatrix(FG.Row, 1)
        MDSuppNm = FG.TextMatrix(FG.Row, 2)
        Me.Close()

    End Sub

    Private Sub FG_SelChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FG.SelChange

    End Sub

    Private Sub txtOffSend_ID_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtOffSend_ID.KeyUp
        ' Quotes are doubled so the literal stays closed; for example, O'B becomes O''B. A % or _
        ' typed by the user still acts as a LIKE wildcard.
        sql = " AND AP_OffSend.OffSend_id LIKE N'%" & Replace(txtOffSend_ID.Text, "'", "''") & "%' "

        LoadData_new()
    End Sub

    Private Sub txtOffSend_ID_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOffSend_ID.TextChanged

    End Sub

    Private Sub txtOffSend_nm_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtOffSend_nm.KeyUp
        ' The name filter is ANDed with the stored ID filter, so a row must match both boxes.
        sql2 = " AND AP_OffSend.OffSend_nm LIKE N'%" & Replace(txtOffSend_nm.Text, "'", "''") & "%' "
        LoadData_new()
    End Sub

    Private Sub txtOffSend_nm_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOffSend_nm.TextChanged

    End Sub
End Class
