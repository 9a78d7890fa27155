Partial Public Class Frm_RPT_SATITE_New_In
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' FG is hidden on load and filled by LdData. Each row gets 25 tab-separated values, one for
    ''' each column declared in the FormatString set in the Load handler.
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
    Friend WithEvents DateTimePicker5 As System.Windows.Forms.DateTimePicker
    Friend WithEvents OptGrp As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton

    ''' <summary>
    ''' Passed to LdData as its str argument and appended after the ORDER BY clause, so anything it
    ''' holds extends that clause rather than the WHERE conditions.
    ''' </summary>
    Private mSql As String
    ''' <summary>
    ''' Collects the filter built by btnServ_Click as fragments that each start with " AND". LdData
    ''' splices it in after "WHERE 1=1", and Button2_Click sets it back to empty.
    ''' </summary>
    Private sql As String

    ''' <summary>
    ''' Fills the three lookup combos, disables the filter inputs and lays out the grid columns
    ''' before reading the stored header texts.
    ''' </summary>
    Private Sub Frm_RPT_SATITE_New_In_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FG.Visible = False
        ' Clearing first keeps a second load from duplicating entries. The fixed item added next
        ' sits at index 0, ahead of the database names.
        TextBox2.Items.Clear()
        TextBox2.Items.Add("ທັງໝົດ")
        load_Cmb(" SELECT OffSend_nm FROM AP_OffSend ORDER BY OffSend_id ", "OffSend_nm", TextBox2)
        ' The fixed item added above makes Count at least 1, so index 0 (that fixed item) is what
        ' starts out selected.
        If TextBox2.Items.Count > 0 Then TextBox2.SelectedIndex = 0
        TextBox5.Items.Clear()
        TextBox5.Items.Add("ທັງໝົດ")
        load_Cmb(" SELECT Dcm_Nm FROM AP_Document ORDER BY Dcm_Id ", "Dcm_Nm", TextBox5)
        If TextBox5.Items.Count > 0 Then TextBox5.SelectedIndex = 0

        ' Location
        TextBox4.Items.Clear()
        TextBox4.Items.Add("ທັງໝົດ")
        load_Cmb(" SELECT Location_Nm FROM AP_Location ORDER BY Location_id ", "Location_Nm", TextBox4)
        If TextBox4.Items.Count > 0 Then TextBox4.SelectedIndex = 0



        ' The enabled state of the filter inputs changes only when btnServ_Click runs, not when a
        ' checkbox is ticked.
        TextBox7.Enabled = False
        TextBox8.Enabled = False

        ' btnServ_Click sets each of these from its checkbox on every search. A box becomes
        ' editable only after a search has run with its checkbox ticked.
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


        ' The pipe-separated captions define 25 columns, where a leading < means left-aligned and
        ' ^ means centred. The count and order must match the values LdData passes to AddItem. For
        ' example, the 24th caption pairs with the ST status text.
        FG.FormatString = "<ລ/ດ |<ເລກທີເຂົ້າ         |^ວັນທີເຂົ້າ       |<ເລກທີແລະຕົວອັກສອນຫຍໍ້ " & _
        "|^ວັນເດືອນປີເອກະສານ |<ລະດັບລັບ |<ລະດັບດ່ວນ |^ກຳນົດເວລາແກ້ໄຂ" & _
        "|<ອົງການຜູ່ແຕ່ງ             |<ສະບັບຕົ້ນ ຫຼືສຳເນົາ |<ບ່ອນນຳສົ່ງ                 " & _
        "|<ຊື່ເອກະສານ         |<ເລື່ອງ                |<ສະເໜີການນຳ     |<ຂັ້ນຕອນການແກ້ໄຂ      " & _
        "|<ຕອບເອກະສານເລກທີ |<ເນື້ອໃນຄຳຕອບ          |<ຄຳເຫັນຂອງການແກ້ໄຂ       " & _
        "|<ສັງລວມເນື້ອໃນຫຍໍ້          |<ຜູ່ຮັບເອກະສານ     |^ເອກະສານເຂົ້າທັງໝົດ  " & _
        "|^ຢູ່ເອກະສານສະບັບທີ |^ເກັບມ້ຽນສຳນວນເລກທີ |^ໄດ້ແກ້ໄຂ ຫຼື ບໍ່ |<ຜູ່ບັນທຶກ          "
        ' Runs last so the header and signature boxes show the saved values once the form is
        ' ready.
        Load_Header()

    End Sub
    ''' <summary>
    ''' Reads the AP_Header row with ID '3', the same row UPDATE_Edit_Header writes back. Edits made
    ''' on a search are therefore shown the next time the form opens. With no such row, the boxes
    ''' keep their designer text.
    ''' </summary>
    Private Sub Load_Header()
        Dim rsc As New ADODB.Recordset
        With rsc
            LoadData("SELECT Header_name,Bill_Header,Signatur_1,Signatur_2,Signatur_3,Signatur_4,Locate_Bill FROM AP_Header WHERE ID='3' ", rsc)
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
    ''' Builds the joined query, runs it and rewrites the grid from scratch. Because all three joins
    ''' are INNER, a document without a matching sender office, location or document type never
    ''' appears.
    ''' </summary>
    Private Sub LdData(ByVal str As String)

        Dim rsc As New ADODB.Recordset
        With rsc
            ' "WHERE 1=1" lets every fragment in sql begin with AND, so the query stays valid
            ' whether sql holds zero or many conditions.
            Dim msLSQL As String = " SELECT     dbo.AP_DocIn.*, dbo.AP_OffSend.OffSend_nm, dbo.AP_Location.Location_Nm, dbo.AP_Document.Dcm_Nm " & _
                            " FROM         dbo.AP_DocIn INNER JOIN " & _
                           " dbo.AP_OffSend ON dbo.AP_DocIn.OffSend_ID = dbo.AP_OffSend.OffSend_id INNER JOIN " & _
                           " dbo.AP_Location ON dbo.AP_DocIn.OffReceive_Id = dbo.AP_Location.Location_id INNER JOIN " & _
                           " dbo.AP_Document ON dbo.AP_DocIn.DocType = dbo.AP_Document.Dcm_Id " & _
                           " WHERE 1=1  " & _
                            sql & " Order by dbo.AP_DocIn.Bill_no " & str
            LoadData(msLSQL, rsc)

            ' Dropping back to one row keeps only the caption row and discards the previous
            ' results before new rows are appended.
            FG.Rows = 1
            If .RecordCount <> 0 Then
                ' Drawing is suspended while rows are added one by one and is turned back on after
                ' the If block, on both the empty and non-empty paths.
                FG.Redraw = VSFlex8U.RedrawSettings.flexRDNone
                While Not rsc.EOF
                    ' AbsolutePosition is the 1-based record number, so the third record gets "3"
                    ' in the first column. Dates are shown as dd/MM/yyyy, while the filters send
                    ' MM/dd/yyyy to the database. ST equal to 0 shows the first status label, and
                    ' any other value shows the second.
                    FG.AddItem(CStr(.AbsolutePosition) & vbTab & _
                        Trim(.Fields("Bill_no").Value.ToString) & vbTab & _
                        Format(.Fields("Bill_dt").Value, "dd/MM/yyyy") & vbTab & _
                        Trim(.Fields("NumberIN").Value.ToString) & vbTab & _
                        Format(.Fields("DateS").Value, "dd/MM/yyyy") & vbTab & _
                        Trim(.Fields("SecType").Value.ToString) & vbTab & _
                        Trim(.Fields("Urgent").Value.ToString) & vbTab & _
                        Format(.Fields("Dt_Exp").Value, "dd/MM/yyyy") & vbTab & _
                        Trim(.Fields("OffSend_nm").Value.ToString) & vbTab & _
                        Trim(.Fields("Origenail").Value.ToString) & vbTab & _
                        Trim(.Fields("Location_Nm").Value.ToString) & vbTab & _
                        Trim(.Fields("Dcm_Nm").Value.ToString) & vbTab & _
                        Trim(.Fields("Description").Value.ToString) & vbTab & _
                        Trim(.Fields("PSS").Value.ToString) & vbTab & _
                        Trim(.Fields("Dcm_edit").Value.ToString) & vbTab & _
                        Trim(.Fields("Document_no").Value.ToString) & vbTab & _
                        Trim(.Fields("Descript").Value.ToString) & vbTab & _
                        Trim(.Fields("Comment").Value.ToString) & vbTab & _
                        Trim(.Fields("Dcml").Value.ToString) & vbTab & _
                        Trim(.Fields("PersRec").Value.ToString) & vbTab & _
                        Trim(.Fields("Quant").Value.ToString) & vbTab & _
                        Trim(.Fields("IDno").Value.ToString) & vbTab & _
                        Trim(.Fields("Lct_refer").Value.ToString) & vbTab & _
                        IIf(.Fields("ST").Value = 0, "ຍັງບໍ່ແກ້ໄຂ", "ແກ້ໄຂແລ້ວ") & vbTab & _
                        Trim(.Fields("lst_usr").Value.ToString))

                    ' Without this MoveNext, EOF never becomes true and the loop never ends.
                    .MoveNext()
                End While
            Else
                ' With no matches, the grid keeps its caption row plus one empty row.
                FG.Rows = 2
            End If
            If .State = ADODB.ObjectStateEnum.adStateOpen Then .Close()
        End With

        ' The value -1 cast to RedrawSettings switches drawing back on.
        FG.Redraw = CType(-1, VSFlex8U.RedrawSettings)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub CndClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CndClose.Click
        Close()
    End Sub

    Private Sub TextBox1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Rebuilds the filter from nothing on each click. The date range from dpFromDate to dpToDate
    ''' is always applied, and each ticked checkbox ANDs one more condition. If CheckBox2 and
    ''' CheckBox5 are both ticked, SecType must equal both texts at once.
    ''' </summary>
    Private Sub btnServ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnServ.Click
        sql = ""
        ' BETWEEN is inclusive at both ends, and the dates are sent as MM/dd/yyyy literals.
        sql = " AND dbo.AP_DocIn.Bill_Dt between '" & Format(dpFromDate.Value, "MM/dd/yyyy") & "'AND '" & Format(dpToDate.Value, "MM/dd/yyyy") & "'   "
        If CheckBox1.Checked = True Then
            TextBox1.Enabled = True
            ' Replace doubles each single quote so typed text stays inside the SQL literal. For
            ' example, a ' in the box is sent as ''.
            sql = sql & " AND AP_DocIn.Bill_no >='" & Replace(TextBox1.Text, "'", "''") & "'  " & _
                  " AND AP_DocIn.Bill_no <= '" & Replace(TextBox7.Text, "'", "''") & "' "
        Else
            TextBox1.Enabled = False
            sql = sql
        End If
        If CheckBox11.Checked = True Then
            TextBox6.Enabled = True
            ' LIKE with % on both sides is a substring match, and the N prefix keeps Unicode text
            ' intact.
            sql = sql & " AND AP_DocIn.Bill_no LIKE N'%" & Replace(TextBox6.Text, "'", "''") & "%' "
        Else
            TextBox6.Enabled = False
            sql = sql
        End If
        If CheckBox2.Checked = True Then
            txtSecType.Enabled = True
            sql = sql & " AND AP_DocIn.SecType = N'" & Replace(txtSecType.Text, "'", "''") & "' "
        Else
            txtSecType.Enabled = False
            sql = sql
        End If
        If CheckBox5.Checked = True Then
            ComboBox1.Enabled = True
            sql = sql & " AND AP_DocIn.SecType = N'" & Replace(ComboBox1.Text, "'", "''") & "' "
        Else
            ComboBox1.Enabled = False
            sql = sql
        End If

        If CheckBox3.Checked = True Then
            TextBox2.Enabled = True
            sql = sql & " AND dbo.AP_OffSend.OffSend_nm  LIKE N'%" & Replace(TextBox2.Text, "'", "''") & "%' "
        Else
            TextBox2.Enabled = False
            sql = sql
        End If

        If CheckBox4.Checked = True Then
            TextBox3.Enabled = True
            sql = sql & " AND dbo.AP_DocIn.Description  LIKE N'%" & Replace(TextBox3.Text, "'", "''") & "%' "
        Else
            TextBox3.Enabled = False
            sql = sql
        End If

        If CheckBox6.Checked = True Then
            TextBox4.Enabled = True
            sql = sql & " AND dbo.AP_Location.Location_Nm  LIKE N'%" & Replace(TextBox4.Text, "'", "''") & "%' "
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

            sql = sql & " AND dbo.AP_DocIn.DateS between '" & Format(DateTimePicker1.Value, "MM/dd/yyyy") & "'AND '" & Format(DateTimePicker2.Value, "MM/dd/yyyy") & "'   "

        Else
            DateTimePicker1.Enabled = False
            DateTimePicker2.Enabled = False
            sql = sql
        End If
        ' This ANDs a second Bill_Dt range with the mandatory one, so only the overlap remains.
        ' With a main range of 1–31 January and this one of 15 January–15 February, only 15–31
        ' January rows match.
        If CheckBox9.Checked = True Then
            DateTimePicker3.Enabled = True
            DateTimePicker4.Enabled = True

            sql = sql & " AND dbo.AP_DocIn.Bill_Dt between '" & Format(DateTimePicker3.Value, "MM/dd/yyyy") & "'AND '" & Format(DateTimePicker4.Value, "MM/dd/yyyy") & "'   "

        Else
            DateTimePicker3.Enabled = False
            DateTimePicker4.Enabled = False
            sql = sql
        End If
        ' Index 0 filters ST='0'. Any other index, including -1 when nothing is selected, filters
        ' ST='1'.
        If CheckBox10.Checked = True Then
            ComboBox2.Enabled = True
            If ComboBox2.SelectedIndex = 0 Then
                sql = sql & " AND dbo.AP_DocIn.ST='0' "
            Else
                sql = sql & " AND dbo.AP_DocIn.ST='1' "
            End If
        Else
            ComboBox2.Enabled = False
        End If
        ' The header texts are saved on every search, before the query runs, even if nothing is
        ' printed afterwards.
        UPDATE_Edit_Header()
        LdData(mSql)

    End Sub
    ''' <summary>
    ''' Writes the seven header and signature boxes back to the AP_Header row with ID '3'. Quotes
    ''' are doubled and N literals keep Unicode text.
    ''' </summary>
    Private Sub UPDATE_Edit_Header()

        cnn.Execute("UPDATE AP_Header SET  Header_name=N'" & Replace(TextBox9.Text, "'", "''") & "', " & _
                         " Bill_Header=N'" & Replace(txtNo_id.Text, "'", "''") & "', " & _
                         " Signatur_1=N'" & Replace(txtSig1.Text, "'", "''") & "', " & _
                         " Signatur_2=N'" & Replace(txtSig2.Text, "'", "''") & "', " & _
                         " Signatur_3=N'" & Replace(txtSig3.Text, "'", "''") & "', " & _
                         " Signatur_4=N'" & Replace(txtSig4.Text, "'", "''") & "', " & _
                         " Locate_Bill=N'" & Replace(txtplace.Text, "'", "''") & "' " & _
                         " WHERE ID='3'  ")

    End Sub
    ''' <summary>
    ''' With sql empty, only "WHERE 1=1" remains, so LdData lists every document that the inner
    ''' joins keep.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        sql = ""
        LdData(mSql)
    End Sub

    Private Sub FG2_DblClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub FG2_KeyUpEvent(ByVal sender As Object, ByVal e As AxVSFlex8U._IVSFlexGridEvents_KeyUpEvent)

    End Sub

    Private Sub FG2_SelChange(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button3_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button4_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Sets the shared EditActive flag before frmDocIn is shown as a child of APMAIN.
        EditActive = True
        frmDocIn.MdiParent = APMAIN
        frmDocIn.Show()
        frmDocIn.Focus()

    End Sub

    Private Sub FG_SelChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FG.SelChange
        ' Column 1 holds Bill_no in LdData's layout, and column 0 is only the running number.
        ' SaleID therefore receives the selected row's bill number.
        SaleID = FG.get_TextMatrix(FG.Row, 1)

    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        ' Both bounds equal office_id, so the pair acts as a prefix test. An office_id of "01"
        ' keeps rows whose office_id starts with "01", such as "0105".
        MD_SEC = "  and  left(AP_DocIn.office_id,'" & Len(office_id) & "')>='" & office_id & "' and  left(AP_DocIn.office_id,'" & Len(office_id) & "')<='" & office_id & "'    "
        ' Exactly one report loader runs: OptMonth picks Load_Month, OptGrp picks Load_SOKYear,
        ' and anything else falls through to Load_year.
        If OptMonth.Checked = True Then
            Load_Month()
        ElseIf OptGrp.Checked = True Then
            Load_SOKYear()
        Else
            Load_year()
        End If

    End Sub

End Class
