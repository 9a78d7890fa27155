' Builds and shows Crystal Reports of incoming-document quantities, and keeps the form's filter
' inputs in step. A monthly or yearly report first empties the work table Ap_RPT_QTY. It then
' inserts one row per distinct sender, document type or receiver found in AP_DocIn, fills per-day
' or per-month QTY columns with summed Quant and copies display names into Cat_nm. Finally it
' reads the table joined to the current office and opens it in an FrmPreview child of APMAIN. The
' shared sql string links the parts: the text-change and SecType handlers build a bill-number and
' SecType condition in it, the single-document report refuses to run while it is empty, and
' Load_Month overwrites it with its own WHERE clause. The checkbox handlers only enable or disable
' their matching inputs, with CheckBox3, CheckBox6 and CheckBox7 locking each other out.
Partial Public Class Frm_RPT_SATITE_New_In
    Inherits System.Windows.Forms.Form

#Region "Load_Month"
    ''' <summary>
    ''' Produces per-day totals for the month and year of dpFromDate. Every call deletes all of
    ''' Ap_RPT_QTY before refilling it, so the table holds only the rows of the latest report, which
    ''' the final SELECT then reads.
    ''' </summary>
    Private Sub Load_Month()
        Dim sql_day As String = ""
        Dim chk As String = ""
        ' The checked radio button picks the AP_DocIn column whose values become the report's
        ' categories; when neither of the first two is checked, the receiver column OffReceive_Id
        ' is used.
        If Me.RadioButton1.Checked = True Then
            chk = "OffSend_ID"
        ElseIf Me.RadioButton2.Checked = True Then
            chk = "DocType"
        Else
            chk = "OffReceive_Id"
        End If

        Dim I As Integer
        Dim sqlInsert As String
        ' The length of dpFromDate's month, the month counted, picks the report layout below
        ' (28, 29, 30, otherwise the default).
        MD_DAY = Date.DaysInMonth(dpFromDate.Value.Year, dpFromDate.Value.Month)
        ' sql_day is appended to every per-day query below and, being empty here, adds no
        ' condition to them.
        sql_day = ""
        ' Delete and insert run as one batch. Only documents with Quant above zero in the chosen
        ' month count, MD_SEC is pasted in as further condition text, and GROUP BY leaves one row
        ' per distinct category value. Example: a dpFromDate in March 2024 gives
        ' month(Bill_dt)='03' and year(Bill_dt)='2024'.
        sqlInsert = " Delete Ap_RPT_QTY " & _
            " insert into Ap_RPT_QTY (Cat_id) select " & chk & " from AP_DocIn where AP_DocIn.Quant > 0 " & _
            MD_SEC & " And month(Bill_dt)='" & Format(dpFromDate.Value, "MM") & "' And year(Bill_dt)='" & Format(dpFromDate.Value, "yyyy") & "' " & _
            "   group by " & chk & " "
        CNN.Execute(sqlInsert)
        Call LoadData("SELECT Cat_id FROM Ap_RPT_QTY ", RSC)
        ' With no categories the loops are skipped and Ap_RPT_QTY stays empty, so the CROSS JOIN
        ' later returns no rows and the no-data message appears.
        If RSC.RecordCount <> 0 Then
            With RSC
                Do While Not .EOF
                    ' Quotes are doubled so the id can sit inside the quoted literals of both the
                    ' per-day query and its outer WHERE.
                    Dim catId As String = Replace(RSC.Fields("Cat_id").Value.ToString, "'", "''")
                    ' All 31 day columns are written whatever the month length. Days the month
                    ' lacks, such as day 31 in April, match no document, so their sum is NULL and
                    ' the next statement turns it into 0.
                    For I = 1 To 31
                        ' Each statement sums Quant for one category on one day. The inner GROUP
                        ' BY yields at most one row because the WHERE already fixes the category,
                        ' and a day with no documents gives NULL.
                        Dim SQlqty As String = " Update Ap_RPT_QTY set QTY" & I & " =  (select  sum(Quant)  from AP_DocIn  Where  month(bill_dt)='" & Format(dpFromDate.Value, "MM") & "' And year(bill_dt)='" & Format(dpFromDate.Value, "yyyy") & "' And day(bill_dt)=" & I & "  " & MD_SEC & "  And  " & chk & " ='" & catId & "'   " & sql_day & "  group by " & chk & " ) where Cat_id='" & catId & "'"
                        CNN.Execute(SQlqty)

                        ' This zeroing touches every row, not only the current category, so rows
                        ' still to be visited get 0 first and are later overwritten by their own
                        ' sums.
                        CNN.Execute("Update Ap_RPT_QTY set QTY" & I & " =0 where   QTY" & I & " is null")
                    Next I
                    .MoveNext()
                Loop
            End With
        End If
        sql = ""
        ' From here sql holds the name filter for the report query. It starts with WHERE 1=1 so
        ' each condition can be joined with AND, and it replaces whatever bill-number or SecType
        ' condition the text handlers had left in the shared variable.
        sql = " WHERE 1=1 "
        If Me.RadioButton1.Checked = True Then
            ' Cat_nm is filled by joining the category id to the lookup table for the chosen
            ' column; a category with no matching lookup row gets no name here and cannot match a
            ' name filter.
            CNN.Execute("UPDATE AP_RPT_QTY set Cat_nm = AP_OffSend.OffSend_nm FROM AP_RPT_QTY,AP_OffSend WHERE AP_RPT_QTY.Cat_id = AP_OffSend.OffSend_id ")
            ' A selected index of 0 adds no condition; any other selection keeps only rows whose
            ' Cat_nm equals the list text exactly.
            If Me.TextBox2.SelectedIndex = 0 Then
                sql = sql
            Else
                sql = sql & " AND dbo.AP_RPT_QTY.Cat_nm  = N'" & Replace(Me.TextBox2.Text, "'", "''") & "' "
            End If
        Else
            sql = sql
        End If

        If Me.RadioButton2.Checked = True Then
            ' The same name fill and optional filter for document types, keyed on Dcm_Id and
            ' driven by TextBox5.
            CNN.Execute("UPDATE AP_RPT_QTY set Cat_nm = AP_Document.Dcm_Nm FROM AP_RPT_QTY,AP_Document WHERE AP_RPT_QTY.Cat_id = AP_Document.Dcm_Id ")
            If Me.TextBox5.SelectedIndex = 0 Then
                sql = sql
            Else
                sql = sql & " AND dbo.AP_RPT_QTY.Cat_nm  = N'" & Replace(Me.TextBox5.Text, "'", "''") & "' "
            End If
        Else
            sql = sql
        End If

        If Me.RadioButton3.Checked = True Then
            ' The same for receiving locations, keyed on Location_id and driven by TextBox4.
            CNN.Execute("UPDATE AP_RPT_QTY set Cat_nm = AP_Location.Location_Nm FROM AP_RPT_QTY,AP_Location WHERE AP_RPT_QTY.Cat_id = AP_Location.Location_id ")

            If Me.TextBox4.SelectedIndex = 0 Then
                sql = sql
            Else
                sql = sql & " AND dbo.AP_RPT_QTY.Cat_nm  = N'" & Replace(Me.TextBox4.Text, "'", "''") & "' "
            End If
        Else
            sql = sql
        End If
        Call UPDATE_Edit_Header()
        Dim tmpSQL As String = ""


        Dim RS2 As New ADODB.Recordset
        ' The layout follows the month length. February gives 28, or 29 in a leap year such as
        ' 2024; April, June, September and November give 30; every other month has 31 days and
        ' falls to the final branch.
        If MD_DAY = 28 Then
            Dim CrystalReport_RPT_SATETI_Month_28 As New CrystalReport_RPT_SATETI_Month_28
            Dim Frm_view As New FrmPreview
            Dim TxtReceive As String = ""
            ' Text5 gets a fixed caption matching the category column chosen at the top of the
            ' method.
            If Me.RadioButton1.Checked = True Then
                TxtReceive = "ອົງກອນຜູ່ແຕ່ງ"
            ElseIf Me.RadioButton2.Checked = True Then
                TxtReceive = "ຊື່ເອກະສານ"
            Else
                TxtReceive = "ບ່ອນນຳສົ່ງ"
            End If

            ' Header and signature text objects are looked up by name, so each name must exist in
            ' the report design as a text object, or the lookup or the assignment to ks fails.
            Dim ks As CrystalDecisions.CrystalReports.Engine.TextObject
            ks = CrystalReport_RPT_SATETI_Month_28.ReportDefinition.ReportObjects("Text3")
            ks.Text = Me.TextBox9.Text
            ks = CrystalReport_RPT_SATETI_Month_28.ReportDefinition.ReportObjects("Text31")
            ks.Text = Me.txtNo_id.Text
            ks = CrystalReport_RPT_SATETI_Month_28.ReportDefinition.ReportObjects("Text38")
            ks.Text = Me.txtSig1.Text
            ks = CrystalReport_RPT_SATETI_Month_28.ReportDefinition.ReportObjects("Text39")
            ks.Text = Me.txtSig2.Text
            ks = CrystalReport_RPT_SATETI_Month_28.ReportDefinition.ReportObjects("Text40")
            ks.Text = Me.txtSig3.Text
            ks = CrystalReport_RPT_SATETI_Month_28.ReportDefinition.ReportObjects("Text41")
            ks.Text = Me.txtSig4.Text
            ks = CrystalReport_RPT_SATETI_Month_28.ReportDefinition.ReportObjects("Text2")
            ks.Text = Me.txtplace.Text
            ks = CrystalReport_RPT_SATETI_Month_28.ReportDefinition.ReportObjects("Text5")
            ks.Text = TxtReceive
            ' The CROSS JOIN attaches the columns of the office whose off_id equals office_id to
            ' every category row. sql supplies the WHERE, so it must begin with WHERE for the
            ' appended AND clause to parse.
            tmpSQL = " SELECT     dbo.AP_RPT_QTY.*, dbo.AP_Office.off_id, dbo.AP_Office.off_nm, dbo.AP_Office.off_StrtL, dbo.AP_Office.off_NoL, dbo.AP_Office.off_VillageL, dbo.AP_Office.Off_DistL,  dbo.AP_Office.Off_ProvL, dbo.AP_Office.Tel, dbo.AP_Office.Fax  " & _
                                "FROM         dbo.AP_RPT_QTY CROSS JOIN  dbo.AP_Office  " & sql & " and  AP_Office.off_id=N'" & office_id & "'   Order by AP_RPT_QTY.Cat_id  "
            Call LoadData(tmpSQL, RS2)
            ' No rows, whether from an empty month, a name filter that matches nothing or no
            ' office row for office_id, ends the method without opening a preview.
            If RS2.RecordCount <= 0 Then
                MsgBox("ບໍ່ມີຂໍ້ມູນ ກະລຸນາກວດສອບເງື່ອນໄຂຄືນໃໝ່ ", MsgBoxStyle.Information, " Check")
                Exit Sub
            End If
            CrystalReport_RPT_SATETI_Month_28.SetDataSource(RS2)
            ' Only this 28-day layout sets Nm, Tel and Email after binding: OffName, then OffTel
            ' and OffFax joined with nothing between them, then MdlOffice.Email.
            ks = CrystalReport_RPT_SATETI_Month_28.ReportDefinition.ReportObjects("Nm")
            ks.Text = OffName
            ks = CrystalReport_RPT_SATETI_Month_28.ReportDefinition.ReportObjects("Tel")
            ks.Text = OffTel & "" & OffFax
            ks = CrystalReport_RPT_SATETI_Month_28.ReportDefinition.ReportObjects("Email")
            ks.Text = MdlOffice.Email
            Frm_view.CryViewer1.ReportSource = CrystalReport_RPT_SATETI_Month_28
            Frm_view.CryViewer1.DisplayGroupTree = False
            ' The preview opens as a maximized MDI child of APMAIN; Show returns at once, so the
            ' method ends while the preview stays open.
            Frm_view.MdiParent = APMAIN
            Frm_view.WindowState = FormWindowState.Maximized
            Frm_view.Show()
            Frm_view.Focus()
        ElseIf MD_DAY = 29 Then
            Dim CrystalReport_RPT_SATETI_Month_29 As New CrystalReport_RPT_SATETI_Month_29
            Dim Frm_view As New FrmPreview
            Dim TxtReceive As String = ""
            If Me.RadioButton1.Checked = True Then
                TxtReceive = "ອົງກອນຜູ່ແຕ່ງ"
            ElseIf Me.RadioButton2.Checked = True Then
                TxtReceive = "ຊື່ເອກະສານ"
            Else
                TxtReceive = "ບ່ອນນຳສົ່ງ"
            End If

            Dim ks As CrystalDecisions.CrystalReports.Engine.TextObject
            ks = CrystalReport_RPT_SATETI_Month_29.ReportDefinition.ReportObjects("Text3")
            ks.Text = Me.TextBox9.Text
            ks = CrystalReport_RPT_SATETI_Month_29.ReportDefinition.ReportObjects("Text31")
            ks.Text = Me.txtNo_id.Text
            ks = CrystalReport_RPT_SATETI_Month_29.ReportDefinition.ReportObjects("Text38")
            ks.Text = Me.txtSig1.Text
            ks = CrystalReport_RPT_SATETI_Month_29.ReportDefinition.ReportObjects("Text39")
            ks.Text = Me.txtSig2.Text
            ks = CrystalReport_RPT_SATETI_Month_29.ReportDefinition.ReportObjects("Text40")
            ks.Text = Me.txtSig3.Text
            ks = CrystalReport_RPT_SATETI_Month_29.ReportDefinition.ReportObjects("Text41")
            ks.Text = Me.txtSig4.Text
            ks = CrystalReport_RPT_SATETI_Month_29.ReportDefinition.ReportObjects("Text2")
            ks.Text = Me.txtplace.Text
            ks = CrystalReport_RPT_SATETI_Month_29.ReportDefinition.ReportObjects("Text5")
            ks.Text = TxtReceive
            tmpSQL = " SELECT     dbo.AP_RPT_QTY.*, dbo.AP_Office.off_id, dbo.AP_Office.off_nm, dbo.AP_Office.off_StrtL, dbo.AP_Office.off_NoL, dbo.AP_Office.off_VillageL, dbo.AP_Office.Off_DistL,  dbo.AP_Office.Off_ProvL, dbo.AP_Office.Tel, dbo.AP_Office.Fax  " & _
                                "FROM         dbo.AP_RPT_QTY CROSS JOIN   dbo.AP_Office " & sql & " and  AP_Office.off_id=N'" & office_id & "'   Order by AP_RPT_QTY.Cat_id  "
            Call LoadData(tmpSQL, RS2)
            If RS2.RecordCount <= 0 Then
                MsgBox("ບໍ່ມີຂໍ້ມູນ ກະລຸນາກວດສອບເງື່ອນໄຂຄືນໃໝ່ ", MsgBoxStyle.Information, " Check")
                Exit Sub
            End If
            ' The 29-day layout, like the 30-day one below, sets no Nm, Tel or Email text after
            ' binding.
            CrystalReport_RPT_SATETI_Month_29.SetDataSource(RS2)
            Frm_view.CryViewer1.ReportSource = CrystalReport_RPT_SATETI_Month_29
            Frm_view.CryViewer1.DisplayGroupTree = False
            Frm_view.MdiParent = APMAIN
            Frm_view.WindowState = FormWindowState.Maximized
            Frm_view.Show()
            Frm_view.Focus()
        ElseIf MD_DAY = 30 Then
            Dim CrystalReport_RPT_SATETI_Month_30 As New CrystalReport_RPT_SATETI_Month_30
            Dim Frm_view As New FrmPreview
            Dim TxtReceive As String = ""
            If Me.RadioButton1.Checked = True Then
                TxtReceive = "ອົງກອນຜູ່ແຕ່ງ"
            ElseIf Me.RadioButton2.Checked = True Then
                TxtReceive = "ຊື່ເອກະສານ"
            Else
                TxtReceive = "ບ່ອນນຳສົ່ງ"
            End If

            Dim ks As CrystalDecisions.CrystalReports.Engine.TextObject
            ks = CrystalReport_RPT_SATETI_Month_30.ReportDefinition.ReportObjects("Text3")
            ks.Text = Me.TextBox9.Text
            ks = CrystalReport_RPT_SATETI_Month_30.ReportDefinition.ReportObjects("Text31")
            ks.Text = Me.txtNo_id.Text
            ks = CrystalReport_RPT_SATETI_Month_30.ReportDefinition.ReportObjects("Text38")
            ks.Text = Me.txtSig1.Text
            ks = CrystalReport_RPT_SATETI_Month_30.ReportDefinition.ReportObjects("Text39")
            ks.Text = Me.txtSig2.Text
            ks = CrystalReport_RPT_SATETI_Month_30.ReportDefinition.ReportObjects("Text40")
            ks.Text = Me.txtSig3.Text
            ks = CrystalReport_RPT_SATETI_Month_30.ReportDefinition.ReportObjects("Text41")
            ks.Text = Me.txtSig4.Text
            ks = CrystalReport_RPT_SATETI_Month_30.ReportDefinition.ReportObjects("Text2")
            ks.Text = Me.txtplace.Text
            ks = CrystalReport_RPT_SATETI_Month_30.ReportDefinition.ReportObjects("Text5")
            ks.Text = TxtReceive
            tmpSQL = " SELECT     dbo.AP_RPT_QTY.*, dbo.AP_Office.off_id, dbo.AP_Office.off_nm, dbo.AP_Office.off_StrtL, dbo.AP_Office.off_NoL, dbo.AP_Office.off_VillageL, dbo.AP_Office.Off_DistL,  dbo.AP_Office.Off_ProvL, dbo.AP_Office.Tel, dbo.AP_Office.Fax  " & _
                                "FROM         dbo.AP_RPT_QTY CROSS JOIN   dbo.AP_Office " & sql & " and  AP_Office.off_id=N'" & office_id & "'   Order by AP_RPT_QTY.Cat_id  "
            Call LoadData(tmpSQL, RS2)
            If RS2.RecordCount <= 0 Then
                MsgBox("ບໍ່ມີຂໍ້ມູນ ກະລຸນາກວດສອບເງື່ອນໄຂຄືນໃໝ່ ", MsgBoxStyle.Information, " Check")
                Exit Sub
            End If
            CrystalReport_RPT_SATETI_Month_30.SetDataSource(RS2)
            Frm_view.CryViewer1.ReportSource = CrystalReport_RPT_SATETI_Month_30
            Frm_view.CryViewer1.DisplayGroupTree = False
            Frm_view.MdiParent = APMAIN
            Frm_view.WindowState = FormWindowState.Maximized
            Frm_view.Show()
            Frm_view.Focus()
        Else
            Dim CrystalReport_RPT_SATETI_Month As New CrystalReport_RPT_SATETI_Month
            Dim Frm_view As New FrmPreview
            Dim TxtReceive As String = ""
            If Me.RadioButton1.Checked = True Then
                TxtReceive = "ອົງກອນຜູ່ແຕ່ງ"
            ElseIf Me.RadioButton2.Checked = True Then
                TxtReceive = "ຊື່ເອກະສານ"
            Else
                TxtReceive = "ບ່ອນນຳສົ່ງ"
            End If

            Dim ks As CrystalDecisions.CrystalReports.Engine.TextObject
            ks = CrystalReport_RPT_SATETI_Month.ReportDefinition.ReportObjects("Text3")
            ks.Text = Me.TextBox9.Text
            ks = CrystalReport_RPT_SATETI_Month.ReportDefinition.ReportObjects("Text31")
            ks.Text = Me.txtNo_id.Text
            ks = CrystalReport_RPT_SATETI_Month.ReportDefinition.ReportObjects("Text38")
            ks.Text = Me.txtSig1.Text
            ks = CrystalReport_RPT_SATETI_Month.ReportDefinition.ReportObjects("Text39")
            ks.Text = Me.txtSig2.Text
            ks = CrystalReport_RPT_SATETI_Month.ReportDefinition.ReportObjects("Text40")
            ks.Text = Me.txtSig3.Text
            ks = CrystalReport_RPT_SATETI_Month.ReportDefinition.ReportObjects("Text41")
            ks.Text = Me.txtSig4.Text
            ks = CrystalReport_RPT_SATETI_Month.ReportDefinition.ReportObjects("Text2")
            ks.Text = Me.txtplace.Text
            ks = CrystalReport_RPT_SATETI_Month.ReportDefinition.ReportObjects("Text5")
            ks.Text = TxtReceive
            ' This query alone also selects AP_Office.Email, which the lines after the empty check
            ' read.
            tmpSQL = " SELECT     dbo.AP_RPT_QTY.*, dbo.AP_Office.off_id, dbo.AP_Office.off_nm, dbo.AP_Office.off_StrtL, dbo.AP_Office.off_NoL, dbo.AP_Office.off_VillageL, dbo.AP_Office.Off_DistL,  dbo.AP_Office.Off_ProvL, dbo.AP_Office.Tel, dbo.AP_Office.Fax ,AP_Office.Email  " & _
                "FROM         dbo.AP_RPT_QTY CROSS JOIN   dbo.AP_Office " & sql & " and  AP_Office.off_id=N'" & office_id & "'   Order by AP_RPT_QTY.Cat_id  "
            Call LoadData(tmpSQL, RS2)
            If RS2.RecordCount <= 0 Then
                MsgBox("ບໍ່ມີຂໍ້ມູນ ກະລຸນາກວດສອບເງື່ອນໄຂຄືນໃໝ່ ", MsgBoxStyle.Information, " Check")
                Exit Sub
            End If
            ' Office name and contacts come from the current row of RS2, and every row carries
            ' columns of an office matching office_id. A NULL column becomes an empty string
            ' through DBNull's ToString.
            Sub_office = RS2.Fields("off_nm").Value.ToString
            Sub_office_Tel = RS2.Fields("Tel").Value.ToString
            Sub_office_Fax = RS2.Fields("Fax").Value.ToString
            Sub_office_Email = RS2.Fields("Email").Value.ToString
            CrystalReport_RPT_SATETI_Month.SetDataSource(RS2)

            ' TextHead gets OffName while Nm gets the office name read from the data. Tel joins
            ' telephone and fax with " , ", so an empty fax still leaves the separator at the end.
            ks = CrystalReport_RPT_SATETI_Month.ReportDefinition.ReportObjects("TextHead")
            ks.Text = OffName

            ks = CrystalReport_RPT_SATETI_Month.ReportDefinition.ReportObjects("Nm")
            ks.Text = Sub_office

            ks = CrystalReport_RPT_SATETI_Month.ReportDefinition.ReportObjects("Tel")
            ks.Text = Sub_office_Tel & " , " & Sub_office_Fax

            ks = CrystalReport_RPT_SATETI_Month.ReportDefinition.ReportObjects("Email")
            ks.Text = Sub_office_Email

            Frm_view.CryViewer1.ReportSource = CrystalReport_RPT_SATETI_Month
            Frm_view.CryViewer1.DisplayGroupTree = False
            Frm_view.MdiParent = APMAIN
            Frm_view.WindowState = FormWindowState.Maximized
            Frm_view.Show()
            Frm_view.Focus()
        End If
    End Sub
#End Region
#Region "Load_year"
    ''' <summary>
    ''' Both year reports go through Load_YearReport and differ only in the report class passed in.
    ''' </summary>
    Private Sub Load_year()
        Load_YearReport(New CrystalReport_RPT_Year)
    End Sub

    Private Sub Load_SOKYear()
        Load_YearReport(New CrystalReport_RPT_SATETI_SOK_Year)
    End Sub

    ''' <summary>
    ''' Fills Ap_RPT_QTY with one row per category of incoming documents in the year of dpFromDate
    ''' and its monthly totals QTY1 to QTY12, adds the names, applies the name filter and opens rpts.
    ''' </summary>
    Private Sub Load_YearReport(ByVal rpts As CrystalDecisions.CrystalReports.Engine.ReportClass)
        Dim chk As String
        If Me.RadioButton1.Checked = True Then
            chk = "OffSend_ID"
        ElseIf Me.RadioButton2.Checked = True Then
            chk = "DocType"
        Else
            chk = "OffReceive_Id"
        End If
        ' This is the same rebuild as the monthly one but limited by year only, so a category
        ' appears when it has any positive Quant in that year.
        CNN.Execute(" Delete Ap_RPT_QTY  insert into Ap_RPT_QTY (Cat_id) select " & chk & " from AP_DocIn where AP_DocIn.Quant > 0 " & MD_SEC & " And year(Bill_dt)='" & Format(dpFromDate.Value, "yyyy") & "'    group by " & chk & " ")
        Call LoadData("SELECT Cat_id FROM Ap_RPT_QTY ", RSC)
        If RSC.RecordCount <> 0 Then
            With RSC
                Do While Not .EOF
                    Dim catId As String = Replace(.Fields("Cat_id").Value.ToString, "'", "''")
                    ' Twelve month columns. A month with no documents for the category sums to
                    ' NULL and is zeroed by the next statement. Example: documents of 5 and 7 in
                    ' March for one sender give QTY3 = 12 in that sender's row.
                    For I As Integer = 1 To 12
                        CNN.Execute(" Update Ap_RPT_QTY set QTY" & I & " =  (select  sum(Quant)  from AP_DocIn  Where  month(bill_dt)=" & I & "  And year(bill_dt)='" & Format(dpFromDate.Value, "yyyy") & "' " & MD_SEC & "  And  " & chk & " ='" & catId & "'  group by " & chk & " ) where Cat_id='" & catId & "'")
                        CNN.Execute("Update Ap_RPT_QTY set QTY" & I & " =0 where   QTY" & I & " is null")
                    Next I
                    .MoveNext()
                Loop
            End With
        End If
        ' nm stays Nothing unless an entry other than the first is chosen in the list matching the
        ' checked radio button; Nothing means no name filter.
        Dim nm As String = Nothing
        Dim TxtReceive As String
        If Me.RadioButton1.Checked = True Then
            TxtReceive = "ອົງກອນຜູ່ແຕ່ງ"
            CNN.Execute("UPDATE AP_RPT_QTY set Cat_nm = AP_OffSend.OffSend_nm FROM AP_RPT_QTY,AP_OffSend WHERE AP_RPT_QTY.Cat_id = AP_OffSend.OffSend_id ")
            If Me.TextBox2.SelectedIndex <> 0 Then nm = Me.TextBox2.Text
        ElseIf Me.RadioButton2.Checked = True Then
            TxtReceive = "ຊື່ເອກະສານ"
            CNN.Execute("UPDATE AP_RPT_QTY set Cat_nm = AP_Document.Dcm_Nm FROM AP_RPT_QTY,AP_Document WHERE AP_RPT_QTY.Cat_id = AP_Document.Dcm_Id ")
            If Me.TextBox5.SelectedIndex <> 0 Then nm = Me.TextBox5.Text
        Else
            TxtReceive = "ບ່ອນນຳສົ່ງ"
            CNN.Execute("UPDATE AP_RPT_QTY set Cat_nm = AP_Location.Location_Nm FROM AP_RPT_QTY,AP_Location WHERE AP_RPT_QTY.Cat_id = AP_Location.Location_id ")
            If Me.TextBox4.SelectedIndex <> 0 Then nm = Me.TextBox4.Text
        End If
        Call UPDATE_Edit_Header()

        Dim ks As CrystalDecisions.CrystalReports.Engine.TextObject
        ks = rpts.ReportDefinition.ReportObjects("Text3")
        ks.Text = Me.TextBox9.Text
        ks = rpts.ReportDefinition.ReportObjects("Text31")
        ks.Text = Me.txtNo_id.Text
        ks = rpts.ReportDefinition.ReportObjects("Text38")
        ks.Text = Me.txtSig1.Text
        ks = rpts.ReportDefinition.ReportObjects("Text39")
        ks.Text = Me.txtSig2.Text
        ks = rpts.ReportDefinition.ReportObjects("Text40")
        ks.Text = Me.txtSig3.Text
        ks = rpts.ReportDefinition.ReportObjects("Text41")
        ks.Text = Me.txtSig4.Text
        ks = rpts.ReportDefinition.ReportObjects("Text2")
        ks.Text = Me.txtplace.Text
        ks = rpts.ReportDefinition.ReportObjects("Text5")
        ks.Text = TxtReceive
        ' Values are passed as parameters, and the placeholders bind in order: office_id first, nm
        ' second. With nm Nothing the query has one placeholder and gets a one-element array.
        ' Unlike Load_Month, this method neither reads nor changes the shared sql.
        Dim RS2 As ADODB.Recordset = ExecuteSql(CNN, " SELECT     dbo.AP_RPT_QTY.*, dbo.AP_Office.off_id, dbo.AP_Office.off_nm, dbo.AP_Office.off_StrtL, dbo.AP_Office.off_NoL, dbo.AP_Office.off_VillageL, dbo.AP_Office.Off_DistL,  dbo.AP_Office.Off_ProvL, dbo.AP_Office.Tel, dbo.AP_Office.Fax  " & _
                      "FROM         dbo.AP_RPT_QTY CROSS JOIN   dbo.AP_Office WHERE AP_Office.off_id=? " & If(nm Is Nothing, "", " AND AP_RPT_QTY.Cat_nm=? ") & " Order by AP_RPT_QTY.Cat_id  ", If(nm Is Nothing, {office_id}, {office_id, nm}))
        If RS2.RecordCount <= 0 Then
            MsgBox("ບໍ່ມີຂໍ້ມູນ ກະລຸນາກວດສອບເງື່ອນໄຂຄືນໃໝ່ ", MsgBoxStyle.Information, " Check")
            Exit Sub
        End If
        ' The text objects were set before binding, and they are the only header values this
        ' layout receives.
        rpts.SetDataSource(RS2)
        Dim Frm_view As New FrmPreview
        Frm_view.CryViewer1.ReportSource = rpts
        Frm_view.CryViewer1.DisplayGroupTree = False
        Frm_view.MdiParent = APMAIN
        Frm_view.WindowState = FormWindowState.Maximized
        Frm_view.Show()
        Frm_view.Focus()
    End Sub
#End Region
#Region "Report"
    ''' <summary>
    ''' Prints one incoming document, found by the bill number in SaleID; it refuses to run while
    ''' the shared sql or SaleID is empty.
    ''' </summary>
    Private Sub Button1_Click_1(ByVal sender As Object, ByVal e As System.EventArgs)
        If sql = "" Then
            MsgBox("ກະລຸນາປ້ອນລາຍການຄົ້ນຫາກ່ອນ")
            Exit Sub
        End If
        If SaleID = "" Then
            MsgBox("ກະລຸນາເລືອກລາຍການກ່ອນ")
            Exit Sub
        End If
        Dim RS2 As New ADODB.RecordsetClass
        Dim CrystalReport_Ducoment_in As New CrystalReport_Ducoment_in
        Dim Frm_view As New FrmPreview

        ' The INNER JOINs drop the document when its sender, receiving location or document type
        ' has no lookup row, so such a document yields no rows to print.
        Call LoadData("SELECT   dbo.AP_DocIn.*, dbo.AP_OffSend.OffSend_nm, dbo.AP_Location.Location_Nm, dbo.AP_Document.Dcm_Nm " & _
                                " FROM         dbo.AP_DocIn INNER JOIN  dbo.AP_OffSend ON dbo.AP_DocIn.OffSend_ID = dbo.AP_OffSend.OffSend_id INNER JOIN  dbo.AP_Location ON dbo.AP_DocIn.OffReceive_Id = dbo.AP_Location.Location_id INNER JOIN  dbo.AP_Document ON dbo.AP_DocIn.DocType = dbo.AP_Document.Dcm_Id WHERE 1=1 AND  AP_DocIn.Bill_no='" & Replace(SaleID, "'", "''") & "'", RS2)
        CrystalReport_Ducoment_in.SetDataSource(RS2)
        Frm_view.CryViewer1.ReportSource = CrystalReport_Ducoment_in
        Frm_view.CryViewer1.DisplayGroupTree = False
        Frm_view.MdiParent = APMAIN
        Frm_view.WindowState = FormWindowState.Maximized
        Frm_view.Show()
        Frm_view.Focus()
    End Sub

#End Region
#Region "Check"
    ''' <summary>
    ''' Ticking CheckBox1 enables both TextBox1 and TextBox7; unticking disables both but leaves any
    ''' condition already built in sql.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            TextBox1.Enabled = True
            TextBox7.Enabled = True
        Else
            TextBox1.Enabled = False
            TextBox7.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Unticking disables txtSecType but leaves its condition in sql; the keystroke handler drops
    ''' it only when it next rebuilds sql.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        If CheckBox2.Checked = True Then
            txtSecType.Enabled = True
        Else
            txtSecType.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' CheckBox3, CheckBox6 and CheckBox7 exclude each other: ticking one disables the other two,
    ''' and unticking it enables both again. Disabling a name list does not clear its selection, and
    ''' the report methods read SelectedIndex directly.
    ''' </summary>
    Private Sub CheckBox3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        If CheckBox3.Checked = True Then
            TextBox2.Enabled = True
            CheckBox7.Enabled = False
            CheckBox6.Enabled = False
        Else
            TextBox2.Enabled = False
            CheckBox7.Enabled = True
            CheckBox6.Enabled = True
        End If
    End Sub
    Private Sub CheckBox4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        If CheckBox4.Checked = True Then
            TextBox3.Enabled = True
        Else
            TextBox3.Enabled = False
        End If
    End Sub
    Private Sub Button2_Click_1(ByVal sender As Object, ByVal e As System.EventArgs)
        If CheckBox1.Checked = True Then
            TextBox1.Enabled = True
            ' The filter is built as on each keystroke. Its LIKE pattern puts % only in front, so it
            ' matches bill numbers that end with the typed text: "12" matches "A0012" but not "120".
            ' A % or _ typed by the user also acts as a wildcard.
            TextBox1_TextChanged_1(sender, e)
            Call LdData(mSql)
        Else
            ' With CheckBox1 off the click only disables TextBox1; sql keeps its last value and
            ' nothing is reloaded.
            TextBox1.Enabled = False
        End If
    End Sub
    Private Sub TextBox1_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        If CheckBox1.Checked = True Then
            TextBox1.Enabled = True
            ' This runs on every keystroke and replaces sql, then adds back the current SecType
            ' condition when that filter is on.
            sql = " AND AP_DocIn.Bill_no LIKE N'%" & Replace(TextBox1.Text, "'", "''") & "' "
            ' The SecType condition is always placed last, because txtSecType's handler cuts sql
            ' from that condition to the end. Example: bill text 12 and SecType A give " AND
            ' AP_DocIn.Bill_no LIKE N'%12'  AND AP_DocIn.SecType = N'A' ".
            If CheckBox2.Checked = True AndAlso txtSecType.Text <> "" Then
                sql = sql & " AND AP_DocIn.SecType = N'" & Replace(txtSecType.Text, "'", "''") & "' "
            End If
        Else
            TextBox1.Enabled = False
        End If
    End Sub

    Private Sub txtSecType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSecType.SelectedIndexChanged
        If CheckBox2.Checked = True Then
            txtSecType.Enabled = True
            ' Each selection change removes the earlier SecType condition and appends the new one.
            Dim secPos As Integer = InStr(sql, " AND AP_DocIn.SecType = ")
            ' InStr is 1-based, so Left with secPos - 1 keeps exactly the text before the old
            ' condition. With nothing found (0), sql is kept whole. Unlike the keystroke handler,
            ' this appends the condition even when the text is empty.
            If secPos > 0 Then sql = Strings.Left(sql, secPos - 1)
            sql = sql & " AND AP_DocIn.SecType = N'" & Replace(txtSecType.Text, "'", "''") & "' "
        Else
            txtSecType.Enabled = False
        End If
    End Sub
    Private Sub CheckBox5_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged
        If CheckBox5.Checked = True Then
            ComboBox1.Enabled = True
        Else
            ComboBox1.Enabled = False
        End If
    End Sub
    Private Sub CheckBox6_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox6.CheckedChanged
        If CheckBox6.Checked = True Then
            TextBox4.Enabled = True
            CheckBox7.Enabled = False
            CheckBox3.Enabled = False
        Else
            TextBox4.Enabled = False
            CheckBox7.Enabled = True
            CheckBox3.Enabled = True
        End If
    End Sub

    Private Sub CheckBox7_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox7.CheckedChanged
        If CheckBox7.Checked = True Then
            TextBox5.Enabled = True
            CheckBox3.Enabled = False
            CheckBox6.Enabled = False
        Else
            TextBox5.Enabled = False
            CheckBox3.Enabled = True
            CheckBox6.Enabled = True
        End If
    End Sub
#End Region

End Class
