' Lists outgoing documents in a grid, filtered by criteria on the form, and keeps one report
' header row in AP_Header in step with the form's header text boxes. The load handler fills three
' lookup combos, disables the filter inputs, sets up the grid's columns and reads the header row.
' btnServ_Click rebuilds the shared sql filter string from the checked boxes, writes the header
' text boxes back, then calls LdData, which appends sql to a fixed joined query and refills the
' grid. btnPrint_Click builds the MD_SEC office condition and hands off to a monthly, grouped or
' yearly routine according to the selected radio button.
Imports VSFlex8U
Imports VSFlex8DAO
Imports System.Data.SqlClient
Partial Public Class Frm_RPT_SATITE_New_Out
    Inherits System.Windows.Forms.Form

    Friend WithEvents DateTimePicker5 As System.Windows.Forms.DateTimePicker
    Friend WithEvents OptGrp As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Grid of results: 25 columns set by FormatString in the load handler and filled row by row in
    ''' LdData, so the two must stay in the same column order.
    ''' </summary>
    Friend WithEvents FG As AxVSFlex8U.AxVSFlexGrid
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents txtSecType As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker3 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker4 As System.Windows.Forms.DateTimePicker
    Friend WithEvents CheckBox9 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox10 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox11 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents txtSig4 As System.Windows.Forms.TextBox
    Friend WithEvents txtSig3 As System.Windows.Forms.TextBox
    Friend WithEvents txtSig2 As System.Windows.Forms.TextBox
    Friend WithEvents txtSig1 As System.Windows.Forms.TextBox
    Friend WithEvents txtNo_id As System.Windows.Forms.TextBox
    Friend WithEvents txtplace As System.Windows.Forms.TextBox
    Friend WithEvents dpToDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dpFromDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents OptMonth As System.Windows.Forms.RadioButton

    ''' <summary>
    ''' Passed to LdData and appended right after "Order by dbo.AP_DocOut.Bill_no", so any text it
    ''' holds extends the sort clause.
    ''' </summary>
    Dim mSql As String
    ''' <summary>
    ''' Accumulated WHERE fragments, each starting with AND; btnServ_Click rebuilds it on every
    ''' click and Button2_Click empties it.
    ''' </summary>
    Dim sql As String
    ''' <summary>
    ''' Prepares the form: three lookup combos, filter inputs disabled, grid columns defined, then
    ''' the header fields loaded from the database.
    ''' </summary>
    Private Sub Frm_RPT_SATITE_New_Out_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FG.Visible = False
        TextBox2.Items.Clear()
        TextBox2.Items.Add("ທັງໝົດ")
        ' Lookup values are appended after the fixed first entry, so that entry stays at index 0
        ' and becomes the default selection.
        Call load_Cmb(" SELECT OffSend_nm FROM AP_OffSend_out ORDER BY OffSend_id ", "OffSend_nm", TextBox2)
        If TextBox2.Items.Count > 0 Then TextBox2.SelectedIndex = 0       '--Đặt giá trị mặc định

        TextBox5.Items.Clear()
        TextBox5.Items.Add("ທັງໝົດ")
        Call load_Cmb(" SELECT Dcm_Nm FROM AP_Document ORDER BY Dcm_Id ", "Dcm_Nm", TextBox5)
        If TextBox5.Items.Count > 0 Then TextBox5.SelectedIndex = 0       '--Đặt giá trị mặc định

        TextBox4.Items.Clear()
        TextBox4.Items.Add("ທັງໝົດ")
        Call load_Cmb(" SELECT Location_Nm FROM AP_Location_Out ORDER BY Location_id ", "Location_Nm", TextBox4)
        If TextBox4.Items.Count > 0 Then TextBox4.SelectedIndex = 0       '--Đặt giá trị mặc định


        ' Filter inputs start disabled; btnServ_Click enables or disables each one according to
        ' its check box.
        TextBox7.Enabled = False
        TextBox8.Enabled = False
        TextBox1.Enabled = False
        txtSecType.Enabled = False
        TextBox3.Enabled = False
        ComboBox1.Enabled = False
        TextBox4.Enabled = False
        TextBox5.Enabled = False
        DateTimePicker1.Enabled = False
        DateTimePicker2.Enabled = False
        DateTimePicker3.Enabled = False
        DateTimePicker4.Enabled = False
        ComboBox2.Enabled = False
        TextBox6.Enabled = False

        ' One entry per column separated by "|"; a leading "<" left-aligns the column and "^"
        ' centres it, and the 25 entries match the 25 values LdData adds per row.
        FG.FormatString = "<ລ/ດ |<ເລກທີເຂົ້າ         |^ວັນທີເຂົ້າ       |<ເລກທີແລະຕົວອັກສອນຫຍໍ້ |^ວັນເດືອນປີເອກະສານ |<ລະດັບລັບ |<ລະດັບດ່ວນ |^ກຳນົດເວລາແກ້ໄຂ|<ອົງການຜູ່ແຕ່ງ             |<ສະບັບຕົ້ນ ຫຼືສຳເນົາ |<ບ່ອນນຳສົ່ງ                 |<ຊື່ເອກະສານ         |<ເລື່ອງ                |<ສະເໜີການນຳ     |<ຂັ້ນຕອນການແກ້ໄຂ      |<ຕອບເອກະສານເລກທີ |<ເນື້ອໃນຄຳຕອບ          |<ຄຳເຫັນຂອງການແກ້ໄຂ       |<ສັງລວມເນື້ອໃນຫຍໍ້          |<ຜູ່ຮັບເອກະສານ     |^ເອກະສານເຂົ້າທັງໝົດ  |^ຢູ່ເອກະສານສະບັບທີ |^ເກັບມ້ຽນສຳນວນເລກທີ |^ໄດ້ແກ້ໄຂ ຫຼື ບໍ່ |<ຜູ່ບັນທຶກ          "

        Call Load_Header()
    End Sub
    ''' <summary>
    ''' Reads the seven header fields of AP_Header row ID 4 into the text boxes; UPDATE_Edit_Header
    ''' writes the same seven fields back to the same row.
    ''' </summary>
    Private Sub Load_Header()
        Dim rshd = New ADODB.Recordset
        With rshd
            Call LoadData("SELECT Header_name,Bill_Header,Signatur_1,Signatur_2,Signatur_3,Signatur_4,Locate_Bill FROM AP_Header WHERE ID='4' ", rshd)
            If .RecordCount > 0 Then
                TextBox9.Text = .Fields("Header_name").Value.ToString()
                txtNo_id.Text = .Fields("Bill_Header").Value.ToString()
                txtSig1.Text = .Fields("Signatur_1").Value.ToString()
                txtSig2.Text = .Fields("Signatur_2").Value.ToString()
                txtSig3.Text = .Fields("Signatur_3").Value.ToString()
                txtSig4.Text = .Fields("Signatur_4").Value.ToString()
                txtplace.Text = .Fields("Locate_Bill").Value.ToString()

                .MoveNext()
            End If
        End With

    End Sub
    Private Sub Save()

    End Sub

    '--Load Du lieu tu Request sang Grid
    Private Sub LdData(ByVal str As String)
        ' Runs the joined query with the current sql filters and rewrites the grid from scratch.
        Dim rs = New ADODB.Recordset
        Dim Strng As String
        ' "WHERE 1=1" lets every fragment in sql begin with AND, including when sql is empty; the
        ' inner joins drop any document whose sender, location or document type has no matching
        ' row.
        Strng = " SELECT     dbo.AP_DocOut.*, dbo.AP_OffSend_out.OffSend_nm, dbo.AP_Location_Out.Location_Nm, dbo.AP_Document.Dcm_Nm  FROM         dbo.AP_DocOut INNER JOIN  dbo.AP_OffSend_out ON dbo.AP_DocOut.OffSend_ID = dbo.AP_OffSend_out.OffSend_id INNER JOIN  dbo.AP_Location_Out ON dbo.AP_DocOut.OffReceive_Id = dbo.AP_Location_Out.Location_id INNER JOIN  dbo.AP_Document ON dbo.AP_DocOut.DocType = dbo.AP_Document.Dcm_Id  WHERE 1=1  " & sql & " Order by dbo.AP_DocOut.Bill_no " & str & ""
        Call LoadData(Strng, rs)
        With rs
            ' Keeps only the header row, removing rows from the previous search.
            FG.Rows = 1
            ' With no records the grid is set to two rows, leaving one empty data row under the
            ' header.
            If .RecordCount Then

                ' Redraw stays off while rows are added so the grid repaints once after the loop.
                FG.Redraw = False
                While Not .EOF
                    ' Column 1 is the record's 1-based position in the recordset, so the third
                    ' record shows 3; dates are shown as dd/MM/yyyy, and ST equal to 0 shows one
                    ' status text while any other value shows the other.
                    FG.AddItem(((.AbsolutePosition) & vbTab & Trim(.Fields("Bill_no").Value.ToString()) & vbTab & Format(.Fields("Bill_dt").Value, "dd/MM/yyyy") & vbTab & Trim(.Fields("NumberIN").Value.ToString()) _
                                  & vbTab & Format(.Fields("DateS").Value, "dd/MM/yyyy") & vbTab & Trim(.Fields("SecType").Value.ToString()) & vbTab & Trim(.Fields("Urgent").Value.ToString()) & vbTab & Format(.Fields("Dt_Exp").Value, "dd/MM/yyyy") & vbTab & Trim(.Fields("OffSend_nm").Value.ToString()) _
                                  & vbTab & Trim(.Fields("Origenail").Value.ToString()) & vbTab & Trim(.Fields("Location_Nm").Value.ToString()) & vbTab & Trim(.Fields("Dcm_Nm").Value.ToString()) & vbTab & Trim(.Fields("Description").Value.ToString()) & vbTab & Trim(.Fields("PSS").Value.ToString()) _
                                  & vbTab & Trim(.Fields("Dcm_edit").Value.ToString()) & vbTab & Trim(.Fields("Document_no").Value.ToString()) & vbTab & Trim(.Fields("Descript").Value.ToString()) & vbTab & Trim(.Fields("Comment").Value.ToString()) & vbTab & Trim(.Fields("Dcml").Value.ToString()) & vbTab & Trim(.Fields("PersRec").Value.ToString()) _
                                  & vbTab & Trim(.Fields("Quant").Value.ToString()) & vbTab & Trim(.Fields("IDno").Value.ToString()) & vbTab & Trim(.Fields("Lct_refer").Value.ToString()) & vbTab & IIf(.Fields("ST").Value = 0, "ຍັງບໍ່ແກ້ໄຂ", "ແກ້ໄຂແລ້ວ") & vbTab & Trim(.Fields("lst_usr").Value.ToString())))

                    .MoveNext()
                End While
            Else : FG.Rows = 2
            End If

            FG.Redraw = True
            ' The recordset is closed only if LoadData left it open.
            If .State = ADODB.ObjectStateEnum.adStateOpen Then .Close()
        End With
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub CndClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CndClose.Click
        Me.Close()
    End Sub

    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    ''' <summary>
    ''' Rebuilds the filter from nothing on each click, so unchecked boxes leave no stale conditions
    ''' behind.
    ''' </summary>
    Private Sub btnServ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnServ.Click
        sql = ""
        ' Dates are sent as MM/dd/yyyy literals and BETWEEN includes both end dates.
        sql = " AND dbo.AP_DocOut.Bill_Dt between '" & Format(dpFromDate.Value, "MM/dd/yyyy") & "'AND '" & Format(dpToDate.Value, "MM/dd/yyyy") & "'   "
        ' Each check box both toggles its input and decides whether its clause is added; the
        ' inputs only become enabled once the button is pressed.
        If CheckBox1.Checked = True Then
            TextBox1.Enabled = True
            ' Single quotes are doubled so typed text stays inside the SQL string literal.
            sql = sql & " AND AP_DocOut.Bill_no >='" & Replace(TextBox1.Text, "'", "''") & "'   AND AP_DocOut.Bill_no <= '" & Replace(TextBox7.Text, "'", "''") & "' "
        Else
            TextBox1.Enabled = False
            sql = sql
        End If

        If CheckBox11.Checked = True Then
            TextBox6.Enabled = True
            ' The N prefix keeps the text Unicode, and the surrounding % signs make this a
            ' contains-match.
            sql = sql & " AND AP_DocOut.Bill_no LIKE N'%" & Replace(TextBox6.Text, "'", "''") & "%' "
        Else
            TextBox6.Enabled = False
            sql = sql
        End If

        ' CheckBox2 and CheckBox5 both compare SecType by equality, so with both checked a row
        ' must equal both texts.
        If CheckBox2.Checked = True Then
            txtSecType.Enabled = True
            sql = sql & " AND AP_DocOut.SecType = N'" & Replace(txtSecType.Text, "'", "''") & "' "
        Else
            txtSecType.Enabled = False
            sql = sql
        End If

        If CheckBox5.Checked = True Then
            ComboBox1.Enabled = True
            sql = sql & " AND AP_DocOut.SecType = N'" & Replace(ComboBox1.Text, "'", "''") & "' "
        Else
            ComboBox1.Enabled = False
            sql = sql
        End If

        If CheckBox3.Checked = True Then
            TextBox2.Enabled = True
            sql = sql & " AND dbo.AP_OffSend_out.OffSend_nm  LIKE N'%" & Replace(TextBox2.Text, "'", "''") & "%' "
        Else
            TextBox2.Enabled = False
            sql = sql
        End If

        If CheckBox4.Checked = True Then
            TextBox3.Enabled = True
            sql = sql & " AND dbo.AP_DocOut.Description  LIKE N'%" & Replace(TextBox3.Text, "'", "''") & "%' "
        Else
            TextBox3.Enabled = False
            sql = sql
        End If

        If CheckBox6.Checked = True Then
            TextBox4.Enabled = True
            sql = sql & " AND dbo.AP_Location_Out.Location_Nm  LIKE N'%" & Replace(TextBox4.Text, "'", "''") & "%' "
        Else
            TextBox4.Enabled = False
            sql = sql
        End If

        If CheckBox7.Checked = True Then
            TextBox5.Enabled = True
            sql = sql & " AND dbo.AP_Document.Dcm_Nm   LIKE N'%" & Replace(TextBox5.Text, "'", "''") & "%' "
        Else
            TextBox5.Enabled = False
            sql = sql
        End If

        If CheckBox8.Checked = True Then
            DateTimePicker1.Enabled = True
            DateTimePicker2.Enabled = True
            sql = sql & " AND dbo.AP_DocOut.DateS between '" & Format(DateTimePicker1.Value, "MM/dd/yyyy") & "'AND '" & Format(DateTimePicker2.Value, "MM/dd/yyyy") & "'   "
        Else
            DateTimePicker1.Enabled = False
            DateTimePicker2.Enabled = False
            sql = sql
        End If

        If CheckBox9.Checked = True Then
            DateTimePicker3.Enabled = True
            DateTimePicker4.Enabled = True
            ' This range is ANDed with the Bill_Dt range from dpFromDate and dpToDate, so only
            ' dates inside both ranges remain.
            sql = sql & " AND dbo.AP_DocOut.Bill_Dt between '" & Format(DateTimePicker3.Value, "MM/dd/yyyy") & "'AND '" & Format(DateTimePicker4.Value, "MM/dd/yyyy") & "'   "
        Else
            DateTimePicker3.Enabled = False
            DateTimePicker4.Enabled = False
            sql = sql
        End If

        If CheckBox10.Checked = True Then
            ComboBox2.Enabled = True
            ' Index 0 selects ST='0'; any other index, including -1 with nothing selected, selects
            ' ST='1'.
            If ComboBox2.SelectedIndex = 0 Then
                sql = sql & " AND dbo.AP_DocOut.ST='0' "
            Else
                sql = sql & " AND dbo.AP_DocOut.ST='1' "
            End If
        Else
            ComboBox2.Enabled = False
        End If
        ' The header text boxes are saved before the grid reloads, so every search also stores any
        ' header edits.
        Call UPDATE_Edit_Header()
        Call LdData(mSql)
    End Sub

    ''' <summary>
    ''' Writes the seven header text boxes to AP_Header row ID 4, doubling quotes and sending each
    ''' value as N'' Unicode text.
    ''' </summary>
    Private Sub UPDATE_Edit_Header()
        CNN.Execute("UPDATE AP_Header SET  Header_name=N'" & Replace(TextBox9.Text, "'", "''") & "',  Bill_Header=N'" & Replace(txtNo_id.Text, "'", "''") & "',  Signatur_1=N'" & Replace(txtSig1.Text, "'", "''") & "',  Signatur_2=N'" & Replace(txtSig2.Text, "'", "''") & "',  Signatur_3=N'" & Replace(txtSig3.Text, "'", "''") & "',  Signatur_4=N'" & Replace(txtSig4.Text, "'", "''") & "',  Locate_Bill=N'" & Replace(txtplace.Text, "'", "''") & "'  WHERE ID='4'  ")
    End Sub

    ''' <summary>
    ''' Clears all filters, so the reload returns every document that satisfies the joins.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        sql = ""
        Call LdData(mSql)
    End Sub

    Private Sub FG2_DblClick(ByVal sender As System.Object, ByVal e As System.EventArgs)



    End Sub

    Private Sub FG2_KeyUpEvent(ByVal sender As Object, ByVal e As AxVSFlex8U._IVSFlexGridEvents_KeyUpEvent)

    End Sub

    Private Sub FG2_SelChange(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    ''' <summary>
    ''' Sets the EditActive flag and then shows frmDocIn as an MDI child of APMAIN.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        EditActive = True


        frmDocIn.MdiParent = APMAIN
        frmDocIn.Show()
        frmDocIn.Focus()

    End Sub

    Private Sub FG_SelChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FG.SelChange
        ' Column 1 holds Bill_no, so SaleID follows the bill number of the selected row.
        SaleID = FG.TextMatrix(FG.Row, 1)
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Call Office()
        ' Compares the leading characters of office_id in both directions, which amounts to a
        ' prefix match; for an office_id of "0102" the length is 4 and the clause keeps rows whose
        ' office_id starts with "0102".
        MD_SEC = "  and  left(AP_DocOut.office_id,'" & Len(office_id) & "')>='" & office_id & "' and  left(AP_DocOut.office_id,'" & Len(office_id) & "')<='" & office_id & "'    "
        ' OptMonth is checked first and OptGrp second; when neither is checked the yearly routine
        ' runs.
        If OptMonth.Checked = True Then
            Load_Month()
        Else
            If OptGrp.Checked = True Then
                Load_SOKYear()
            Else

                Load_year()

            End If
        End If
    End Sub
End Class
