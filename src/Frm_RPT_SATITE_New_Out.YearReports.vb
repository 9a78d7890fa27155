' Builds a yearly report of outgoing-document quantities for the year picked in dpFromDate, with
' one row per value of a grouping column and twelve monthly totals. Each method runs the same
' steps in order. It rebuilds the work table Ap_RPT_QTY from AP_DocOut, fills the QTY1 to QTY12
' columns month by month, and copies display names into Cat_nm. It then applies the optional name
' filter, reads the rows together with the logged-in office's details, and shows them in a Crystal
' Reports preview. Load_year and Load_SOKYear differ only in the report class they fill.
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class Frm_RPT_SATITE_New_Out
    Inherits System.Windows.Forms.Form

    Dim MD_DAY As String
    ''' <summary>
    ''' The radio buttons choose both the grouping column and the lookup table that supplies names,
    ''' so the two choices must stay in step.
    ''' </summary>
    Private Sub Load_year()
        Dim strField As String = ""
        'Year
        strField = ""
        ' When neither RadioButton1 nor RadioButton2 is checked, the Else branch groups by
        ' OffReceive_Id. Names for that choice are filled only further down, when RadioButton3 is
        ' checked.
        If RadioButton1.Checked = True Then
            strField = "OffSend_ID"
        ElseIf RadioButton2.Checked = True Then
            strField = "DocType"
        Else
            strField = "OffReceive_Id"
        End If
        Dim SqlCMD As String = ""
        ' Deleting first makes each run rebuild the table from scratch. Only grouping values that
        ' have at least one row with Quant > 0 in the chosen year get a row, and GROUP BY keeps
        ' one row per value.
        Dim SqlInsert As String = " Delete Ap_RPT_QTY  insert into Ap_RPT_QTY (Cat_id) select " & strField & " from AP_DocOut where AP_DocOut.Quant > 0  And year(Bill_dt)='" & (Format(dpFromDate.Value, "yyyy")) & "'    group by " & strField & " "
        CNN.Execute(SqlInsert)
        ' This reads back the ids just inserted so that each one can be given its monthly totals
        ' one at a time.
        LoadData("SELECT Cat_id FROM Ap_RPT_QTY ", RSC)
        If RSC.RecordCount <> 0 Then
            With RSC
                While Not .EOF

                    Dim Txt As String
                    ' Single quotes are doubled so that the id can sit inside the quoted SQL
                    ' literals below.
                    Dim catId As String = Replace(.Fields("Cat_id").Value & "", "'", "''")
                    Dim itemfrum As Integer = 1
                    For itemfrum = 1 To 12
                        ' The column name is built from the loop counter, so month 3 writes QTY3.
                        ' Example: for year 2023 and Cat_id A, QTY3 becomes the sum of Quant over
                        ' all March 2023 rows whose grouping column equals A. This monthly sum has
                        ' no Quant > 0 condition.
                        Txt = " Update Ap_RPT_QTY set QTY" & itemfrum & " =  (select  sum(Quant)  from AP_DocOut  Where  month(bill_dt)=" & itemfrum & "  And year(bill_dt)='" & (Format(dpFromDate.Value, "yyyy")) & "'  And  " & strField & " ='" & catId & "'   " & SqlCMD & "  group by " & strField & " ) where Cat_id='" & catId & "'"
                        CNN.Execute(Txt)
                        ' A month with no matching rows makes the subquery return NULL. This
                        ' resets it to 0 so the report shows zeros rather than blanks.
                        CNN.Execute("Update Ap_RPT_QTY set QTY" & itemfrum & " =0 where   QTY" & itemfrum & " is null")
                    Next
                    .MoveNext()
                End While
            End With
        End If
        'Searching 
        sql = ""
        ' Starting with 1=1 lets every optional filter below be appended as an AND clause.
        sql = " WHERE 1=1 "
        If RadioButton1.Checked = True Then
            ' Names are matched by id. Rows with no match in AP_OffSend_out keep Cat_nm unset, so
            ' a name filter drops them.
            CNN.Execute(("UPDATE AP_RPT_QTY set Cat_nm = AP_OffSend_out.OffSend_nm FROM AP_RPT_QTY,AP_OffSend_out WHERE " + "AP_RPT_QTY.Cat_id = AP_OffSend_out.OffSend_id "))
            ' Index 0 adds no condition, and every row stays. Any other selection filters on the
            ' exact name shown, compared as a Unicode literal.
            If TextBox2.SelectedIndex = 0 Then
                sql = sql
            Else
                sql = sql & " AND dbo.AP_RPT_QTY.Cat_nm  = N'" & Replace(TextBox2.Text, "'", "''") & "' "
            End If
        Else
            sql = sql
        End If
        ' Same pattern as above, with names taken from AP_Document when grouping by DocType.
        If RadioButton2.Checked = True Then
            CNN.Execute(("UPDATE AP_RPT_QTY set Cat_nm = AP_Document.Dcm_Nm FROM AP_RPT_QTY,AP_Document WHERE " + "AP_RPT_QTY.Cat_id = AP_Document.Dcm_Id "))
            If TextBox5.SelectedIndex = 0 Then
                sql = sql
            Else
                sql = sql & " AND dbo.AP_RPT_QTY.Cat_nm  = N'" & Replace(TextBox5.Text, "'", "''") & "' "
            End If
        Else
            sql = sql
        End If

        ' Names for the OffReceive_Id grouping come from AP_Location_Out, and only when
        ' RadioButton3 is checked.
        If RadioButton3.Checked = True Then
            CNN.Execute(("UPDATE AP_RPT_QTY set Cat_nm = AP_Location_Out.Location_Nm FROM AP_RPT_QTY,AP_Location_Out WHERE " + "AP_RPT_QTY.Cat_id = AP_Location_Out.Location_id "))
            If TextBox4.SelectedIndex = 0 Then
                sql = sql
            Else
                sql = sql & " AND dbo.AP_RPT_QTY.Cat_nm  = N'" & Replace(TextBox4.Text, "'", "''") & "' "
            End If
        Else
            sql = sql
        End If

        Call UPDATE_Edit_Header()
        Dim sql1 As String = ""
        Dim rls As New ADODB.Recordset
        Dim rpts As New CrystalReport_RPT_Year
        Dim frptvs As New FrmPreview
        Dim strHeader As String = ""

        ' The header text in Text5 follows the same radio choice as the grouping column, so the
        ' column title matches the data.
        If RadioButton1.Checked = True Then
            strHeader = "ອົງກອນຜູ່ແຕ່ງ"
        Else
            If RadioButton2.Checked = True Then
                strHeader = "ຊື່ເອກະສານ"
            Else
                strHeader = "ບ່ອນນຳສົ່ງ"
            End If
        End If

        ' Each named text object on the report is given the value from a form field. If a name is
        ' missing from the report definition, the lookup fails at run time.
        Dim txtObject As TextObject
        txtObject = rpts.ReportDefinition.ReportObjects("Text3")
        txtObject.Text = TextBox9.Text
        txtObject = rpts.ReportDefinition.ReportObjects("Text31")
        txtObject.Text = txtNo_id.Text
        txtObject = rpts.ReportDefinition.ReportObjects("Text38")
        txtObject.Text = txtSig1.Text
        txtObject = rpts.ReportDefinition.ReportObjects("Text39")
        txtObject.Text = txtSig2.Text
        txtObject = rpts.ReportDefinition.ReportObjects("Text40")
        txtObject.Text = txtSig3.Text
        txtObject = rpts.ReportDefinition.ReportObjects("Text41")
        txtObject.Text = txtSig4.Text
        txtObject = rpts.ReportDefinition.ReportObjects("Text2")
        txtObject.Text = txtplace.Text
        txtObject = rpts.ReportDefinition.ReportObjects("Text5")
        txtObject.Text = strHeader

        ' CROSS JOIN adds the logged-in office's columns to every row. If that office has no
        ' AP_Office row, the result is empty and the message below appears.
        sql1 = " SELECT     dbo.AP_RPT_QTY.*, dbo.AP_Office.off_id, dbo.AP_Office.off_nm, dbo.AP_Office.off_StrtL, dbo.AP_Office.off_NoL, dbo.AP_Office.off_VillageL, dbo.AP_Office.Off_DistL,  dbo.AP_Office.Off_ProvL, dbo.AP_Office.Tel, dbo.AP_Office.Fax  FROM         dbo.AP_RPT_QTY CROSS JOIN   dbo.AP_Office " & (sql) & "  and  AP_Office.off_id=N'" & Declear.office_id & "'  Order by AP_RPT_QTY.Cat_id  "
        Call LoadData(sql1, rls)
        ' An empty result ends the method after a message, before any preview window is created.
        ' This covers both a filter that matches nothing and an office id that has no AP_Office
        ' row.
        If rls.RecordCount <= 0 Then
            MsgBox("ບໍ່ມີຂໍ້ມູນ ກະລຸນາກວດສອບເງື່ອນໄຂຄືນໃໝ່ ", MsgBoxStyle.Information, " Check")
            Exit Sub
        End If
        With rpts
            ' The ADO recordset becomes the report's data, so its column names must match the
            ' fields the report expects.
            .SetDataSource(rls)
        End With
        frptvs.CryViewer1.ReportSource = rpts
        frptvs.CryViewer1.DisplayGroupTree = False
        ' The preview opens as a maximized child of APMAIN, and a new preview window is created on
        ' each call.
        frptvs.MdiParent = APMAIN
        frptvs.WindowState = FormWindowState.Maximized
        frptvs.Show()
        frptvs.Focus()
    End Sub

    ''' <summary>
    ''' Same steps as Load_year. Only the report class filled at the end differs, so a change to the
    ''' queries here usually needs the same change in Load_year.
    ''' </summary>
    Private Sub Load_SOKYear()
        Dim strField As String = ""
        'Year
        strField = ""
        If RadioButton1.Checked = True Then
            strField = "OffSend_ID"
        ElseIf RadioButton2.Checked = True Then
            strField = "DocType"
        Else
            strField = "OffReceive_Id"
        End If
        Dim SqlCMD As String = ""
        ' This rebuilds Ap_RPT_QTY in the same way as Load_year, so running either method replaces
        ' whatever the other one left behind.
        Dim SqlInsert As String = " Delete Ap_RPT_QTY  insert into Ap_RPT_QTY (Cat_id) select " & strField & " from AP_DocOut where AP_DocOut.Quant > 0  And year(Bill_dt)='" & (Format(dpFromDate.Value, "yyyy")) & "'    group by " & strField & " "
        CNN.Execute(SqlInsert)
        LoadData("SELECT Cat_id FROM Ap_RPT_QTY ", RSC)
        If RSC.RecordCount <> 0 Then
            With RSC
                While Not .EOF

                    Dim Txt As String
                    Dim catId As String = Replace(.Fields("Cat_id").Value & "", "'", "''")
                    Dim itemfrum As Integer = 1
                    For itemfrum = 1 To 12
                        ' This is the same per-month total as in Load_year. Month n fills column
                        ' QTYn for the current Cat_id only.
                        Txt = " Update Ap_RPT_QTY set QTY" & itemfrum & " =  (select  sum(Quant)  from AP_DocOut  Where  month(bill_dt)=" & itemfrum & "  And year(bill_dt)='" & (Format(dpFromDate.Value, "yyyy")) & "'  And  " & strField & " ='" & catId & "'   " & SqlCMD & "  group by " & strField & " ) where Cat_id='" & catId & "'"
                        CNN.Execute(Txt)
                        ' This zeroes the month column for every row where it is still NULL, not
                        ' just the current id. That does no harm, because rows not yet processed
                        ' are filled again on their own pass.
                        CNN.Execute("Update Ap_RPT_QTY set QTY" & itemfrum & " =0 where   QTY" & itemfrum & " is null")
                    Next
                    .MoveNext()
                End While
            End With
        End If
        'Searching 
        sql = ""
        sql = " WHERE 1=1 "
        If RadioButton1.Checked = True Then
            CNN.Execute(("UPDATE AP_RPT_QTY set Cat_nm = AP_OffSend_out.OffSend_nm FROM AP_RPT_QTY,AP_OffSend_out WHERE " + "AP_RPT_QTY.Cat_id = AP_OffSend_out.OffSend_id "))
            If TextBox2.SelectedIndex = 0 Then
                sql = sql
            Else
                sql = sql & " AND dbo.AP_RPT_QTY.Cat_nm  = N'" & Replace(TextBox2.Text, "'", "''") & "' "
            End If
        Else
            sql = sql
        End If
        If RadioButton2.Checked = True Then
            CNN.Execute(("UPDATE AP_RPT_QTY set Cat_nm = AP_Document.Dcm_Nm FROM AP_RPT_QTY,AP_Document WHERE " + "AP_RPT_QTY.Cat_id = AP_Document.Dcm_Id "))
            If TextBox5.SelectedIndex = 0 Then
                sql = sql
            Else
                sql = sql & " AND dbo.AP_RPT_QTY.Cat_nm  = N'" & Replace(TextBox5.Text, "'", "''") & "' "
            End If
        Else
            sql = sql
        End If

        If RadioButton3.Checked = True Then
            CNN.Execute(("UPDATE AP_RPT_QTY set Cat_nm = AP_Location_Out.Location_Nm FROM AP_RPT_QTY,AP_Location_Out WHERE " + "AP_RPT_QTY.Cat_id = AP_Location_Out.Location_id "))
            If TextBox4.SelectedIndex = 0 Then
                sql = sql
            Else
                sql = sql & " AND dbo.AP_RPT_QTY.Cat_nm  = N'" & Replace(TextBox4.Text, "'", "''") & "' "
            End If
        Else
            sql = sql
        End If

        Call UPDATE_Edit_Header()
        Dim sql1 As String = ""
        Dim rls As New ADODB.Recordset
        ' This is the only step that differs from Load_year. The text object names set below must
        ' also exist in this report.
        Dim rpts As New CrystalReport_RPT_SATETI_SOK_Year
        Dim frptvs As New FrmPreview
        Dim strHeader As String = ""

        If RadioButton1.Checked = True Then
            strHeader = "ອົງກອນຜູ່ແຕ່ງ"
        Else
            If RadioButton2.Checked = True Then
                strHeader = "ຊື່ເອກະສານ"
            Else
                strHeader = "ບ່ອນນຳສົ່ງ"
            End If
        End If

        Dim txtObject As TextObject
        txtObject = rpts.ReportDefinition.ReportObjects("Text3")
        txtObject.Text = TextBox9.Text
        txtObject = rpts.ReportDefinition.ReportObjects("Text31")
        txtObject.Text = txtNo_id.Text
        txtObject = rpts.ReportDefinition.ReportObjects("Text38")
        txtObject.Text = txtSig1.Text
        txtObject = rpts.ReportDefinition.ReportObjects("Text39")
        txtObject.Text = txtSig2.Text
        txtObject = rpts.ReportDefinition.ReportObjects("Text40")
        txtObject.Text = txtSig3.Text
        txtObject = rpts.ReportDefinition.ReportObjects("Text41")
        txtObject.Text = txtSig4.Text
        txtObject = rpts.ReportDefinition.ReportObjects("Text2")
        txtObject.Text = txtplace.Text
        txtObject = rpts.ReportDefinition.ReportObjects("Text5")
        txtObject.Text = strHeader

        ' The filter string sql always starts with WHERE 1=1, so the office condition can safely
        ' follow with "and".
        sql1 = " SELECT     dbo.AP_RPT_QTY.*, dbo.AP_Office.off_id, dbo.AP_Office.off_nm, dbo.AP_Office.off_StrtL, dbo.AP_Office.off_NoL, dbo.AP_Office.off_VillageL, dbo.AP_Office.Off_DistL,  dbo.AP_Office.Off_ProvL, dbo.AP_Office.Tel, dbo.AP_Office.Fax  FROM         dbo.AP_RPT_QTY CROSS JOIN   dbo.AP_Office  " & (sql) & "  and  AP_Office.off_id=N'" & Declear.office_id & "'  Order by AP_RPT_QTY.Cat_id  "
        Call LoadData(sql1, rls)
        If rls.RecordCount <= 0 Then
            MsgBox("ບໍ່ມີຂໍ້ມູນ ກະລຸນາກວດສອບເງື່ອນໄຂຄືນໃໝ່ ", MsgBoxStyle.Information, " Check")
            Exit Sub
        End If
        With rpts
            .SetDataSource(rls)
        End With
        frptvs.CryViewer1.ReportSource = rpts
        frptvs.CryViewer1.DisplayGroupTree = False
        frptvs.MdiParent = APMAIN
        frptvs.WindowState = FormWindowState.Maximized
        frptvs.Show()
        frptvs.Focus()
    End Sub


End Class
