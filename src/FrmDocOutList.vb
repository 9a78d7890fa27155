Imports ADODB
''' <summary>
''' Form that lists outgoing documents in the FG grid, filtered by date range, section or office,
''' and an optional text search. It also deletes a document after copying it to AP_DocOut_Items,
''' prints a list report or a single-document report, and can reuse the grid for category payment
''' totals.
''' </summary>
Public Class FrmDocOutList
    Dim cn As New Odbc.OdbcConnection
    Dim mSql As String
    ''' <summary>
    ''' WHERE fragment that LdData appends after the section filter. It holds the Bill_dt date range
    ''' and, after Enter in txtNo, a text search as well.
    ''' </summary>
    Dim SQL As String = ""
    ''' <summary>
    ''' ORDER BY clause that LdData appends last. It stays empty until cmbSort selects index 0 or 1,
    ''' so until then rows come back in whatever order the server returns.
    ''' </summary>
    Dim MDORDER As String = ""
    ''' <summary>
    ''' Rebuilds the whole grid from the database each time it is called. The WHERE clause is
    ''' assembled from MD_SEC, SQL and MDC, with MDORDER at the very end. The query text comes only
    ''' from those fields, not from str.
    ''' </summary>
    Private Sub LdData(ByVal str As String)
        MD_SEC = ""
        MD_SECs = ""
        ' MD_SEC is recomputed on every load, so the section filter always reflects the current
        ' MDSE and office_id. MDSE "00" means no section restriction.
        If MDSE = "00" Then
            MD_SEC = " "
            MD_SECs = ""
        Else
            ' The two comparisons against the same value amount to a prefix match. With office_id
            ' "0102", Len is 4, so only rows whose sect_idto begins with "0102" pass.
            MD_SEC = "  and  left(AP_STOUT.sect_idto,'" & Len(office_id) & "')>='" & office_id & "' and  left(AP_STOUT.sect_idto,'" & Len(office_id) & "')<='" & office_id & "'    "
            MD_SECs = "  and  left(AP_STOUT.sect_id,'" & Len(office_id) & "')>='" & office_id & "' and  left(AP_STOUT.sect_id,'" & Len(office_id) & "')<='" & office_id & "'    "
        End If
        Dim MDC As String
        ' Only the Admin permission adds the CHK=0 condition; every other permission leaves MDC
        ' empty and sees rows regardless of CHK.
        If Mpermiss = "Admin" Then
            MDC = " and AP_STOUT.CHK=0 "
        Else
            MDC = ""
        End If
        Dim rd As New Recordset
        Dim mSql As String
        ' MDORDER must stay the final piece because it is an ORDER BY clause. The inner join with
        ' AP_STOUT on Bill_no means a document with several AP_STOUT rows is listed once per row,
        ' and a document with none is not listed.
        mSql = " SELECT  dbo.AP_DocOut.*,ISNULL(dbo.AP_DocOut.Dt_Exp,0) as Dt_Exp, dbo.AP_OffSend_out.OffSend_nm, dbo.AP_Location_out.Location_Nm, dbo.AP_Document.Dcm_Nm  " & _
                   "FROM         dbo.AP_DocOut INNER JOIN " & _
                   " dbo.AP_OffSend_out ON dbo.AP_DocOut.OffSend_ID = dbo.AP_OffSend_out.OffSend_id INNER JOIN  dbo.AP_Location_Out" & _
                   " ON dbo.AP_DocOut.OffReceive_Id = dbo.AP_Location_Out.Location_id INNER JOIN  dbo.AP_Document" & _
                   " ON dbo.AP_DocOut.DocType = dbo.AP_Document.Dcm_Id " & _
                   " INNER JOIN  dbo.AP_STOUT ON dbo.AP_DocOut.Bill_no = dbo.AP_STOUT.Bill_no  where  1=1  " & _
                   " " & MD_SEC & " " & SQL & " " & MDC & " " & MDORDER & " "
        Call LoadSystem.LoadData(mSql, rd)

        ' Rows = 1 leaves only the header row before new rows are appended.
        FG.Rows = 1
        If rd.RecordCount <> 0 Then
            FG.Rows = 1
            FG.Redraw = False
            Do While Not rd.EOF
                ' Column positions must match the headers in FormatString. Column 0 is the record
                ' position used as a row number, column 1 is Bill_no, and column 24 is Bill_Run,
                ' which the selection, delete and print handlers read back.
                FG.AddItem(rd.AbsolutePosition & vbTab & _
                 Trim(rd![Bill_no].Value.ToString) & vbTab & _
                 Format(rd![Bill_dt].Value, "dd/MM/yyyy") & vbTab & _
                  Trim(rd![NumberIN].Value.ToString) & vbTab & _
                 Format(rd![DateS].Value, "dd/MM/yyyy") & vbTab & _
                 Trim(rd![SecType].Value.ToString) & vbTab & _
                 Trim(rd![Urgent].Value.ToString) & vbTab & _
                 Trim(rd![Dt_Exp].Value) & vbTab & _
                 Trim(rd![OffSend_nm].Value.ToString) & vbTab & _
                 Trim(rd![Location_Nm].Value.ToString) & vbTab & _
                 Trim(rd![Dcm_Nm].Value.ToString) & vbTab & _
                 Trim(rd![Description].Value.ToString) & vbTab & _
                 Trim(rd![PSS].Value.ToString) & vbTab & _
                 Trim(rd![Dcm_edit].Value.ToString) & vbTab & _
                 Trim(rd![Document_no].Value.ToString) & vbTab & _
                 Trim(rd![Descript].Value.ToString) & vbTab & _
                 Trim(rd![Comment].Value.ToString) & vbTab & _
                 Trim(rd![Dcml].Value.ToString) & vbTab & _
                 Trim(rd![PersRec].Value.ToString) & vbTab & _
                 Trim(rd![Quant].Value.ToString) & vbTab & _
                 Trim(rd![IDno].Value.ToString) & vbTab & _
                 Trim(rd![Lct_refer].Value.ToString) & vbTab & _
                IIf(rd![ST].Value = 0, "ຍັງບໍ່ແກ້ໄຂ", "ແກ້ໄຂແລ້ວ") & Chr(9) & _
                Trim(rd![lst_usr].Value.ToString) & Chr(9) & _
                Trim(rd![Bill_Run].Value.ToString))
                rd.MoveNext()
            Loop
        Else
            ' With no records the grid keeps one blank data row under the header instead of
            ' showing only the header.
            FG.Rows = 2
        End If
        FG.Redraw = True
    End Sub
    Private Sub CndClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CndClose.Click
        Me.Close()
    End Sub
    Private Sub FrmDocOutList_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        FG.Width = Me.Width - 50
    End Sub
    Private Sub FG_DblClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles FG.DblClick
        If EDT = 1 Then
            bttEdit_Click(sender, e)
        Else
            MsgBox("ທ່ານບໍ່ສາມາດແກ້ໄຂລາຍການໄດ້")
        End If
    End Sub
    Private Sub FG_MouseUpEvent(ByVal sender As Object, ByVal e As AxVSFlex8U._IVSFlexGridEvents_MouseUpEvent) Handles FG.MouseUpEvent
        ' Stores the clicked row's Bill_Run in the shared SaleID, which Button1_Click requires
        ' before printing a single document.
        SaleID = FG.get_TextMatrix(FG.Row, 24)
    End Sub
    Private Sub FG_SelChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles FG.SelChange
        Dim mm As String
        Dim rsd As New Recordset
        ' Looks up the section that sent the selected bill to section SecNmsKK, considering only
        ' rows with CHK=0. Single quotes in Bill_Run are doubled before being embedded.
        mm = "SELECT     dbo.AP_section.se_nm, dbo.AP_section.Se_id " & _
           "FROM         dbo.AP_STOUT INNER JOIN  dbo.AP_section ON dbo.AP_STOUT.sect_id = dbo.AP_section.Se_id " & _
           "Where AP_STOUT.Bill_Run='" & Replace(FG.get_TextMatrix(FG.Row, 24), "'", "''") & "' and AP_STOUT.sect_idto='" & SecNmsKK & "' and AP_STOUT.CHK=0 "
        Call LoadSystem.LoadData(mm, rsd)
        If rsd.RecordCount <> 0 Then
            ' Only the first matching row's section name is shown.
            Label1.Text = " ໂອນຈາກພະແນກ:" & " " & rsd![se_nm].Value

        Else
            Label1.Text = ""
        End If
    End Sub
    Private Sub bttEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        ' EditActive is set before Show, so it is already True when frmDoc_Out opens in edit mode.
        ' btnAdd_Click sets it to False for a new entry.
        EditActive = True
        frmDoc_Out.MdiParent = APMAIN
        frmDoc_Out.Show()
        frmDoc_Out.Focus()
    End Sub
  
    Private Sub cmbSort_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSort.SelectedIndexChanged
        ' Indexes other than 0 and 1 leave MDORDER as it was; the grid is reloaded in every case.
        If cmbSort.SelectedIndex = 0 Then
            MDORDER = " Order by Bill_No ASC "
        ElseIf cmbSort.SelectedIndex = 1 Then
            MDORDER = " Order by Bill_Dt ASC "
        Else
        End If
        sa()
    End Sub
    Private Sub cmdDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        ' A document whose AP_DocOut row has Transfer='1' cannot be deleted; RSC is checked right
        ' after this query.
        Call LoadSystem.LoadData("SELECT * FROM AP_DocOut WHERE Bill_no=N'" & Replace(FG.get_TextMatrix(FG.Row, 24), "'", "''") & "'  and Transfer='1' ", RSC)
        If RSC.RecordCount <> 0 Then
            MsgBox("ທ່ານ ບໍ່ສາມາດລຶບໄດ້ ເພາະມີການໂອນໄປພະແນກອື່ນແລ້ວ", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim Rpn As Integer
        ' The confirmation names the Bill_no in column 1, while the deletes below key on the
        ' Bill_Run in column 24.
        Rpn = MessageBox.Show("ທ່ານຕ້ອງການລຶບລາຍການ" & " " & FG.get_TextMatrix(FG.Row, 1) & " " & "ນີ້ບໍ່?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If Rpn = Windows.Forms.DialogResult.Yes Then
            ' SaveItems must run before the deletes because it copies the row by selecting from
            ' AP_DocOut. After the AP_DocOut delete there would be nothing left to copy.
            Call SaveItems()
            CNN.Execute("DELETE FROM AP_DocOut WHERE Bill_Run='" & Replace(FG.get_TextMatrix(FG.Row, 24), "'", "''") & "' ")
            CNN.Execute("DELETE FROM AP_STOUT WHERE Bill_no='" & Replace(FG.get_TextMatrix(FG.Row, 24), "'", "''") & "' ")
            ' The grid is reloaded so the deleted row disappears; the filter and order in SQL and
            ' MDORDER are kept.
            LdData("")
        End If
    End Sub
    ''' <summary>
    ''' Copies the selected AP_DocOut row, matched by the Bill_Run in column 24, into
    ''' AP_DocOut_Items column for column, then removes the matching AP_STOUT rows by Bill_Run.
    ''' </summary>
    Private Sub SaveItems()
        CNN.Execute("INSERT INTO AP_DocOut_Items(Bill_no,Bill_Run,Refer, Doc_h, Sfc, Set_S, Protect,Sh,dt_m, DateFrom, DateTo, Bill_Dt, NumberIN, Origenail, DateS, Dt_Exp, SecType, Urgent, OffSend_ID, OffReceive_Id, DocType, Description, PSS, Document_no, Descript, Comment,  Quant, IDno, Lct_refer, Dcm_edit, Dcml, PersRec, Remark,ST, Get_date, lst_usr, pc_nm) SELECT Bill_no,Bill_Run,Refer, Doc_h, Sfc, Set_S, Protect,Sh,dt_m, DateFrom, DateTo, Bill_Dt, NumberIN, Origenail, DateS, Dt_Exp, SecType, Urgent, OffSend_ID, OffReceive_Id, DocType, Description, PSS, Document_no, Descript, Comment,  Quant, IDno, Lct_refer, Dcm_edit, Dcml, PersRec, Remark,ST, Get_date, lst_usr, pc_nm from AP_DocOut WHERE Bill_Run='" & Replace(FG.get_TextMatrix(FG.Row, 24), "'", "''") & "'")
        CNN.Execute("DELETE FROM AP_STOUT WHERE Bill_Run='" & Replace(FG.get_TextMatrix(FG.Row, 24), "'", "''") & "' ")
    End Sub
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Call Office()
        MD_SEC = ""
        MD_SECs = ""
        If MDSE = "00" Then
            MD_SEC = " "
            MD_SECs = ""
        Else
            ' Same prefix-match technique as in LdData, but applied to AP_Docout.office_id. It is
            ' used only by this report query.
            MD_SEC = "  and  left(AP_Docout.office_id,'" & Len(office_id) & "')>='" & office_id & "' and  left(AP_Docout.office_id,'" & Len(office_id) & "')<='" & office_id & "'    "
        End If
        Dim rd As New Recordset
        Dim crpt As New CrystalReport_Ducoment_Out_List
        Dim frm As New FrmPreview
        Dim txt As CrystalDecisions.CrystalReports.Engine.TextObject
        txt = crpt.ReportDefinition.ReportObjects("Text22")
        txt.Text = DTFrom.Text
        txt = crpt.ReportDefinition.ReportObjects("Text24")
        txt.Text = DTTo.Text


        Dim mSql As String
        ' The CROSS JOIN with AP_Office, narrowed to off_id = office_id, attaches the office name,
        ' phone, fax and email to every document row. The dates use MM/dd/yyyy inside the SQL
        ' string.
        mSql = " SELECT   dbo.AP_Docout.*, dbo.AP_OffSend_out.OffSend_nm, dbo.AP_Location_out.Location_Nm, dbo.AP_Document.Dcm_Nm  " & _
                   ", dbo.AP_Office.off_id, dbo.AP_Office.off_nm, dbo.AP_Office.off_StrtL, dbo.AP_Office.off_NoL, dbo.AP_Office.off_VillageL, dbo.AP_Office.Off_DistL, " & _
                   " dbo.AP_Office.Off_ProvL, dbo.AP_Office.Tel, dbo.AP_Office.Fax ,AP_Office.Email  " & _
                   "FROM         dbo.AP_Docout INNER JOIN " & _
                   " dbo.AP_OffSend_out ON dbo.AP_Docout.OffSend_ID = dbo.AP_OffSend_out.OffSend_id INNER JOIN  dbo.AP_Location_out" & _
                   " ON dbo.AP_Docout.OffReceive_Id = dbo.AP_Location_out.Location_id INNER JOIN  dbo.AP_Document" & _
                   " ON dbo.AP_Docout.DocType = dbo.AP_Document.Dcm_Id CROSS JOIN  dbo.AP_Office WHERE 1=1 " & _
                   MD_SEC & " AND dbo.AP_DocOut.Bill_dt between '" & Format(DTFrom.Value, "MM/dd/yyyy") & "' AND '" & Format(DTTo.Value, "MM/dd/yyyy") & "' " & _
                   " and  AP_Office.off_id=N'" & office_id & "'   Order by AP_Docout.Bill_no"
        Call LoadSystem.LoadData(mSql, rd)
        ' Office details are taken from the first row only. When the range has no documents,
        ' Sub_office and the related shared variables keep whatever values they held before.
        If Not rd.EOF Then
            Sub_office = rd![off_nm].Value.ToString
            Sub_office_Tel = rd![Tel].Value.ToString
            Sub_office_Fax = rd![Fax].Value.ToString
            Sub_office_Email = rd![Email].Value.ToString
        End If

        crpt.SetDataSource(rd)

        Dim txt1 As CrystalDecisions.CrystalReports.Engine.TextObject
        txt1 = crpt.ReportDefinition.ReportObjects("TextHead")
        txt1.Text = OffName
        txt1 = crpt.ReportDefinition.ReportObjects("Nm")
        txt1.Text = Sub_office
        txt1 = crpt.ReportDefinition.ReportObjects("Tel")
        txt1.Text = Sub_office_Tel & " , " & Sub_office_Fax

        txt1 = crpt.ReportDefinition.ReportObjects("Email")
        txt1.Text = Sub_office_Email

        txt1 = crpt.ReportDefinition.ReportObjects("SG1")
        txt1.Text = SG1
        txt1 = crpt.ReportDefinition.ReportObjects("SG2")
        txt1.Text = SG2
        txt1 = crpt.ReportDefinition.ReportObjects("SG3")
        txt1.Text = SG3

        frm.CryViewer1.ReportSource = crpt
        frm.CryViewer1.DisplayGroupTree = False
        frm.MdiParent = APMAIN
        frm.WindowState = FormWindowState.Maximized
        frm.Show()
        frm.Focus()
        ' The local reference is released, while the viewer keeps the report through ReportSource.
        crpt = Nothing
    End Sub
    Private Sub txtNo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNo.KeyPress
        ' Chr(13) is Enter. The search is applied only then, not on every keystroke.
        If e.KeyChar = Chr(13) Then
            SQL = ""
            SQL = " AND dbo.AP_DocOut.Bill_dt between '" & Format(DTFrom.Value, "MM/dd/yyyy") & "'" & "AND '" & Format(DTTo.Value, "MM/dd/yyyy") & "'" & "   "
            ' Matches the typed text anywhere inside Bill_no, NumberIN or OffSend_nm, with single
            ' quotes doubled. The search stays active until a date change or Button2 rebuilds SQL
            ' with the date range only.
            SQL = SQL & "AND (AP_DocOut.Bill_no LIKE N'%" & Replace(txtNo.Text, "'", "''") & "%' Or AP_DocOut.NumberIN LIKE N'%" & Replace(txtNo.Text, "'", "''") & "%'  Or OffSend_nm LIKE N'%" & Replace(txtNo.Text, "'", "''") & "%')  "
            Call sa()
        End If
    End Sub
    Private Sub btnSUM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSUM.Click
        Dim rsCat As New Recordset
        Dim i As Integer
        Dim settotal As Double = 0
        ' The order matters. Amounts are zeroed first, so categories without payments show 0.
        ' Cat_Rpt is then refilled with per-Ac_Code sums over Pay_Date in the range, and finally
        ' copied into AP_Category by matching Cat_ID.
        CNN.Execute("Update AP_Category Set amt=0")
        CNN.Execute("Delete From Cat_Rpt")
        CNN.Execute("INSERT INTO Cat_Rpt(Cat_ID,Amt) select Ac_Code, SUM(KIP_Amt) as amt from AP_PayItem WHERE Pay_Date Between '" & Format(DTFrom.Value, "yyyy-MM-dd") & "' AND '" & Format(DTTo.Value, "yyyy-MM-dd") & "' group by Ac_Code order by Ac_Code")
        CNN.Execute("Update AP_Category Set AP_Category.amt=Cat_Rpt.Amt From AP_Category, Cat_Rpt Where AP_Category.Cat_ID=Cat_Rpt.Cat_ID")
        Call LoadSystem.LoadData("SELECT * FROM AP_Category Order by Cat_ID", rsCat)
        If rsCat.RecordCount <> 0 Then
            FG.Rows = 1
            FG.Redraw = False
            Do While Not rsCat.EOF
                ' The document grid is reused with three columns: Cat_ID, Cat_NmL and Amt
                ' formatted with thousands separators. For example, 1500000 becomes "1,500,000".
                FG.AddItem(Trim(rsCat![Cat_ID].Value.ToString) & vbTab & _
                           Trim(rsCat![Cat_NmL].Value.ToString) & vbTab & _
                           Format(rsCat![Amt].Value, "#,##0"))

                rsCat.MoveNext()
            Loop
        Else
            FG.Rows = 2
        End If
        ' Adds up column 2 of each row below the header into settotal.
        For i = 1 To FG.Rows - 1
            settotal += FG.get_TextMatrix(i, 2)
        Next i
        FG.Redraw = True
    End Sub
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        EditActive = False
        frmDoc_Out.MdiParent = APMAIN
        frmDoc_Out.Show()
        frmDoc_Out.Focus()
    End Sub

    Private Sub FrmDocOutList_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        
        ' Header text and alignment for the 25 columns filled by LdData; the last column holds
        ' Bill_Run.
        FG.FormatString = "<ລ/ດ |<ເລກທີອອກ       |^ວັນທີອອກ      |<ເລກທີແລະຕົວອັກສອນຫຍໍ້ |^ວັນເດືອນປີເອກະສານ |<ລະດັບລັບ |<ລະດັບດ່ວນ |^ກຳນົດເວລາແກ້ໄຂ|<ອົງການຜູ່ແຕ່ງ          |<ບ່ອນນຳສົ່ງ                 |<ຊື່ເອກະສານ         |<ເລື່ອງ                |<ສະເໜີການນຳ     |<ຂັ້ນຕອນການແກ້ໄຂ      |<ຕອບເອກະສານເລກທີ |<ເນື້ອໃນຄຳຕອບ          |<ຄຳເຫັນຂອງການແກ້ໄຂ       |<ສັງລວມເນື້ອໃນຫຍໍ້          |<ຜູ່ເຊັນເອກະສານ     |^ເອກະສານເຂົ້າທັງໝົດ  |^ຢູ່ເອກະສານສະບັບທີ |^ເກັບມ້ຽນສຳນວນເລກທີ |^ສະຖານະ    |<ຜູ່ບັນທຶກ     |<ເລກບິນ      "
        ' Column 9 holds Location_Nm and is hidden, although it is still filled.
        FG.set_ColHidden(9, True)

        MD_SEC = ""
        MD_SECs = ""
        ' The initial filter is the date range from the pickers' starting values.
        SQL = " AND dbo.AP_DocOut.Bill_dt between '" & Format(DTFrom.Value, "MM/dd/yyyy") & "'" & "AND '" & Format(DTTo.Value, "MM/dd/yyyy") & "'" & "   "
        If MDSE = "00" Then
            MD_SEC = " "
            MD_SECs = ""
        Else
            MD_SEC = " AND AP_STOUT.sect_idto='" & MDSE & "' "
            MD_SECs = " AND AP_STOUT.sect_id ='" & MDSE & "' "
        End If
        ' This first load runs with MDORDER still empty. Setting cmbSort.SelectedIndex afterwards
        ' raises SelectedIndexChanged if the index actually changes, which reloads the grid sorted
        ' by Bill_No.
        Call sa()

        cmbSort.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Every reload goes through here, so the grid reflects whatever SQL and MDORDER hold at the
    ''' moment of the call.
    ''' </summary>
    Private Sub sa()
        Call LdData(mSql)
    End Sub

    Private Sub DTFrom_ValueChanged(sender As System.Object, e As System.EventArgs) Handles DTFrom.ValueChanged
        ' Replaces SQL with the date range only, so any text search from txtNo is dropped when a
        ' date changes.
        SQL = " AND dbo.AP_DocOut.Bill_dt between '" & Format(DTFrom.Value, "MM/dd/yyyy") & "'" & "AND '" & Format(DTTo.Value, "MM/dd/yyyy") & "'" & "   "
        Call sa()
    End Sub

    Private Sub DTTo_ValueChanged(sender As System.Object, e As System.EventArgs) Handles DTTo.ValueChanged
        SQL = " AND dbo.AP_DocOut.Bill_dt between '" & Format(DTFrom.Value, "MM/dd/yyyy") & "'" & "AND '" & Format(DTTo.Value, "MM/dd/yyyy") & "'" & "   "
        Call sa()
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ' SaleID is filled by FG_MouseUpEvent. Printing is refused while it is still empty.
        If SaleID = "" Then
            MsgBox("ກະລຸນາເລືອກລາຍການທີ່ທ່ານຕ້ອງການພີມກ່ອນ")
            Exit Sub
        End If
        Dim rs As New Recordset
        Dim crpt As New CrystalReport_Ducoment_Out
        Dim frm As New FrmPreview
        ' Loads only the document whose Bill_run equals SaleID, joined with its sender,
        ' destination and document-type names, as the data source for the single-document report.
        Call LoadSystem.LoadData("SELECT   dbo.AP_DocOut.*, dbo.AP_OffSend_out.OffSend_nm, dbo.AP_Location_out.Location_Nm, dbo.AP_Document.Dcm_Nm  " & _
        "FROM         dbo.AP_DocOut INNER JOIN " & _
        " dbo.AP_OffSend_out ON dbo.AP_DocOut.OffSend_ID = dbo.AP_OffSend_out.OffSend_id INNER JOIN  dbo.AP_Location_out" & _
        " ON dbo.AP_DocOut.OffReceive_Id = dbo.AP_Location_out.Location_id INNER JOIN  dbo.AP_Document" & _
        " ON dbo.AP_DocOut.DocType = dbo.AP_Document.Dcm_Id WHERE 1=1 AND  AP_DocOut.Bill_run='" & Replace(SaleID, "'", "''") & "'", rs)
        crpt.SetDataSource(rs)
        frm.CryViewer1.ReportSource = crpt
        frm.CryViewer1.DisplayGroupTree = False
        frm.MdiParent = APMAIN
        frm.WindowState = FormWindowState.Maximized
        frm.Show()
        frm.Focus()
        crpt = Nothing
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        ' Resets the filter to the current date range, clearing any text search, and reloads the
        ' grid.
        SQL = " AND dbo.AP_DocOut.Bill_dt between '" & Format(DTFrom.Value, "MM/dd/yyyy") & "'" & "AND '" & Format(DTTo.Value, "MM/dd/yyyy") & "'" & "   "
        Call sa()
    End Sub
End Class
