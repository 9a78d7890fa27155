''' <summary>
''' Form for maintaining the AP_Lct_refer table of ids and names, using the shared connection CNN
''' and the LoadData helper that fills an ADODB recordset. LoadData_new refills grid FG from the
''' table. Selecting a grid row copies its id and name into the text boxes. cmdSave validates the
''' input, gets an id from AutoNumber when the box is blank, and then calls save, which inserts or
''' updates depending on whether that id exists. btnAdd clears the inputs and locks the id box, and
''' both save and delete reload the grid afterwards.
''' </summary>
Public Class Frm_Lct

    Private Sub CndClose_Click(sender As Object, e As EventArgs) Handles CndClose.Click
        Me.Close()
    End Sub

    Private Sub Frm_Lct_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Defines three column headers (row number, id, name), where the padding sets each width
        ' and "<" left-aligns the column.
        FG.FormatString = " ລດ |<ລະຫັດ             |<ສະຖານທີ່ເກັບມ້ຽນສຳນວນ                                            "
        LoadData_new()
        ' Opens the form in the cleared, new-entry state.
        btnAdd_Click(sender, e)

    End Sub

    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click

        If txtLct_refer_nm.Text = "" Then
            MsgBox("ກະລຸນາໃສ່ສະຖານທີ່ເກັບມ້ຽນສຳນວນ  ກ່ອນ!")
            txtLct_refer_nm.Focus()
            Exit Sub
        End If
        If txtLct_refer_id.Text = "" Then
            AutoNumber()
        ElseIf txtLct_refer_id.Text <> "" And txtLct_refer_id.Enabled = True Then
            MsgBox("ລະຫັດນີ້ມີແລ້ວ")
            Exit Sub
        End If

        ' Runs only while the id box is enabled, checking an AutoNumber id against existing rows
        ' before saving.
        If txtLct_refer_id.Enabled = True Then
            If txtLct_refer_nm.Text = "" Then
                MsgBox("Please add Unit Type name !")
                txtLct_refer_nm.Focus()
                Exit Sub
            Else
                ' Doubling single quotes keeps an apostrophe in the id from ending the SQL
                ' literal.
                Call LoadData("SELECT Lct_refer_id FROM AP_Lct_refer WHERE Lct_refer_id = '" & Replace(Trim(txtLct_refer_id.Text), "'", "''") & "'", RSC)
                If RSC.RecordCount > 0 Then
                    MsgBox("ລະຫັດນີ້ມີແລ້ວ : " & Trim(txtLct_refer_id.Text) & "  ກະລຸນາປ່ຽນເລກໃໝ່!")
                    txtLct_refer_id.Focus()
                    If RSC.State = ADODB.ObjectStateEnum.adStateOpen Then RSC.Close()
                    Exit Sub
                End If
                If RSC.State = ADODB.ObjectStateEnum.adStateOpen Then RSC.Close()
            End If
        End If
        save()
        ' Locking the id box means a later save of the same record updates it instead of
        ' inserting.
        txtLct_refer_id.Enabled = False
        MsgBox("Save complete!")
        LoadData_new()
        txtLct_refer_id.Focus()

    End Sub

    Private Sub AutoNumber()
        Dim RSC As New ADODB.Recordset
        ' Takes the last five characters of the highest id in string order and adds one, so
        ' "00041" becomes "00042" and an empty table gives "00001".
        Call LoadData("SELECT top 1 right(Lct_refer_id,5) As Lct_refer_id from AP_Lct_refer Order by Lct_refer_id DESC", RSC)
        If RSC.RecordCount <> 0 Then
            ' CDbl throws if those five characters are not numeric.
            txtLct_refer_id.Text = Format(CDbl(RSC.Fields("Lct_refer_id").Value) + 1, "00000")
        Else
            txtLct_refer_id.Text = Format(1, "00000")
        End If
        txtLct_refer_id.Text = "" & txtLct_refer_id.Text
        If RSC.State = ADODB.ObjectStateEnum.adStateOpen Then RSC.Close()
    End Sub
    '########################################
    Sub save()
        Dim Rs As ADODB.Recordset
        Rs = New ADODB.Recordset
        ' Whether this lookup finds a row decides between INSERT and UPDATE.
        LoadData("SELECT Lct_refer_id FROM AP_Lct_refer WHERE Lct_refer_id = '" & Replace(txtLct_refer_id.Text, "'", "''") & "'  ", Rs)

        If Rs.RecordCount = 0 Then
            ' The N prefix marks the literals as Unicode so the name text is stored intact.
            CNN.Execute("INSERT INTO AP_Lct_refer (Lct_refer_id,Lct_refer_nm)  " & _
                 "VALUES(N'" & Apostrophe(txtLct_refer_id.Text.Trim()) & "', N'" & Replace(txtLct_refer_nm.Text, "'", "''") & "')")
        Else
            CNN.Execute("UPDATE AP_Lct_refer SET  Lct_refer_nm=N'" & Replace(txtLct_refer_nm.Text, "'", "''") & "'  WHERE Lct_refer_id= '" & Replace(txtLct_refer_id.Text, "'", "''") & "'  ")

        End If
        If Rs.State = ADODB.ObjectStateEnum.adStateOpen Then Rs.Close()
        Rs = Nothing

    End Sub

    '########################################
    Sub LoadData_new()
        Dim RS As New ADODB.Recordset
        ' Keeping one row leaves only the header before the rows are re-added.
        Me.FG.Rows = 1
        Call LoadData("select *  from AP_Lct_refer order by Lct_refer_id", RS)
        If RS.RecordCount > 0 Then
            Do While Not (RS.EOF)
                ' AbsolutePosition is 1-based, so it numbers the grid rows 1, 2, 3, and so on.
                Me.FG.AddItem(RS.AbsolutePosition & vbTab & (RS.Fields("Lct_refer_id").Value.ToString) & vbTab & (RS.Fields("Lct_refer_nm").Value.ToString))

                RS.MoveNext()
            Loop
        End If
        If RS.State = ADODB.ObjectStateEnum.adStateOpen Then RS.Close()
        RS = Nothing
    End Sub

    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        txtLct_refer_id.Text = ""
        txtLct_refer_nm.Text = ""
        txtLct_refer_nm.Focus()
        txtLct_refer_id.Enabled = False

    End Sub

    Private Sub FG_DblClick(sender As Object, e As EventArgs) Handles FG.DblClick

    End Sub

    Private Sub FG_SelChange(sender As Object, e As EventArgs) Handles FG.SelChange
        ' Row 0 is the header, and a row with an empty id cell is ignored.
        If (FG.Row <> 0) And (FG.TextMatrix(FG.Row, 1) <> "") Then
            txtLct_refer_id.Enabled = False
            txtLct_refer_id.Text = FG.TextMatrix(FG.Row, 1)
            txtLct_refer_nm.Text = FG.TextMatrix(FG.Row, 2)
        ElseIf FG.Row = 0 Or FG.TextMatrix(FG.Row, 1) = "" Then
            Exit Sub
        End If
    End Sub

    Private Sub btnDel_Click(sender As Object, e As EventArgs) Handles btnDel.Click
        ' Deletes the row whose id is in the currently selected grid row, after the user confirms.
        If MessageBox.Show("ທ່ານຕ້ອງການລຶບລາຍການນີ້: " & Trim(FG.TextMatrix(FG.Row, 1)) & "  ນີ້ແທ້ບໍ່?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = (DialogResult.Yes) Then
            CNN.Execute("Delete From AP_Lct_refer Where  Lct_refer_id='" & Trim(Replace(FG.TextMatrix(FG.Row, 1), "'", "''") & "'"))

            LoadData_new()
            ' Reloads the grid and resets the inputs to the new-entry state.
            btnAdd_Click(sender, e)
        End If

    End Sub
End Class
