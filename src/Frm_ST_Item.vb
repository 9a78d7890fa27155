''' <summary>
''' Lets the user pick a section from grid FG, which LoadData_new fills from AP_section, leaving out
''' id '00' and the id held in MDSE. The search boxes each rebuild the shared WHERE fragment sql2
''' and then reload the grid. Double-clicking a row stores its id and name in MDSuppID and MDSuppNm
''' and closes the form. A separate save path checks required fields and duplicates, then inserts or
''' updates a row in AP_OffSend.
''' </summary>
Public Class Frm_ST_Item
    Dim sql As String = ""
    ''' <summary>
    ''' Extra WHERE text appended by LoadData_new; each search handler replaces it outright, so only
    ''' the latest search filter takes effect.
    ''' </summary>
    Dim sql2 As String = ""
#Region "TextBox1_TextChanged"
    Private Sub CndClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CndClose.Click
        Me.Close()
    End Sub

    Private Sub Frm_ST_Item_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Sets three columns: running number, id and name; '<' left-aligns a column.
        FG.FormatString = " ລດ |<ລະຫັດ        |<ຊື່ພະແນກ                   "
        LoadData_new()
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The ID is required in every mode, but the name and duplicate checks run only while the
        ' ID box is enabled, which treats the entry as new.
        If txtOffSend_ID.Text = "" Then
            MsgBox("Please add product Type ID !")
            txtOffSend_ID.Focus()
            Exit Sub
        End If

        If txtOffSend_ID.Enabled = True Then
            If txtOffSend_nm.Text = "" Then
                MsgBox("Please add Unit Type name !")
                txtOffSend_nm.Focus()
                Exit Sub
            End If
            ' Duplicate lookup on the trimmed ID; RSC is closed on both branches so it is closed
            ' again before later use.
            LoadData("SELECT OffSend_id FROM AP_OffSend WHERE OffSend_id = '" & Replace(Trim(txtOffSend_ID.Text), "'", "''") & "'", RSC)
            If RSC.RecordCount > 0 Then
                MsgBox("ລະຫັດນີ້ມີແລ້ວ : " & Trim(txtOffSend_ID.Text) & "  ກະລຸນາປ່ຽນເລກໃໝ່!")
                txtOffSend_ID.Focus()
                If RSC.State = ADODB.ObjectStateEnum.adStateOpen Then RSC.Close()
                Exit Sub
            End If
            If RSC.State = ADODB.ObjectStateEnum.adStateOpen Then RSC.Close()

        End If

        save()
        MsgBox("Save complete!")

        LoadData_new()
        txtOffSend_ID.Focus()
    End Sub

    ''' <summary>
    ''' Chooses insert or update by whether the ID already exists; N'' literals keep Unicode names
    ''' intact.
    ''' </summary>
    Public Sub save()
        Dim rs As New ADODB.Recordset
        LoadData("SELECT OffSend_id FROM AP_OffSend WHERE OffSend_id = '" & Replace(txtOffSend_ID.Text, "'", "''") & "'  ", rs)

        If rs.RecordCount = 0 Then
            CNN.Execute("INSERT INTO AP_OffSend (OffSend_id,OffSend_nm)  VALUES(N'" & (Apostrophe(txtOffSend_ID.Text.Trim)) & "', N'" & Replace(txtOffSend_nm.Text, "'", "''") & "')")

        Else 'Update------------------------------------------------------------------------
            CNN.Execute("UPDATE AP_OffSend SET  OffSend_nm=N'" & Replace(txtOffSend_nm.Text, "'", "''") & "'  WHERE OffSend_id= '" & Replace(txtOffSend_ID.Text, "'", "''") & "'  ")
        End If

        rs = Nothing

    End Sub

    Public Sub LoadData_new()
        Dim RSC As New ADODB.Recordset
        ' Keeping one row leaves the header and drops the old data rows before the reload.
        FG.Rows = 1
        ' Example: with sql2 empty and MDSE equal to '05', every section except '00' and '05' is
        ' listed, in id order.
        LoadData("select *  from AP_section  WHERE Se_id<>'00' AND  Se_id <> '" & MDSE & "' " & sql2 & " order by Se_id", RSC)

        If RSC.RecordCount > 0 Then
            Do While Not RSC.EOF
                ' AbsolutePosition is 1-based, so the first column numbers the rows 1, 2, 3 and so
                ' on.
                FG.AddItem(RSC.AbsolutePosition & vbTab & RSC("Se_id").Value.ToString & vbTab & RSC("se_nm").Value.ToString)
                RSC.MoveNext()

            Loop
        End If

        If RSC.State = ADODB.ObjectStateEnum.adStateOpen Then RSC.Close()
        RSC = Nothing
    End Sub

#End Region

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Frm_OffSend.ShowDialog()

    End Sub

    Private Sub FG_DblClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles FG.DblClick
        ' Row 0 is the header, so a double-click there selects nothing.
        If FG.Row < 1 Then Exit Sub
        MDSuppID = FG.TextMatrix(FG.Row, 1)
        MDSuppNm = FG.TextMatrix(FG.Row, 2)
        Me.Close()

    End Sub

    Private Sub FG_SelChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles FG.SelChange

    End Sub

#Region "txtOffSend_ID_KeyDown"
    Private Sub txtOffSend_ID_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtOffSend_ID.KeyDown
        ' KeyDown fires before the pressed key's character reaches the box, so the filter uses the
        ' text as it stood before that key.
        sql = " AND AP_OffSend.OffSend_id LIKE N'%" & Replace(txtOffSend_ID.Text, "'", "''") & "%' "
        LoadData_new()
    End Sub

    Private Sub txtOffSend_ID_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOffSend_ID.TextChanged

    End Sub

    Private Sub txtOffSend_nm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtOffSend_nm.KeyDown
        ' Also lags one keystroke behind the typed text, and it overwrites any filter set from
        ' TextBox1 or TextBox2.
        sql2 = " AND AP_section.Se_nm LIKE N'%" & Replace(txtOffSend_nm.Text, "'", "''") & "%' "
        LoadData_new()
    End Sub
#End Region

#Region "ຄົ້ນຫາຕາມ TextBox1"

    Private Sub txtOffSend_nm_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOffSend_nm.TextChanged

    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        sql2 = ""
        ' Both bounds are the same text, so this is a prefix match: for "01", n is 2 and only ids
        ' whose first two characters are "01" remain.
        sql2 = "    and  left(AP_section.Se_id,'" & Len(TextBox1.Text) & "')>='" & Replace(TextBox1.Text, "'", "''") & "' and  left(AP_section.Se_id,'" & Len(TextBox1.Text) & "')<='" & Replace(TextBox1.Text, "'", "''") & "'"

        LoadData_new()
    End Sub

    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged
        sql2 = ""
        ' Substring match on the section name, which replaces any id-prefix filter from TextBox1.
        sql2 = " AND AP_section.Se_nm LIKE N'%" & Replace(TextBox2.Text, "'", "''") & "%' "

        LoadData_new()
    End Sub
#End Region

End Class
