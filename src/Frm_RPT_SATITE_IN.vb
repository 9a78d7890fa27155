' Searches incoming-document records (AP_DocIn joined to its sender, location and document-type
' lookups) by optional filters, lists them in the FG grid, and prints either the filtered list or
' one selected document through Crystal Reports. Both btnServ_Click and btnPrint_Click rebuild the
' shared sql field from scratch. Each starts with a Bill_Dt range from dpFromDate/dpToDate and
' adds one AND clause for each ticked checkbox. The period radio options and date pickers keep
' that range and the txtNo_id caption in step, and several of their handlers fire one another when
' they set picker values. Header and signature texts come from AP_Header row 1 when the form opens
' and are written back before each search and each list print.
Imports ADODB
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource

Public Class Frm_RPT_SATITE_IN
    ''' <summary>
    ''' LdData appends mSql after its ORDER BY clause, so any text placed here must be valid there;
    ''' while it is still Nothing the concatenation adds nothing to the query.
    ''' </summary>
    Dim mSql As String
    ''' <summary>
    ''' Holds the filter of AND clauses that LdData and the list-print query put after WHERE 1=1; an
    ''' empty value means no filter, and Button1_Click_1 treats it as no search made yet.
    ''' </summary>
    Dim sql As String = ""
    Dim MDS As String = ""
    Dim MDS2 As String = ""
    Dim MDSD As String = ""
    Dim MD_CMB1 As String = ""
    Dim MD_CMB2 As String = ""
    Dim MD_S As String = ""

    ''' <summary>
    ''' Doubles each single quote so user text can sit inside a '...' SQL literal without closing
    ''' it, so O'Neil becomes O''Neil; no other character is changed.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    ''' <summary>
    ''' Fills the three lookup combos in id order and preselects the first entry when any exist. It
    ''' disables every filter input so that only its checkbox can enable it, sets the grid headings
    ''' and then loads the header texts.
    ''' </summary>
    Private Sub Frm_RPT_SATITE_IN_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FG.Visible = False
        TextBox2.Items.Clear()
        Call Functions.load_Cmb(" SELECT OffSend_nm FROM AP_OffSend ORDER BY OffSend_id ", "OffSend_nm", TextBox2)
        If TextBox2.Items.Count > 0 Then
            TextBox2.SelectedIndex = 0
        End If

        TextBox5.Items.Clear()
        Call Functions.load_Cmb(" SELECT Dcm_Nm FROM AP_Document ORDER BY Dcm_Id ", "Dcm_Nm", TextBox5)
        If TextBox5.Items.Count > 0 Then
            TextBox5.SelectedIndex = 0
        End If
        TextBox4.Items.Clear()
        Call Functions.load_Cmb(" SELECT Location_Nm FROM AP_Location ORDER BY Location_id ", "Location_Nm", TextBox4)
        If TextBox4.Items.Count > 0 Then
            TextBox4.SelectedIndex = 0
        End If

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

        ' Each '|' starts a column, '<' left-aligns it, '^' centres it and trailing spaces widen
        ' it; the 25 headings match, in order, the 25 tab-separated values that LdData adds per
        ' row, so column 1 holds Bill_no.
        FG.FormatString = "<ລ/ດ " & _
        "|<ເລກທີເຂົ້າ         " & _
        "|^ວັນທີເຂົ້າ       " & _
        "|<ເລກທີແລະຕົວອັກສອນຫຍໍ້ " & _
        "|^ວັນເດືອນປີເອກະສານ " & _
        "|<ລະດັບລັບ " & _
        "|<ລະດັບດ່ວນ " & _
        "|^ກຳນົດເວລາແກ້ໄຂ" & _
        "|<ອົງການຜູ່ແຕ່ງ             " & _
        "|<ສະບັບຕົ້ນ ຫຼືສຳເນົາ " & _
        "|<ບ່ອນນຳສົ່ງ                 " & _
        "|<ຊື່ເອກະສານ         " & _
        "|<ເລື່ອງ                " & _
        "|<ສະເໜີການນຳ     " & _
        "|<ຂັ້ນຕອນການແກ້ໄຂ      " & _
        "|<ຕອບເອກະສານເລກທີ " & _
        "|<ເນື້ອໃນຄຳຕອບ          " & _
        "|<ຄຳເຫັນຂອງການແກ້ໄຂ       " & _
        "|<ສັງລວມເນື້ອໃນຫຍໍ້          " & _
        "|<ຜູ່ຮັບເອກະສານ     " & _
        "|^ເອກະສານເຂົ້າທັງໝົດ  " & _
        "|^ຢູ່ເອກະສານສະບັບທີ " & _
        "|^ເກັບມ້ຽນສຳນວນເລກທີ " & _
        "|^ໄດ້ແກ້ໄຂ ຫຼື ບໍ່ " & _
        "|<ຜູ່ບັນທຶກ          "
        Load_Header()

    End Sub
    ''' <summary>
    ''' Copies the AP_Header row whose ID is '1' into the title, subtitle, four signature boxes and
    ''' place box; if that row is absent the boxes keep their current text. UPDATE_Edit_Header
    ''' writes the same seven fields back.
    ''' </summary>
    Private Sub Load_Header()
        Dim Rec As Recordset = New Recordset
        With Rec
            Call LoadData("SELECT Header_name,Bill_Header,Signatur_1,Signatur_2,Signatur_3,Signatur_4,Locate_Bill FROM AP_Header WHERE ID='1' ", Rec)
            If .RecordCount > 0 Then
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
    Private Sub Save()

    End Sub

    ''' <summary>
    ''' Reloads the grid from the joined query; WHERE 1=1 lets every clause in sql begin with AND,
    ''' and str is appended after ORDER BY Bill_no.
    ''' </summary>
    Private Sub LdData(ByVal str As String)


        Dim R As Recordset = New Recordset
        Dim Str1 As String = " SELECT     dbo.AP_DocIn.*, dbo.AP_OffSend.OffSend_nm, dbo.AP_Location.Location_Nm, dbo.AP_Document.Dcm_Nm  " & _
                            "FROM         dbo.AP_DocIn INNER JOIN  dbo.AP_OffSend ON dbo.AP_DocIn.OffSend_ID = dbo.AP_OffSend.OffSend_id " & _
                              "INNER JOIN  dbo.AP_Location ON dbo.AP_DocIn.OffReceive_Id = dbo.AP_Location.Location_id INNER JOIN  dbo.AP_Document ON dbo.AP_DocIn.DocType = dbo.AP_Document.Dcm_Id  WHERE 1=1  " & sql & " Order by dbo.AP_DocIn.Bill_no " & str
        Call LoadData(Str1, R)
        ' Keeping only the heading row drops the previous results before the new rows are added.
        FG.Rows = 1
        If R.RecordCount <> 0 Then
            ' Redrawing is switched off while rows are added so the grid is not repainted once for
            ' each record.
            FG.Redraw = VSFlex8U.RedrawSettings.flexRDNone
            Do Until R.EOF
                ' AbsolutePosition numbers the rows from 1 in query order; the three dates are
                ' shown as day/month/year, and an ST of 0 gets the first label while any other
                ' value gets the second.
                FG.AddItem((R.AbsolutePosition & vbTab & _
                          Trim(R.Fields("Bill_no").Value.ToString)) & vbTab & _
                          Format(R.Fields("Bill_dt").Value, "dd/MM/yyyy") & vbTab & _
                        (Trim(R.Fields("NumberIN").Value.ToString) & vbTab & _
                         Format(R.Fields("DateS").Value, "dd/MM/yyyy") & vbTab & _
                         Trim(R.Fields("SecType").Value.ToString) & vbTab & _
                         Trim(R.Fields("Urgent").Value.ToString) & vbTab & _
                         Format(R.Fields("Dt_Exp").Value, "dd/MM/yyyy") & vbTab & _
                         Trim(R.Fields("OffSend_nm").Value.ToString) & vbTab & _
                         Trim(R.Fields("Origenail").Value.ToString) & vbTab & _
                         Trim(R.Fields("Location_Nm").Value.ToString) & vbTab & _
                         Trim(R.Fields("Dcm_Nm").Value.ToString) & vbTab & _
                         Trim(R.Fields("Description").Value.ToString) & vbTab & _
                         Trim(R.Fields("PSS").Value.ToString) & vbTab & _
                         Trim(R.Fields("Dcm_edit").Value.ToString) & vbTab & _
                         Trim(R.Fields("Document_no").Value.ToString) & vbTab & _
                         Trim(R.Fields("Descript").Value.ToString) & vbTab & _
                         Trim(R.Fields("Comment").Value.ToString) & vbTab & _
                         Trim(R.Fields("Dcml").Value.ToString) & vbTab & _
                         Trim(R.Fields("PersRec").Value.ToString) & vbTab & _
                         Trim(R.Fields("Quant").Value.ToString) & vbTab & _
                         Trim(R.Fields("IDno").Value.ToString) & vbTab & _
                         Trim(R.Fields("Lct_refer").Value.ToString) & vbTab & _
                         IIf(R.Fields("ST").Value = 0, "ຍັງບໍ່ແກ້ໄຂ", "ແກ້ໄຂແລ້ວ") & vbTab & _
                         Trim(R.Fields("lst_usr").Value.ToString)))
                R.MoveNext()
            Loop
        Else
            ' When nothing matches, the grid shows one empty row under the headings.
            FG.Rows = 2
        End If
        ' Closes the recordset only if it is still open after the loop.
        If R.State = ADODB.ObjectStateEnum.adStateOpen Then R.Close()
        ' A value of -1 turns redrawing back on, so the grid paints its new contents once.
        FG.Redraw = CType(-1, VSFlex8U.RedrawSettings)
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

    ''' <summary>
    ''' Clears sql on each click, so any clause set earlier through the TextBox1 or txtSecType
    ''' handlers is discarded. It always adds the Bill_Dt range from dpFromDate/dpToDate, then one
    ''' clause for each ticked checkbox, and saves the header texts before it reloads the grid.
    ''' </summary>
    Private Sub btnServ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnServ.Click
        sql = ""

        ' Dates go into the SQL as month/day/year literals, so 5 March 2024 becomes '03/05/2024'.
        Me.sql = " AND dbo.AP_DocIn.Bill_Dt between '" & Format(Me.dpFromDate.Value, "MM/dd/yyyy") & "'AND '" & Format(Me.dpToDate.Value, "MM/dd/yyyy") & "'   "
        If Me.CheckBox1.Checked = True Then
            TextBox1.Enabled = True
            ' Bill_no is compared as text, so the bounds sort character by character: with "10"
            ' and "20" as bounds, "100" is included but "9" is not.
            Me.sql &= " AND AP_DocIn.Bill_no >='" & SqlText(Me.TextBox1.Text) & "'   AND AP_DocIn.Bill_no <= '" & SqlText(Me.TextBox7.Text) & "' "
        Else
            TextBox1.Enabled = False
            Me.sql = Me.sql

        End If
        If Me.CheckBox11.Checked = True Then
            Me.TextBox6.Enabled = True
            ' With % on both sides, LIKE matches the text anywhere in Bill_no; the N prefix keeps
            ' Lao characters as Unicode.
            sql &= " AND AP_DocIn.Bill_no LIKE N'%" & SqlText(Me.TextBox6.Text) & "%' "
        Else
            Me.TextBox6.Enabled = False
            Me.sql = Me.sql

        End If
        If Me.CheckBox2.Checked = True Then
            txtSecType.Enabled = True
            sql &= " AND AP_DocIn.Urgent = N'" & SqlText(Me.txtSecType.Text) & "' "
        Else
            txtSecType.Enabled = False
            Me.sql = Me.sql

        End If
        If Me.CheckBox5.Checked = True Then
            Me.ComboBox1.Enabled = True
            sql &= " AND AP_DocIn.SecType = N'" & SqlText(Me.ComboBox1.Text) & "' "
        Else
            Me.ComboBox1.Enabled = False
            Me.sql = Me.sql

        End If
        If Me.CheckBox3.Checked = True Then
            TextBox2.Enabled = True
            sql &= " AND dbo.AP_OffSend.OffSend_nm  LIKE N'%" & SqlText(TextBox2.Text) & "%' "
        Else
            TextBox2.Enabled = False
            Me.sql = Me.sql

        End If

        If Me.CheckBox4.Checked = True Then
            TextBox3.Enabled = True
            sql &= " AND dbo.AP_DocIn.Description  LIKE N'%" & SqlText(TextBox3.Text) & "%' "
        Else
            TextBox3.Enabled = False
            Me.sql = Me.sql

        End If
        If Me.CheckBox6.Checked = True Then
            TextBox4.Enabled = True
            sql &= " AND dbo.AP_Location.Location_Nm  LIKE N'%" & SqlText(TextBox4.Text) & "%' "
        Else
            TextBox4.Enabled = False
            Me.sql = Me.sql

        End If
        If Me.CheckBox7.Checked = True Then
            TextBox5.Enabled = True
            sql &= " AND dbo.AP_Document.Dcm_Nm   LIKE N'%" & SqlText(TextBox5.Text) & "%' "
        Else
            TextBox5.Enabled = False
            Me.sql = Me.sql

        End If
        If Me.CheckBox8.Checked = True Then
            DateTimePicker1.Enabled = True
            DateTimePicker2.Enabled = True
            ' This DateS range is joined to the Bill_Dt range with AND, so a record must fall
            ' inside both.
            Me.sql = Me.sql & " AND dbo.AP_DocIn.DateS between '" & Format(Me.DateTimePicker1.Value, "MM/dd/yyyy") & "'AND '" & Format(Me.DateTimePicker2.Value, "MM/dd/yyyy") & "'   "

        Else
            DateTimePicker1.Enabled = False
            DateTimePicker2.Enabled = False

            Me.sql = Me.sql

        End If
        If Me.CheckBox9.Checked = True Then
            DateTimePicker3.Enabled = True
            DateTimePicker4.Enabled = True
            ' This Bill_Dt range is added to the one set at the start, so only dates inside both
            ' ranges remain.
            Me.sql = Me.sql & " AND dbo.AP_DocIn.Bill_Dt between '" & Format(Me.DateTimePicker3.Value, "MM/dd/yyyy") & "'AND '" & Format(Me.DateTimePicker4.Value, "MM/dd/yyyy") & "'   "
        Else
            DateTimePicker3.Enabled = False
            DateTimePicker4.Enabled = False
            Me.sql = Me.sql

        End If
        If Me.CheckBox10.Checked = True Then
            ComboBox2.Enabled = True
            ' Index 0 gives ST='0'; any other index, including -1 when nothing is selected, gives
            ' ST='1'.
            If ComboBox2.SelectedIndex = 0 Then
                sql &= " AND dbo.AP_DocIn.ST='0' "
            Else
                sql &= " AND dbo.AP_DocIn.ST='1' "
            End If

        Else
            ComboBox2.Enabled = False

        End If
        ' The header is saved before the grid loads, so header edits are kept even when the search
        ' finds nothing.
        UPDATE_Edit_Header()
        Call LdData(mSql)
    End Sub
    ''' <summary>
    ''' Writes the seven header boxes to AP_Header row ID '1' as Unicode literals, with quotes
    ''' doubled by SqlText; if that row is absent, nothing is updated.
    ''' </summary>
    Private Sub UPDATE_Edit_Header()
        CNN.Execute("UPDATE AP_Header SET  Header_name=N'" & SqlText(TextBox9.Text) & "', " & _
                         " Bill_Header=N'" & SqlText(txtNo_id.Text) & "', " & _
                         " Signatur_1=N'" & SqlText(txtSig1.Text) & "', " & _
                         " Signatur_2=N'" & SqlText(txtSig2.Text) & "', " & _
                         " Signatur_3=N'" & SqlText(txtSig3.Text) & "', " & _
                         " Signatur_4=N'" & SqlText(txtSig4.Text) & "', " & _
                         " Locate_Bill=N'" & SqlText(txtplace.Text) & "'  WHERE ID='1'  ")
    End Sub
    ''' <summary>
    ''' With sql cleared, LdData lists every AP_DocIn row that has matching sender, location and
    ''' document-type rows.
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
    ''' EditActive is set before frmDocIn is shown inside APMAIN, so the flag is already set when
    ''' that form opens.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        EditActive = True
        frmDocIn.MdiParent = APMAIN
        frmDocIn.Show()
        frmDocIn.Focus()

    End Sub

    ''' <summary>
    ''' Column 1 holds Bill_no (see LdData), so SaleID follows the Bill_no of the current row, and
    ''' Button1_Click_1 prints by that value.
    ''' </summary>
    Private Sub FG_SelChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles FG.SelChange
        SaleID = FG.get_TextMatrix(FG.Row, 1)
    End Sub

    ''' <summary>
    ''' Builds the same filter as btnServ_Click, saves the header texts and then runs a wider query
    ''' for the list report. If nothing matches, it shows a message and stops, and by then the
    ''' header has already been saved.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Call Office()
        sql = ""
        ' Resetting sql here keeps clauses added by the TextBox1 or txtSecType handlers out of the
        ' report.
        Me.sql = " AND dbo.AP_DocIn.Bill_Dt between '" & Format(Me.dpFromDate.Value, "MM/dd/yyyy") & "'AND '" & Format(Me.dpToDate.Value, "MM/dd/yyyy") & "'   "
        If Me.CheckBox1.Checked = True Then
            TextBox1.Enabled = True
            Me.sql &= " AND AP_DocIn.Bill_no >='" & SqlText(Me.TextBox1.Text) & "'   AND AP_DocIn.Bill_no <= '" & SqlText(Me.TextBox7.Text) & "' "
        Else
            TextBox1.Enabled = False
            Me.sql = Me.sql

        End If
        If Me.CheckBox11.Checked = True Then
            Me.TextBox6.Enabled = True
            sql &= " AND AP_DocIn.Bill_no LIKE N'%" & SqlText(Me.TextBox6.Text) & "%' "
        Else
            Me.TextBox6.Enabled = False
            Me.sql = Me.sql

        End If
        If Me.CheckBox5.Checked = True Then
            Me.ComboBox1.Enabled = True
            sql &= " AND AP_DocIn.SecType = N'" & SqlText(Me.ComboBox1.Text) & "' "
        Else
            Me.ComboBox1.Enabled = False
            Me.sql = Me.sql

        End If
        If Me.CheckBox2.Checked = True Then
            txtSecType.Enabled = True
            sql &= " AND AP_DocIn.Urgent = N'" & SqlText(Me.txtSecType.Text) & "' "
        Else
            txtSecType.Enabled = False
            Me.sql = Me.sql

        End If
        If Me.CheckBox3.Checked = True Then
            TextBox2.Enabled = True
            sql &= " AND dbo.AP_OffSend.OffSend_nm  LIKE N'%" & SqlText(TextBox2.Text) & "%' "
        Else
            TextBox2.Enabled = False
            Me.sql = Me.sql

        End If

        If Me.CheckBox4.Checked = True Then
            TextBox3.Enabled = True
            sql &= " AND dbo.AP_DocIn.Description  LIKE N'%" & SqlText(TextBox3.Text) & "%' "
        Else
            TextBox3.Enabled = False
            Me.sql = Me.sql

        End If
        If Me.CheckBox6.Checked = True Then
            TextBox4.Enabled = True
            sql &= " AND dbo.AP_Location.Location_Nm  LIKE N'%" & SqlText(TextBox4.Text) & "%' "
        Else
            TextBox4.Enabled = False
            Me.sql = Me.sql

        End If
        If Me.CheckBox7.Checked = True Then
            TextBox5.Enabled = True
            sql &= " AND dbo.AP_Document.Dcm_Nm   LIKE N'%" & SqlText(TextBox5.Text) & "%' "
        Else
            TextBox5.Enabled = False
            Me.sql = Me.sql

        End If
        If Me.CheckBox8.Checked = True Then
            DateTimePicker1.Enabled = True
            DateTimePicker2.Enabled = True
            Me.sql = Me.sql & " AND dbo.AP_DocIn.DateS between '" & Format(Me.DateTimePicker1.Value, "MM/dd/yyyy") & "'AND '" & Format(Me.DateTimePicker2.Value, "MM/dd/yyyy") & "'   "

        Else
            DateTimePicker1.Enabled = False
            DateTimePicker2.Enabled = False

            Me.sql = Me.sql

        End If
        If Me.CheckBox9.Checked = True Then
            DateTimePicker3.Enabled = True
            DateTimePicker4.Enabled = True
            Me.sql = Me.sql & " AND dbo.AP_DocIn.Bill_Dt between '" & Format(Me.DateTimePicker3.Value, "MM/dd/yyyy") & "'AND '" & Format(Me.DateTimePicker4.Value, "MM/dd/yyyy") & "'   "
        Else
            DateTimePicker3.Enabled = False
            DateTimePicker4.Enabled = False
            Me.sql = Me.sql

        End If
        If Me.CheckBox10.Checked = True Then
            ComboBox2.Enabled = True
            If ComboBox2.SelectedIndex = 0 Then
                sql &= " AND dbo.AP_DocIn.ST='0' "
            Else
                sql &= " AND dbo.AP_DocIn.ST='1' "
            End If

        Else
            ComboBox2.Enabled = False

        End If
        UPDATE_Edit_Header()
        Dim rdd As New Recordset
        Dim rpt As New CrystalRePort_RPT_LOM_IN
        Dim VReport As New FrmPreview
        Dim Text As CrystalDecisions.CrystalReports.Engine.TextObject
        ' Text objects are looked up by name in the report definition, so each name used here must
        ' exist in CrystalRePort_RPT_LOM_IN.
        Text = rpt.ReportDefinition.ReportObjects("Text1")
        Text.Text = TextBox9.Text
        Text = rpt.ReportDefinition.ReportObjects("Text24")
        Text.Text = txtNo_id.Text
        Text = rpt.ReportDefinition.ReportObjects("Text12")
        Text.Text = txtSig1.Text
        Text = rpt.ReportDefinition.ReportObjects("Text13")
        Text.Text = txtSig2.Text
        Text = rpt.ReportDefinition.ReportObjects("Text15")
        Text.Text = txtSig3.Text
        Text = rpt.ReportDefinition.ReportObjects("Text16")
        Text.Text = txtSig4.Text
        Text = rpt.ReportDefinition.ReportObjects("Text17")
        Text.Text = txtplace.Text

        ' The first Len(office_id) characters must be both >= and <= office_id, so only records
        ' whose office_id starts with office_id pass: with "01", the ids "01" and "0105" pass and
        ' "02" does not.
        MD_SEC = "  and  left(AP_DocIn.office_id,'" & Len(office_id) & "')>='" & office_id & "' and " & _
                        " left(AP_DocIn.office_id,'" & Len(office_id) & "')<='" & office_id & "'    "

        Dim mSel As String
        ' The CROSS JOIN puts the AP_Office columns on every document row, and the off_id
        ' condition limits them to the current office, so the report can read the office name and
        ' contacts from any row.
        mSel = " SELECT   dbo.AP_DocIn.*, dbo.AP_OffSend.OffSend_nm, dbo.AP_Location.Location_Nm, dbo.AP_Document.Dcm_Nm  , " & _
                    "dbo.AP_Office.off_id, dbo.AP_Office.off_nm, dbo.AP_Office.off_StrtL, dbo.AP_Office.off_NoL, " & _
                    "dbo.AP_Office.off_VillageL, dbo.AP_Office.Off_DistL,  dbo.AP_Office.Off_ProvL, dbo.AP_Office.Tel, " & _
                    "dbo.AP_Office.Fax,AP_Office.Email " & _
                    " FROM         dbo.AP_DocIn INNER JOIN  dbo.AP_OffSend ON dbo.AP_DocIn.OffSend_ID = dbo.AP_OffSend.OffSend_id " & _
                    "INNER JOIN  dbo.AP_Location ON dbo.AP_DocIn.OffReceive_Id = dbo.AP_Location.Location_id " & _
                    "INNER JOIN  dbo.AP_Document ON dbo.AP_DocIn.DocType = dbo.AP_Document.Dcm_Id " & _
                    "CROSS JOIN  dbo.AP_Office  " & _
                    "WHERE 1=1 " & sql & " " & MD_SEC & "and  AP_Office.off_id=N'" & office_id & "'   Order by AP_DocIn.Bill_no"


        Call LoadData(mSel, rdd)
        ' The sub returns before any viewer is created; when rows do exist, the office fields are
        ' read from the first row.
        If rdd.RecordCount <= 0 Then
            MsgBox("ບໍ່ມີຂໍ້ມູນ ກະລຸນາກວດສອບເງື່ອນໄຂຄືນໃໝ່ ", MsgBoxStyle.Information, " Check")
            Exit Sub
        End If
        Sub_office = rdd.Fields("off_nm").Value.ToString
        Sub_office_Tel = rdd.Fields("Tel").Value.ToString
        Sub_office_Fax = rdd.Fields("Fax").Value.ToString
        Sub_office_Email = rdd.Fields("Email").Value.ToString
        ' The ADO recordset is the report's data source, and the office texts set after it come
        ' from the values just read from it.
        rpt.SetDataSource(rdd)
        Text = rpt.ReportDefinition.ReportObjects("TextHead")
        Text.Text = OffName
        Text = rpt.ReportDefinition.ReportObjects("Nm")
        Text.Text = Sub_office
        Text = rpt.ReportDefinition.ReportObjects("Tel")
        Text.Text = Sub_office_Tel & " , " & Sub_office_Fax
        Text = rpt.ReportDefinition.ReportObjects("Email")
        Text.Text = Sub_office_Email
        ' The preview opens as a maximised MDI child of APMAIN with its group tree hidden.
        VReport.CryViewer1.ReportSource = rpt
        VReport.CryViewer1.DisplayGroupTree = False
        VReport.MdiParent = APMAIN
        VReport.WindowState = FormWindowState.Maximized
        VReport.Show()
        VReport.Focus()
    End Sub

    ''' <summary>
    ''' Prints one document. It needs sql to be non-empty, which a search sets and so does editing
    ''' TextBox1 while CheckBox1 is ticked, and it needs a selected SaleID; every AP_DocIn row with
    ''' that Bill_no goes to the single-document report.
    ''' </summary>
    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If sql = "" Then
            MsgBox("ກະລຸນາປ້ອນລາຍການຄົ້ນຫາກ່ອນ")
            Exit Sub
        End If
        If SaleID = "" Then
            MsgBox("ກະລຸນາເລືອກລາຍການກ່ອນ")
            Exit Sub
        End If

        Dim Rec3 As New Recordset
        Dim rpt As New CrystalReport_Ducoment_in

        Dim VReport As New FrmPreview

        Call LoadData("SELECT   dbo.AP_DocIn.*, dbo.AP_OffSend.OffSend_nm, dbo.AP_Location.Location_Nm, " & _
                        "dbo.AP_Document.Dcm_Nm  FROM         dbo.AP_DocIn INNER JOIN  dbo.AP_OffSend ON " & _
                         "dbo.AP_DocIn.OffSend_ID = dbo.AP_OffSend.OffSend_id INNER JOIN " & _
                         " dbo.AP_Location ON dbo.AP_DocIn.OffReceive_Id = dbo.AP_Location.Location_id" & _
                         " INNER JOIN  dbo.AP_Document ON dbo.AP_DocIn.DocType = dbo.AP_Document.Dcm_Id WHERE 1=1 AND  AP_DocIn.Bill_no='" & SqlText(SaleID) & "'", Rec3)

        rpt.SetDataSource(Rec3)
        VReport.CryViewer1.ReportSource = rpt
        VReport.CryViewer1.DisplayGroupTree = False
        VReport.MdiParent = APMAIN
        VReport.WindowState = FormWindowState.Maximized
        VReport.Show()
        VReport.Focus()

    End Sub

    ''' <summary>
    ''' Both range bounds are enabled together, with TextBox1 as the lower Bill_no and TextBox7 as
    ''' the upper.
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

    ''' <summary>
    ''' Replaces sql instead of appending to it, so this filter stands alone. The pattern has % only
    ''' at the start, so it matches Bill_no values that end with the text: "12" matches "0012" and
    ''' "112".
    ''' </summary>
    Private Sub Button2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If CheckBox1.Checked = True Then
            TextBox1.Enabled = True
            sql = " AND AP_DocIn.Bill_no LIKE N'%" & SqlText(Me.TextBox1.Text) & "' "
            Call LdData(mSql)
        Else
            TextBox1.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Rewrites sql with the same ends-with pattern on every keystroke. btnServ_Click and
    ''' btnPrint_Click reset sql, so this value lasts only until one of them runs, but it already
    ''' makes sql non-empty for Button1_Click_1.
    ''' </summary>
    Private Sub TextBox1_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        If CheckBox1.Checked = True Then
            TextBox1.Enabled = True
            sql = " AND AP_DocIn.Bill_no LIKE N'%" & SqlText(Me.TextBox1.Text) & "' "
        Else
            TextBox1.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Appends to sql on each selection change, so repeated changes pile up clauses until the next
    ''' search or print resets sql.
    ''' </summary>
    Private Sub txtSecType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSecType.SelectedIndexChanged
        If CheckBox2.Checked = True Then
            txtSecType.Enabled = True
            sql &= " AND AP_DocIn.SecType = N'" & SqlText(Me.txtSecType.Text) & "' "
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

    ''' <summary>
    ''' TextBox6 and TextBox8 are enabled and disabled together.
    ''' </summary>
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
    ''' Runs when the option is checked and when it is unchecked. The start is day 1 of dpMonth in
    ''' dpYear's year. DateDiff of a value with itself is 0, so the end is the first of
    ''' DTmonth_from's month in that year plus one month minus a day: February with 2024 gives
    ''' 29/02/2024, when "2/2024" parses as 1 February.
    ''' </summary>
    Private Sub OptMonth_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OptMonth.CheckedChanged
        Call Enable_Search_Data()
        dpFromDate.Value = New Date(dpYear.Value.Year, dpMonth.Value.Month, 1)
        dpToDate.Value = DateAdd("d", -1, DateAdd("m", DateDiff("m", DTmonth_from.Value, DTmonth_from.Value) + 1, CDate(Month(DTmonth_from.Value) & "/" & Year(dpYear.Value))))
        ' The caption is set last because setting the pickers fires their ValueChanged handlers,
        ' which write a date-range caption into txtNo_id.
        txtNo_id.Text = "ປະຈຳເດືອນ " & Format(dpMonth.Value, "MM") & "/" & Format(dpYear.Value, "yyyy")
    End Sub

    ''' <summary>
    ''' Disables every period control, then enables only those for the checked option and refreshes
    ''' the preview labels.
    ''' </summary>
    Private Sub Enable_Search_Data()
        dpFromDate.Enabled = False
        dpToDate.Enabled = False
        dpMonth.Enabled = False
        DTmonth_from.Enabled = False
        dpYear.Enabled = False
        lblFromDate.Enabled = False
        lblToDate.Enabled = False
        dpAllYear.Enabled = False

        If OptDuring.Checked = True Then
            dpFromDate.Enabled = True
            dpToDate.Enabled = True
            ' Choosing the free-range option resets both ends to today.
            dpFromDate.Value = Today
            dpToDate.Value = Today

        ElseIf OptMonth.Checked = True Then
            dpMonth.Enabled = True
            DTmonth_from.Enabled = True
            dpYear.Enabled = True

            lblFromDate.Text = CDate(Month(dpMonth.Value) & "/" & Year(dpYear.Value))
            ' Here DateDiff counts the months from dpMonth to DTmonth_from, so the label covers
            ' both: January to March 2024 gives 2 + 1 = 3 months after 1 January, less one day,
            ' which is 31 March 2024.
            lblToDate.Text = DateAdd("d", -1, DateAdd("m", DateDiff("m", dpMonth.Value, DTmonth_from.Value) + 1, CDate(Month(dpMonth.Value) & "/" & Year(dpYear.Value))))

        ElseIf OptYear.Checked = True Then
            dpAllYear.Enabled = True
            lblFromDate.Text = CDate("01/01/" & Year(dpAllYear.Value))
            ' One year after 1 January, less one day, is 31 December of the chosen year.
            lblToDate.Text = DateAdd("d", -1, DateAdd("yyyy", 1, CDate("01/01/" & Year(dpAllYear.Value))))
        End If

    End Sub

    Private Sub OptDuring_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OptDuring.CheckedChanged
        Call Enable_Search_Data()
        ' Both dates are turned into text by the default Date-to-string conversion.
        txtNo_id.Text = "ປະຈຳວັນທີ " & dpFromDate.Value & " - " & dpToDate.Value
    End Sub

    Private Sub dpFromDate_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dpFromDate.ValueChanged
        txtNo_id.Text = "ປະຈຳວັນທີ " & dpFromDate.Value & " - " & dpToDate.Value

    End Sub

    Private Sub dpToDate_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dpToDate.ValueChanged
        txtNo_id.Text = "ປະຈຳວັນທີ " & dpFromDate.Value & " - " & dpToDate.Value

    End Sub

    ''' <summary>
    ''' Copying dpMonth into DTmonth_from fires DTmonth_from_ValueChanged, which recomputes
    ''' dpToDate; that change then rewrites txtNo_id through dpToDate_ValueChanged.
    ''' </summary>
    Private Sub dpMonth_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dpMonth.ValueChanged
        dpFromDate.Value = New Date(dpYear.Value.Year, dpMonth.Value.Month, 1)
        txtNo_id.Text = "ປະຈຳເດືອນ " & Format(dpMonth.Value, "MM") & "/" & Format(dpYear.Value, "yyyy")
        DTmonth_from.Value = dpMonth.Value
    End Sub

    ''' <summary>
    ''' Recomputes both ends for the new year, using dpMonth's month for the start and
    ''' DTmonth_from's month for the end.
    ''' </summary>
    Private Sub dpYear_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dpYear.ValueChanged
        dpFromDate.Value = New Date(dpYear.Value.Year, dpMonth.Value.Month, 1)
        dpToDate.Value = DateAdd("d", -1, DateAdd("m", DateDiff("m", DTmonth_from.Value, DTmonth_from.Value) + 1, CDate(Month(DTmonth_from.Value) & "/" & Year(dpYear.Value))))
        txtNo_id.Text = "ປະຈຳເດືອນ " & Format(dpMonth.Value, "MM") & "/" & Format(dpYear.Value, "yyyy")
    End Sub

    Private Sub OptYear_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OptYear.CheckedChanged
        Call Enable_Search_Data()
        txtNo_id.Text = "ປະຈຳປີ " & dpAllYear.Value.Year
        ' The string "1/1/yyyy" becomes a Date on assignment; the end date is 1 December plus one
        ' month, less a day, so 2024 gives 31/12/2024.
        dpFromDate.Value = "1/1/" & Format(dpAllYear.Value, "yyyy")
        dpToDate.Value = DateAdd("d", -1, DateAdd("m", DateDiff("m", dpAllYear.Value, dpAllYear.Value) + 1, CDate(12 & "/" & Year(dpAllYear.Value))))

        ' The caption is written again because setting dpFromDate and dpToDate fired their
        ' handlers, which replaced it with a date range.
        txtNo_id.Text = "ປະຈຳປີ " & dpAllYear.Value.Year
    End Sub

    ''' <summary>
    ''' Repeats the OptYear_CheckedChanged calculation whenever the year changes, and writes the
    ''' caption last for the same reason.
    ''' </summary>
    Private Sub dpAllYear_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dpAllYear.ValueChanged
        txtNo_id.Text = "ປະຈຳປີ " & dpAllYear.Value.Year
        dpFromDate.Value = "1/1/" & Format(dpAllYear.Value, "yyyy")
        dpToDate.Value = DateAdd("d", -1, DateAdd("m", DateDiff("m", dpAllYear.Value, dpAllYear.Value) + 1, CDate(12 & "/" & Year(dpAllYear.Value))))
        txtNo_id.Text = "ປະຈຳປີ " & dpAllYear.Value.Year
    End Sub

    ''' <summary>
    ''' The end date is the last day of DTmonth_from's month in dpYear's year: April with 2023 gives
    ''' 30/04/2023.
    ''' </summary>
    Private Sub DTmonth_from_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DTmonth_from.ValueChanged
        dpToDate.Value = DateAdd("d", -1, DateAdd("m", DateDiff("m", DTmonth_from.Value, DTmonth_from.Value) + 1, CDate(Month(DTmonth_from.Value) & "/" & Year(dpYear.Value))))

    End Sub

    Private Sub TextBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.SelectedIndexChanged

    End Sub
End Class
