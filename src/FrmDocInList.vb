' Lists incoming documents for a date range in FG, with office, permission, search and sort
' filters, and offers add, edit, delete, a single-document print, a list report and a category
' total. The form-level clause sql and the ordering MDODER are set by the load, date-picker,
' search and sort handlers, which then call sk; sk runs LdData, which composes them into one query
' and refills FG. A mouse release stores the row's Bill_no and Bill_Run in SaleID and SaleID2, and
' the delete and print handlers read these or the current row's cells. Deleting copies the
' document into AP_DocIn_Items before removing it from AP_DocIn and AP_ST.
Imports System.Data.Odbc
Imports VB = Microsoft.VisualBasic
Public Class FrmDocInList
    Dim cn As New OdbcConnection
    Dim mSql As String
    ''' <summary>
    ''' Date-range clause, optionally followed by the search clause from txtNo. It is spliced into
    ''' LdData's WHERE, so it must begin with AND.
    ''' </summary>
    Dim sql As String = ""
    ''' <summary>
    ''' ORDER BY clause appended last in LdData's query. It stays empty until cmbSort picks an
    ''' index.
    ''' </summary>
    Dim MDODER As String = ""

    ''' <summary>
    ''' Builds the list query from MD_SEC, sql, str_SER and MDODER, runs it through LoadData, and
    ''' writes one tab-separated row per record into FG. The column order set here is the one that
    ''' the cells read by index elsewhere depend on: 2 is Bill_no, 27 is Bill_Run and 28 is sect_id.
    ''' </summary>
    Private Sub LdData(ByVal str As String)
        MD_SEC = ""
        MD_SECs = ""
        Dim strSql As String
        ' MDSE "00" leaves MD_SEC blank so no office filter is applied. Otherwise each section
        ' id's leading Len(office_id) characters must equal office_id. For example, office_id
        ' "0102" gives left(sect_idto,'4') between '0102' and '0102'.
        If MDSE = "00" Then
            MD_SEC = " "
            MD_SECs = ""
        Else
            MD_SEC = "  and  left(AP_ST.sect_idto,'" & Len(office_id) & "')>='" & office_id & "' and  left(AP_ST.sect_idto,'" & Len(office_id) & "')<='" & office_id & "'    "
            MD_SECs = "  and  left(AP_ST.sect_id,'" & Len(office_id) & "')>='" & office_id & "' and  left(AP_ST.sect_id,'" & Len(office_id) & "')<='" & office_id & "'    "
        End If

        Dim strparm As String = ""
        Dim str_SER As String = ""
        ' Admin users see only AP_ST rows with CHK=0. Other users get no CHK filter.
        If Mpermiss = "Admin" Then
            str_SER = " and AP_ST.CHK=0 "
        Else
            str_SER = ""
        End If

        Dim RSC As New ADODB.Recordset
        ' The clauses are appended after WHERE 1=1 so that each one can start with AND. MDODER
        ' comes last so the ORDER BY follows every condition. Rows without a matching AP_OffSend,
        ' AP_Location, AP_Document or AP_ST row are dropped by the inner joins.
        strSql = " SELECT     dbo.AP_DocIn.EnterBy,dbo.AP_DocIn.EnterDate,dbo.AP_DocIn.Bill_no,dbo.AP_DocIn.Bill_Run, dbo.AP_DocIn.Bill_Dt, dbo.AP_DocIn.NumberIN, dbo.AP_DocIn.Origenail, dbo.AP_DocIn.DateS, ISNULL(dbo.AP_DocIn.Dt_Exp,0) as Dt_Exp, dbo.AP_DocIn.SecType,  dbo.AP_DocIn.Urgent, dbo.AP_DocIn.OffSend_ID, dbo.AP_DocIn.OffReceive_Id, dbo.AP_DocIn.DocType, dbo.AP_DocIn.Description, dbo.AP_DocIn.PSS,  dbo.AP_DocIn.Document_no, dbo.AP_DocIn.Descript, dbo.AP_DocIn.Comment, dbo.AP_DocIn.Quant, dbo.AP_DocIn.IDno, dbo.AP_DocIn.Lct_refer,  dbo.AP_DocIn.Dcm_edit, dbo.AP_DocIn.Dcml, dbo.AP_DocIn.PersRec, dbo.AP_DocIn.Remark, dbo.AP_DocIn.ST, dbo.AP_DocIn.Get_date, dbo.AP_DocIn.lst_usr,  dbo.AP_DocIn.pc_nm, dbo.AP_DocIn.Folder_No, dbo.AP_DocIn.Topic, dbo.AP_DocIn.From_Date, dbo.AP_DocIn.To_Date, dbo.AP_DocIn.Archive_Date,  dbo.AP_DocIn.Create_By, dbo.AP_DocIn.Protect_Period, dbo.AP_DocIn.Archived, dbo.AP_DocIn.Doc_h, dbo.AP_DocIn.Sfc, dbo.AP_DocIn.Set_S, dbo.AP_DocIn.Protect,  dbo.AP_DocIn.Dt_m, dbo.AP_DocIn.Sh, dbo.AP_DocIn.DateFrom, dbo.AP_DocIn.DateTo, dbo.AP_DocIn.DeprtID, dbo.AP_OffSend.OffSend_nm,  dbo.AP_Location.Location_Nm, dbo.AP_Document.Dcm_Nm, dbo.AP_ST.sect_id, dbo.AP_ST.sect_idto  FROM         dbo.AP_DocIn INNER JOIN  dbo.AP_OffSend ON dbo.AP_DocIn.OffSend_ID = dbo.AP_OffSend.OffSend_id INNER JOIN  dbo.AP_Location ON dbo.AP_DocIn.OffReceive_Id = dbo.AP_Location.Location_id INNER JOIN  dbo.AP_Document ON dbo.AP_DocIn.DocType = dbo.AP_Document.Dcm_Id INNER JOIN  dbo.AP_ST ON dbo.AP_DocIn.Bill_no = dbo.AP_ST.Bill_no  WHERE 1=1   " & MD_SEC & " " & sql & " " & str_SER & "   " & strparm & " " & MDODER & " "


        LoadData(strSql, RSC)

        ' Keeps only the fixed header row before refilling FG.
        FG.Rows = 1
        If RSC.RecordCount <> 0 Then
            Do While Not RSC.EOF

                ' Column 0 is the recordset's 1-based position and column 1 is a status text
                ' chosen by whether ST is 0. Dates are shown as dd/MM/yyyy. Dt_Exp is 0 when null
                ' because of ISNULL in the query.
                FG.AddItem(RSC.AbsolutePosition & vbTab & IIf(RSC.Fields("ST").Value = 0, "ຍັງບໍ່ແກ້ໄຂ", "ແກ້ໄຂແລ້ວ") & vbTab & Trim(RSC.Fields("Bill_no").Value.ToString) & vbTab & Format(RSC.Fields("Bill_dt").Value, "dd/MM/yyyy") & vbTab & Trim(RSC.Fields("NumberIN").Value.ToString) & vbTab & Format(RSC.Fields("DateS").Value, "dd/MM/yyyy") & vbTab & Trim(RSC.Fields("SecType").Value.ToString) & vbTab & Trim(RSC.Fields("Urgent").Value.ToString) & vbTab & Trim(RSC.Fields("Dt_Exp").Value) & vbTab & Trim(RSC.Fields("OffSend_nm").Value.ToString) & vbTab & Trim(RSC.Fields("Origenail").Value.ToString) & vbTab & Trim(RSC.Fields("Location_Nm").Value.ToString) & vbTab & Trim(RSC.Fields("Dcm_Nm").Value.ToString) & vbTab & Trim(RSC.Fields("Description").Value.ToString) & vbTab & Trim(RSC.Fields("PSS").Value.ToString) & vbTab & Trim(RSC.Fields("Dcm_edit").Value.ToString) & vbTab & Trim(RSC.Fields("Document_no").Value.ToString) & vbTab & Trim(RSC.Fields("Descript").Value.ToString) & vbTab & Trim(RSC.Fields("Comment").Value.ToString) & vbTab & Trim(RSC.Fields("Dcml").Value.ToString) & vbTab & Trim(RSC.Fields("PersRec").Value.ToString) & vbTab & Trim(RSC.Fields("Quant").Value.ToString) & vbTab & Trim(RSC.Fields("IDno").Value.ToString) & vbTab & Trim(RSC.Fields("Lct_refer").Value.ToString) & vbTab & Trim(RSC.Fields("lst_usr").Value.ToString) & vbTab & Trim(RSC.Fields("EnterBy").Value.ToString) & vbTab & RSC.Fields("EnterDate").Value & vbTab & RSC.Fields("Bill_Run").Value & vbTab & RSC.Fields("sect_id").Value & vbTab & Trim(RSC.Fields("sect_idto").Value.ToString))
                RSC.MoveNext()
            Loop
        Else
            ' With no records, FG keeps one empty row below the header.
            FG.Rows = 2
        End If

        FG.Redraw = True

    End Sub


    Private Sub CndClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CndClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Keeps FG 50 units narrower than the form whenever the form is resized.
    ''' </summary>
    Private Sub FrmDocInList_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        FG.Width = Width - 50
    End Sub

    ''' <summary>
    ''' Double-clicking opens the editor only when EDT is 1. Any other value shows a message
    ''' instead.
    ''' </summary>
    Private Sub FG_DblClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles FG.DblClick
        If EDT = 1 Then
            bttEdit_Click(sender, e)
        Else
            MsgBox("ທ່ານບໍ່ສາມາດແກ້ໄຂລາຍການໄດ້")
        End If
    End Sub

    Private Sub FG_MouseUpEvent(ByVal sender As Object, ByVal e As AxVSFlex8U._IVSFlexGridEvents_MouseUpEvent) Handles FG.MouseUpEvent
        ' The selection keys are taken only on mouse release. The detail-print handler reads
        ' SaleID and SaleID2 from here.
        SaleID = FG.TextMatrix(FG.Row, 2)
        ' Column 27 holds Bill_Run in the row layout that LdData builds.
        SaleID2 = FG.TextMatrix(FG.Row, 27)
    End Sub

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a quoted SQL literal. For example, a'b
    ''' becomes a''b.
    ''' </summary>
    Private Function SqlLiteral(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    ''' <summary>
    ''' Looks up the section name from AP_ST rows with CHK=1 that match the current row's Bill_Run
    ''' (column 27) and sect_id (column 28). Label1 shows the first match with a prefix, or is
    ''' cleared when there is none.
    ''' </summary>
    Private Sub FG_SelChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles FG.SelChange
        Dim RSC As New ADODB.Recordset
        Dim strsql As String
        strsql = "SELECT     dbo.AP_section.se_nm, dbo.AP_section.Se_id FROM dbo.AP_ST INNER JOIN  dbo.AP_section ON dbo.AP_ST.sect_id = dbo.AP_section.Se_id Where AP_ST.Bill_Run='" & SqlLiteral(FG.TextMatrix(FG.Row, 27)) & "' and AP_ST.sect_id='" & SqlLiteral(FG.TextMatrix(FG.Row, 28)) & "' and AP_ST.CHK=1 "

        LoadData(strsql, RSC)
        If RSC.RecordCount <> 0 Then
            Label1.Text = " ໂອນຈາກພາກສ່ວນກ່ຽວຂ້ອງ: " & RSC.Fields("se_nm").Value
        Else
            Label1.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Sets EditActive to True before showing frmDocIn as a child of APMAIN. btnAdd_Click does the
    ''' same with EditActive set to False.
    ''' </summary>
    Private Sub bttEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        EditActive = True
        frmDocIn.MdiParent = APMAIN
        frmDocIn.Show()
        frmDocIn.Focus()
    End Sub

    Private Sub cmbSort_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSort.SelectedIndexChanged
        ' Index 0 sorts by Bill_no and index 1 by Bill_Dt. Any other index keeps the previous
        ' MDODER, and sk reloads the list in every case.
        If cmbSort.SelectedIndex = 0 Then
            MDODER = " Order by Bill_no ASC "
        ElseIf cmbSort.SelectedIndex = 1 Then
            MDODER = " Order by Bill_Dt ASC "
        Else

        End If

        Call sk()

    End Sub

    ''' <summary>
    ''' Works on FG's current row: Bill_no comes from column 2 and Bill_Run from column 27.
    ''' </summary>
    Private Sub cmdDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click

        Dim strsql3 As String
        ' SaleID2 is refreshed here because SaveItems builds its queries from it.
        SaleID2 = FG.TextMatrix(FG.Row, 27)
        strsql3 = "SELECT * FROM AP_DocIn WHERE Bill_no=N'" & SqlLiteral(FG.TextMatrix(FG.Row, 2)) & "' AND Bill_Run='" & SqlLiteral(SaleID2) & "' and Transfer='1' "
        ' A matching AP_DocIn row with Transfer='1' blocks the delete and shows a warning.
        LoadData(strsql3, RSC)

        If RSC.RecordCount <> 0 Then
            MsgBox("ທ່ານ ບໍ່ສາມາດລຶບໄດ້ ເພາະມີການໂອນໄປພະແນກອື່ນແລ້ວ", MsgBoxStyle.Exclamation)
        Else
            If MessageBox.Show("ທ່ານຕ້ອງການລຶບລາຍການ " & FG.TextMatrix(FG.Row, 2) & " ບໍ່?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                Dim strsql2 As String
                ' SaveItems must run before the DELETE because its INSERT ... SELECT reads the
                ' document from AP_DocIn.
                Call SaveItems()
                strsql2 = " DELETE FROM AP_DocIn WHERE Bill_no=N'" & SqlLiteral(FG.TextMatrix(FG.Row, 2)) & "' AND Bill_Run='" & SqlLiteral(SaleID2) & "' "
                CNN.Execute(strsql2)

                CNN.Execute("DELETE FROM AP_ST WHERE Bill_no=N'" & SqlLiteral(FG.TextMatrix(FG.Row, 2)) & "' AND Bill_Run='" & SqlLiteral(SaleID2) & "'   ")
                ' Refills FG after the delete, using the current sql and MDODER.
                Call LdData("")
            End If
        End If

    End Sub

    ''' <summary>
    ''' Archives the selected document by copying its AP_DocIn columns into AP_DocIn_Items, keyed by
    ''' Bill_no from column 2 and Bill_Run from SaleID2, and then removes its AP_ST rows.
    ''' </summary>
    Private Sub SaveItems()

        CNN.Execute("INSERT INTO AP_DocIn_Items(Bill_no,Bill_Run,Refer, Bill_Dt, Doc_h, Sfc, Set_S, Protect,Sh,dt_m, DateFrom, DateTo , NumberIN, Origenail, DateS, Dt_Exp, SecType, Urgent, OffSend_ID, OffReceive_Id, DocType, Description, PSS, Document_no, Descript, Comment,  Quant, IDno, Lct_refer, Dcm_edit, Dcml, PersRec, Remark,ST, Get_date, lst_usr, pc_nm) SELECT Bill_no,Bill_Run,Refer, Bill_Dt, Doc_h, Sfc, Set_S, Protect,Sh,dt_m, DateFrom, DateTo , NumberIN, Origenail, DateS, Dt_Exp, SecType, Urgent, OffSend_ID, OffReceive_Id, DocType, Description, PSS, Document_no, Descript, Comment,  Quant, IDno, Lct_refer, Dcm_edit, Dcml, PersRec, Remark,ST, Get_date, lst_usr, pc_nm from AP_DocIn WHERE Bill_no=N'" & SqlLiteral(FG.TextMatrix(FG.Row, 2)) & "' AND Bill_Run='" & SqlLiteral(SaleID2) & "' ")
        CNN.Execute("DELETE FROM AP_ST WHERE Bill_no=N'" & SqlLiteral(FG.TextMatrix(FG.Row, 2)) & "' AND Bill_Run='" & SqlLiteral(SaleID2) & "' ")



    End Sub

    ''' <summary>
    ''' Prints all documents whose Bill_dt falls within the picker range, with the office header, in
    ''' a Crystal report shown in FrmPreview. Text22 and Text24 show the pickers' text.
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        Call Office()
        MD_SEC = ""
        MD_SECs = ""
        ' Unlike LdData, this filter uses the office_id prefix of AP_DocIn itself, not of the
        ' AP_ST section ids.
        If MDSE = "00" Then
            MD_SEC = " "
            MD_SECs = ""
        Else
            MD_SEC = "  and  left(AP_DocIn.office_id,'" & Len(office_id) & "')>='" & office_id & "' and  left(AP_DocIn.office_id,'" & Len(office_id) & "')<='" & office_id & "'    "
        End If
        Dim RSC As New ADODB.Recordset

        Dim CrReport As New CrystalReport_Ducoment_In_ListNew
        Dim FrmPrev As New FrmPreview
        Dim crText As CrystalDecisions.CrystalReports.Engine.TextObject
        crText = CrReport.ReportDefinition.ReportObjects("Text22")
        crText.Text = DTFrom.Text
        crText = CrReport.ReportDefinition.ReportObjects("Text24")
        crText.Text = DTTo.Text


        Dim strsql As String
        ' CROSS JOIN with a single off_id attaches that office's header columns to every document
        ' row. The date pickers label the header and limit the documents by Bill_dt.
        strsql = " SELECT   dbo.AP_DocIn.*, dbo.AP_OffSend.OffSend_nm, dbo.AP_Location.Location_Nm, dbo.AP_Document.Dcm_Nm  " & _
                 ", dbo.AP_Office.off_id, dbo.AP_Office.off_nm, dbo.AP_Office.off_StrtL, dbo.AP_Office.off_NoL, " & _
                 "dbo.AP_Office.off_VillageL, dbo.AP_Office.Off_DistL, " & _
                 " dbo.AP_Office.Off_ProvL, dbo.AP_Office.Tel, dbo.AP_Office.Fax ,AP_Office.Email " & _
                 "FROM         dbo.AP_DocIn INNER JOIN " & _
                 " dbo.AP_OffSend ON dbo.AP_DocIn.OffSend_ID = dbo.AP_OffSend.OffSend_id INNER JOIN " & _
                 " dbo.AP_Location ON dbo.AP_DocIn.OffReceive_Id = dbo.AP_Location.Location_id INNER JOIN " & _
                 " dbo.AP_Document ON dbo.AP_DocIn.DocType = dbo.AP_Document.Dcm_Id " & _
                 " CROSS JOIN  dbo.AP_Office" & _
                 " WHERE 1=1 " & MD_SEC & _
                 " AND dbo.AP_DocIn.Bill_dt between '" & Format(DTFrom.Value, "MM/dd/yyyy") & "' AND '" & Format(DTTo.Value, "MM/dd/yyyy") & "' " & _
                 " and " & _
                 " AP_Office.off_id=N'" & office_id & "'  " & _
                 "Order by AP_DocIn.Bill_no"
        ' The dates are sent as MM/dd/yyyy strings inside BETWEEN, so both end dates are included.
        LoadData(strsql, RSC)
        ' The office fields are read from the first row when the query returns at least one
        ' document.
        If Not RSC.EOF Then
            ' If the query returns no rows, the Sub_office values keep whatever they held before.
            Sub_office = RSC.Fields("off_nm").Value.ToString
            Sub_office_Tel = RSC.Fields("Tel").Value.ToString
            Sub_office_Fax = RSC.Fields("Fax").Value.ToString
            Sub_office_Email = RSC.Fields("Email").Value.ToString
        End If


        ' The report is bound to the same recordset that the header fields were read from.
        CrReport.SetDataSource(RSC)
        crText = CrReport.ReportDefinition.ReportObjects("TextHead")
        crText.Text = OffName
        crText = CrReport.ReportDefinition.ReportObjects("Nm")
        crText.Text = Sub_office
        crText = CrReport.ReportDefinition.ReportObjects("Tel")
        ' Phone and fax share one text object, separated by " , ".
        crText.Text = Sub_office_Tel + " , " + Sub_office_Fax
        crText = CrReport.ReportDefinition.ReportObjects("Email")
        crText.Text = Sub_office_Email
        crText = CrReport.ReportDefinition.ReportObjects("SG1")
        crText.Text = SG1
        crText = CrReport.ReportDefinition.ReportObjects("SG2")
        crText.Text = SG2
        crText = CrReport.ReportDefinition.ReportObjects("SG3")
        crText.Text = SG3
        FrmPrev.CryViewer1.ReportSource = CrReport
        FrmPrev.CryViewer1.DisplayGroupTree = False
        FrmPrev.MdiParent = APMAIN
        FrmPrev.WindowState = FormWindowState.Maximized
        FrmPrev.Show()
        FrmPrev.Focus()

        CrReport = Nothing
    End Sub

    ''' <summary>
    ''' Enter (character 13) runs the search. Other keys do nothing here.
    ''' </summary>
    Private Sub txtNo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNo.KeyPress
        If e.KeyChar = Chr(13) Then
            sql = ""
            ' The search clause always restates the current date range, so searching never widens
            ' the period.
            sql = " AND dbo.AP_DocIn.Bill_dt between '" & Format(DTFrom.Value, "MM/dd/yyyy") & "'AND '" & Format(DTTo.Value, "MM/dd/yyyy") & "'   "
            Dim searchText As String = Replace(txtNo.Text, "'", "''")
            ' Matches the text anywhere in Bill_no, NumberIN or OffSend_nm. For example, typing 12
            ' gives LIKE N'%12%' on all three.
            sql = sql & "AND (AP_DocIn.Bill_no LIKE N'%" & searchText & "%' Or AP_DocIn.NumberIN LIKE N'%" & searchText & "%'  Or OffSend_nm LIKE N'%" & searchText & "%') "
            Call sk()
        End If
    End Sub

    Private Sub txtNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNo.TextChanged

    End Sub

    ''' <summary>
    ''' Totals KIP_Amt per Ac_Code from AP_PayItem for the picker range and shows every AP_Category
    ''' row with its amount in FG, using a three-column layout instead of the document list.
    ''' </summary>
    Private Sub btnSUM_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSUM.Click
        Dim RSC As New ADODB.Recordset
        Dim sql As String
        Dim r As Integer
        Dim S As Double
        S = 0
        ' Resetting every amt to 0 first means categories with no payments in the range show 0
        ' rather than an earlier total.
        CNN.Execute("Update AP_Category Set amt=0")
        CNN.Execute("Delete From Cat_Rpt")

        ' Dates are sent here as yyyy-MM-dd, unlike the MM/dd/yyyy used by the list queries.
        CNN.Execute("INSERT INTO Cat_Rpt(Cat_ID,Amt) select Ac_Code, SUM(KIP_Amt) as amt from AP_PayItem WHERE Pay_Date Between '" & Format(DTFrom.Value, "yyyy-MM-dd") & "' AND '" & Format(DTTo.Value, "yyyy-MM-dd") & "' group by Ac_Code order by Ac_Code")

        ' Copies each aggregated amount onto the category with the same Cat_ID through an UPDATE
        ' ... FROM join.
        CNN.Execute("Update AP_Category Set AP_Category.amt=Cat_Rpt.Amt From AP_Category, Cat_Rpt Where AP_Category.Cat_ID=Cat_Rpt.Cat_ID")

        sql = "SELECT * FROM AP_Category Order by Cat_ID"
        LoadData(sql, RSC)
        If RSC.RecordCount <> 0 Then
            FG.Rows = 1
            FG.Redraw = False

            Do While Not RSC.EOF
                ' Amounts are shown with thousands separators and no decimals, for example 1234567
                ' as 1,234,567.
                FG.AddItem(Trim(RSC.Fields("Cat_ID").Value.ToString) & vbTab & Trim(RSC.Fields("Cat_NmL").Value.ToString) & vbTab & Format(RSC.Fields("Amt").Value, "#,##0"))
                RSC.MoveNext()
            Loop

        Else
            FG.Rows = 2
        End If
        ' S sums the non-empty cells of column 2, the formatted amounts.
        For r = 1 To FG.Rows - 1
            If FG.TextMatrix(r, 2) <> "" Then S = S + FG.TextMatrix(r, 2)
        Next
        FG.Redraw = True
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        EditActive = False
        frmDocIn.MdiParent = APMAIN
        frmDocIn.Show()
        frmDocIn.Focus()
    End Sub

    ''' <summary>
    ''' Sets the header captions in the same order as LdData's fields, sets the date and section
    ''' clauses, and loads the list.
    ''' </summary>
    Private Sub FrmDocInList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FG.FormatString = "<ລ/ດ |^ສະຖານະ    |<ເລກທີເຂົ້າ     |^ວັນທີເຂົ້າ       |<ເລກທີແລະຕົວອັກສອນຫຍໍ້ |^ວັນເດືອນປີເອກະສານ |<ລະດັບລັບ |<ລະດັບດ່ວນ |^ກຳນົດເວລາແກ້ໄຂ|<ອົງການຜູ່ແຕ່ງ             |<ສະບັບຕົ້ນ ຫຼືສຳເນົາ |<ບ່ອນນຳສົ່ງ                 |<ຊື່ເອກະສານ         |<ເລື່ອງ                |<ສະເໜີການນຳ     |<ຂັ້ນຕອນການແກ້ໄຂ      |<ຕອບເອກະສານເລກທີ |<ເນື້ອໃນຄຳຕອບ          |<ຄຳເຫັນຂອງການແກ້ໄຂ       |<ສັງລວມເນື້ອໃນຫຍໍ້          |<ຜູ່ຮັບເອກະສານ     |^ເອກະສານເຂົ້າທັງໝົດ  |^ຢູ່ເອກະສານສະບັບທີ |^ເກັບມ້ຽນສຳນວນເລກທີ |<ຜູ່ບັນທຶກ        |<ຜູ່ປ້ອນຂໍ້ມູນ |^ວັນທີເດືອນປີປ້ອນຂໍ້ມູນ |<ເລກບີນ      |<            |<        "
        Dim strOffice As String
        strOffice = "  and  left(off_id,'" & Len(office_id) & "')>='" & office_id & "' and  left(off_id,'" & Len(office_id) & "')<='" & office_id & "'    "


        sql = " AND dbo.AP_DocIn.Bill_dt between '" & Format(DTFrom.Value, "MM/dd/yyyy") & "'AND '" & Format(DTTo.Value, "MM/dd/yyyy") & "'   "

        MD_SEC = "" : MD_SECs = ""
        If MDSE = "00" Then
            MD_SEC = " " : MD_SECs = ""
        Else
            ' MD_SEC here compares sect_idto with MDSE exactly. LdData rebuilds MD_SEC from
            ' office_id before each query.
            MD_SEC = " AND AP_ST.sect_idto='" & MDSE & "' " : MD_SECs = " AND AP_ST.sect_id ='" & MDSE & "' "
        End If
        Call sk()

        ' Setting the index raises SelectedIndexChanged whenever the index actually changes, which
        ' sets MDODER to the Bill_no order and reloads the list.
        cmbSort.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Single entry point that the filter and sort handlers call to refill the list from the
    ''' current sql and MDODER.
    ''' </summary>
    Private Sub sk()
        LdData(mSql)
    End Sub

    ''' <summary>
    ''' Changing either date rebuilds sql from both pickers, which drops any search text filter, and
    ''' then reloads.
    ''' </summary>
    Private Sub DTFrom_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DTFrom.ValueChanged
        sql = " AND dbo.AP_DocIn.Bill_dt between '" & Format(DTFrom.Value, "MM/dd/yyyy") & "'AND '" & Format(DTTo.Value, "MM/dd/yyyy") & "'   "
        Call sk()
    End Sub

    Private Sub DTTo_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DTTo.ValueChanged
        sql = " AND dbo.AP_DocIn.Bill_dt between '" & Format(DTFrom.Value, "MM/dd/yyyy") & "'AND '" & Format(DTTo.Value, "MM/dd/yyyy") & "'   "
        Call sk()
    End Sub

    ''' <summary>
    ''' Both keys must have been set by a mouse release on a row. Otherwise the handler shows a
    ''' message and prints nothing.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If SaleID = "" Then
            MsgBox("ກະລຸນາເລືອກລາຍການທີ່ຕ້ອງການພີມກ່ອນ")
            Exit Sub
        End If
        If SaleID2 = "" Then
            MsgBox("ກະລຸນາເລືອກລາຍການທີ່ຕ້ອງການພີມກ່ອນ")
            Exit Sub
        End If
        Dim RSC As New ADODB.Recordset

        Dim CRM_ducoment As New CrystalReport_Ducoment_in
        Dim FrmPrev As New FrmPreview
        Dim StrSql As String
        ' Selects the one document identified by Bill_no and Bill_Run, with its sender, location
        ' and document type names, as the report's data source.
        StrSql = "SELECT   dbo.AP_DocIn.*, dbo.AP_OffSend.OffSend_nm, dbo.AP_Location.Location_Nm, dbo.AP_Document.Dcm_Nm  " &
                 "FROM         dbo.AP_DocIn INNER JOIN " &
                 " dbo.AP_OffSend ON dbo.AP_DocIn.OffSend_ID = dbo.AP_OffSend.OffSend_id INNER JOIN " &
                 " dbo.AP_Location ON dbo.AP_DocIn.OffReceive_Id = dbo.AP_Location.Location_id INNER JOIN " &
                 " dbo.AP_Document ON dbo.AP_DocIn.DocType = dbo.AP_Document.Dcm_Id " &
                 "WHERE 1=1 AND " &
                 " " &
                 "AP_DocIn.Bill_no=N'" & SqlLiteral(SaleID) & "' AND Bill_Run = N'" & SqlLiteral(SaleID2) & "' "
        LoadData(StrSql, RSC)

        CRM_ducoment.SetDataSource(RSC)
        FrmPrev.CryViewer1.ReportSource = CRM_ducoment
        FrmPrev.CryViewer1.DisplayGroupTree = False
        FrmPrev.MdiParent = APMAIN
        FrmPrev.WindowState = FormWindowState.Maximized
        FrmPrev.Show()
        FrmPrev.Focus()

        CRM_ducoment = Nothing
    End Sub

    ''' <summary>
    ''' Reapplies the date range alone, clearing any search filter, and reloads the list.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        sql = " AND dbo.AP_DocIn.Bill_dt between '" & Format(DTFrom.Value, "MM/dd/yyyy") & "'AND '" & Format(DTTo.Value, "MM/dd/yyyy") & "'   "
        Call sk()
    End Sub

    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click

    End Sub
End Class
