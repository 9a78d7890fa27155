''' <summary>
''' A lookup form that lists outgoing document delivery locations from AP_Location_Out in grid FG
''' and filters them live by the text typed into the id and name boxes. Each KeyUp rebuilds only its
''' own LIKE clause (sql or sql2) and reloads the grid, and both clauses persist, so the two filters
''' combine. Double-clicking a data row stores its id and name in MDSuppID1 and MDSuppNm1 and closes
''' the form.
''' </summary>
Public Class Frm_OffReceive_Out_Item

    Private Sub CndClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CndClose.Click
        Me.Close()
    End Sub


    Private Sub Frm_OffReceive_Out_Item_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The header sets three columns: row number, code and name.
        FG.FormatString = " ລດ |<ລະຫັດ             |<ຊື່ບ່ອນນຳສົ່ງເອກກະສານ                                                "
        LoadData_new()
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Public Sub LoadData_new()
        Dim Rs As New ADODB.Recordset
        ' Keeps only the header row, so each reload replaces earlier results rather than appending
        ' to them.
        FG.Rows = 1
        With Rs
            ' WHERE 1=1 lets either clause start with AND. Both clauses are empty until a key is
            ' released, so the first load shows every row.
            LoadData("select *  from AP_Location_Out WHERE 1=1  " & sql & " " & sql2 & " order by Location_id", Rs)
            If .RecordCount > 0 Then
                Do While Not .EOF
                    Me.FG.AddItem(CStr(.AbsolutePosition) & vbTab & .Fields("Location_id").Value.ToString & vbTab & .Fields("Location_Nm").Value.ToString)
                    .MoveNext()
                Loop
            End If
        End With
        If Rs.State = ADODB.ObjectStateEnum.adStateOpen Then Rs.Close()
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Frm_OffReceive_Out.ShowDialog()
    End Sub

    Private Sub FG_DblClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles FG.DblClick
        ' Row 0 is the header, so it cannot be picked.
        If FG.Row < 1 Then Exit Sub
        MDSuppID1 = FG.TextMatrix(FG.Row, 1)
        MDSuppNm1 = FG.TextMatrix(FG.Row, 2)
        Me.Close()
    End Sub

    Private Sub FG_SelChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FG.SelChange

    End Sub
    Dim sql As String = "", sql2 As String = ""
    Private Sub txtLocation_id_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLocation_id.KeyUp
        ' Doubling single quotes keeps typed text inside the N'...' literal. Empty text gives
        ' '%%', which matches every id.
        sql = " AND AP_Location_Out.Location_id LIKE N'%" & Replace(txtLocation_id.Text, "'", "''") & "%' "
        LoadData_new()
    End Sub

    Private Sub txtLocation_id_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLocation_id.TextChanged

    End Sub

    Private Sub txtLocation_Nm_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLocation_Nm.KeyUp
        sql2 = " AND AP_Location_Out.Location_Nm LIKE N'%" & Replace(txtLocation_Nm.Text, "'", "''") & "%' "
        LoadData_new()
    End Sub

    Private Sub txtLocation_Nm_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLocation_Nm.TextChanged

    End Sub
End Class
