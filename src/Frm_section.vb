' Maintains the AP_section table of section codes and names through a grid and two text boxes.
' Loading fills the grid and clears the inputs. Selecting a grid row copies its code and name into
' the boxes. Save either generates the next code or keeps the shown one, then inserts or updates
' the row, and Delete removes the selected row's code after confirmation. Reads go through
' LoadData, and writes are sent as ADODB parameters on CNN by ExecuteCommand. After each save or
' delete the grid is rebuilt from the table.
Imports ADODB
Public Class Frm_section

    Private Sub CndClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CndClose.Click
        Me.Close()
    End Sub
    Private Sub Frm_section_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Sets three grid columns: a row number, the code and the name, with "<" left-aligning the
        ' last two.
        FG.FormatString = " ລດ |<ລະຫັດ             |<ຊື່ພະແນກ                                               "
        LoadData_new()
        ' Starts the form in new-record mode, with empty boxes and the code box disabled.
        btnAdd_Click(sender, e)
    End Sub
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        If (txtOffSend_nm.Text = "") Then
            MsgBox("ກະລຸນາໃສ່ຊື່ ຊື່ພະແນກ ກ່ອນ!")
            txtOffSend_nm.Focus()
            Exit Sub
        End If
        ' An empty code means a new record, so AutoNumber fills it before saving. A code loaded
        ' from the grid leaves the box disabled, skips both branches, and save then updates that
        ' row.
        If txtOffSend_ID.Text = "" Then
            AutoNumber()
        ElseIf txtOffSend_ID.Text <> "" And txtOffSend_ID.Enabled = True Then 'Save As
            MsgBox("ລະຫັດນີ້ມີແລ້ວ")
            Exit Sub
        End If
        If txtOffSend_ID.Enabled = True Then
            If txtOffSend_nm.Text = "" Then
                MsgBox("Please add Unit Type name !")
                txtOffSend_nm.Focus()
                Exit Sub
            End If
            ' Looks for an existing row with the typed code, doubling quotes so the literal stays
            ' intact.
            LoadData("SELECT Se_id FROM AP_section WHERE Se_id = '" & Replace(Trim(txtOffSend_ID.Text), "'", "''") & "'", RSC)
            If RSC.RecordCount > 0 Then
                MsgBox("ລະຫັດນີ້ມີແລ້ວ : " & Trim(txtOffSend_ID.Text) & "  ກະລຸນາປ່ຽນເລກໃໝ່!")
                txtOffSend_ID.Focus()
                If RSC.State = ADODB.ObjectStateEnum.adStateOpen Then RSC.Close()
                Exit Sub
            Else
                If RSC.State = ADODB.ObjectStateEnum.adStateOpen Then RSC.Close()
            End If
        End If

        save()

        ' Keeps the code box disabled so a second Save updates the same record rather than
        ' generating another code.
        txtOffSend_ID.Enabled = False
        MsgBox("Save complete!")
        LoadData_new()
        txtOffSend_ID.Focus()
    End Sub
    Private Sub AutoNumber()
        Dim RS As New Recordset
        ' Takes the highest code, the longest first and then in string order, keeps its last five
        ' characters and adds one, padded to at least two digits: "07" gives "08", "100" follows
        ' "99", and an empty table gives "01". CDbl throws if those characters are not numeric.
        LoadData("SELECT top 1 right(Se_id,5) As Se_id from AP_section Order by len(Se_id) DESC, Se_id DESC", RS)
        If RS.RecordCount <> 0 Then
            txtOffSend_ID.Text = Format(CDbl(RS.Fields("Se_id").Value) + 1, "00")
        Else
            txtOffSend_ID.Text = Format(1, "00")
        End If
        txtOffSend_ID.Text = "" & txtOffSend_ID.Text
        If RS.State = ADODB.ObjectStateEnum.adStateOpen Then RS.Close()
    End Sub
    Sub save()
        Dim rs As New Recordset
        ' Whether the code already exists decides between INSERT and UPDATE.
        LoadData("SELECT Se_id FROM AP_section WHERE Se_id = '" & Replace(txtOffSend_ID.Text, "'", "''") & "'  ", rs)

        With rs
            If .RecordCount = 0 Then  'Save new
                ExecuteCommand("INSERT INTO AP_section (Se_id,se_nm)  VALUES(?, ?)", _
                               Apostrophe(txtOffSend_ID.Text.Trim), _
                               txtOffSend_nm.Text)
            Else 'Update Page
                ExecuteCommand("UPDATE AP_section SET  se_nm=?  WHERE Se_id= ?  ", txtOffSend_nm.Text, txtOffSend_ID.Text)
            End If
        End With
        If rs.State = ADODB.ObjectStateEnum.adStateOpen Then rs.Close()
        rs = Nothing
    End Sub

    ''' <summary>
    ''' Each value becomes a positional adVarWChar input parameter, in the same order as the ?
    ''' markers. Its size is the value's length, but at least 1, so an empty string still gets a
    ''' usable size.
    ''' </summary>
    Private Sub ExecuteCommand(ByVal sql As String, ByVal ParamArray values() As String)
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = CNN
        cmd.CommandText = sql
        For Each value As String In values
            cmd.Parameters.Append(cmd.CreateParameter("", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Len(value)), value))
        Next
        cmd.Execute()
    End Sub


    Sub LoadData_new()
        Dim RS As New ADODB.Recordset
        ' Setting Rows to 1 keeps only the header row, which clears the previous data before the
        ' refill.
        FG.Rows = 1

        With RS
            LoadData("select *  from AP_section order by Se_id", RS)
            If .RecordCount > 0 Then
                While (Not RS.EOF)
                    ' AbsolutePosition supplies the 1-based record position as the row number.
                    ' Chr(9) separates the columns for AddItem.
                    FG.AddItem(.AbsolutePosition & Chr(9) & _
                               .Fields.Item("Se_id").Value.ToString & Chr(9) & _
                               .Fields.Item("se_nm").Value.ToString)
                    .MoveNext()
                End While
            End If
        End With
        If RS.State = ADODB.ObjectStateEnum.adStateOpen Then RS.Close()
        RS = Nothing
    End Sub


    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        txtOffSend_ID.Text = ""
        txtOffSend_nm.Text = ""
        txtOffSend_nm.Focus()
        ' With the ID empty and disabled, the next Save goes through AutoNumber.
        txtOffSend_ID.Enabled = False

    End Sub

    Private Sub FG_DblClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles FG.DblClick

    End Sub

    Private Sub FG_SelChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles FG.SelChange
        ' Ignores the header row and rows with no code, so clicking them leaves the boxes
        ' unchanged.
        If FG.Row = 0 Or FG.TextMatrix(FG.Row, 1) = "" Then Exit Sub
        txtOffSend_ID.Enabled = False
        txtOffSend_ID.Text = FG.TextMatrix(FG.Row, 1)
        txtOffSend_nm.Text = FG.TextMatrix(FG.Row, 2)
    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        ' The code to delete comes from the grid's current row, column 1, not from the text box.
        If MessageBox.Show("ທ່ານຕ້ອງການລຶບລາຍການນີ້: " & Trim(FG.TextMatrix(FG.Row, 1)) & "  ນີ້ແທ້ບໍ່?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            ExecuteCommand("Delete From AP_section Where  Se_id=?", Trim(FG.TextMatrix(FG.Row, 1)))
            LoadData_new()
            ' Resets the inputs to new-record mode so the deleted code is not left in the boxes to
            ' be saved again.
            btnAdd_Click(sender, e)
        End If
    End Sub
End Class
