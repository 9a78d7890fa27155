' Builds a monthly report of how many outgoing documents were sent on each day, shows it in a
' Crystal Reports viewer, and drives the search-filter controls on the same form. Load_Month fills
' the work table Ap_RPT_QTY with one row per group value and one QTY column per day. The group
' value is the sender, the document type or the receiving place, chosen by radio button. It then
' attaches display names and opens the layout that matches the length of the month. The form-level
' string sql is shared: the TextBox1 and txtSecType handlers build it as a Bill_no and SecType
' condition, Load_Month replaces it with its own WHERE clause, and Button1_Click_1 refuses to run
' while it is empty.
Imports ADODB
Imports CrystalDecisions
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource

Partial Public Class Frm_RPT_SATITE_New_Out
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Its steps must run in this order: group rows, daily sums, null-to-zero, names, filter,
    ''' report query. The Delete has no condition, so every earlier row is gone and the table holds
    ''' only this run's groups.
    ''' </summary>
    Private Sub Load_Month()
        Dim QCMD As String
        Dim Grp As String = ""
        ' Grp is a column name spliced into the SQL text. It decides which AP_DocOut column the
        ' rows are grouped by, and later which lookup table supplies Cat_nm. For example,
        ' RadioButton2 gives DocType, with names taken from AP_Document.
        If RadioButton1.Checked = True Then
            Grp = "OffSend_ID"
        ElseIf RadioButton2.Checked = True Then
            Grp = "DocType"
        Else
            Grp = "OffReceive_Id"
        End If

        ' The month comes from dpFromDate, and so does the report layout: its number of days. For
        ' example, June selects the 30-column report.
        MD_DAY = Date.DaysInMonth(dpFromDate.Value.Year, dpFromDate.Value.Month)

        Dim Sql1 As String = ""

        Dim QSTr2 As String
        ' Delete and insert run as one batch. Only rows with Quant > 0 in the chosen month and
        ' year create a group, and group by makes each value appear once, so Cat_id is unique in
        ' the table. UseAll.MD_SEC is spliced in between the date test and group by, so its text
        ' must be valid SQL at that point.
        QSTr2 = " Delete Ap_RPT_QTY  insert into Ap_RPT_QTY (Cat_id) select " & Grp & " from AP_DocOut where AP_DocOut.Quant > 0 And month(Bill_dt)='" & Format(dpFromDate.Value, "MM") & "' And year(Bill_dt)='" & Format(dpFromDate.Value, "yyyy") & "' " & UseAll.MD_SEC & "     group by " & Grp & " "
        CNN.Execute(QSTr2)
        ' This reads back the group ids just inserted. A month with no qualifying documents leaves
        ' the table empty, and the daily loop is skipped.
        LoadData("SELECT Cat_id FROM Ap_RPT_QTY ", UseAll.RSC)
        If UseAll.RSC.RecordCount <> 0 Then

            With UseAll.RSC
                Do Until .EOF
                    ' There are always 31 updates per group, whatever the month length. Days that
                    ' don't exist in the month match no rows, so their sum is null and the next
                    ' statement turns it into 0; for June, QTY31 ends as 0. Three groups cost 3 ×
                    ' 31 × 2 = 186 statements.
                    For i As Integer = 1 To 31
                        ' The subquery sums Quant for one day and one group, and its inner group
                        ' by returns at most one row because Grp is fixed to a single value.
                        ' Cat_id is compared as a quoted string. The Quant > 0 test from the
                        ' insert is not repeated here, so the day's sum covers every row of that
                        ' group.
                        QCMD = " Update Ap_RPT_QTY set QTY" & i & " =  (select  sum(Quant)  from AP_DocOut  Where  month(bill_dt)='" & Format(dpFromDate.Value, "MM") & "' And year(bill_dt)='" & Format(dpFromDate.Value, "yyyy") & "' And day(bill_dt)=" & i & "   " & UseAll.MD_SEC & "  And  " & Grp & " ='" & .Fields("Cat_id").Value & "'   " & Sql1 & "  group by " & Grp & " ) where Cat_id='" & .Fields("Cat_id").Value & "'"

                        CNN.Execute(QCMD)
                        ' SUM over no rows gives NULL, so this zeroes the days with no documents
                        ' and the report shows 0 rather than a blank.
                        CNN.Execute("Update Ap_RPT_QTY set QTY" & i & " =0 where   QTY" & i & " is null")
                    Next
                    .MoveNext()
                Loop
            End With
        End If

        sql = ""
        ' sql is the form-level field. Resetting it here discards any Bill_no or SecType condition
        ' the search controls built, and WHERE 1=1 lets every later condition start with AND.
        sql = " WHERE 1=1 "

        ' Cat_nm is filled from the lookup table that matches Grp. Index 0 of the combo box means
        ' no name filter. Any other choice adds an equality test on the name with single quotes
        ' doubled, so ab'c is sent as N'ab''c'.
        If RadioButton1.Checked = True Then
            CNN.Execute("UPDATE AP_RPT_QTY set Cat_nm = AP_OffSend_out.OffSend_nm FROM AP_RPT_QTY,AP_OffSend_out WHERE AP_RPT_QTY.Cat_id = AP_OffSend_out.OffSend_id ")
            If TextBox2.SelectedIndex = 0 Then
                sql = sql
            Else
                sql = sql & " AND dbo.AP_RPT_QTY.Cat_nm  = N'" & Replace(TextBox2.Text, "'", "''") & "' "
            End If
        Else
            sql = sql

        End If
        ' Same pattern for document types: Cat_id is matched to AP_Document.Dcm_Id, and TextBox5
        ' supplies the name filter.
        If RadioButton2.Checked = True Then
            CNN.Execute("UPDATE AP_RPT_QTY set Cat_nm = AP_Document.Dcm_Nm FROM AP_RPT_QTY,AP_Document WHERE AP_RPT_QTY.Cat_id = AP_Document.Dcm_Id ")
            If TextBox5.SelectedIndex = 0 Then
                sql = sql
            Else
                sql = sql & " AND dbo.AP_RPT_QTY.Cat_nm  = N'" & Replace(TextBox5.Text, "'", "''") & "' "
            End If
        Else
            sql = sql
        End If

        ' Same pattern for receiving places: the names come from AP_Location_Out, and TextBox4
        ' supplies the filter.
        If RadioButton3.Checked = True Then
            CNN.Execute("UPDATE AP_RPT_QTY set Cat_nm = AP_Location_Out.Location_Nm FROM AP_RPT_QTY,AP_Location_Out WHERE AP_RPT_QTY.Cat_id = AP_Location_Out.Location_id ")
            If TextBox4.SelectedIndex = 0 Then
                sql = sql
            Else
                sql = sql & " AND dbo.AP_RPT_QTY.Cat_nm  = N'" & Replace(TextBox4.Text, "'", "''") & "' "
            End If
        Else
            sql = sql
        End If

        UPDATE_Edit_Header()
        Dim SubOffice As String = ""
        Dim RSC As New ADODB.Recordset
        ' The four branches differ in the report class, one layout per month length (28, 29, 30,
        ' otherwise 31), and in the extra header work of the last branch. A change to a shared
        ' step has to be made in all four.
        If MD_DAY = 28 Then
            Dim RPTs As New CrystalReport_RPT_SATETI_Month_28
            Dim frmViewer As FrmPreview
            frmViewer = New FrmPreview
            ' TxtReceive is the caption for the group column. It is picked by the same radio
            ' buttons that chose Grp, so the caption matches the data.
            Dim TxtReceive As String = ""
            If RadioButton1.Checked = True Then
                TxtReceive = "ອົງກອນຜູ່ແຕ່ງ"
            ElseIf RadioButton2.Checked = True Then
                TxtReceive = "ຊື່ເອກະສານ"
            Else
                TxtReceive = "ບ່ອນນຳສົ່ງ"
            End If
            Dim txt As CrystalDecisions.CrystalReports.Engine.TextObject
            ' Each named text object must exist in the report layout. Each is filled from a form
            ' field before the data is bound.
            txt = RPTs.ReportDefinition.ReportObjects("Text3")

            txt.Text = TextBox9.Text
            txt = RPTs.ReportDefinition.ReportObjects("Text31")
            txt.Text = txtNo_id.Text

            txt = RPTs.ReportDefinition.ReportObjects("Text38")
            txt.Text = txtSig1.Text

            txt = RPTs.ReportDefinition.ReportObjects("Text39")
            txt.Text = txtSig2.Text

            txt = RPTs.ReportDefinition.ReportObjects("Text40")
            txt.Text = txtSig3.Text

            txt = RPTs.ReportDefinition.ReportObjects("Text41")
            txt.Text = txtSig4.Text

            txt = RPTs.ReportDefinition.ReportObjects("Text2")
            txt.Text = txtplace.Text

            txt = RPTs.ReportDefinition.ReportObjects("Text5")
            txt.Text = TxtReceive
            Dim strsql As String
            ' CROSS JOIN pairs every work-table row with AP_Office, and the off_id test keeps only
            ' the current office, so each category row carries that office's address columns. sql
            ' is placed directly after FROM, so it must begin with WHERE. Ordering by Cat_id fixes
            ' the row order in the report.
            strsql = " SELECT     dbo.AP_RPT_QTY.*, dbo.AP_Office.off_id, dbo.AP_Office.off_nm, dbo.AP_Office.off_StrtL, dbo.AP_Office.off_NoL, dbo.AP_Office.off_VillageL, dbo.AP_Office.Off_DistL, " & _
                                " dbo.AP_Office.Off_ProvL, dbo.AP_Office.Tel, dbo.AP_Office.Fax " & _
                        " FROM         dbo.AP_RPT_QTY CROSS JOIN " & _
                      " dbo.AP_Office  " & sql & "  and  AP_Office.off_id=N'" & Declear.office_id & "'  Order by AP_RPT_QTY.Cat_id  "
            LoadData(strsql, RSC)

            ' An empty result shows a message and returns without opening the viewer. This
            ' happens, for example, when there were no documents that month or the name filter
            ' matched nothing.
            If RSC.RecordCount <= 0 Then
                MsgBox("ບໍ່ມີຂໍ້ມູນ ກະລຸນາກວດສອບເງື່ອນໄຂຄືນໃໝ່ ", MsgBoxStyle.Information, " Check")
                Exit Sub
            End If

            RPTs.SetDataSource(RSC)
            txt = RPTs.ReportDefinition.ReportObjects("Email")
            txt.Text = MdlOffice.Email
            frmViewer.CryViewer1.ReportSource = RPTs

            frmViewer.CryViewer1.DisplayGroupTree = False
            ' The viewer opens maximized as an MDI child of APMAIN. Setting RPTs to Nothing only
            ' clears the local variable; the viewer still holds the report through ReportSource.
            frmViewer.MdiParent = APMAIN
            frmViewer.WindowState = FormWindowState.Maximized
            frmViewer.Show()
            frmViewer.Focus()
            RPTs = Nothing
        ElseIf MD_DAY = 29 Then
            ' The 29-day layout is used for February in leap years; otherwise this branch matches
            ' the 28-day one.
            Dim RPTs As New CrystalReport_RPT_SATETI_Month_29
            Dim frmViewer As FrmPreview
            frmViewer = New FrmPreview
            Dim TxtReceive As String = ""
            If RadioButton1.Checked = True Then
                TxtReceive = "ອົງກອນຜູ່ແຕ່ງ"
            ElseIf RadioButton2.Checked = True Then
                TxtReceive = "ຊື່ເອກະສານ"
            Else
                TxtReceive = "ບ່ອນນຳສົ່ງ"
            End If
            Dim txt As CrystalDecisions.CrystalReports.Engine.TextObject
            txt = RPTs.ReportDefinition.ReportObjects("Text3")

            txt.Text = TextBox9.Text
            txt = RPTs.ReportDefinition.ReportObjects("Text31")
            txt.Text = txtNo_id.Text

            txt = RPTs.ReportDefinition.ReportObjects("Text38")
            txt.Text = txtSig1.Text

            txt = RPTs.ReportDefinition.ReportObjects("Text39")
            txt.Text = txtSig2.Text

            txt = RPTs.ReportDefinition.ReportObjects("Text40")
            txt.Text = txtSig3.Text

            txt = RPTs.ReportDefinition.ReportObjects("Text41")
            txt.Text = txtSig4.Text

            txt = RPTs.ReportDefinition.ReportObjects("Text2")
            txt.Text = txtplace.Text

            txt = RPTs.ReportDefinition.ReportObjects("Text5")
            txt.Text = TxtReceive
            Dim strsql As String
            strsql = " SELECT     dbo.AP_RPT_QTY.*, dbo.AP_Office.off_id, dbo.AP_Office.off_nm, dbo.AP_Office.off_StrtL, dbo.AP_Office.off_NoL, dbo.AP_Office.off_VillageL, dbo.AP_Office.Off_DistL, " & _
                                " dbo.AP_Office.Off_ProvL, dbo.AP_Office.Tel, dbo.AP_Office.Fax " & _
                        " FROM         dbo.AP_RPT_QTY CROSS JOIN " & _
                      "  dbo.AP_Office " & sql & "  and  AP_Office.off_id=N'" & Declear.office_id & "'  Order by AP_RPT_QTY.Cat_id  "
            LoadData(strsql, RSC)

            If RSC.RecordCount <= 0 Then
                MsgBox("ບໍ່ມີຂໍ້ມູນ ກະລຸນາກວດສອບເງື່ອນໄຂຄືນໃໝ່ ", MsgBoxStyle.Information, " Check")
                Exit Sub
            End If

            RPTs.SetDataSource(RSC)
            txt = RPTs.ReportDefinition.ReportObjects("Email")
            txt.Text = MdlOffice.Email
            frmViewer.CryViewer1.ReportSource = RPTs

            frmViewer.CryViewer1.DisplayGroupTree = False
            frmViewer.MdiParent = APMAIN
            frmViewer.WindowState = FormWindowState.Maximized
            frmViewer.Show()
            frmViewer.Focus()
            RPTs = Nothing
        ElseIf MD_DAY = 30 Then
            ' The 30-day layout covers April, June, September and November.
            Dim RPTs As New CrystalReport_RPT_SATETI_Month_30
            Dim frmViewer As FrmPreview
            frmViewer = New FrmPreview
            Dim TxtReceive As String = ""
            If RadioButton1.Checked = True Then
                TxtReceive = "ອົງກອນຜູ່ແຕ່ງ"
            ElseIf RadioButton2.Checked = True Then
                TxtReceive = "ຊື່ເອກະສານ"
            Else
                TxtReceive = "ບ່ອນນຳສົ່ງ"
            End If
            Dim txt As CrystalDecisions.CrystalReports.Engine.TextObject
            txt = RPTs.ReportDefinition.ReportObjects("Text3")

            txt.Text = TextBox9.Text
            txt = RPTs.ReportDefinition.ReportObjects("Text31")
            txt.Text = txtNo_id.Text

            txt = RPTs.ReportDefinition.ReportObjects("Text38")
            txt.Text = txtSig1.Text

            txt = RPTs.ReportDefinition.ReportObjects("Text39")
            txt.Text = txtSig2.Text

            txt = RPTs.ReportDefinition.ReportObjects("Text40")
            txt.Text = txtSig3.Text

            txt = RPTs.ReportDefinition.ReportObjects("Text41")
            txt.Text = txtSig4.Text

            txt = RPTs.ReportDefinition.ReportObjects("Text2")
            txt.Text = txtplace.Text

            txt = RPTs.ReportDefinition.ReportObjects("Text5")
            txt.Text = TxtReceive
            Dim strsql As String
            strsql = " SELECT     dbo.AP_RPT_QTY.*, dbo.AP_Office.off_id, dbo.AP_Office.off_nm, dbo.AP_Office.off_StrtL, dbo.AP_Office.off_NoL, dbo.AP_Office.off_VillageL, dbo.AP_Office.Off_DistL, " & _
                                " dbo.AP_Office.Off_ProvL, dbo.AP_Office.Tel, dbo.AP_Office.Fax " & _
                        " FROM         dbo.AP_RPT_QTY CROSS JOIN " & _
                      "  dbo.AP_Office " & sql & "  and  AP_Office.off_id=N'" & Declear.office_id & "'  Order by AP_RPT_QTY.Cat_id  "
            LoadData(strsql, RSC)

            If RSC.RecordCount <= 0 Then
                MsgBox("ບໍ່ມີຂໍ້ມູນ ກະລຸນາກວດສອບເງື່ອນໄຂຄືນໃໝ່ ", MsgBoxStyle.Information, " Check")
                Exit Sub
            End If

            RPTs.SetDataSource(RSC)
            txt = RPTs.ReportDefinition.ReportObjects("Email")
            txt.Text = MdlOffice.Email
            frmViewer.CryViewer1.ReportSource = RPTs

            frmViewer.CryViewer1.DisplayGroupTree = False
            frmViewer.MdiParent = APMAIN
            frmViewer.WindowState = FormWindowState.Maximized
            frmViewer.Show()
            frmViewer.Focus()
            RPTs = Nothing
        Else
            ' Any other day count, which can only be 31 here, uses the base layout. Its query also
            ' selects AP_Office.Email, which the header fields below read.
            Dim RPTs As New CrystalReport_RPT_SATETI_Month
            Dim frmViewer As FrmPreview
            frmViewer = New FrmPreview
            Dim TxtReceive As String = ""
            If RadioButton1.Checked = True Then
                TxtReceive = "ອົງກອນຜູ່ແຕ່ງ"
            ElseIf RadioButton2.Checked = True Then
                TxtReceive = "ຊື່ເອກະສານ"
            Else
                TxtReceive = "ບ່ອນນຳສົ່ງ"
            End If
            Dim txt As CrystalDecisions.CrystalReports.Engine.TextObject
            txt = RPTs.ReportDefinition.ReportObjects("Text3")

            txt.Text = TextBox9.Text
            txt = RPTs.ReportDefinition.ReportObjects("Text31")
            txt.Text = txtNo_id.Text

            txt = RPTs.ReportDefinition.ReportObjects("Text38")
            txt.Text = txtSig1.Text

            txt = RPTs.ReportDefinition.ReportObjects("Text39")
            txt.Text = txtSig2.Text

            txt = RPTs.ReportDefinition.ReportObjects("Text40")
            txt.Text = txtSig3.Text

            txt = RPTs.ReportDefinition.ReportObjects("Text41")
            txt.Text = txtSig4.Text

            txt = RPTs.ReportDefinition.ReportObjects("Text2")
            txt.Text = txtplace.Text

            txt = RPTs.ReportDefinition.ReportObjects("Text5")
            txt.Text = TxtReceive
            Dim strsql As String
            strsql = " SELECT     dbo.AP_RPT_QTY.*, dbo.AP_Office.off_id, dbo.AP_Office.off_nm, dbo.AP_Office.off_StrtL, dbo.AP_Office.off_NoL, dbo.AP_Office.off_VillageL, dbo.AP_Office.Off_DistL, " & _
                              " dbo.AP_Office.Off_ProvL, dbo.AP_Office.Tel, dbo.AP_Office.Fax ,AP_Office.Email  " & _
                      "FROM         dbo.AP_RPT_QTY CROSS JOIN " & _
                      "  dbo.AP_Office " & sql & "   and  AP_Office.off_id=N'" & Declear.office_id & "'  Order by AP_RPT_QTY.Cat_id  "
            LoadData(strsql, RSC)

            If RSC.RecordCount <= 0 Then
                MsgBox("ບໍ່ມີຂໍ້ມູນ ກະລຸນາກວດສອບເງື່ອນໄຂຄືນໃໝ່ ", MsgBoxStyle.Information, " Check")
                Exit Sub
            End If

            ' The header values come from the first row only. The query is limited to one office
            ' id, so every row carries the same office columns. The values are also kept in UseAll
            ' fields. A null column becomes an empty string through ToString.
            UseAll.Sub_office = RSC.Fields("off_nm").Value.ToString()
            UseAll.Sub_office_Tel = RSC.Fields("Tel").Value.ToString()
            UseAll.Sub_office_Fax = RSC.Fields("Fax").Value.ToString()
            UseAll.Sub_office_Email = RSC.Fields("Email").Value.ToString()


            RPTs.SetDataSource(RSC)
            ' Tel shows phone and fax joined by " , "; when both are empty, only the separator
            ' appears.
            Dim txt2 As CrystalDecisions.CrystalReports.Engine.TextObject
            txt2 = RPTs.ReportDefinition.ReportObjects("TextHead")
            txt2.Text = MdlOffice.OffName
            txt2 = RPTs.ReportDefinition.ReportObjects("Nm")
            txt2.Text = UseAll.Sub_office
            txt2 = RPTs.ReportDefinition.ReportObjects("Tel")
            txt2.Text = UseAll.Sub_office_Tel & " , " & UseAll.Sub_office_Fax
            txt2 = RPTs.ReportDefinition.ReportObjects("Email")
            txt2.Text = UseAll.Sub_office_Email


            ' This overwrites the Email object set just above, so the report shows MdlOffice.Email
            ' rather than the sub-office address.
            txt = RPTs.ReportDefinition.ReportObjects("Email")
            txt.Text = MdlOffice.Email
            frmViewer.CryViewer1.ReportSource = RPTs

            frmViewer.CryViewer1.DisplayGroupTree = False
            frmViewer.MdiParent = APMAIN
            frmViewer.WindowState = FormWindowState.Maximized
            frmViewer.Show()
            frmViewer.Focus()
            RPTs = Nothing
        End If



    End Sub

    ''' <summary>
    ''' Prints the one outgoing document whose Bill_no equals SaleID. Both sql and SaleID must be
    ''' non-empty. sql acts only as a sign that a search was made; its text is not used in the
    ''' query.
    ''' </summary>
    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If sql = "" Then
            MsgBox("ກະລຸນາປ້ອນລາຍການຄົ້ນຫາກ່ອນ")
        ElseIf SaleID = "" Then
            MsgBox("ກະລຸນາເລືອກລາຍການກ່ອນ")
        Else
            Dim RSC As New ADODB.Recordset
            Dim RPTs As New CrystalReport_Ducoment_in
            Dim frmViewer As FrmPreview
            frmViewer = New FrmPreview
            ' Inner joins drop a document whose sender, receiving place or document type has no
            ' lookup row, so the report can come out empty even when the Bill_no exists. Unlike
            ' Load_Month, this handler makes no empty check before showing the viewer.
            LoadData("SELECT   dbo.AP_DocOut.*, dbo.AP_OffSend_out.OffSend_nm, dbo.AP_Location_Out.Location_Nm, dbo.AP_Document.Dcm_Nm " & _
                    " FROM         dbo.AP_DocOut INNER JOIN " & _
                   " dbo.AP_OffSend_out ON dbo.AP_DocOut.OffSend_ID = dbo.AP_OffSend_out.OffSend_id INNER JOIN " & _
                   " dbo.AP_Location_Out ON dbo.AP_DocOut.OffReceive_Id = dbo.AP_Location_Out.Location_id INNER JOIN " & _
                   " dbo.AP_Document ON dbo.AP_DocOut.DocType = dbo.AP_Document.Dcm_Id " & _
                    "WHERE 1=1 AND  AP_DocOut.Bill_no='" & Replace(SaleID, "'", "''") & "'", RSC)

            RPTs.SetDataSource(RSC)
            frmViewer.CryViewer1.ReportSource = RPTs

            frmViewer.CryViewer1.DisplayGroupTree = False
            frmViewer.MdiParent = APMAIN
            frmViewer.WindowState = FormWindowState.Maximized
            frmViewer.Show()
            frmViewer.Focus()
            RPTs = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Turning the bill-number filter on enables both of its input boxes; turning it off disables
    ''' them.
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

    ''' <summary>
    ''' While CheckBox3 is checked, CheckBox7 and CheckBox6 can't be changed; CheckBox6 does the
    ''' same to CheckBox7 and CheckBox3. So only one of these name filters can be switched on at a
    ''' time, and unchecking frees the others.
    ''' </summary>
    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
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

    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        If CheckBox4.Checked = True Then
            TextBox3.Enabled = True
        Else
            TextBox3.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Rebuilding sql first means the search doesn't depend on whether TextBox1 has raised a change
    ''' event since sql was last overwritten, for example by Load_Month.
    ''' </summary>
    Private Sub Button2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If CheckBox1.Checked = True Then

            TextBox1.Enabled = True
            ' The filter is built as on each keystroke. The leading % matches any Bill_no ending in
            ' the typed text.
            TextBox1_TextChanged_1(sender, e)
            LdData(mSql)
        Else
            TextBox1.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' sql is rebuilt from scratch here, so any earlier text is dropped, and the SecType condition
    ''' is added back only when its box is non-empty. An empty TextBox1 gives LIKE N'%', which
    ''' matches every non-null Bill_no.
    ''' </summary>
    Private Sub TextBox1_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        If CheckBox1.Checked = True Then

            TextBox1.Enabled = True
            ' This runs on every keystroke, so sql always holds the latest Bill_no pattern even
            ' before Button2 is pressed, followed by the current SecType condition when that
            ' filter is on.
            sql = " AND AP_DocOut.Bill_no LIKE N'%" & Replace(TextBox1.Text, "'", "''") & "' "
            If CheckBox2.Checked = True AndAlso txtSecType.Text <> "" Then
                sql = sql & " AND AP_DocOut.SecType = N'" & Replace(txtSecType.Text, "'", "''") & "' "
            End If
        Else
            TextBox1.Enabled = False
        End If
    End Sub

    Private Sub txtSecType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSecType.SelectedIndexChanged
        If CheckBox2.Checked = True Then
            txtSecType.Enabled = True

            ' Each selection change removes the earlier SecType condition and appends the new one.
            Dim secPos As Integer = InStr(sql, " AND AP_DocOut.SecType = ")
            ' InStr is 1-based and returns 0 when the text is not found, and Left(sql, secPos - 1)
            ' keeps everything before the old condition. Only the tail is cut because every
            ' handler here appends the SecType condition last. For example, with sql holding a
            ' Bill_no LIKE N'%12' part and SecType = N'A', choosing B keeps the Bill_no part and
            ' appends SecType = N'B'.
            If secPos > 0 Then sql = Strings.Left(sql, secPos - 1)
            sql = sql & " AND AP_DocOut.SecType = N'" & Replace(txtSecType.Text, "'", "''") & "' "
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

    ''' <summary>
    ''' Mirror of CheckBox3: checking enables TextBox4 and locks CheckBox7 and CheckBox3 until it is
    ''' unchecked.
    ''' </summary>
    Private Sub CheckBox6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox6.CheckedChanged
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

End Class
