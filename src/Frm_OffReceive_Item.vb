' Shows AP_Location rows in a grid as a picker that the user can narrow by id and by name. Each
' key release rebuilds one WHERE fragment and reloads the whole grid, while the other fragment is
' kept, so the two filters combine with AND. A double-click passes the chosen id and name back
' through UseAll and closes the form.
Imports AxVSFlex8U
Public Class Frm_OffReceive_Item
    ''' <summary>
    ''' Fragments appended to the query; an empty string leaves that column unfiltered.
    ''' </summary>
    Dim sql As String = ""
    Dim sql2 As String = ""
    Private Sub CndClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CndClose.Click
        Me.Close()
    End Sub

    Private Sub Frm_OffReceive_Item_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Sets the header row and three columns: running number, id and name.
        FG.FormatString = " ລດ |<ລະຫັດ             |<ຊື່ບ່ອນນຳສົ່ງເອກກະສານ                                                "
        Call LoadData_new()
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Sub LoadData_new()
        Dim row As New ADODB.Recordset
        ' Keeps only the header row so each reload replaces the earlier results.
        FG.Rows = 1
        ' WHERE 1=1 lets each fragment begin with AND whether or not the other is empty.
        Call LoadSystem.LoadData("select *  from AP_Location WHERE 1=1  " & sql & " " & sql2 & " order by Location_id", row)
        If row.RecordCount > 0 Then
            While Not row.EOF
                ' AbsolutePosition is the record's 1-based position, shown as the running number.
                FG.AddItem(CInt(row.AbsolutePosition) & vbTab & (row.Fields("Location_id").Value).ToString & vbTab & (row.Fields("Location_Nm").Value).ToString)
                row.MoveNext()
            End While

        End If
        If row.State = ADODB.ObjectStateEnum.adStateOpen Then row.Close()
        row = Nothing
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Frm_OffReceive.ShowDialog()
    End Sub

    Private Sub FG_DblClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FG.DblClick
        ' Row 0 is the header, so a double-click there selects nothing.
        If FG.Row < 1 Then Exit Sub
        ' Columns 1 and 2 hold the id and the name, as laid out by FormatString.
        UseAll.MDSuppID1 = FG.TextMatrix(FG.Row, 1)
        UseAll.MDSuppNm1 = FG.TextMatrix(FG.Row, 2)

        Me.Close()
    End Sub

    Private Sub FG_SelChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FG.SelChange

    End Sub

    Private Sub txtLocation_id_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLocation_id.KeyUp
        ' Quotes are doubled, so typing a'b gives LIKE N'%a''b%', which matches a'b anywhere in
        ' the id.
        sql = " AND AP_Location.Location_id LIKE N'%" & Replace(txtLocation_id.Text, "'", "''") & "%' "
        Call LoadData_new()
    End Sub

    Private Sub txtLocation_id_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLocation_id.TextChanged

    End Sub

    Private Sub txtLocation_Nm_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLocation_Nm.KeyUp
        sql2 = " AND AP_Location.Location_Nm LIKE N'%" & Replace(txtLocation_Nm.Text, "'", "''") & "%' "
        Call LoadData_new()
    End Sub

    Private Sub txtLocation_Nm_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLocation_Nm.TextChanged

    End Sub
End Class
