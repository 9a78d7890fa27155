' Maintains the AP_OffSend table of IDs and names through the shared ADODB connection CNN and the
' LoadSystem.LoadData helper. Grid FG lists every row, and selecting a row copies it into the two
' text boxes. cmdSave_Click checks the name and has AutoNumber fill an empty ID, then save chooses
' INSERT or UPDATE by looking the ID up first. btnAdd_Click clears the boxes and disables the ID
' box, so IDs are normally generated rather than typed, and LoadData_new rebuilds the grid after
' each save or delete.
Imports System.Windows.Forms

Public Class Frm_OffSend


    Private Sub CndClose_Click(sender As System.Object, e As System.EventArgs) Handles CndClose.Click
        Me.Close()
    End Sub
    Private Sub Frm_OffSend_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The "|" marks split three columns; "<" left-aligns the ID and name columns, and the
        ' trailing spaces widen them.
        FG.FormatString = " ລດ |<ລະຫັດ             |<ຊື່ອົງການຜູ່ແຕ່ງເອກະສານ                                                "
        LoadData_new()
        ' Opens in the blank new-record state, with an empty ID that save will number.
        btnAdd_Click(sender, e)
    End Sub
    Private Sub cmdSave_Click(sender As System.Object, e As System.EventArgs) Handles cmdSave.Click
        If txtOffSend_nm.Text = "" Then
            MsgBox("ກະລຸນາໃສ່ຊື່ ອົງການຜູ່ແຕ່ງເອກະສານ ກ່ອນ!")
            txtOffSend_nm.Focus()
            Exit Sub
        End If
        ' An empty ID marks a new record to be numbered, while an ID typed into an enabled box is
        ' refused here.
        If txtOffSend_ID.Text = "" Then
            AutoNumber()
        ElseIf txtOffSend_ID.Text <> "" And txtOffSend_ID.Enabled Then
            MsgBox("ລະຫັດນີ້ມີແລ້ວ")
            Exit Sub
        End If

        ' Runs only when AutoNumber has just filled the ID of an enabled box, so it checks that
        ' generated number against existing rows.
        If txtOffSend_ID.Enabled = True Then
            If txtOffSend_nm.Text = "" Then
                MsgBox("Please add Unit Type name !")
                txtOffSend_nm.Focus()
                Exit Sub
            Else
                LoadSystem.LoadData("SELECT OffSend_id FROM AP_OffSend WHERE OffSend_id = '" & Replace(Trim(txtOffSend_ID.Text), "'", "''") & "'", UseAll.RSC)
                If UseAll.RSC.RecordCount > 0 Then
                    MsgBox("ລະຫັດນີ້ມີແລ້ວ : " & Trim(txtOffSend_ID.Text) & "  ກະລຸນາປ່ຽນເລກໃໝ່!")
                    txtOffSend_ID.Focus()
                    If UseAll.RSC.State = ADODB.ObjectStateEnum.adStateOpen Then UseAll.RSC.Close()

                    Exit Sub
                End If
                If UseAll.RSC.State = ADODB.ObjectStateEnum.adStateOpen Then UseAll.RSC.Close()
            End If
        End If

        save()
        ' Locks the ID so a repeated save of the same record takes the UPDATE path in save.
        txtOffSend_ID.Enabled = False
        MsgBox("Save complete!")
        LoadData_new()
        txtOffSend_ID.Focus()
    End Sub
    Private Sub AutoNumber()
        Dim rs As ADODB.Recordset = New ADODB.Recordset
        ' Takes the last five characters of the highest ID in text order, e.g. "00042" becomes 42
        ' + 1 = "00043"; an empty table gives "00001". CDbl needs those characters to be numeric.
        LoadSystem.LoadData("SELECT top 1 right(OffSend_id,5) As OffSend_id from AP_OffSend Order by OffSend_id DESC", rs)
        If rs.RecordCount <> 0 Then
            txtOffSend_ID.Text = Format(CDbl(rs.Fields("OffSend_id").Value) + 1, "00000")
        Else
            txtOffSend_ID.Text = Format(1, "00000")
        End If
        If rs.State = ADODB.ObjectStateEnum.adStateOpen Then rs.Close()
        txtOffSend_ID.Text = "" & txtOffSend_ID.Text
    End Sub

    Public Sub save()
        Dim rs As ADODB.Recordset = New ADODB.Recordset
        ' The lookup makes save serve both new IDs (INSERT) and grid-selected ones (UPDATE of the
        ' name only).
        LoadSystem.LoadData("SELECT OffSend_id FROM AP_OffSend WHERE OffSend_id = '" & Replace(txtOffSend_ID.Text, "'", "''") & "'  ", rs)
        With rs
            If .RecordCount = 0 Then
                Call CNN.Execute("INSERT INTO AP_OffSend (OffSend_id,OffSend_nm)  VALUES(N'" & Apostrophe(txtOffSend_ID.Text.Trim) & "', N'" & Replace(txtOffSend_nm.Text, "'", "''") & "')")
            Else
                Call CNN.Execute("UPDATE AP_OffSend SET  OffSend_nm=N'" & Replace(txtOffSend_nm.Text, "'", "''") & "'  WHERE OffSend_id= '" & Replace(txtOffSend_ID.Text, "'", "''") & "'  ")
            End If
        End With
        If rs.State = ADODB.ObjectStateEnum.adStateOpen Then rs.Close()
    End Sub

    Public Sub LoadData_new()
        Dim rs As ADODB.Recordset = New ADODB.Recordset
        ' Keeps only the header row so each reload replaces rather than appends.
        FG.Rows = 1
        With rs
            LoadSystem.LoadData("select *  from AP_OffSend order by OffSend_id", rs)
            If .RecordCount > 0 Then
                Do While Not .EOF
                    ' AbsolutePosition is the record's 1-based position, shown as the row number
                    ' column.
                    FG.AddItem(.AbsolutePosition & vbTab & _
                                .Fields("OffSend_id").Value.ToString & vbTab & _
                                .Fields("OffSend_nm").Value.ToString)

                    .MoveNext()
                Loop
            End If
        End With
        If rs.State = ADODB.ObjectStateEnum.adStateOpen Then rs.Close()
    End Sub

    Private Sub btnAdd_Click(sender As System.Object, e As System.EventArgs) Handles btnAdd.Click
        txtOffSend_ID.Text = ""
        txtOffSend_nm.Text = ""
        txtOffSend_nm.Focus()
        txtOffSend_ID.Enabled = False
    End Sub

    Private Sub FG_DblClick(sender As System.Object, e As System.EventArgs) Handles FG.DblClick

    End Sub

    Private Sub FG_SelChange(sender As System.Object, e As System.EventArgs) Handles FG.SelChange
        ' Row 0 is the header, and a blank ID cell holds no record to load.
        If FG.Row = 0 Or FG.TextMatrix(FG.Row, 1) = "" Then
            Exit Sub
        End If

            ' The ID stays locked so the loaded record is updated, not re-keyed.
            txtOffSend_ID.Enabled = False
            txtOffSend_ID.Text = FG.TextMatrix(FG.Row, 1)
            txtOffSend_nm.Text = FG.TextMatrix(FG.Row, 2)

    End Sub

    Private Sub btnDel_Click(sender As System.Object, e As System.EventArgs) Handles btnDel.Click
        Dim ans As Integer
        Dim S As String
        ' Deletion targets the grid's current row, not the text boxes.
        S = "ທ່ານຕ້ອງການລຶບລາຍການນີ້: " & Trim(FG.TextMatrix(FG.Row, 1)) & "  ນີ້ແທ້ບໍ່?"
        ans = MessageBox.Show(S, "", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If ans = DialogResult.Yes Then
            CNN.Execute("Delete From AP_OffSend Where  OffSend_id='" & Trim(Replace(FG.TextMatrix(FG.Row, 1), "'", "''") & "'"))
            LoadData_new()
            ' Resets the boxes so a stale deleted ID cannot be saved back.
            btnAdd_Click(sender, e)
        End If
    End Sub

End Class
