''' <summary>
''' A Windows form for keeping a table of id and name records (Tbl) and showing them in the grid FG.
''' On load, LoadData_new fills the grid and btnAdd_Click clears the entry boxes. Picking a row
''' copies its id and name into the boxes. Saving checks the name, makes the next id when the id box
''' is blank, then lets save insert or update by id and reloads the grid. Deleting removes the
''' selected grid row's id after a confirm, with writes going through the shared connection CNN.
''' </summary>
Public Class Frm_PersRec_Out
    ' The table and the grid's name header; Frm_PersRec keeps its receivers in AP_PersRec.
    Protected Tbl As String = "AP_PersRec_Out", Hd As String = "ຊື່ຜູ່ເຊັນເອກກະສານ"
    Private Sub CndClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CndClose.Click
        Me.Close()
    End Sub
    Private Sub Frm_PersRec_Out_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Three columns: row number, id, and a name column headed by Hd; "<" left-aligns a column
        ' and the padding sets its width.
        FG.FormatString = " ລດ |<ລະຫັດ             |<" & Hd & "                                              "
        Call LoadData_new()
        ' Starts in add mode, so the first save makes a new id.
        Call btnAdd_Click(sender, e)
    End Sub
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        If Me.txtPersRec_nm.Text = "" Then
            MsgBox("ກະລຸນາໃສ່ຊື່ຜູ່ຮັບເອກກະສານ ກ່ອນ!")
            Me.txtPersRec_nm.Focus()
            Exit Sub
        End If
        ' A blank id means a new record and takes the next number. A filled id in an enabled box
        ' is refused. A filled id in a disabled box, as after a row is picked, goes on to save as
        ' an update.
        If txtPersRec_id.Text = "" Then
            Call AutoNumber()
        ElseIf Not txtPersRec_id.Text = "" And txtPersRec_id.Enabled = True Then
            MsgBox("ລະຫັດນີ້ມີແລ້ວ")
            Exit Sub
        End If
        ' The table lookup for a taken id runs only while the id box is editable; a disabled id is
        ' never checked here.
        If txtPersRec_id.Enabled = True Then
            If Me.txtPersRec_nm.Text = "" Then
                MsgBox("Please add Unit Type name !")
                Me.txtPersRec_nm.Focus()
                Exit Sub
            End If
            Call LoadData("SELECT PersRec_id FROM " & Tbl & " WHERE PersRec_id = '" & Replace(Trim(txtPersRec_id.Text), "'", "''") & "'", RSC)
            If RSC.RecordCount > 0 Then
                MsgBox("ລະຫັດນີ້ມີແລ້ວ : " & Trim(txtPersRec_id.Text) & "  ກະລຸນາປ່ຽນເລກໃໝ່!")
                Me.txtPersRec_id.Focus()
                If RSC.State = ADODB.ObjectStateEnum.adStateOpen Then RSC.Close()
                Exit Sub
            Else
                If RSC.State = ADODB.ObjectStateEnum.adStateOpen Then RSC.Close()

            End If
        End If
        Call save()
        ' Locking the id makes later saves of the same record update it instead of adding a new
        ' row.
        Me.txtPersRec_id.Enabled = False
        MsgBox("Save complete!")
        Call LoadData_new()
        Me.txtPersRec_id.Focus()
    End Sub
    Private Sub AutoNumber()
        Dim LoadAutoRSC As ADODB.Recordset
        LoadAutoRSC = New ADODB.Recordset
        ' Sorts ids as text, takes the largest and keeps its last five characters. For example,
        ' "00042" becomes 42 + 1, formatted as "00043"; an empty table gives "00001".
        Call LoadData("SELECT top 1 right(PersRec_id,5) As PersRec_id from " & Tbl & " Order by PersRec_id DESC", LoadAutoRSC)
        If LoadAutoRSC.RecordCount <> 0 Then
            txtPersRec_id.Text = Format(CDbl(LoadAutoRSC.Fields("PersRec_id").Value) + 1, "00000")
        Else
            txtPersRec_id.Text = Format(1, "00000")
        End If
        txtPersRec_id.Text = "" & txtPersRec_id.Text
        If LoadAutoRSC.State = ADODB.ObjectStateEnum.adStateOpen Then LoadAutoRSC.Close()
    End Sub
    Sub save()
        Dim Crss As ADODB.Recordset
        Crss = New ADODB.Recordset
        ' Whether this id already exists decides between INSERT and UPDATE. The N'' literals carry
        ' the name as Unicode text.
        Call LoadData("SELECT PersRec_id FROM " & Tbl & " WHERE PersRec_id = '" & Replace(Me.txtPersRec_id.Text, "'", "''") & "'  ", Crss)
        With Crss
            If .RecordCount = 0 Then
                CNN.Execute("INSERT INTO " & Tbl & " (PersRec_id,PersRec_nm)  VALUES(N'" & Apostrophe(txtPersRec_id.Text.Trim) & "', N'" & Replace(Me.txtPersRec_nm.Text, "'", "''") & "')")
            Else
                CNN.Execute("UPDATE " & Tbl & " SET  PersRec_nm=N'" & Replace(Me.txtPersRec_nm.Text, "'", "''") & "'  WHERE PersRec_id= '" & Replace(txtPersRec_id.Text, "'", "''") & "'  ")
            End If
        End With
        If Crss.State = ADODB.ObjectStateEnum.adStateOpen Then Crss.Close()
    End Sub
    Sub LoadData_new()
        Dim RSC As ADODB.Recordset
        RSC = New ADODB.Recordset
        ' Keeps only the header row before the grid is refilled.
        FG.Rows = 1
        LoadSystem.LoadData("select *  from " & Tbl & " order by PersRec_id", RSC)
        With RSC
            If .RecordCount > 0 Then
                While Not .EOF
                    ' AbsolutePosition gives the record's 1-based number for column 0; Chr(9)
                    ' splits the cells for AddItem.
                    FG.AddItem(.AbsolutePosition & Chr(9) & .Fields("PersRec_id").Value.ToString & Chr(9) & .Fields("PersRec_nm").Value.ToString)
                    .MoveNext()
                End While
            End If
        End With
        If RSC.State = ADODB.ObjectStateEnum.adStateOpen Then RSC.Close()
    End Sub
    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Me.txtPersRec_id.Text = ""
        Me.txtPersRec_nm.Text = ""
        Me.txtPersRec_nm.Focus()
        txtPersRec_id.Enabled = False
    End Sub
    Private Sub FG_DblClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles FG.DblClick

    End Sub

    Private Sub FG_SelChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles FG.SelChange
        ' Skips the header row and rows with no id.
        If FG.Row = 0 Or FG.TextMatrix(FG.Row, 1) = "" Then Exit Sub
        ' A picked row is edited by its id, so the next save becomes an update.
        txtPersRec_id.Enabled = False
        txtPersRec_id.Text = FG.TextMatrix(FG.Row, 1)
        txtPersRec_nm.Text = FG.TextMatrix(FG.Row, 2)

    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        ' Works on the grid's current row, reading the id from column 1.
        If MessageBox.Show("ທ່ານຕ້ອງການລຶບລາຍການນີ້: " & Trim(FG.TextMatrix(FG.Row, 1)) & "  ນີ້ແທ້ບໍ່?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            CNN.Execute("Delete From " & Tbl & " Where  PersRec_id='" & Trim(Replace(FG.TextMatrix(FG.Row, 1), "'", "''") & "'"))
            Call LoadData_new()
            ' Reloads and clears the boxes so the deleted id is not saved again as an update.
            Call btnAdd_Click(sender, e)
        End If
    End Sub

    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        FrmReport.Show()
        FrmReport.Focus()
    End Sub
End Class
