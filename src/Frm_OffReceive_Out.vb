''' <summary>
''' Maintains the AP_Location_out table of location IDs and names through a grid and two text boxes.
''' On load the grid is filled by LoadData_new, and the inputs are then cleared through
''' btnAdd_Click. Picking a grid row copies its ID and name into the boxes. Saving a blank ID first
''' generates one with AutoNumber, and save then chooses INSERT or UPDATE by looking that ID up. All
''' queries go through the shared LoadData helper and the CNN connection.
''' </summary>
Public Class Frm_OffReceive_Out
    Private Sub CndClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CndClose.Click
        Me.Close()
    End Sub

    Private Sub Frm_OffReceive_Out_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Sets up three columns (row number, ID, name); the "<" left-aligns the last two.
        FG.FormatString = " ລດ |<ລະຫັດ             |<ຊື່ບ່ອນນຳສົ່ງເອກະສານ                                              "
        LoadData_new()
        ' Reuses the Add handler so the form opens with empty inputs and the ID box disabled.
        btnAdd_Click(sender, e)
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        If txtLocation_Nm.Text = "" Then
            MsgBox("ກະລຸນາໃສ່ຊື່ບ່ອນນຳສົ່ງເອກະສານ ກ່ອນ!")
            txtLocation_Nm.Focus()
            Exit Sub
        End If
        ' A blank ID means a new record, so AutoNumber fills one in before saving.
        If txtLocation_id.Text = "" Then
            Call AutoNumber()
        Else
            ' While the ID box is enabled, a typed, non-empty ID is refused here, before the
            ' duplicate lookup below is reached.
            If txtLocation_id.Text <> "" And txtLocation_id.Enabled = True Then
                MsgBox("ລະຫັດນີ້ມີແລ້ວ")
                Exit Sub
            End If
        End If
        ' This block runs only when the ID box is enabled. RSC is closed on both branches so the
        ' shared recordset can be reused.
        If txtLocation_id.Enabled = True Then
            If txtLocation_Nm.Text = "" Then
                MsgBox("Please add Unit Type name !")
                txtLocation_Nm.Focus()
                Exit Sub
            Else
                Call LoadData("SELECT Location_id FROM AP_Location_out WHERE Location_id = '" & Trim(txtLocation_id.Text).Replace("'", "''") & "'", RSC)
                If RSC.RecordCount > 0 Then
                    MsgBox("ລະຫັດນີ້ມີແລ້ວ : " & Trim(txtLocation_id.Text) & "  ກະລຸນາປ່ຽນເລກໃໝ່!")
                    txtLocation_id.Focus()
                    If RSC.State = ADODB.ObjectStateEnum.adStateOpen Then RSC.Close()
                    Exit Sub
                Else
                    If RSC.State = ADODB.ObjectStateEnum.adStateOpen Then RSC.Close()
                End If
            End If
        End If
        Call save()
        ' Disabling the ID box means the next save of this ID updates the same row.
        txtLocation_id.Enabled = False
        MsgBox("Save complete!")
        Call LoadData_new()
        txtLocation_id.Focus()
    End Sub
    Private Sub AutoNumber()
        Dim RSSQ = New ADODB.Recordset
        ' Takes the last five characters of the highest ID in text order and adds one. For
        ' example, "00042" becomes "00043", and an empty table gives "00001". CDbl throws if those
        ' characters are not numeric.
        Call LoadData("SELECT top 1 right(Location_id,5) As Location_id from AP_Location_out Order by Location_id DESC", RSSQ)
        If RSSQ.RecordCount <> 0 Then
            txtLocation_id.Text = Format(CDbl(RSSQ("Location_id").Value) + 1, "00000")
        Else
            txtLocation_id.Text = Format(1, "00000")
        End If
        ' Prefixing an empty string leaves the value unchanged.
        txtLocation_id.Text = "" & txtLocation_id.Text
        If RSSQ.State = ADODB.ObjectStateEnum.adStateOpen Then RSSQ.Close()
    End Sub
    Sub save()
        Dim RS = New ADODB.Recordset
        ' This existence check decides between insert and update, so saving a selected row changes
        ' its name instead of adding a second row.
        Call LoadData("SELECT Location_id FROM AP_Location_out WHERE Location_id = '" & txtLocation_id.Text.Replace("'", "''") & "'  ", RS)
        With RS
            If .RecordCount = 0 Then
                CNN.Execute("INSERT INTO AP_Location_out (Location_id,Location_Nm)  VALUES(N'" & Apostrophe(txtLocation_id.Text.Trim) & "', N'" & txtLocation_Nm.Text.Replace("'", "''") & "')")
            Else
                CNN.Execute("UPDATE AP_Location_out SET  Location_Nm=N'" & txtLocation_Nm.Text.Replace("'", "''") & "'  WHERE Location_id= '" & txtLocation_id.Text.Replace("'", "''") & "'  ")
            End If
        End With
        If RS.State = ADODB.ObjectStateEnum.adStateOpen Then RS.Close()
        RS = Nothing
    End Sub
    Sub LoadData_new()
        Dim rsList = New ADODB.Recordset
        ' Keeps only the header row before the grid is refilled.
        FG.Rows = 1
        With rsList
            Call LoadData("select *  from AP_Location_out order by Location_id", rsList)
            If .RecordCount > 0 Then
                Do While Not .EOF
                    ' AbsolutePosition supplies the 1-based position of each record, shown as the
                    ' row-number column.
                    FG.AddItem(.AbsolutePosition & vbTab & .Fields("Location_id").Value.ToString & vbTab & .Fields("Location_Nm").Value.ToString)
                    .MoveNext()
                Loop
            End If
        End With
        If rsList.State = ADODB.ObjectStateEnum.adStateOpen Then rsList.Close()
        rsList = Nothing
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        txtLocation_id.Text = ""
        txtLocation_Nm.Text = ""
        txtLocation_Nm.Focus()
        txtLocation_id.Enabled = False
    End Sub

    Private Sub FG_DblClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FG.DblClick

    End Sub

    Private Sub FG_SelChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FG.SelChange
        ' Row 0 is the header, and rows with an empty ID cell are ignored.
        If FG.Row = 0 Or FG.TextMatrix(FG.Row, 1) = "" Then Exit Sub
        txtLocation_id.Enabled = False
        txtLocation_id.Text = FG.TextMatrix(FG.Row, 1)
        txtLocation_Nm.Text = FG.TextMatrix(FG.Row, 2)
    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        ' Deletes whichever grid row is current. After the user confirms, the grid is reloaded and
        ' the inputs are cleared.
        If MessageBox.Show("ທ່ານຕ້ອງການລຶບລາຍການນີ້: " & Trim(FG.TextMatrix(FG.Row, 1)) & "  ນີ້ແທ້ບໍ່?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            CNN.Execute("Delete From AP_Location_out Where  Location_id='" & Trim(FG.TextMatrix(FG.Row, 1).Replace("'", "''") & "'"))
            Call LoadData_new()
            btnAdd_Click(sender, e)
        End If
    End Sub
End Class
