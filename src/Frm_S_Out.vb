Imports ADODB
Public Class Frm_S_Out


    Dim mSql As String
    ''' <summary>
    ''' The WHERE clause shared by LdData and btnPrint_Click. It starts as a filter that matches
    ''' every row, so the MD_SEC text placed after it, which begins with "and", follows a complete
    ''' clause. Pressing Enter in TextBox1, btnServ_Click and Button2_Click each replace it.
    ''' </summary>
    Dim sql As String = " WHERE 1=1 "
    ''' <summary>
    ''' The connector word shown to the user in FG2 column 1 for each condition after the first.
    ''' MDS2 is the matching SQL keyword, which goes into column 5.
    ''' </summary>
    Dim MDS As String = ""
    Dim MDS2 As String = ""
    ''' <summary>
    ''' The value shown in FG2 column 4. For the date fields it is the date formatted yyyy-MM-dd;
    ''' otherwise it is TextBox1's text. Non-LIKE conditions also use it as their quoted SQL value.
    ''' </summary>
    Dim MDSD As String = ""
    ''' <summary>
    ''' The column name chosen in ComboBox1. ComboBox1_SelectedIndexChanged sets it, and
    ''' Button1_Click sets it again.
    ''' </summary>
    Dim MD_CMB1 As String = ""
    ''' <summary>
    ''' Holds either a bare comparison operator or, for the second condition choice, a whole LIKE
    ''' clause with the value already inside it.
    ''' </summary>
    Dim MD_CMB2 As String = ""
    ''' <summary>
    ''' The raw TextBox1 text for comparison conditions. It is empty for LIKE, because MD_CMB2
    ''' already carries the value.
    ''' </summary>
    Dim MD_S As String = ""


    Private Sub Frm_S_Out_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' FG2 columns 5 to 9 hold the SQL fragments (connector, column, operator, quoted value and
        ' their joined text). Hiding them leaves only the readable columns 1 to 4 in view.
        FG2.ColHidden(5) = True
        FG2.ColHidden(6) = True
        FG2.ColHidden(7) = True
        FG2.ColHidden(8) = True
        FG2.ColHidden(9) = True

        ' Setting the index raises ComboBox1_SelectedIndexChanged when the index changes. That
        ' handler sets MD_CMB1 to Bill_no and hides Panel2 before any search runs.
        ComboBox1.SelectedIndex = 0
        ComboBox2.SelectedIndex = 0

        ' In the format string "|" separates columns, "<" left-aligns and "^" centres. The 26
        ' captions match, in order, the 26 values LdData adds for each record, with Bill_Run last
        ' at index 25.
        FG.FormatString = "<ລ/ດ |<ເລກທີອອກ        |^ວັນທີອອກ        |<ເລກທີແລະຕົວອັກສອນຫຍໍ້ |^ວັນເດືອນປີເອກະສານ |<ລະດັບລັບ |<ລະດັບດ່ວນ |^ກຳນົດເວລາແກ້ໄຂ|<ອົງການຜູ່ແຕ່ງ             |<ສະບັບຕົ້ນ ຫຼືສຳເນົາ |<ບ່ອນນຳສົ່ງ                 |<ຊື່ເອກະສານ         |<ເລື່ອງ                |<ສະເໜີການນຳ     |<ຂັ້ນຕອນການແກ້ໄຂ      |<ຕອບເອກະສານເລກທີ |<ເນື້ອໃນຄຳຕອບ          |<ຄຳເຫັນຂອງການແກ້ໄຂ       |<ສັງລວມເນື້ອໃນຫຍໍ້          |<ຜູ່ຮັບເອກະສານ     |^ເອກະສານເຂົ້າທັງໝົດ  |^ຢູ່ເອກະສານສະບັບທີ |^ເກັບມ້ຽນສຳນວນເລກທີ |^ໄດ້ແກ້ໄຂ ຫຼື ບໍ່ |<ຜູ່ບັນທຶກ          |Bill_Run"
        ' Column 25 keeps Bill_Run out of view, and FG_SelChange still reads it.
        FG.ColHidden(25) = True
        ' FG2 has ten columns. Column 0 is unused, 1 to 4 are the visible connector, field,
        ' condition and value, and 5 to 9 are their SQL counterparts, filled by Button1_Click and
        ' the joining code.
        FG2.FormatString = "|^ເຊື່ອມຕໍ່|<ຈຸດປະສົງຄົ້ນຫາ             |< ເງື່ອນໄຂ            |<ຄ່າກຳນົດ           |^ ເຊື່ອມຕໍ່    |<ຈຸດປະສົງຄົ້ນຫາ   |< ເງື່ອນໄຂ  |<ຄ່າກຳນົດ          |<ຄ່າ           "
        ' Makes AND the default connector for conditions added later.
        RadioButton1.Checked = True

    End Sub
    Private Sub Save()

    End Sub

    ''' <summary>The form's SQL as sent; Frm_S_in turns it to the incoming tables.</summary>
    Protected Overridable Function Q(ByVal s As String) As String
        Return s
    End Function

    ''' <summary>
    ''' The single-document layout used by Button3_Click. A subclass that overrides it keeps the
    ''' same query and preview path.
    ''' </summary>
    Protected Overridable Function DocReport() As CrystalDecisions.CrystalReports.Engine.ReportClass
        Return New CrystalReport_Ducoment_Out
    End Function

    ''' <summary>
    ''' The layout for the whole filtered list printed by btnPrint_Click.
    ''' </summary>
    Protected Overridable Function ListReport() As CrystalDecisions.CrystalReports.Engine.ReportClass
        Return New CrystalReport_Ducoment_Out_List_New_S
    End Function
    ''' <summary>
    ''' Reloads FG from AP_DocOut using the shared sql clause, MD_SEC, and str appended after ORDER
    ''' BY Bill_no. Every search, reset and Enter press ends in this method.
    ''' </summary>
    Private Sub LdData(ByVal str As String)
        Dim cmd As ADODB.Recordset
        Dim sqlCMD As String

        ' Keeps only documents whose office_id starts with the current office id. With office_id
        ' "01", both bounds compare left(AP_DocOut.office_id,'2') with '01', so "0105" passes and
        ' "0201" does not. It is stored before the SELECT text that concatenates MD_SEC is built.
        UseAll.MD_SEC = "  and  left(AP_DocOut.office_id,'" & Len(Declear.office_id) & "')>='" & Declear.office_id & "' and  left(AP_DocOut.office_id,'" & Len(Declear.office_id) & "')<='" & Declear.office_id & "'    "

        cmd = New ADODB.Recordset

        ' The inner joins drop any document whose sender, receiving location or document type has
        ' no matching row. sql must begin with WHERE, because it is pasted straight after the
        ' joins.
        sqlCMD = " SELECT     dbo.AP_DocOut.*, dbo.AP_OffSend_out.OffSend_nm, dbo.AP_Location_Out.Location_Nm, dbo.AP_Document.Dcm_Nm " & _
                  " FROM         dbo.AP_DocOut INNER JOIN " & _
                                  " dbo.AP_OffSend_out ON dbo.AP_DocOut.OffSend_ID = dbo.AP_OffSend_out.OffSend_id INNER JOIN " & _
                   " dbo.AP_Location_Out ON dbo.AP_DocOut.OffReceive_Id = dbo.AP_Location_Out.Location_id INNER JOIN " & _
                 " dbo.AP_Document ON dbo.AP_DocOut.DocType = dbo.AP_Document.Dcm_Id   " & _
                   " " & sql & " " & MD_SEC & " Order by dbo.AP_DocOut.Bill_no " & str

        ' Q lets a derived form rewrite the statement before LoadSystem.LoadData fills cmd.
        LoadSystem.LoadData(Q(sqlCMD), cmd)

        ' Keeps only the header row, so a reload never appends to the previous result.
        FG.Rows = 1

        If cmd.RecordCount <> 0 Then
            ' Redraw is switched off so the grid does not repaint after each added row. It is
            ' switched back on after both branches.
            FG.Redraw = False

            ' Each record becomes one tab-separated row. AbsolutePosition gives the 1-based
            ' running number, dates print as dd/MM/yyyy and a null Dt_Exp prints as empty. ST
            ' equal to 0 shows the first status label; any other value shows the second.
            While cmd.EOF = False

                'auto numbering 
                FG.AddItem("" & _
                            cmd.AbsolutePosition & vbTab & _
                            Trim(cmd.Fields("Bill_no").Value.ToString) & vbTab & _
                            Format(cmd.Fields("Bill_dt").Value, "dd/MM/yyyy") & vbTab & _
                            Trim(cmd.Fields("NumberIN").Value.ToString) & vbTab & _
                            Format(cmd.Fields("DateS").Value, "dd/MM/yyyy") & vbTab & _
                            Trim(cmd.Fields("SecType").Value.ToString) & vbTab & _
                            Trim(cmd.Fields("Urgent").Value.ToString) & vbTab & _
                            If(IsDBNull(cmd.Fields("Dt_Exp").Value), "", Format(cmd.Fields("Dt_Exp").Value, "dd/MM/yyyy")) & vbTab & _
                            Trim(cmd.Fields("OffSend_nm").Value.ToString) & vbTab & _
                            Trim(cmd.Fields("Origenail").Value.ToString) & vbTab & _
                            Trim(cmd.Fields("Location_Nm").Value.ToString) & vbTab & _
                            Trim(cmd.Fields("Dcm_Nm").Value.ToString) & vbTab & _
                            Trim(cmd.Fields("Description").Value.ToString) & vbTab & _
                            Trim(cmd.Fields("PSS").Value.ToString) & vbTab & _
                            Trim(cmd.Fields("Dcm_edit").Value.ToString) & vbTab & _
                            Trim(cmd.Fields("Document_no").Value.ToString) & vbTab & _
                            Trim(cmd.Fields("Descript").Value.ToString) & vbTab & _
                            Trim(cmd.Fields("Comment").Value.ToString) & vbTab & _
                            Trim(cmd.Fields("Dcml").Value.ToString) & vbTab & _
                            Trim(cmd.Fields("PersRec").Value.ToString) & vbTab & _
                            Trim(cmd.Fields("Quant").Value.ToString) & vbTab & _
                            Trim(cmd.Fields("IDno").Value.ToString) & vbTab & _
                            Trim(cmd.Fields("Lct_refer").Value.ToString) & vbTab & _
                            IIf(cmd.Fields("ST").Value = 0, "ຍັງບໍ່ແກ້ໄຂ", "ແກ້ໄຂແລ້ວ") & vbTab & _
                            Trim(cmd.Fields("lst_usr").Value.ToString) & vbTab & _
                            Trim(cmd.Fields("Bill_Run").Value.ToString))
                ' Without MoveNext the loop would never reach EOF.
                cmd.MoveNext()
            End While
        Else
            ' An empty result still leaves one blank data row under the header.
            FG.Rows = 2
        End If

        FG.Redraw = True

    End Sub

    ''' <summary>
    ''' Adds one search condition to FG2 from ComboBox1 (the field), ComboBox2 (the condition),
    ''' TextBox1 or the date, and the AND/OR radio buttons. It does not run the search;
    ''' btnServ_Click does.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim X As Integer
        Dim MDSC As String
        Dim MDSS As String
        Dim MDSC2 As String
        Dim MDSS2 As String

        ' Uses the same index-to-column mapping as ComboBox1_SelectedIndexChanged, so any change
        ' to the combo items must be made in both places. Text fields with an empty TextBox1 show
        ' a message and stop before FG2 is touched. Date indices 1, 3 and 6 skip that check.
        If ComboBox1.SelectedIndex = 0 Then
            MD_CMB1 = "Bill_no"
            Me.Panel2.Visible = False
            If TextBox1.Text = "" Then
                MsgBox("ກະລະນາປ້ອນຂໍ້ມູນທີ່ຈະຄົ້ນຫາກ່ອນ")
                TextBox1.Focus()
                Exit Sub
            End If

        ElseIf ComboBox1.SelectedIndex = 1 Then
            MD_CMB1 = "Bill_Dt"
            Me.Panel2.Visible = True

        ElseIf ComboBox1.SelectedIndex = 2 Then
            MD_CMB1 = "NumberIN"
            Me.Panel2.Visible = False
            If TextBox1.Text = "" Then
                MsgBox("ກະລະນາປ້ອນຂໍ້ມູນທີ່ຈະຄົ້ນຫາກ່ອນ")
                TextBox1.Focus()
                Exit Sub
            End If

        ElseIf ComboBox1.SelectedIndex = 3 Then
            MD_CMB1 = "DateS"
            Me.Panel2.Visible = True

        ElseIf ComboBox1.SelectedIndex = 4 Then
            MD_CMB1 = "SecType"
            Me.Panel2.Visible = False
            If TextBox1.Text = "" Then
                MsgBox("ກະລະນາປ້ອນຂໍ້ມູນທີ່ຈະຄົ້ນຫາກ່ອນ")
                TextBox1.Focus()
                Exit Sub
            End If

        ElseIf ComboBox1.SelectedIndex = 5 Then
            MD_CMB1 = "Urgent"
            Me.Panel2.Visible = False
            If TextBox1.Text = "" Then
                MsgBox("ກະລະນາປ້ອນຂໍ້ມູນທີ່ຈະຄົ້ນຫາກ່ອນ")
                TextBox1.Focus()
                Exit Sub
            End If


        ElseIf ComboBox1.SelectedIndex = 6 Then
            MD_CMB1 = "Dt_Exp"
            Me.Panel2.Visible = True

        ElseIf ComboBox1.SelectedIndex = 7 Then
            MD_CMB1 = "OffSend_nm"

            Me.Panel2.Visible = False
            If TextBox1.Text = "" Then
                MsgBox("ກະລະນາປ້ອນຂໍ້ມູນທີ່ຈະຄົ້ນຫາກ່ອນ")
                TextBox1.Focus()
                Exit Sub
            End If
        ElseIf ComboBox1.SelectedIndex = 8 Then
            MD_CMB1 = "Origenail"

            Me.Panel2.Visible = False
            If TextBox1.Text = "" Then
                MsgBox("ກະລະນາປ້ອນຂໍ້ມູນທີ່ຈະຄົ້ນຫາກ່ອນ")
                TextBox1.Focus()
                Exit Sub
            End If
        ElseIf ComboBox1.SelectedIndex = 9 Then
            MD_CMB1 = "Location_Nm"

            Me.Panel2.Visible = False
            If TextBox1.Text = "" Then
                MsgBox("ກະລະນາປ້ອນຂໍ້ມູນທີ່ຈະຄົ້ນຫາກ່ອນ")
                TextBox1.Focus()
                Exit Sub
            End If

        ElseIf ComboBox1.SelectedIndex = 10 Then
            MD_CMB1 = "Dcm_Nm"
            Me.Panel2.Visible = False
            If TextBox1.Text = "" Then
                MsgBox("ກະລະນາປ້ອນຂໍ້ມູນທີ່ຈະຄົ້ນຫາກ່ອນ")
                TextBox1.Focus()
                Exit Sub
            End If

        ElseIf ComboBox1.SelectedIndex = 11 Then
            MD_CMB1 = "Description"
            Me.Panel2.Visible = False
            If TextBox1.Text = "" Then
                MsgBox("ກະລະນາປ້ອນຂໍ້ມູນທີ່ຈະຄົ້ນຫາກ່ອນ")
                TextBox1.Focus()
                Exit Sub
            End If
        ElseIf ComboBox1.SelectedIndex = 12 Then
            MD_CMB1 = "PSS"
            Me.Panel2.Visible = False
            If TextBox1.Text = "" Then
                MsgBox("ກະລະນາປ້ອນຂໍ້ມູນທີ່ຈະຄົ້ນຫາກ່ອນ")
                TextBox1.Focus()
                Exit Sub
            End If
        ElseIf ComboBox1.SelectedIndex = 13 Then
            MD_CMB1 = "Dcm_edit"
            ' Index 13 shows Panel2 like a date field, but it still needs TextBox1, and its value
            ' is taken from TextBox1 further down.
            Me.Panel2.Visible = True
            If TextBox1.Text = "" Then
                MsgBox("ກະລະນາປ້ອນຂໍ້ມູນທີ່ຈະຄົ້ນຫາກ່ອນ")
                TextBox1.Focus()
                Exit Sub
            End If
        ElseIf ComboBox1.SelectedIndex = 14 Then
            MD_CMB1 = "Document_no"
            Me.Panel2.Visible = False
            If TextBox1.Text = "" Then
                MsgBox("ກະລະນາປ້ອນຂໍ້ມູນທີ່ຈະຄົ້ນຫາກ່ອນ")
                TextBox1.Focus()
                Exit Sub
            End If
        ElseIf ComboBox1.SelectedIndex = 15 Then
            MD_CMB1 = "Descript"
            Me.Panel2.Visible = False
            If TextBox1.Text = "" Then
                MsgBox("ກະລະນາປ້ອນຂໍ້ມູນທີ່ຈະຄົ້ນຫາກ່ອນ")
                TextBox1.Focus()
                Exit Sub
            End If

        ElseIf ComboBox1.SelectedIndex = 16 Then
            MD_CMB1 = "Comment"
            Me.Panel2.Visible = False
            If TextBox1.Text = "" Then
                MsgBox("ກະລະນາປ້ອນຂໍ້ມູນທີ່ຈະຄົ້ນຫາກ່ອນ")
                TextBox1.Focus()
                Exit Sub
            End If
        ElseIf ComboBox1.SelectedIndex = 17 Then
            MD_CMB1 = "Dcml"
            Me.Panel2.Visible = False
            If TextBox1.Text = "" Then
                MsgBox("ກະລະນາປ້ອນຂໍ້ມູນທີ່ຈະຄົ້ນຫາກ່ອນ")
                TextBox1.Focus()
                Exit Sub
            End If
        ElseIf ComboBox1.SelectedIndex = 18 Then
            MD_CMB1 = "PersRec"
            Me.Panel2.Visible = False
            If TextBox1.Text = "" Then
                MsgBox("ກະລະນາປ້ອນຂໍ້ມູນທີ່ຈະຄົ້ນຫາກ່ອນ")
                TextBox1.Focus()
                Exit Sub
            End If
        ElseIf ComboBox1.SelectedIndex = 19 Then
            MD_CMB1 = "Quant"
            Me.Panel2.Visible = False
            If TextBox1.Text = "" Then
                MsgBox("ກະລະນາປ້ອນຂໍ້ມູນທີ່ຈະຄົ້ນຫາກ່ອນ")
                TextBox1.Focus()
                Exit Sub
            End If
        ElseIf ComboBox1.SelectedIndex = 20 Then
            MD_CMB1 = "IDno"
            Me.Panel2.Visible = False
            If TextBox1.Text = "" Then
                MsgBox("ກະລະນາປ້ອນຂໍ້ມູນທີ່ຈະຄົ້ນຫາກ່ອນ")
                TextBox1.Focus()
                Exit Sub
            End If
        ElseIf ComboBox1.SelectedIndex = 21 Then
            MD_CMB1 = "Lct_refer"
            Me.Panel2.Visible = False
            If TextBox1.Text = "" Then
                MsgBox("ກະລະນາປ້ອນຂໍ້ມູນທີ່ຈະຄົ້ນຫາກ່ອນ")
                TextBox1.Focus()
                Exit Sub
            End If
        ElseIf ComboBox1.SelectedIndex = 22 Then
            MD_CMB1 = "ST"
            Me.Panel2.Visible = False
            If TextBox1.Text = "" Then
                MsgBox("ກະລະນາປ້ອນຂໍ້ມູນທີ່ຈະຄົ້ນຫາກ່ອນ")
                TextBox1.Focus()
                Exit Sub
            End If
        End If

        If ComboBox2.SelectedIndex = 0 Then
            'ເທົ່າກັບ (=)  
            MD_CMB2 = "="
            MD_S = TextBox1.Text
        ElseIf ComboBox2.SelectedIndex = 1 Then
            'ບັນຈຸ (% %)  
            MD_CMB2 = "LIKE N'%" & Replace(TextBox1.Text, "'", "''") & "%'"
            MD_S = ""
        ElseIf ComboBox2.SelectedIndex = 2 Then
            'ໃຫ່ຍກ່ວາ ( > )   
            MD_CMB2 = ">"
            MD_S = TextBox1.Text
        ElseIf ComboBox2.SelectedIndex = 3 Then
            'ນ້ອຍກ່ວາ ( < )   
            MD_CMB2 = "<"
            MD_S = TextBox1.Text
        ElseIf ComboBox2.SelectedIndex = 4 Then
            'ໃຫ່ຍກ່ວາ ເທົ່າ ( > = )   
            MD_CMB2 = ">="
            MD_S = TextBox1.Text
        Else
            'ນ້ອຍກ່ວາ ເທົ່າ ( < = )   
            MD_CMB2 = "<="
            MD_S = TextBox1.Text
        End If

        If RadioButton1.Checked = True Then
            MDS = "ແລະ"
            MDS2 = "AND"
        Else
            MDS = "ຫຼື"
            MDS2 = "OR"
        End If

        ' Only the three date fields take their value from DateTimePicker1. They are formatted
        ' yyyy-MM-dd, not the dd/MM/yyyy that FG displays.
        If ComboBox1.SelectedIndex = 1 Then
            MDSD = Format(DateTimePicker1.Value, "yyyy-MM-dd")

        ElseIf ComboBox1.SelectedIndex = 3 Then
            MDSD = Format(DateTimePicker1.Value, "yyyy-MM-dd")

        ElseIf ComboBox1.SelectedIndex = 6 Then
            MDSD = Format(DateTimePicker1.Value, "yyyy-MM-dd")

        Else
            MDSD = TextBox1.Text
        End If


        ' The loop bound is fixed when the loop starts, and each pass can add a row. The added row
        ' does not depend on X, so a later pass would add the same condition again. The duplicate
        ' check at the end removes that copy and exits, so one click adds at most one row.
        For X = 1 To FG2.Rows - 1

            ' An empty field cell marks the blank placeholder row left by Button2_Click or a
            ' deletion. The first condition replaces it, with "WHERE" in column 5 and no connector
            ' in column 1.
            If FG2.TextMatrix(X, 2) = "" Then
                If FG2.TextMatrix(FG2.Rows - 1, 2) = "" Then
                    FG2.RemoveItem(FG2.Rows - 1)
                End If

                If ComboBox2.SelectedIndex = 1 Then
                    ' For LIKE, column 7 already holds the full clause, and column 8 receives the
                    ' empty MD_S.
                    FG2.AddItem(vbTab & vbTab & ComboBox1.Text & vbTab & ComboBox2.Text & vbTab & MDSD & vbTab & "WHERE" & vbTab & MD_CMB1 & vbTab & MD_CMB2 & vbTab & MD_S & "")

                Else

                    ' Other operators get MDSD quoted, with its quotes doubled, in column 8; for
                    ' example Bill_no, =, '12'.
                    FG2.AddItem(vbTab & vbTab & ComboBox1.Text & vbTab & ComboBox2.Text & vbTab & MDSD & vbTab & "WHERE" & vbTab & MD_CMB1 & vbTab & MD_CMB2 & vbTab & "'" & Replace(MDSD, "'", "''") & "'")
                End If

            Else
                ' Columns 1 to 8 of the last two rows are joined and compared. If they already
                ' match, the last row is a repeat and is dropped.
                MDSC = FG2.TextMatrix(FG2.Rows - 1, 1) & FG2.TextMatrix(FG2.Rows - 1, 2) & FG2.TextMatrix(FG2.Rows - 1, 3) & FG2.TextMatrix(FG2.Rows - 1, 4) & FG2.TextMatrix(FG2.Rows - 1, 5) & FG2.TextMatrix(FG2.Rows - 1, 6) & FG2.TextMatrix(FG2.Rows - 1, 7) & FG2.TextMatrix(FG2.Rows - 1, 8)
                MDSS = FG2.TextMatrix(FG2.Rows - 2, 1) & FG2.TextMatrix(FG2.Rows - 2, 2) & FG2.TextMatrix(FG2.Rows - 2, 3) & FG2.TextMatrix(FG2.Rows - 2, 4) & FG2.TextMatrix(FG2.Rows - 2, 5) & FG2.TextMatrix(FG2.Rows - 2, 6) & FG2.TextMatrix(FG2.Rows - 2, 7) & FG2.TextMatrix(FG2.Rows - 2, 8)
                If MDSC = MDSS Then
                    FG2.RemoveItem(FG2.Rows - 1)
                    Exit Sub
                End If

                ' Drops a trailing blank row so the new condition follows the last real one.
                If FG2.TextMatrix(FG2.Rows - 1, 2) = "" Then
                    FG2.RemoveItem(FG2.Rows - 1)
                End If

                If ComboBox2.SelectedIndex = 1 Then
                    ' Clearing MDSD leaves both the shown value and column 8 empty, since the LIKE
                    ' clause in column 7 carries the value.
                    MDSD = ""
                    FG2.AddItem(vbTab & MDS & vbTab & ComboBox1.Text & vbTab & ComboBox2.Text & vbTab & MDSD & vbTab & MDS2 & vbTab & MD_CMB1 & vbTab & MD_CMB2 & vbTab & MDSD & "")

                Else
                    If FG2.TextMatrix(FG2.Rows - 1, 2) = "" Then
                        FG2.RemoveItem(FG2.Rows - 1)
                    End If
                    ' Later conditions carry the chosen connector word in column 1 and AND or OR
                    ' in column 5 instead of WHERE.
                    FG2.AddItem(vbTab & MDS & vbTab & ComboBox1.Text & vbTab & ComboBox2.Text & vbTab & MDSD & vbTab & MDS2 & vbTab & MD_CMB1 & vbTab & MD_CMB2 & vbTab & "'" & Replace(MDSD, "'", "''") & "'")

                End If

                ' Compares the new row with the row before it. An identical pair means the
                ' condition was already there, so the new copy is removed and the handler ends.
                MDSC2 = FG2.TextMatrix(FG2.Rows - 1, 1) & FG2.TextMatrix(FG2.Rows - 1, 2) & FG2.TextMatrix(FG2.Rows - 1, 3) & FG2.TextMatrix(FG2.Rows - 1, 4) & FG2.TextMatrix(FG2.Rows - 1, 5) & FG2.TextMatrix(FG2.Rows - 1, 6) & FG2.TextMatrix(FG2.Rows - 1, 7) & FG2.TextMatrix(FG2.Rows - 1, 8)
                MDSS2 = FG2.TextMatrix(FG2.Rows - 2, 1) & FG2.TextMatrix(FG2.Rows - 2, 2) & FG2.TextMatrix(FG2.Rows - 2, 3) & FG2.TextMatrix(FG2.Rows - 2, 4) & FG2.TextMatrix(FG2.Rows - 2, 5) & FG2.TextMatrix(FG2.Rows - 2, 6) & FG2.TextMatrix(FG2.Rows - 2, 7) & FG2.TextMatrix(FG2.Rows - 2, 8)

                If MDSC2 = MDSS2 Then
                    FG2.RemoveItem(FG2.Rows - 1)
                    Exit Sub
                End If
            End If

        Next X
    End Sub

    Private Sub CndClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CndClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Enter runs a quick search on the ComboBox1 field alone. sql is replaced rather than
    ''' extended, so FG2's conditions are ignored until btnServ_Click runs again.
    ''' </summary>
    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress

        If e.KeyChar = ChrW(Keys.Enter) Then


            ' Example: field Bill_no and text A'1 give " WHERE Bill_no LIKE N'%A''1%'  ". The
            ' column name is unqualified, so it must not appear in more than one of the joined
            ' tables.
            sql = " WHERE " & MD_CMB1 & " LIKE N'%" & Replace(TextBox1.Text, "'", "''") & "%'  "
            LdData(mSql)
        End If

    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged

    End Sub

    ''' <summary>
    ''' Keeps MD_CMB1 and Panel2 in step with the field choice. Panel2 shows for the three date
    ''' fields and for index 13.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged

        If ComboBox1.SelectedIndex = 0 Then

            MD_CMB1 = "Bill_no"
            Me.Panel2.Visible = False
        ElseIf ComboBox1.SelectedIndex = 1 Then

            MD_CMB1 = "Bill_Dt"
            Me.Panel2.Visible = True

        ElseIf ComboBox1.SelectedIndex = 2 Then

            MD_CMB1 = "NumberIN"
            Me.Panel2.Visible = False

        ElseIf ComboBox1.SelectedIndex = 3 Then

            MD_CMB1 = "DateS"

            Me.Panel2.Visible = True

        ElseIf ComboBox1.SelectedIndex = 4 Then

            MD_CMB1 = "SecType"

            Me.Panel2.Visible = False
        ElseIf ComboBox1.SelectedIndex = 5 Then

            MD_CMB1 = "Urgent"
            Me.Panel2.Visible = False
        ElseIf ComboBox1.SelectedIndex = 6 Then

            MD_CMB1 = "Dt_Exp"
            Me.Panel2.Visible = True
        ElseIf ComboBox1.SelectedIndex = 7 Then

            MD_CMB1 = "OffSend_nm"
            Me.Panel2.Visible = False
        ElseIf ComboBox1.SelectedIndex = 8 Then

            MD_CMB1 = "Origenail"
            Me.Panel2.Visible = False
        ElseIf ComboBox1.SelectedIndex = 9 Then

            MD_CMB1 = "Location_Nm"
            Me.Panel2.Visible = False
        ElseIf ComboBox1.SelectedIndex = 10 Then

            MD_CMB1 = "Dcm_Nm"
            Me.Panel2.Visible = False
        ElseIf ComboBox1.SelectedIndex = 11 Then

            MD_CMB1 = "Description"
            Me.Panel2.Visible = False
        ElseIf ComboBox1.SelectedIndex = 12 Then

            MD_CMB1 = "PSS"
            Me.Panel2.Visible = False
        ElseIf ComboBox1.SelectedIndex = 13 Then

            MD_CMB1 = "Dcm_edit"
            Me.Panel2.Visible = True
        ElseIf ComboBox1.SelectedIndex = 14 Then

            MD_CMB1 = "Document_no"
            Me.Panel2.Visible = False
        ElseIf ComboBox1.SelectedIndex = 15 Then
            MD_CMB1 = "Descript"
            Me.Panel2.Visible = False
        ElseIf ComboBox1.SelectedIndex = 16 Then

            MD_CMB1 = "Comment"
            Me.Panel2.Visible = False

        ElseIf ComboBox1.SelectedIndex = 17 Then
            MD_CMB1 = "Dcml"
            Me.Panel2.Visible = False
        ElseIf ComboBox1.SelectedIndex = 18 Then
            MD_CMB1 = "PersRec"
            Me.Panel2.Visible = False
        ElseIf ComboBox1.SelectedIndex = 19 Then
            MD_CMB1 = "Quant"
            Me.Panel2.Visible = False
        ElseIf ComboBox1.SelectedIndex = 20 Then
            MD_CMB1 = "IDno"
            Me.Panel2.Visible = False
        ElseIf ComboBox1.SelectedIndex = 21 Then
            MD_CMB1 = "Lct_refer"
            Me.Panel2.Visible = False
        ElseIf ComboBox1.SelectedIndex = 22 Then
            MD_CMB1 = "ST"
            Me.Panel2.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds column 9 of every FG2 row from columns 5 to 8 and joins them, each after a space,
    ''' into TextBox2. That text becomes the new sql clause.
    ''' </summary>
    Private Sub btnServ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnServ.Click

        Dim MD_SST As String = ""
        Dim x As Integer
        TextBox2.Clear()
        For x = 1 To FG2.Rows - 1

            ' Example: WHERE, Bill_no, =, '12' give "WHERE Bill_no = '12'". A following AND row
            ' appends " AND Dcm_Nm LIKE N'%x%' " after it.
            MD_SST = FG2.TextMatrix(x, 5) & " " & FG2.TextMatrix(x, 6) & " " & FG2.TextMatrix(x, 7) & " " & FG2.TextMatrix(x, 8)
            FG2.TextMatrix(x, 9) = MD_SST
            TextBox2.Text = TextBox2.Text & " " & FG2.TextMatrix(x, 9)
        Next

        ' Only the selected FG2 row is checked. If its field is empty no search runs, although
        ' TextBox2 has already been rebuilt.
        If FG2.TextMatrix(FG2.Row, 2) = "" Then
            MsgBox(" ທ່ານຍັງບໍ່ໄດ້ກຳນົດລາຍການຄົ້ນຫາເທື່ອ ")

        Else
            ' The first row's WHERE makes the clause start correctly, and LdData places it ahead
            ' of MD_SEC.
            sql = TextBox2.Text
            LdData(mSql)

        End If
    End Sub

    ''' <summary>
    ''' Clears every condition and reloads all documents that pass the office prefix filter.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Keeps only the header, then adds one row whose field column is empty, which is the
        ' placeholder Button1_Click looks for.
        FG2.Rows = 1
        FG2.AddItem(FG2.Row)
        sql = " WHERE 1=1 "
        TextBox1.Text = ""
        TextBox2.Text = ""
        LdData(mSql)
    End Sub


    ''' <summary>
    ''' A double-click removes a condition after confirmation. Rows with an empty column 1 are left
    ''' alone, and that includes the first condition, which never has a connector.
    ''' </summary>
    Private Sub FG2_DblClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles FG2.DblClick

        If FG2.TextMatrix(FG2.Row, 1) = "" Then
        Else

            ' The connector text is stored in Declear.AccCD and shown in the confirmation prompt.
            Declear.AccCD = FG2.TextMatrix(FG2.Row, 1)

            If MessageBox.Show("ທ່ານຕ້ອງການລືບລາຍການ " & "'" & Declear.AccCD & "'" & " ແທ້ ຫຼື ບໍ່ ?", "Cancle", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                CNN.BeginTrans()
                FG2.RemoveItem(FG2.Row)

                ' At least one row stays under the header, so later adds and reads of row 1 find a
                ' row.
                If FG2.Rows = 1 Then
                    FG2.Rows = 2
                End If
                CNN.CommitTrans()
            End If

            ' Moves the selection back to row 1, so later reads of FG2.Row point at a row that
            ' exists.
            FG2.Row = 1

        End If

    End Sub

    ''' <summary>
    ''' Keeps column 9 of the current row and the TextBox2 preview up to date after a key in FG2,
    ''' using the same joining rule as btnServ_Click.
    ''' </summary>
    Private Sub FG2_KeyUpEvent(ByVal sender As Object, ByVal e As AxVSFlex8U._IVSFlexGridEvents_KeyUpEvent) Handles FG2.KeyUpEvent
        Dim X As Integer
        Dim MD_SST As String = ""
        MD_SST = FG2.TextMatrix(FG2.Row, 5) & " " & FG2.TextMatrix(FG2.Row, 6) & " " & FG2.TextMatrix(FG2.Row, 7) & " " & FG2.TextMatrix(FG2.Row, 8)

        FG2.TextMatrix(FG2.Row, 9) = MD_SST
        TextBox2.Clear()
        For X = 1 To FG2.Rows - 1
            TextBox2.Text = TextBox2.Text & " " & FG2.TextMatrix(X, 9)
        Next
    End Sub

    Private Sub FG2_SelChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles FG2.SelChange

    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Previews the single document selected in FG, found by its Bill_no in column 1. Unlike
    ''' LdData, it adds no office filter.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        Dim oRs As ADODB.Recordset
        Dim report As CrystalDecisions.CrystalReports.Engine.ReportClass
        Dim sqlCMD As String
        Dim rd As FrmPreview

        oRs = New ADODB.Recordset
        report = DocReport()
        rd = New FrmPreview

        ' Quotes in the Bill_no are doubled before it is placed inside the literal.
        sqlCMD = "SELECT   dbo.AP_DocOut.*, dbo.AP_OffSend_out.OffSend_nm, dbo.AP_Location_out.Location_Nm, dbo.AP_Document.Dcm_Nm " & _
                       " FROM         dbo.AP_DocOut INNER JOIN " & _
                       " dbo.AP_OffSend_out ON dbo.AP_DocOut.OffSend_ID = dbo.AP_OffSend_out.OffSend_id INNER JOIN " & _
                       " dbo.AP_Location_out ON dbo.AP_DocOut.OffReceive_Id = dbo.AP_Location_out.Location_id INNER JOIN " & _
                       " dbo.AP_Document ON dbo.AP_DocOut.DocType = dbo.AP_Document.Dcm_Id" & _
                       " WHERE 1=1 AND  AP_DocOut.Bill_no='" & Replace(FG.TextMatrix(FG.Row, 1), "'", "''") & "'"
        LoadSystem.LoadData(Q(sqlCMD), oRs)

        ' The report reads the recordset directly, and FrmPreview opens maximized inside APMAIN.
        report.SetDataSource(oRs)
        rd.CryViewer1.ReportSource = report
        rd.CryViewer1.DisplayGroupTree = False
        rd.MdiParent = APMAIN
        rd.WindowState = FormWindowState.Maximized
        rd.Show()
        rd.Focus()



    End Sub

    Protected Overridable Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' EditActive is set before Show, so it is already in place when frmDoc_Out opens as a
        ' child of APMAIN.
        EditActive = True
        frmDoc_Out.MdiParent = APMAIN
        frmDoc_Out.Show()
        frmDoc_Out.Focus()
    End Sub

    Protected Overridable Sub FG_SelChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles FG.SelChange
        ' SaleID follows the hidden Bill_Run of the selected FG row, so it identifies the document
        ' that row shows.
        SaleID = FG.TextMatrix(FG.Row, 25)

    End Sub

    ''' <summary>
    ''' Prints the list that matches the current sql clause and the office prefix filter, with the
    ''' office's name, phone, fax and email in the report header.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        Call Office()

        Dim oRs As ADODB.Recordset
        Dim report As CrystalDecisions.CrystalReports.Engine.ReportClass
        Dim sqlCMD As String
        Dim rd As FrmPreview

        oRs = New ADODB.Recordset
        report = ListReport()
        rd = New FrmPreview
        Dim txt As CrystalDecisions.CrystalReports.Engine.TextObject

        ' Uses the same office prefix filter LdData builds. It is rebuilt here so printing has it
        ' even if no search has run.
        UseAll.MD_SEC = "  and  left(AP_DocOut.office_id,'" & Len(Declear.office_id) & "')>='" & Declear.office_id & "' and  left(AP_DocOut.office_id,'" & Len(Declear.office_id) & "')<='" & Declear.office_id & "'    "

        ' The CROSS JOIN with AP_Office, narrowed to off_id equal to the current office id, adds
        ' that office's header columns to each document row.
        sqlCMD = " SELECT   dbo.AP_Docout.*, dbo.AP_OffSend_out.OffSend_nm, dbo.AP_Location_out.Location_Nm, dbo.AP_Document.Dcm_Nm  , dbo.AP_Office.off_id," & _
                 " dbo.AP_Office.off_nm, dbo.AP_Office.off_StrtL, dbo.AP_Office.off_NoL, dbo.AP_Office.off_VillageL, dbo.AP_Office.Off_DistL, " & _
                 " dbo.AP_Office.Off_ProvL, dbo.AP_Office.Tel, dbo.AP_Office.Fax,AP_Office.Email " & _
                 " FROM         dbo.AP_Docout INNER JOIN " & _
                       " dbo.AP_OffSend_out ON dbo.AP_Docout.OffSend_ID = dbo.AP_OffSend_out.OffSend_id INNER JOIN " & _
                       " dbo.AP_Location_out ON dbo.AP_Docout.OffReceive_Id = dbo.AP_Location_out.Location_id INNER JOIN " & _
                       " dbo.AP_Document ON dbo.AP_Docout.DocType = dbo.AP_Document.Dcm_Id CROSS JOIN " & _
                       " dbo.AP_Office " & _
                        sql & " " & MD_SEC & " and  AP_Office.off_id=N'" & Declear.office_id & "'  Order by AP_Docout.Bill_no"

        LoadSystem.LoadData(Q(sqlCMD), oRs)

        ' With no rows, nothing is shown and the UseAll office values keep their previous
        ' contents.
        If oRs.RecordCount = 0 Then Exit Sub
        ' The office values are read from the first row; the off_id condition ties them to the
        ' current office.
        UseAll.Sub_office = oRs.Fields("off_nm").Value.ToString
        UseAll.Sub_office_Tel = oRs.Fields("Tel").Value.ToString
        UseAll.Sub_office_Fax = oRs.Fields("Fax").Value.ToString
        UseAll.Sub_office_Email = oRs.Fields("Email").Value.ToString

        report.SetDataSource(oRs)

        ' The layout must contain text objects named TextHead, Nm, Tel and Email. TextHead takes
        ' MdlOffice.OffName, and Tel shows the phone and fax joined by " , ".
        txt = report.ReportDefinition.ReportObjects("TextHead")
        txt.Text = MdlOffice.OffName


        txt = report.ReportDefinition.ReportObjects("Nm")
        txt.Text = UseAll.Sub_office


        txt = report.ReportDefinition.ReportObjects("Tel")
        txt.Text = UseAll.Sub_office_Tel & " , " & UseAll.Sub_office_Fax


        txt = report.ReportDefinition.ReportObjects("Email")
        txt.Text = UseAll.Sub_office_Email

        rd.CryViewer1.ReportSource = report
        rd.CryViewer1.DisplayGroupTree = False
        rd.MdiParent = APMAIN

        rd.WindowState = FormWindowState.Maximized
        rd.Show()
        rd.Focus()
    End Sub


End Class
