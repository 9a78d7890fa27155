Imports ADODB
''' <summary>
''' Report form for outgoing documents. It searches AP_DocOut joined to its lookup tables, lists the
''' hits in FG, keeps the heading and signature lines in AP_Header row 2, and previews a Crystal
''' report for the current office.
''' </summary>
Public Class Frm_RPT_SATITE_Out
    Dim mSql As String, sql As String = "", MDS As String = "", MDS2 As String = "", MDSD As String = "", MD_CMB1 As String = "", MD_CMB2 As String = "", MD_S As String = ""
    Private Sub Frm_RPT_SATITE_Out_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FG.Visible = False
        TextBox2.Items.Clear()
        load_Cmb(" SELECT OffSend_nm FROM AP_OffSend_out ORDER BY OffSend_id ", "OffSend_nm", TextBox2)
        ' Setting SelectedIndex to 0 on an empty list would throw, hence the count check.
        If TextBox2.Items.Count > 0 Then TextBox2.SelectedIndex = 0
        TextBox5.Items.Clear()
        load_Cmb(" SELECT Dcm_Nm FROM AP_Document ORDER BY Dcm_Id ", "Dcm_Nm", TextBox5)
        If TextBox5.Items.Count > 0 Then TextBox5.SelectedIndex = 0
        TextBox4.Items.Clear()
        load_Cmb(" SELECT Location_Nm FROM AP_Location_Out ORDER BY Location_id ", "Location_Nm", TextBox4)
        If TextBox4.Items.Count > 0 Then TextBox4.SelectedIndex = 0

        ' All filter inputs start disabled. Each one is enabled only while its CheckBox is ticked.
        TextBox7.Enabled = False
        TextBox8.Enabled = False
        TextBox1.Enabled = False
        txtSecType.Enabled = False
        TextBox2.Enabled = False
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

        ' The grid has 25 columns. "<" left-aligns, "^" centres, and trailing spaces set the
        ' width. LdData's AddItem must supply the same 25 values in this order, and FG_SelChange
        ' reads column 1, the number.
        FG.FormatString = "<ລ/ດ |<ເລກທີເຂົ້າ         |^ວັນທີເຂົ້າ       |<ເລກທີແລະຕົວອັກສອນຫຍໍ້ |^ວັນເດືອນປີເອກະສານ |<ລະດັບລັບ |<ລະດັບດ່ວນ |^ກຳນົດເວລາແກ້ໄຂ|<ອົງການຜູ່ແຕ່ງ             |<ສະບັບຕົ້ນ ຫຼືສຳເນົາ |<ບ່ອນນຳສົ່ງ                 |<ຊື່ເອກະສານ         |<ເລື່ອງ                |<ສະເໜີການນຳ     |<ຂັ້ນຕອນການແກ້ໄຂ      |<ຕອບເອກະສານເລກທີ |<ເນື້ອໃນຄຳຕອບ          |<ຄຳເຫັນຂອງການແກ້ໄຂ       |<ສັງລວມເນື້ອໃນຫຍໍ້          |<ຜູ່ຮັບເອກະສານ     |^ເອກະສານເຂົ້າທັງໝົດ  |^ຢູ່ເອກະສານສະບັບທີ |^ເກັບມ້ຽນສຳນວນເລກທີ |^ໄດ້ແກ້ໄຂ ຫຼື ບໍ່ |<ຜູ່ບັນທຶກ          "

        Load_Header()
    End Sub
    Private Sub Load_Header()
        Dim rsh As New Recordset
        With rsh
            ' This reads AP_Header row ID '2', the row UPDATE_Edit_Header writes. With no row, the
            ' designer's default heading texts stay.
            LoadData("SELECT Header_name,Bill_Header,Signatur_1,Signatur_2,Signatur_3,Signatur_4,Locate_Bill FROM AP_Header WHERE ID='2' ", rsh)
            If .RecordCount > 0 Then
                ' A NULL column comes back as DBNull, whose ToString is an empty string, so a NULL
                ' clears the box.
                TextBox9.Text = .Fields("Header_name").Value.ToString
                txtNo_id.Text = .Fields("Bill_Header").Value.ToString
                txtSig1.Text = .Fields("Signatur_1").Value.ToString
                txtSig2.Text = .Fields("Signatur_2").Value.ToString
                txtSig3.Text = .Fields("Signatur_3").Value.ToString
                txtSig4.Text = .Fields("Signatur_4").Value.ToString
                txtplace.Text = .Fields("Locate_Bill").Value.ToString
                .MoveNext()
            End If
        End With
    End Sub

    ''' <summary>
    ''' Doubling quotes keeps the text inside one SQL string literal: it's becomes it''s. % and _
    ''' are left as they are, so in LIKE filters they still act as wildcards.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    Private Sub Save()
    End Sub
    Private Sub LdData(ByVal str As String)
        Dim Rsd As New Recordset, mSql As String
        ' The INNER JOINs drop any AP_DocOut row whose sender office, location or document type
        ' has no match. sql is appended after WHERE 1=1, so each fragment must begin with AND. str
        ' is appended after the ORDER BY.
        mSql = " SELECT     dbo.AP_DocOut.*, dbo.AP_OffSend_out.OffSend_nm, dbo.AP_Location_Out.Location_Nm, dbo.AP_Document.Dcm_Nm " & _
                " FROM         dbo.AP_DocOut INNER JOIN " & _
                                  " dbo.AP_OffSend_out ON dbo.AP_DocOut.OffSend_ID = dbo.AP_OffSend_out.OffSend_id INNER JOIN " & _
                           " dbo.AP_Location_Out ON dbo.AP_DocOut.OffReceive_Id = dbo.AP_Location_Out.Location_id INNER JOIN " & _
                                  " dbo.AP_Document ON dbo.AP_DocOut.DocType = dbo.AP_Document.Dcm_Id " & _
                    " WHERE 1=1  " & sql & _
                    " Order by dbo.AP_DocOut.Bill_no " & str
        LoadData(mSql, Rsd)
        ' Rows = 1 keeps only the header row, clearing the previous result.
        FG.Rows = 1
        If Rsd.RecordCount <> 0 Then
            ' Redraw is off while rows are added, so the grid repaints once at the end.
            FG.Redraw = False
            Do While Rsd.EOF = False
                ' AbsolutePosition is 1-based and gives the running number in column 0. ST = 0
                ' shows as not yet fixed; any other value shows as fixed.
                FG.AddItem(CStr(Rsd.AbsolutePosition) & vbTab & Trim(Rsd.Fields("Bill_no").Value.ToString) & vbTab & Format(Rsd.Fields("Bill_dt").Value, "dd/MM/yyyy") & vbTab & Trim(Rsd.Fields("NumberIN").Value.ToString) & vbTab & Format(Rsd.Fields("DateS").Value, "dd/MM/yyyy") & vbTab & Trim(Rsd.Fields("SecType").Value.ToString) & vbTab & Trim(Rsd.Fields("Urgent").Value.ToString) & vbTab & Format(Rsd.Fields("Dt_Exp").Value, "dd/MM/yyyy") & vbTab & Trim(Rsd.Fields("OffSend_nm").Value.ToString) & vbTab & Trim(Rsd.Fields("Origenail").Value.ToString) & vbTab & Trim(Rsd.Fields("Location_Nm").Value.ToString) & vbTab & Trim(Rsd.Fields("Dcm_Nm").Value.ToString) & vbTab & Trim(Rsd.Fields("Description").Value.ToString) & vbTab & Trim(Rsd.Fields("PSS").Value.ToString) & vbTab & Trim(Rsd.Fields("Dcm_edit").Value.ToString) & vbTab & Trim(Rsd.Fields("Document_no").Value.ToString) & vbTab & Trim(Rsd.Fields("Descript").Value.ToString) & vbTab & Trim(Rsd.Fields("Comment").Value.ToString) & vbTab & Trim(Rsd.Fields("Dcml").Value.ToString) & vbTab & Trim(Rsd.Fields("PersRec").Value.ToString) & vbTab & Trim(Rsd.Fields("Quant").Value.ToString) & vbTab & Trim(Rsd.Fields("IDno").Value.ToString) & vbTab & Trim(Rsd.Fields("Lct_refer").Value.ToString) & vbTab & IIf(Rsd.Fields("ST").Value = 0, "ຍັງບໍ່ແກ້ໄຂ", "ແກ້ໄຂແລ້ວ") & Chr(9) & Trim(Rsd.Fields("lst_usr").Value.ToString))
                Rsd.MoveNext()
            Loop
        Else
            ' An empty result leaves one blank row under the header.
            FG.Rows = 2
        End If
        If Rsd.State = ADODB.ObjectStateEnum.adStateOpen Then Rsd.Close()
        FG.Redraw = True
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub CndClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CndClose.Click
        Me.Close()
    End Sub
    Private Sub TextBox1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

    End Sub
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub btnServ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnServ.Click
        sql = ""
        ' sql is rebuilt on every click, starting from the Bill_Dt range dpFromDate to dpToDate,
        ' so fragments added elsewhere are discarded here. BETWEEN includes both ends. Dates are
        ' written month first, e.g. the 3rd of May as 05/03 followed by the year.
        sql = sql & " AND dbo.AP_DocOut.Bill_Dt between '" & Format(dpFromDate.Value, "MM/dd/yyyy") & "'AND '" & Format(dpToDate.Value, "MM/dd/yyyy") & "'   "


        If CheckBox1.Checked = True Then
            TextBox1.Enabled = True : sql = sql & " AND AP_DocOut.Bill_no >='" & SqlText(TextBox1.Text) & "'   AND AP_DocOut.Bill_no <= '" & SqlText(TextBox7.Text) & "' "
        Else
            TextBox1.Enabled = False
            sql = sql
        End If
        If CheckBox11.Checked = True Then
            TextBox6.Enabled = True : sql = sql & " AND AP_DocOut.Bill_no LIKE N'%" & SqlText(TextBox6.Text) & "%' "
        Else
            TextBox6.Enabled = False
            sql = sql
        End If
        If CheckBox2.Checked = True Then
            txtSecType.Enabled = True : sql = sql & " AND AP_DocOut.Urgent = N'" & SqlText(txtSecType.Text) & "' "
        Else
            txtSecType.Enabled = False
            sql = sql
        End If
        If CheckBox5.Checked = True Then
            ComboBox1.Enabled = True : sql = sql & " AND AP_DocOut.SecType = N'" & SqlText(ComboBox1.Text) & "' "
        Else
            ComboBox1.Enabled = False
            sql = sql
        End If
        If CheckBox3.Checked = True Then
            TextBox2.Enabled = True : sql = sql & " AND dbo.AP_OffSend_out.OffSend_nm  LIKE N'%" & SqlText(TextBox2.Text) & "%' "
        Else
            TextBox2.Enabled = False
            sql = sql
        End If
        If CheckBox4.Checked = True Then
            TextBox3.Enabled = True : sql = sql & " AND dbo.AP_DocOut.Description  LIKE N'%" & SqlText(TextBox3.Text) & "%' "
        Else
            TextBox3.Enabled = False
            sql = sql
        End If
        If CheckBox6.Checked = True Then
            TextBox4.Enabled = True : sql = sql & " AND dbo.AP_Location_Out.Location_Nm  LIKE N'%" & SqlText(TextBox4.Text) & "%' "
        Else
            TextBox4.Enabled = False
            sql = sql
        End If
        If CheckBox7.Checked = True Then
            TextBox5.Enabled = True : sql = sql & " AND dbo.AP_Document.Dcm_Nm   LIKE N'%" & SqlText(TextBox5.Text) & "%' "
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
            sql = sql & " AND dbo.AP_DocOut.Bill_Dt between '" & Format(DateTimePicker3.Value, "MM/dd/yyyy") & "'AND '" & Format(DateTimePicker4.Value, "MM/dd/yyyy") & "'   "
        Else
            DateTimePicker3.Enabled = False
            DateTimePicker4.Enabled = False
            sql = sql
        End If
        If CheckBox10.Checked = True Then
            ComboBox2.Enabled = True
            ' Index 0 filters on ST='0'. Any other index, including -1 when nothing is chosen,
            ' filters on ST='1'.
            If ComboBox2.SelectedIndex = 0 Then
                sql = sql & " AND dbo.AP_DocOut.ST='0' "
            Else
                sql = sql & " AND dbo.AP_DocOut.ST='1' "
            End If
        Else
            ComboBox2.Enabled = False
        End If
        ' Each search also saves the heading and signature lines to AP_Header row 2.
        UPDATE_Edit_Header()
        LdData(mSql)
    End Sub
    Private Sub UPDATE_Edit_Header()
        Dim SQl_Update_Header_out As String

        ' Row ID '2' is the row Load_Header reads, so both must use the same ID. The N prefix
        ' keeps the Lao text as Unicode literals.
        SQl_Update_Header_out = "UPDATE AP_Header SET " & _
            " Header_name=N'" & SqlText(TextBox9.Text) & "', " & _
        " Bill_Header=N'" & SqlText(txtNo_id.Text) & "', " & _
        " Signatur_1=N'" & SqlText(txtSig1.Text) & "', " & _
        " Signatur_2=N'" & SqlText(txtSig2.Text) & "', " & _
        " Signatur_3=N'" & SqlText(txtSig3.Text) & "', " & _
        " Signatur_4=N'" & SqlText(txtSig4.Text) & "', " & _
        " Locate_Bill=N'" & SqlText(txtplace.Text) & "' " & _
        " WHERE ID='2'  "
        CNN.Execute(SQl_Update_Header_out)
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        sql = ""
        LdData(mSql)
    End Sub
    Private Sub FG2_DblClick(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub FG2_KeyUpEvent(ByVal sender As Object, ByVal e As AxVSFlex8U._IVSFlexGridEvents_KeyUpEvent)

    End Sub
    Private Sub FG2_SelChange(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        EditActive = True
        frmDocIn.MdiParent = APMAIN
        frmDocIn.Show()
        frmDocIn.Focus()
    End Sub
    Private Sub FG_SelChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles FG.SelChange
        ' SaleID takes column 1, the Bill_no, of the selected row.
        SaleID = FG.get_TextMatrix(FG.Row, 1)
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Office()
        sql = ""
        ' As in btnServ_Click, sql is rebuilt from the Bill_Dt range on each click, with
        ' month-first date text.
        sql = sql & " AND dbo.AP_DocOut.Bill_Dt between '" & Format(dpFromDate.Value, "MM/dd/yyyy") & "'AND '" & Format(dpToDate.Value, "MM/dd/yyyy") & "'   "


        If CheckBox1.Checked = True Then
            TextBox1.Enabled = True : sql = sql & " AND AP_DocOut.Bill_no >='" & SqlText(TextBox1.Text) & "'   AND AP_DocOut.Bill_no <= '" & SqlText(TextBox7.Text) & "' "
        Else
            TextBox1.Enabled = False
            sql = sql
        End If
        If CheckBox11.Checked = True Then
            TextBox6.Enabled = True : sql = sql & " AND AP_DocOut.Bill_no LIKE N'%" & SqlText(TextBox6.Text) & "%' "
        Else
            TextBox6.Enabled = False
            sql = sql
        End If
        If CheckBox5.Checked = True Then
            ComboBox1.Enabled = True : sql = sql & " AND AP_DocOut.SecType = N'" & SqlText(ComboBox1.Text) & "' "
        Else
            ComboBox1.Enabled = False
            sql = sql
        End If
        If CheckBox2.Checked = True Then
            txtSecType.Enabled = True : sql = sql & " AND AP_DocOut.Urgent = N'" & SqlText(txtSecType.Text) & "' "
        Else
            txtSecType.Enabled = False
            sql = sql
        End If
        If CheckBox3.Checked = True Then
            TextBox2.Enabled = True : sql = sql & " AND dbo.AP_OffSend_out.OffSend_nm  LIKE N'%" & SqlText(TextBox2.Text) & "%' "
        Else
            TextBox2.Enabled = False
            sql = sql
        End If
        If CheckBox4.Checked = True Then
            TextBox3.Enabled = True : sql = sql & " AND dbo.AP_DocOut.Description  LIKE N'%" & SqlText(TextBox3.Text) & "%' "
        Else
            TextBox3.Enabled = False
            sql = sql
        End If
        If CheckBox6.Checked = True Then
            TextBox4.Enabled = True : sql = sql & " AND dbo.AP_Location_Out.Location_Nm  LIKE N'%" & SqlText(TextBox4.Text) & "%' "
        Else
            TextBox4.Enabled = False
            sql = sql
        End If
        If CheckBox7.Checked = True Then
            TextBox5.Enabled = True : sql = sql & " AND dbo.AP_Document.Dcm_Nm   LIKE N'%" & SqlText(TextBox5.Text) & "%' "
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
            sql = sql & " AND dbo.AP_DocOut.Bill_Dt between '" & Format(DateTimePicker3.Value, "MM/dd/yyyy") & "'AND '" & Format(DateTimePicker4.Value, "MM/dd/yyyy") & "'   "
        Else
            DateTimePicker3.Enabled = False
            DateTimePicker4.Enabled = False
            sql = sql
        End If
        If CheckBox10.Checked = True Then
            ComboBox2.Enabled = True
            If ComboBox2.SelectedIndex = 0 Then
                sql = sql & " AND dbo.AP_DocOut.ST='0' "
            Else
                sql = sql & " AND dbo.AP_DocOut.ST='1' "
            End If
        Else
            ComboBox2.Enabled = False
        End If
        ' Heading lines are saved before the query runs, so they persist even when the no-data
        ' message ends the print.
        UPDATE_Edit_Header()
        Dim rptSql As String
        Dim Rs As New Recordset
        Dim RPT As New CrystalRePort_RPT_LOM_Out
        Dim frmPrv As New FrmPreview
        Dim txtObjec As CrystalDecisions.CrystalReports.Engine.TextObject

        ' These names must match text objects in the report layout. Each one takes the text as
        ' currently typed.
        txtObjec = RPT.ReportDefinition.ReportObjects.Item("Text1")
        txtObjec.Text = TextBox9.Text
        txtObjec = RPT.ReportDefinition.ReportObjects.Item("Text24")
        txtObjec.Text = txtNo_id.Text
        txtObjec = RPT.ReportDefinition.ReportObjects.Item("Text12")
        txtObjec.Text = txtSig1.Text
        txtObjec = RPT.ReportDefinition.ReportObjects.Item("Text13")
        txtObjec.Text = txtSig2.Text
        txtObjec = RPT.ReportDefinition.ReportObjects.Item("Text15")
        txtObjec.Text = txtSig3.Text
        txtObjec = RPT.ReportDefinition.ReportObjects.Item("Text16")
        txtObjec.Text = txtSig4.Text
        txtObjec = RPT.ReportDefinition.ReportObjects.Item("Text17")
        txtObjec.Text = txtplace.Text
        ' This keeps rows whose office_id begins with the current office_id. The first
        ' Len(office_id) characters must be both >= and <= it, so they must be equal. With
        ' office_id "0102", Len is 4, and both "0102" and "010203" match.
        MD_SEC = "  and  left(AP_DocOut.office_id,'" & Len(office_id) & "')>='" & office_id & "' and  left(AP_DocOut.office_id,'" & Len(office_id) & "')<='" & office_id & "'    "
        ' The CROSS JOIN, limited to one AP_Office row, adds that office's name and contacts to
        ' every document row. If no office row matches office_id, the result is empty and the
        ' no-data message below shows.
        rptSql = " SELECT   dbo.AP_DocOut.*, dbo.AP_OffSend_out.OffSend_nm, dbo.AP_Location_Out.Location_Nm, dbo.AP_Document.Dcm_Nm " & _
              " , dbo.AP_Office.off_id, dbo.AP_Office.off_nm, dbo.AP_Office.off_StrtL, dbo.AP_Office.off_NoL, dbo.AP_Office.off_VillageL," & _
              " dbo.AP_Office.Off_DistL,  dbo.AP_Office.Off_ProvL, dbo.AP_Office.Tel, dbo.AP_Office.Fax ,AP_Office.Email " & _
              " FROM         dbo.AP_DocOut INNER JOIN " & _
                                " dbo.AP_OffSend_out ON dbo.AP_DocOut.OffSend_ID = dbo.AP_OffSend_out.OffSend_id INNER JOIN " & _
                         " dbo.AP_Location_Out ON dbo.AP_DocOut.OffReceive_Id = dbo.AP_Location_Out.Location_id INNER JOIN " & _
                                " dbo.AP_Document ON dbo.AP_DocOut.DocType = dbo.AP_Document.Dcm_Id" & _
                    " CROSS JOIN  dbo.AP_Office" & _
                    " WHERE 1=1 " & sql & " " & MD_SEC & " and  AP_Office.off_id=N'" & office_id & "'" & _
                   "  Order by AP_DocOut.Bill_no"
        Call LoadData(rptSql, Rs)
        ' An empty result opens no preview. Printing never reloads the grid.
        If Rs.RecordCount <= 0 Then
            MsgBox("ບໍ່ມີຂໍ້ມູນ ກະລຸນາກວດສອບເງື່ອນໄຂຄືນໃໝ່ ", MsgBoxStyle.Information, " Check") : Exit Sub
        End If
        ' Office columns are read from the first row only; the off_id filter makes them the same
        ' on every row.
        Sub_office = Rs.Fields("off_nm").Value.ToString
        Sub_office_Tel = Rs.Fields("Tel").Value.ToString
        Sub_office_Fax = Rs.Fields("Fax").Value.ToString
        Sub_office_Email = Rs.Fields("Email").Value.ToString

        With RPT
            .SetDataSource(Rs)
            txtObjec = RPT.ReportDefinition.ReportObjects.Item("TextHead")
            txtObjec.Text = OffName
            txtObjec = RPT.ReportDefinition.ReportObjects.Item("Nm")
            txtObjec.Text = Sub_office
            txtObjec = RPT.ReportDefinition.ReportObjects.Item("Tel")
            txtObjec.Text = Sub_office_Tel & " , " & Sub_office_Fax
            txtObjec = RPT.ReportDefinition.ReportObjects.Item("Email")
            txtObjec.Text = Sub_office_Email

            ' Each print opens a new maximised preview as an MDI child of APMAIN.
            frmPrv.CryViewer1.ReportSource = RPT
            frmPrv.CryViewer1.DisplayGroupTree = False
            frmPrv.MdiParent = APMAIN
            frmPrv.WindowState = FormWindowState.Maximized
            frmPrv.Show()
            frmPrv.Focus()
        End With
    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If sql = "" Then MsgBox("ກະລຸນາປ້ອນລາຍການຄົ້ນຫາກ່ອນ") : Exit Sub
        If SaleID = "" Then MsgBox("ກະລຸນາເລືອກລາຍການກ່ອນ") : Exit Sub

        Dim Rs As New Recordset
        Dim RPT As New CrystalReport_Ducoment_in
        Dim frmPrv As New FrmPreview
        LoadData("SELECT   dbo.AP_DocOut.*, dbo.AP_OffSend_out.OffSend_nm, dbo.AP_Location_Out.Location_Nm, dbo.AP_Document.Dcm_Nm " & _
                " FROM         dbo.AP_DocOut INNER JOIN " & _
                                  " dbo.AP_OffSend_out ON dbo.AP_DocOut.OffSend_ID = dbo.AP_OffSend_out.OffSend_id INNER JOIN " & _
                           " dbo.AP_Location_Out ON dbo.AP_DocOut.OffReceive_Id = dbo.AP_Location_Out.Location_id INNER JOIN " & _
                                  " dbo.AP_Document ON dbo.AP_DocOut.DocType = dbo.AP_Document.Dcm_Id " & _
                   "WHERE 1=1 AND  AP_DocOut.Bill_no='" & SqlText(SaleID) & "'", Rs)

        With RPT
            .SetDataSource(Rs)
            frmPrv.CryViewer1.ReportSource = RPT
            frmPrv.CryViewer1.DisplayGroupTree = False
            frmPrv.MdiParent = APMAIN
            frmPrv.WindowState = FormWindowState.Maximized
            frmPrv.Show()
            frmPrv.Focus()
        End With
    End Sub

    ''' <summary>
    ''' CheckBox1 governs both ends of the number range, TextBox1 and TextBox7.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            TextBox1.Enabled = True
            TextBox7.Enabled = True
        Else
            TextBox1.Enabled = False
            TextBox7.Enabled = False
        End If
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        If CheckBox2.Checked = True Then
            txtSecType.Enabled = True
        Else
            txtSecType.Enabled = False
        End If
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        If CheckBox3.Checked = True Then
            TextBox2.Enabled = True
        Else
            TextBox2.Enabled = False
        End If
    End Sub

    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        If CheckBox4.Checked = True Then
            TextBox3.Enabled = True
        Else
            TextBox3.Enabled = False
        End If
    End Sub

    Private Sub Button2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If CheckBox1.Checked = True Then
            TextBox1.Enabled = True : sql = " AND AP_DocOut.Bill_no LIKE N'%" & SqlText(TextBox1.Text) & "' "
            LdData(mSql)
        Else
            TextBox1.Enabled = False
        End If
    End Sub

    Private Sub TextBox1_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        If CheckBox1.Checked = True Then
            ' LIKE '%text' with no trailing % matches only Bill_no values that end with the text.
            ' This replaces sql, and btnServ_Click and btnPrint_Click rebuild it anyway.
            TextBox1.Enabled = True : sql = " AND AP_DocOut.Bill_no LIKE N'%" & SqlText(TextBox1.Text) & "' "
        Else
            TextBox1.Enabled = False
        End If
    End Sub

    Private Sub txtSecType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSecType.SelectedIndexChanged
        If CheckBox2.Checked = True Then
            ' This appends on every selection change. btnServ_Click and btnPrint_Click start sql
            ' afresh, so the fragment does not reach their queries.
            txtSecType.Enabled = True : sql = sql & " AND AP_DocOut.SecType = N'" & SqlText(txtSecType.Text) & "' "
        Else
            txtSecType.Enabled = False
        End If
    End Sub

    Private Sub CheckBox5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged
        If CheckBox5.Checked = True Then
            ComboBox1.Enabled = True
        Else
            ComboBox1.Enabled = False
        End If
    End Sub

    Private Sub CheckBox6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox6.CheckedChanged
        If CheckBox6.Checked = True Then
            TextBox4.Enabled = True
        Else
            TextBox4.Enabled = False
        End If
    End Sub

    Private Sub CheckBox7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox7.CheckedChanged
        If CheckBox7.Checked = True Then
            TextBox5.Enabled = True
        Else
            TextBox5.Enabled = False
        End If
    End Sub

    Private Sub CheckBox8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox8.CheckedChanged
        If CheckBox8.Checked = True Then
            DateTimePicker1.Enabled = True
            DateTimePicker2.Enabled = True
        Else
            DateTimePicker1.Enabled = False
            DateTimePicker2.Enabled = False
        End If
    End Sub

    Private Sub CheckBox9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox9.CheckedChanged
        If CheckBox9.Checked = True Then
            DateTimePicker3.Enabled = True
            DateTimePicker4.Enabled = True
        Else
            DateTimePicker3.Enabled = False
            DateTimePicker4.Enabled = False
        End If
    End Sub

    Private Sub CheckBox10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox10.CheckedChanged
        If CheckBox10.Checked = True Then
            ComboBox2.Enabled = True
        Else
            ComboBox2.Enabled = False
        End If
    End Sub

    Private Sub CheckBox11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox11.CheckedChanged
        If CheckBox11.Checked = True Then
            TextBox6.Enabled = True
            TextBox8.Enabled = True
        Else
            TextBox6.Enabled = False
            TextBox8.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' CheckedChanged fires when this option is cleared as well as when it is chosen, so these
    ''' lines also run on switching away.
    ''' </summary>
    Private Sub OptMonth_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OptMonth.CheckedChanged
        Enable_Search_Data()
        dpFromDate.Value = New Date(dpYear.Value.Year, dpMonth.Value.Month, 1)
        ' DateDiff of a value with itself is 0, so this is the 1st of DTmonth_from's month, plus
        ' one month, less one day. That is the month's last day; month 2 of a leap year gives the
        ' 29th.
        dpToDate.Value = DateAdd("d", -1, DateAdd("m", DateDiff("m", DTmonth_from.Value, DTmonth_from.Value) + 1, CDate(Month(DTmonth_from.Value) & "/" & Year(dpYear.Value))))
        ' This is set last for the same reason: the two date assignments above rewrite txtNo_id
        ' through their ValueChanged handlers.
        txtNo_id.Text = "ປະຈຳເດືອນ " & Format(dpMonth.Value, "MM") & "/" & Format(dpYear.Value, "yyyy")
    End Sub

    Private Sub Enable_Search_Data()
        dpFromDate.Enabled = False
        dpToDate.Enabled = False
        dpMonth.Enabled = False
        DTmonth_from.Enabled = False
        dpYear.Enabled = False
        lblFromDate.Enabled = False
        lblToDate.Enabled = False
        dpAllYear.Enabled = False

        ' Choosing the day-range option resets both dates to today, dropping any range picked
        ' before.
        If OptDuring.Checked = True Then
            dpFromDate.Enabled = True
            dpToDate.Enabled = True
            dpFromDate.Value = Today
            dpToDate.Value = Today
        ElseIf OptMonth.Checked = True Then
            dpMonth.Enabled = True
            DTmonth_from.Enabled = True
            dpYear.Enabled = True
            lblFromDate.Text = CDate(Month(dpMonth.Value) & "/" & Year(dpYear.Value))
            ' This is the end of a month range: the 1st of dpMonth's month, plus (months from
            ' dpMonth to DTmonth_from + 1) months, less one day. With dpMonth 3 and DTmonth_from 5
            ' in the same year, 2 + 1 = 3 months after the 1st of month 3 is the 1st of month 6,
            ' and one day less is the last day of month 5.
            lblToDate.Text = DateAdd("d", -1, DateAdd("m", DateDiff("m", dpMonth.Value, DTmonth_from.Value) + 1, CDate(Month(dpMonth.Value) & "/" & Year(dpYear.Value))))
        ElseIf OptYear.Checked = True Then
            dpAllYear.Enabled = True
            lblFromDate.Text = CDate("01/01/" & Year(dpAllYear.Value))
            ' 1 January of the next year, less one day, is 31 December of the chosen year.
            lblToDate.Text = DateAdd("d", -1, DateAdd("yyyy", 1, CDate("01/01/" & Year(dpAllYear.Value))))
        End If
    End Sub

    Private Sub OptDuring_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptDuring.CheckedChanged
        Enable_Search_Data()
        txtNo_id.Text = "ປະຈຳວັນທີ " & dpFromDate.Value & " - " & dpToDate.Value
    End Sub

    Private Sub dpFromDate_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dpFromDate.ValueChanged
        ' A Date joined to a string takes the culture's short date text, with the time added when
        ' it is not midnight.
        txtNo_id.Text = "ປະຈຳວັນທີ " & dpFromDate.Value & " - " & dpToDate.Value
    End Sub

    Private Sub dpToDate_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dpToDate.ValueChanged
        txtNo_id.Text = "ປະຈຳວັນທີ " & dpFromDate.Value & " - " & dpToDate.Value
    End Sub

    Private Sub dpMonth_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dpMonth.ValueChanged
        dpFromDate.Value = New Date(dpYear.Value.Year, dpMonth.Value.Month, 1)
        ' The month heading is written after dpFromDate is set, because dpFromDate_ValueChanged
        ' replaces txtNo_id with a day-range heading. Moving this line up would leave the
        ' day-range text.
        txtNo_id.Text = "ປະຈຳເດືອນ " & Format(dpMonth.Value, "MM") & "/" & Format(dpYear.Value, "yyyy")
        ' Setting DTmonth_from raises its ValueChanged, which moves dpToDate to the last day of
        ' that month. So a new start month always resets the range to that one month.
        DTmonth_from.Value = dpMonth.Value

    End Sub

    Private Sub dpYear_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dpYear.ValueChanged
        ' The start date is the 1st of dpMonth's month in dpYear's year.
        dpFromDate.Value = New Date(dpYear.Value.Year, dpMonth.Value.Month, 1)
        dpToDate.Value = DateAdd("d", -1, DateAdd("m", DateDiff("m", DTmonth_from.Value, DTmonth_from.Value) + 1, CDate(Month(DTmonth_from.Value) & "/" & Year(dpYear.Value))))
        ' This also comes after the date lines, so the month heading replaces the day-range text
        ' they leave.
        txtNo_id.Text = "ປະຈຳເດືອນ " & Format(dpMonth.Value, "MM") & "/" & Format(dpYear.Value, "yyyy")
    End Sub

    Private Sub OptYear_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OptYear.CheckedChanged
        Enable_Search_Data()
        txtNo_id.Text = "ປະຈຳປີ " & dpAllYear.Value.Year
        dpFromDate.Value = CDate("1/1/" & Format(dpAllYear.Value, "yyyy"))
        ' The "12/year" text is parsed by the culture as December. One month on, less a day, gives
        ' 31 December.
        dpToDate.Value = DateAdd("d", -1, DateAdd("m", DateDiff("m", dpAllYear.Value, dpAllYear.Value) + 1, CDate(12 & "/" & Year(dpAllYear.Value))))
        ' This repeats the line above after the two date changes, because the dpFromDate and
        ' dpToDate ValueChanged handlers overwrite txtNo_id with a day-range heading.
        txtNo_id.Text = "ປະຈຳປີ " & dpAllYear.Value.Year
    End Sub

    Private Sub dpAllYear_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dpAllYear.ValueChanged
        txtNo_id.Text = "ປະຈຳປີ " & dpAllYear.Value.Year
        dpFromDate.Value = CDate("1/1/" & Format(dpAllYear.Value, "yyyy"))
        dpToDate.Value = DateAdd("d", -1, DateAdd("m", DateDiff("m", dpAllYear.Value, dpAllYear.Value) + 1, CDate(12 & "/" & Year(dpAllYear.Value))))
        ' This must stay after the two date assignments, or the year heading is replaced by
        ' day-range text.
        txtNo_id.Text = "ປະຈຳປີ " & dpAllYear.Value.Year
    End Sub

    Private Sub DTmonth_from_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DTmonth_from.ValueChanged
        dpToDate.Value = DateAdd("d", -1, DateAdd("m", DateDiff("m", DTmonth_from.Value, DTmonth_from.Value) + 1, CDate(Month(DTmonth_from.Value) & "/" & Year(dpYear.Value))))
    End Sub
End Class
