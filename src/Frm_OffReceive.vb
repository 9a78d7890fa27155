' Keeps the AP_Location table of location codes and names, using a grid and two text boxes. On
' load the grid is filled by LoadData_new and the boxes are cleared by btnAdd_Click. Picking a
' grid row copies its code and name into the boxes, and cmdSave then updates that row; with an
' empty code it generates one with AutoNumber and inserts instead. btnDel removes the code of the
' selected grid row, and the grid is reloaded after each save or delete. Nothing in this form sets
' txtLocation_id.Enabled to True, yet cmdSave branches on it.
Imports ADODB
Imports System.Data.SqlClient
Public Class Frm_OffReceive

    Private Sub CndClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CndClose.Click
        Me.Close()
    End Sub
    Private Sub Frm_OffReceive_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Three columns: row number, code and name; "<" left-aligns the last two.
        FG.FormatString = " ລດ |<ລະຫັດ             |<ຊື່ບ່ອນນຳສົ່ງເອກະສານ                                              "
        Call LoadData_new()
        ' Starts in "new record" mode, with both boxes empty and the code box disabled.
        Call btnAdd_Click(sender, e)
    End Sub
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        If txtLocation_Nm.Text = "" Then
            MsgBox("ກະລຸນາໃສ່ຊື່ບ່ອນນຳສົ່ງເອກະສານ ກ່ອນ!")
            txtLocation_Nm.Focus()
            Exit Sub
        Else
            ' An empty code means a new record, so the next number is generated here.
            If txtLocation_id.Text = "" Then
                Call AutoNumber()
            ElseIf txtLocation_id.Text <> "" And txtLocation_id.Enabled = True Then
                MsgBox("ລະຫັດນີ້ມີແລ້ວ")
                Exit Sub
            End If
            ' With the box enabled, this branch is reached only after AutoNumber has just filled
            ' the code, so it rechecks that number against the table.
            If txtLocation_id.Enabled = True Then

                If txtLocation_Nm.Text = "" Then
                    MsgBox("Please add Unit Type name !")
                    txtLocation_Nm.Focus()
                    Exit Sub
                End If

                Call LoadData("SELECT Location_id FROM AP_Location WHERE Location_id = '" & Replace(Trim(txtLocation_id.Text), "'", "''") & "'", RSC)

                If RSC.RecordCount > 0 Then
                    MsgBox("ລະຫັດນີ້ມີແລ້ວ : " & Trim(txtLocation_id.Text) & "  ກະລຸນາປ່ຽນເລກໃໝ່!")
                    txtLocation_id.Focus()
                    If RSC.State = ADODB.ObjectStateEnum.adStateOpen Then RSC.Close()
                    Exit Sub
                End If
                If RSC.State = ADODB.ObjectStateEnum.adStateOpen Then RSC.Close()
            End If

            Call save()
            txtLocation_id.Enabled = False
            MsgBox("Save complete!")
            Call LoadData_new()
            txtLocation_id.Focus()
        End If
    End Sub
    Private Sub AutoNumber()
        Dim rec As ADODB.Recordset
        rec = New ADODB.Recordset
        ' Ordering is on the whole text of Location_id, but only its last five characters are
        ' used; CDbl raises an error if they are not numeric.
        Call LoadData("SELECT top 1 right(Location_id,5) As Location_id from AP_Location Order by Location_id DESC", rec)
        If rec.RecordCount <> 0 Then
            ' Example: a highest suffix of "00041" becomes 42, which is formatted as "00042".
            txtLocation_id.Text = Format(CDbl(rec.Fields("Location_id").Value) + 1, "00000")
        Else
            txtLocation_id.Text = Format(1, "00000")
        End If
        txtLocation_id.Text = "" & txtLocation_id.Text
    End Sub
    Sub save()
        Dim rs As ADODB.Recordset = New ADODB.Recordset
        Call LoadData("SELECT Location_id FROM AP_Location WHERE Location_id = '" & Replace(txtLocation_id.Text, "'", "''") & "'  ", rs)
        With rs
            ' Zero matching rows means insert; otherwise only the name is updated. Quotes are
            ' doubled so names containing apostrophes still form valid SQL.
            If .RecordCount = 0 Then
                CNN.Execute("INSERT INTO AP_Location (Location_id,Location_Nm)  VALUES(N'" & Apostrophe(txtLocation_id.Text.Trim()) & "', N'" & Replace(txtLocation_Nm.Text, "'", "''") & "')")
            Else
                CNN.Execute("UPDATE AP_Location SET  Location_Nm=N'" & Replace(txtLocation_Nm.Text, "'", "''") & "'  WHERE Location_id= '" & Replace(txtLocation_id.Text, "'", "''") & "'  ")
            End If
        End With
        If rs.State = ADODB.ObjectStateEnum.adStateOpen Then rs.Close()
    End Sub
    Sub LoadData_new()
        Dim rs As ADODB.Recordset = New ADODB.Recordset
        ' Keeps only the header row before refilling.
        FG.Rows = 1
        With rs
            Call LoadData("select *  from AP_Location order by Location_id", rs)
            If .RecordCount > 0 Then
                Do While .EOF = False
                    ' AbsolutePosition is one-based, so the first column numbers the rows 1, 2, 3
                    ' and so on.
                    Call FG.AddItem(.AbsolutePosition & vbTab & .Fields("Location_id").Value.ToString & vbTab & .Fields("Location_Nm").Value.ToString)
                    Call .MoveNext()
                Loop
            End If
        End With
        If rs.State = ADODB.ObjectStateEnum.adStateOpen Then rs.Close()
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        txtLocation_id.Text = ""
        txtLocation_Nm.Text = ""
        txtLocation_Nm.Focus()
        txtLocation_id.Enabled = False
    End Sub

    Private Sub FG_DblClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles FG.DblClick
    End Sub

    Private Sub FG_SelChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FG.SelChange
        ' Row 0 is the header, and rows without a code are ignored.
        If FG.Row = 0 Or FG.get_TextMatrix(FG.Row, 1) = "" Then
            Exit Sub
        Else
            txtLocation_id.Enabled = False
            txtLocation_id.Text = FG.get_TextMatrix(FG.Row, 1)
            txtLocation_Nm.Text = FG.get_TextMatrix(FG.Row, 2)
        End If
    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        ' Acts on whichever grid row is currently selected, not on the text boxes.
        If MessageBox.Show("ທ່ານຕ້ອງການລຶບລາຍການນີ້: " & Trim(FG.get_TextMatrix(FG.Row, 1)) & "  ນີ້ແທ້ບໍ່?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            CNN.Execute("Delete From AP_Location Where  Location_id='" & Trim(Replace(FG.get_TextMatrix(FG.Row, 1), "'", "''") & "'"))
            ' Refreshes the grid and returns the boxes to new-record mode.
            Call LoadData_new()
            Call btnAdd_Click(sender, e)
        End If
    End Sub
End Class
