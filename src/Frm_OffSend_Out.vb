''' <summary>
''' Maintains the AP_OffSend_out table of codes and names through a grid and two text boxes.
''' Selecting a grid row copies its code and name into the boxes. Saving with an empty code first
''' generates a five-digit code. save then looks the code up to choose between INSERT and UPDATE,
''' and ExecuteCommand runs each statement with positional parameters on the shared connection CNN.
''' After every save or delete the grid is reloaded from the table.
''' </summary>
Public Class Frm_OffSend_Out
    Private Sub CndClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CndClose.Click
        Me.Close()
    End Sub

    Private Sub Frm_OffSend_Out_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        FG.FormatString = " ລດ |<ລະຫັດ             |<ຊື່ອົງການຜູ່ແຕ່ງເອກະສານ                                                "
        LoadData_new()
        ' Starts the form in new-record mode, with both boxes empty and the code box disabled.
        btnAdd_Click(sender, e)
    End Sub

    Private Sub cmdSave_Click(sender As System.Object, e As System.EventArgs) Handles cmdSave.Click
        If txtOffSend_nm.Text = "" Then
            MsgBox("ກະລຸນາໃສ່ຊື່ ອົງການຜູ່ແຕ່ງເອກະສານ ກ່ອນ!")
            txtOffSend_nm.Focus()
            Return
        End If
        ' An empty code marks a new record, so AutoNumber supplies one before the existence checks
        ' below.
        If txtOffSend_ID.Text = "" Then
            AutoNumber()
        ElseIf txtOffSend_ID.Text <> "" And txtOffSend_ID.Enabled = True Then
            MsgBox("ລະຫັດນີ້ມີແລ້ວ")
            Return
        End If

        ' The code box is enabled only when a code is typed by hand; in that case the code is
        ' looked up first, and an existing code stops the save.
        If txtOffSend_ID.Enabled = True Then
            If txtOffSend_nm.Text = "" Then
                MsgBox("Please add Unit Type name !")
                txtOffSend_nm.Focus()
                Exit Sub
            End If

            LoadSystem.LoadData("SELECT OffSend_id FROM AP_OffSend_out WHERE OffSend_id = '" & Replace(Trim(txtOffSend_ID.Text), "'", "''") & "'", RSC)
            If RSC.RecordCount > 0 Then
                MsgBox("ລະຫັດນີ້ມີແລ້ວ : " & Trim(txtOffSend_ID.Text) & "  ກະລຸນາປ່ຽນເລກໃໝ່!")
                txtOffSend_ID.Focus()
                If RSC.State = ADODB.ObjectStateEnum.adStateOpen Then
                    RSC.Close()
                End If
                Exit Sub
            End If
            If RSC.State = ADODB.ObjectStateEnum.adStateOpen Then
                RSC.Close()
            End If
        End If
        save()
        ' A disabled code box means the record now exists, so saving again with the same code runs
        ' an UPDATE.
        txtOffSend_ID.Enabled = False
        MsgBox("Save complete!")
        LoadData_new()
        txtOffSend_ID.Focus()
    End Sub

    Private Sub AutoNumber()
        Dim RS As New ADODB.Recordset
        ' The highest code by text order is fetched and cut to its last five characters. For
        ' example, "00041" becomes 41 + 1 = 42, which is formatted as "00042". An empty table
        ' gives "00001".
        LoadSystem.LoadData("SELECT top 1 right(OffSend_id,5) As OffSend_id from AP_OffSend_out Order by OffSend_id DESC", RS)
        If RS.RecordCount <> 0 Then
            txtOffSend_ID.Text = Format(CDbl(RS.Fields("OffSend_id").Value) + 1, "00000")
        Else
            txtOffSend_ID.Text = Format(1, "00000")
        End If
        txtOffSend_ID.Text = "" & txtOffSend_ID.Text
    End Sub
    Private Sub ExecuteCommand(ByVal sql As String, ByVal ParamArray values() As String)
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = CNN
        cmd.CommandText = sql
        cmd.CommandType = ADODB.CommandTypeEnum.adCmdText
        For Each v As String In values
            If v Is Nothing Then v = ""
            ' Each value binds in order to the next ? marker as a wide-string input. The size is
            ' at least 1 so that an empty string still has a valid length.
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(v.Length, 1), v))
        Next
        cmd.Execute()
    End Sub
    Sub save()
        Dim RS As New ADODB.Recordset
        ' An existing row with this code leads to an UPDATE; otherwise the record is inserted.
        LoadSystem.LoadData("SELECT OffSend_id FROM AP_OffSend_out WHERE OffSend_id = '" & Replace(txtOffSend_ID.Text, "'", "''") & "'  ", RS)
        With RS
            If .RecordCount = 0 Then
                ExecuteCommand("INSERT INTO AP_OffSend_out (OffSend_id,OffSend_nm) " & _
                            " VALUES(?, ?)", txtOffSend_ID.Text.Trim, txtOffSend_nm.Text)
            Else
                ' The values follow the marker order, name first and code second.
                ExecuteCommand("UPDATE AP_OffSend_out SET " & _
                            " OffSend_nm=? " & _
                            " WHERE OffSend_id= ?", txtOffSend_nm.Text, txtOffSend_ID.Text)
            End If
        End With
        If RS.State = ADODB.ObjectStateEnum.adStateOpen Then
            RS.Close()
        End If
    End Sub
    Sub LoadData_new()

        Dim RS As New ADODB.Recordset
        ' Row 0 is the header row defined by FormatString, so this line removes only the old data
        ' rows before the refill.
        FG.Rows = 1
        With RS
            LoadSystem.LoadData("select *  from AP_OffSend_out order by OffSend_id", RS)
            If RS.RecordCount > 0 Then
                Do While Not RS.EOF
                    ' AbsolutePosition is the 1-based record number, shown in the first column as
                    ' the row count.
                    FG.AddItem(RS.AbsolutePosition & vbTab & _
                               RS.Fields("OffSend_id").Value.ToString & vbTab & _
                               RS.Fields("OffSend_nm").Value.ToString)
                    RS.MoveNext()
                Loop
            End If
        End With
        If RS.State = ADODB.ObjectStateEnum.adStateOpen Then
            RS.Close()
        End If
    End Sub

    Private Sub btnAdd_Click(sender As System.Object, e As System.EventArgs) Handles btnAdd.Click
        txtOffSend_ID.Text = ""
        txtOffSend_nm.Text = ""
        txtOffSend_nm.Focus()
        txtOffSend_ID.Enabled = False
    End Sub

    Private Sub FG_DblClick(sender As Object, e As System.EventArgs) Handles FG.DblClick

    End Sub

    Private Sub FG_SelChange(sender As Object, e As System.EventArgs) Handles FG.SelChange
        ' Clicks on the header row or on a row with no code are ignored, which keeps the boxes
        ' unchanged.
        If FG.Row = 0 Or FG.TextMatrix(FG.Row, 1) = "" Then
            Return
        End If

        txtOffSend_ID.Enabled = False
        txtOffSend_ID.Text = FG.TextMatrix(FG.Row, 1)
        txtOffSend_nm.Text = FG.TextMatrix(FG.Row, 2)
    End Sub

    Private Sub btnDel_Click(sender As System.Object, e As System.EventArgs) Handles btnDel.Click
        ' Acts on the currently selected grid row. After a delete the grid is reloaded and the
        ' form returns to new-record mode.
        If MessageBox.Show("ທ່ານຕ້ອງການລຶບລາຍການນີ້: " & Trim(FG.TextMatrix(FG.Row, 1)) & "  ນີ້ແທ້ບໍ່?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            ExecuteCommand("Delete From AP_OffSend_out Where  OffSend_id=?", Trim(FG.TextMatrix(FG.Row, 1)))
            LoadData_new()
            btnAdd_Click(sender, e)
        End If
    End Sub
End Class
