''' <summary>
''' frmDocIn's handlers: registering and editing an incoming document (AP_DocIn with its AP_ST row),
''' its attachments and its transfer to departments, on the pattern of frmDoc_Out.
''' </summary>
Partial Public Class frmDocIn

    ''' <summary>
    ''' Fills the lists, then either loads the document chosen in FrmDocInList (EditActive) or starts a
    ''' new one.
    ''' </summary>
    Private Sub frmDocIn_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FG.FormatString = "ລ/ດ   |<ຊື່ເອກະສານ                              |^ປະເພດ"
        Call load_PersRec()
        txt_Lct_refer.Items.Clear()
        load_Cmb(" SELECT Lct_refer_nm FROM AP_Lct_refer ORDER BY Lct_refer_id ", "Lct_refer_nm", txt_Lct_refer)
        If txt_Lct_refer.Items.Count > 0 Then txt_Lct_refer.SelectedIndex = 0
        ' The name lists are filled first (Add_new fills them itself): clearing a list also clears the
        ' name shown in it.
        If EditActive = True Then
            Call load_Cmbnew()
            Loaddata_Eidt()
        Else : Call Add_new()
        End If
        Panel1.Visible = False
    End Sub

    Private Sub load_PersRec()
        txtPersRec.Items.Clear()
        load_Cmb(" SELECT PersRec_nm FROM AP_PersRec ORDER BY PersRec_id ", "PersRec_nm", txtPersRec)
        If txtPersRec.Items.Count > 0 Then txtPersRec.SelectedIndex = 0
    End Sub

    Private Sub load_Cmbnew()
        txtOffSend_nm.Items.Clear()
        load_Cmb(" SELECT OffSend_nm FROM AP_OffSend ORDER BY OffSend_id ", "OffSend_nm", txtOffSend_nm)
        txtlOffReceive_nm.Items.Clear()
        load_Cmb(" SELECT Location_Nm FROM AP_Location ORDER BY Location_id ", "Location_Nm", txtlOffReceive_nm)
        txtDocType_nm.Items.Clear()
        load_Cmb(" SELECT Dcm_Nm FROM AP_Document ORDER BY Dcm_Id ", "Dcm_Nm", txtDocType_nm)
    End Sub

    ''' <summary>
    ''' Fills the form from the AP_DocIn row FrmDocInList picked (Bill_no = SaleID, Bill_Run = SaleID2),
    ''' then lists its attachments.
    ''' </summary>
    Private Sub Loaddata_Eidt()
        Dim l_Rs As ADODB.Recordset
        txtBill_no.Enabled = False
        FG.Rows = 1
        l_Rs = ExecuteSql(CNN, " SELECT     dbo.AP_DocIn.*, dbo.AP_OffSend.OffSend_nm, dbo.AP_Location.Location_Nm, dbo.AP_Document.Dcm_Nm  FROM         dbo.AP_DocIn INNER JOIN " & _
" dbo.AP_OffSend ON dbo.AP_DocIn.OffSend_ID = dbo.AP_OffSend.OffSend_id INNER JOIN " & _
" dbo.AP_Location ON dbo.AP_DocIn.OffReceive_Id = dbo.AP_Location.Location_id INNER JOIN " & _
" dbo.AP_Document ON dbo.AP_DocIn.DocType = dbo.AP_Document.Dcm_Id" & _
" WHERE 1=1 AND  AP_DocIn.Bill_no=? AND  AP_DocIn.Bill_Run=? ", SaleID, SaleID2)
        With l_Rs
            If .RecordCount <> 0 Then
                txtBill_no.Text = .Fields("Bill_no").Value.ToString
                txt_Run.Text = .Fields("Bill_Run").Value.ToString
                txtBill_Dt.Value = .Fields("Bill_Dt").Value
                txtNumberIN.Text = .Fields("NumberIN").Value.ToString
                Cmb_Origenail.Text = .Fields("Origenail").Value.ToString
                txtDateS.Value = .Fields("DateS").Value
                txtSecType.Text = .Fields("SecType").Value.ToString
                txtUrgent.Text = .Fields("Urgent").Value.ToString
                txtOffSend_ID.Text = .Fields("OffSend_ID").Value.ToString
                txtOffSend_nm.Text = .Fields("OffSend_nm").Value.ToString
                txtlOffReceive_Id.Text = .Fields("OffReceive_Id").Value.ToString
                txtlOffReceive_nm.Text = .Fields("Location_Nm").Value.ToString
                txtDocType_id.Text = .Fields("DocType").Value.ToString
                txtDocType_nm.Text = .Fields("Dcm_Nm").Value.ToString
                txt_description.Text = .Fields("description").Value.ToString
                txtPSS.Text = .Fields("PSS").Value.ToString
                txt_Document_no.Text = .Fields("Document_no").Value.ToString
                txtComment.Text = .Fields("Comment").Value.ToString
                txtQuant.Text = .Fields("Quant").Value.ToString
                txt_IDno.Text = .Fields("IDno").Value.ToString
                txt_Lct_refer.Text = .Fields("Lct_refer").Value.ToString
                txtDcm_edit.Text = .Fields("Dcm_edit").Value.ToString
                txt_Dcml.Text = .Fields("Dcml").Value.ToString
                txtPersRec.Text = .Fields("PersRec").Value.ToString
                txtDescript.Text = .Fields("Descript").Value.ToString
                txt_Remark.Text = .Fields("Remark").Value.ToString
                txtDoc_h.Text = .Fields("Doc_h").Value.ToString
                txt_Sfc.Text = .Fields("Sfc").Value.ToString
                txt_Set.Text = .Fields("Set_S").Value.ToString
                cmbProtect.SelectedIndex = .Fields("Protect").Value
                Dt_m.Value = .Fields("Dt_m").Value
                txt_Sh.Text = .Fields("Sh").Value.ToString
                txt_Refer.Text = .Fields("Refer").Value.ToString
                CheckBox1.Checked = .Fields("ST").Value
                cmbUser.Text = .Fields("EnterBy").Value.ToString
                If Not IsDBNull(.Fields("EnterDate").Value) Then dtUpdate.Value = .Fields("EnterDate").Value
                ' A null date leaves the picker unchecked instead of showing a value.
                txtDt_Exp.Checked = Not IsDBNull(.Fields("Dt_Exp").Value)
                If txtDt_Exp.Checked Then txtDt_Exp.Value = .Fields("Dt_Exp").Value
                dtFrom.Checked = Not IsDBNull(.Fields("DateFrom").Value)
                If dtFrom.Checked Then dtFrom.Value = .Fields("DateFrom").Value
                dtTo.Checked = Not IsDBNull(.Fields("DateTo").Value)
                If dtTo.Checked Then dtTo.Value = .Fields("DateTo").Value
                LoadDocFiles(txt_Run.Text, FG)
            End If
        End With
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Call Add_new()
    End Sub

    Private Sub Add_new()
        ' Clearing the run number makes the next save generate a new run number and bill number.
        txt_Run.Text = ""
        Call load_Cmbnew()
        txt_Refer.Text = ""
        txt_Sh.Text = ""
        cmbProtect.SelectedIndex = 0
        txt_Set.Text = ""
        txt_Sfc.Text = ""
        txtDoc_h.Text = ""
        dtFrom.Value = DateTime.Today
        dtTo.Value = DateTime.Today
        Dt_m.Value = DateTime.Today
        txtBill_no.Text = ""
        txtBill_Dt.Value = DateTime.Today
        txtDateS.Value = DateTime.Today
        txtDt_Exp.Value = DateTime.Today
        txtNumberIN.Text = ""
        txtSecType.SelectedIndex = 0
        Cmb_Origenail.SelectedIndex = 0
        txtUrgent.SelectedIndex = 0
        txtOffSend_ID.Text = ""
        txtOffSend_nm.Text = ""
        txtlOffReceive_Id.Text = ""
        txtlOffReceive_nm.Text = ""
        txtDocType_id.Text = ""
        txtDocType_nm.Text = ""
        txt_description.Text = ""
        txtPSS.Text = ""
        txt_Document_no.Text = ""
        txtDescript.Text = ""
        txtComment.Text = ""
        txtQuant.Text = "0"
        txt_IDno.Text = ""
        If txt_Lct_refer.Items.Count > 0 Then txt_Lct_refer.SelectedIndex = 0
        txtDcm_edit.Text = ""
        txt_Dcml.Text = ""
        If txtPersRec.Items.Count > 0 Then txtPersRec.SelectedIndex = 0
        txt_Remark.Text = ""
        CheckBox1.Checked = False
        cmbUser.Text = MUserName
        dtUpdate.Value = DateTime.Today
        FG.Rows = 1
        FG.Rows = 2
        txtBill_no.Focus()
        ' Enabling the bill number turns the duplicate check back on for the new document.
        txtBill_no.Enabled = True
        EditActive = False
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Dim Rs As ADODB.Recordset
        If txtOffSend_nm.Text = "" Then
            MsgBox("ກະລຸນາປ້ອນຂໍ້ມູນອົງການຜູ້ແຕ່ງກ່ອນ!")
            txtOffSend_nm.Focus()
        ElseIf txtlOffReceive_nm.Text = "" Then
            MsgBox("ກະລຸນາເລືອກບ່ອນນຳສົ່ງ ກ່ອນ!")
            txtlOffReceive_nm.Focus()
        ElseIf txtDocType_nm.Text = "" Then
            MsgBox("ກະລຸນາເລືອກຊື່ເອກກະສານ ກ່ອນ!")
            txtDocType_nm.Focus()
        Else
            ' An empty ID means the name was typed rather than picked: a new row gets the next code.
            If txtOffSend_ID.Text = "" Then Insert_Code("AP_OffSend", "OffSend_id", "OffSend_nm", txtOffSend_ID, txtOffSend_nm)
            If txtlOffReceive_Id.Text = "" Then Insert_Code("AP_Location", "Location_id", "Location_Nm", txtlOffReceive_Id, txtlOffReceive_nm)
            If txtDocType_id.Text = "" Then Insert_Code("AP_Document", "Dcm_Id", "Dcm_Nm", txtDocType_id, txtDocType_nm)

            If txtBill_no.Enabled = True Then
                Rs = ExecuteSql(CNN, "SELECT Bill_no FROM AP_DocIn" & _
                         " WHERE Bill_no =? " & _
                         " AND Bill_Run =?  ", Trim(txtBill_no.Text), txt_Run.Text)
                If Rs.RecordCount > 0 Then
                    MsgBox("ເລກທີເອກະສານນີ້ມີແລ້ວ ກະລຸນາກວດເຊັກເລກທີເອກະສານຄືນໃໝ່ ")
                    txtBill_no.Focus()
                    Exit Sub
                End If
            End If

            If txt_Run.Text = "" Then Call AutoNumber()
            ' Update_Dt runs after Save so that unchecked pickers overwrite Save's dates with NULL.
            Call Save()
            save_se()
            Call Update_Dt()
            MsgBox("ການບັນທຶກສຳເລັດ!")
            EditActive = True
            txtBill_no.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Adds a row for a typed name to a code list (sender, delivery place, document type). The next
    ''' code is the last 5 characters of the highest code plus one, padded to 5 digits.
    ''' </summary>
    Private Sub Insert_Code(ByVal tbl As String, ByVal idCol As String, ByVal nmCol As String, ByVal txtId As TextBox, ByVal txtNm As ComboBox)
        Dim RsA As New ADODB.Recordset
        If txtId.Enabled = False Then Exit Sub
        LoadData("SELECT top 1 right(" & idCol & ",5) As " & idCol & " from " & tbl & " Order by " & idCol & " DESC", RsA)
        If RsA.RecordCount <> 0 Then
            txtId.Text = Format(CDbl(RsA.Fields(idCol).Value) + 1, "00000")
        Else
            txtId.Text = Format(1, "00000")
        End If
        ExecuteSql(CNN, "INSERT INTO " & tbl & " (" & idCol & "," & nmCol & ") " & " VALUES(?, ?)", txtId.Text.Trim, txtNm.Text)
    End Sub

    ''' <summary>
    ''' Gives a new document the next run number, the year's last two digits plus a 5-digit counter,
    ''' and takes it as its bill number.
    ''' </summary>
    Private Sub AutoNumber()
        Dim RsTmp As New ADODB.Recordset
        If txt_Run.Enabled = False Then Exit Sub
        LoadData("SELECT top 1 right(Bill_Run,5) As Bill_Run from AP_DocIn Order by Bill_Run DESC", RsTmp)
        If RsTmp.RecordCount <> 0 Then
            txt_Run.Text = Format(CDbl(RsTmp.Fields("Bill_Run").Value) + 1, "00000")
        Else
            txt_Run.Text = Format(1, "00000")
        End If
        txt_Run.Text = Mid(txtBill_Dt.Text, 9) & txt_Run.Text
        txtBill_no.Text = txt_Run.Text
    End Sub

    Private Sub Save()
        Dim RsRUNS As ADODB.Recordset
        If CheckBox1.Checked = True Then
            MD_CK = 1
        Else
            MD_CK = 0
        End If
        ' An existing row is found by run number; the update keeps the stored bill number.
        RsRUNS = ExecuteSql(CNN, "SELECT Bill_no FROM AP_DocIn" & _
                " WHERE Bill_Run =?  ", txt_Run.Text)
        If RsRUNS.RecordCount = 0 Then
            ExecuteSql(CNN, "INSERT INTO AP_DocIn (Bill_no,Bill_Run,Refer, Doc_h, Sfc, Set_S, Protect,Sh,dt_m, DateFrom, DateTo, Bill_Dt, NumberIN, Origenail, DateS, Dt_Exp, SecType, Urgent, OffSend_ID, OffReceive_Id, DocType, Description, PSS, Document_no, Descript, Comment,  Quant, IDno, Lct_refer, Dcm_edit, Dcml, PersRec, Remark,ST,office_id, Get_date, lst_usr, pc_nm, EnterBy, EnterDate) " & _
                        " VALUES(?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, Getdate(), ?, ?, ?, ?)", _
                        txtBill_no.Text.Trim, txt_Run.Text, txt_Refer.Text, txtDoc_h.Text, txt_Sfc.Text, txt_Set.Text, cmbProtect.SelectedIndex, txt_Sh.Text, _
                        IsoDate(Dt_m.Value), IsoDate(dtFrom.Value), IsoDate(dtTo.Value), IsoDate(txtBill_Dt.Value), _
                        txtNumberIN.Text, Cmb_Origenail.Text, IsoDate(txtDateS.Value), IsoDate(txtDt_Exp.Value), _
                        txtSecType.Text, txtUrgent.Text, txtOffSend_ID.Text, txtlOffReceive_Id.Text, txtDocType_id.Text, txt_description.Text, txtPSS.Text, _
                        txt_Document_no.Text, txtDescript.Text, txtComment.Text, CDbl(txtQuant.Text), txt_IDno.Text, txt_Lct_refer.Text, txtDcm_edit.Text, _
                        txt_Dcml.Text, txtPersRec.Text, txt_Remark.Text, MD_CK, office_id, MUserName, MDServerName, cmbUser.Text, IsoDate(dtUpdate.Value))
        Else
            ExecuteSql(CNN, "UPDATE AP_DocIn SET  " & _
                        "Bill_Run=?, Refer=?, Doc_h=?, Sfc=?, Set_S=?, Protect=?, Dt_m=?, Sh=?, DateFrom=?, DateTo=?, Bill_Dt=?, " & _
                        "NumberIN=?, Origenail=?, DateS=?, Dt_Exp=?, SecType=?, Urgent=?, OffSend_ID=?, OffReceive_Id=?, DocType=?, " & _
                        "Description=?, PSS=?, Document_no=?, Descript=?, Comment=?, Quant=?, IDno=?, Lct_refer=?, Dcm_edit=?, " & _
                        "Dcml=?, PersRec=?, Remark=?, ST=?, office_id=?, Get_date=Getdate(), Lst_usr=?, Pc_nm=?, EnterBy=?, EnterDate=? " & _
                        " WHERE  Bill_Run =? ", _
                        txt_Run.Text, txt_Refer.Text, txtDoc_h.Text, txt_Sfc.Text, txt_Set.Text, cmbProtect.SelectedIndex, IsoDate(Dt_m.Value), txt_Sh.Text, _
                        IsoDate(dtFrom.Value), IsoDate(dtTo.Value), IsoDate(txtBill_Dt.Value), _
                        txtNumberIN.Text, Cmb_Origenail.Text, IsoDate(txtDateS.Value), IsoDate(txtDt_Exp.Value), _
                        txtSecType.Text, txtUrgent.Text, txtOffSend_ID.Text, txtlOffReceive_Id.Text, txtDocType_id.Text, _
                        txt_description.Text, txtPSS.Text, txt_Document_no.Text, txtDescript.Text, txtComment.Text, CDbl(txtQuant.Text), txt_IDno.Text, _
                        txt_Lct_refer.Text, txtDcm_edit.Text, txt_Dcml.Text, txtPersRec.Text, txt_Remark.Text, MD_CK, office_id, _
                        MUserName, MDServerName, cmbUser.Text, IsoDate(dtUpdate.Value), txt_Run.Text)
        End If
    End Sub

    ''' <summary>A date as the text a ? parameter carries into a datetime column.</summary>
    Private Shared Function IsoDate(ByVal d As Date) As String
        Return Format(d, "yyyy-MM-dd HH:mm:ss")
    End Function

    ''' <summary>
    ''' Gives a new document its own AP_ST row (its department, CHK 0), through which FrmDocInList
    ''' lists it. A saved document keeps its rows, so its transfers stay.
    ''' </summary>
    Private Sub save_se()
        Dim Rs As ADODB.Recordset
        Rs = ExecuteSql(CNN, "SELECT Bill_no FROM AP_ST" & _
                 " WHERE Bill_no =? " & _
                 " AND Bill_Run =? ", txtBill_no.Text, txt_Run.Text)
        If Rs.RecordCount = 0 Then
            ExecuteSql(CNN, "INSERT INTO AP_ST (Bill_no,sect_id,Bill_Run,CHK,sect_idto) " & " VALUES(?, ?, ?, 0 , ?)", txtBill_no.Text.Trim, MDSE, txt_Run.Text, MDSE)
        End If
    End Sub

    ''' <summary>
    ''' Writes NULL for each date picker left unchecked.
    ''' </summary>
    Private Sub Update_Dt()
        If dtFrom.Checked = False Then ExecuteSql(CNN, "UPDATE AP_DocIn SET DateFrom = Null Where  Bill_Run=? ", txt_Run.Text)
        If dtTo.Checked = False Then ExecuteSql(CNN, "UPDATE AP_DocIn SET DateTo = Null Where  Bill_Run=? ", txt_Run.Text)
        If txtDt_Exp.Checked = False Then ExecuteSql(CNN, "UPDATE AP_DocIn SET Dt_Exp = Null Where  Bill_Run=? ", txt_Run.Text)
    End Sub

    Private Sub CndClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CndClose.Click
        EditActive = False
        Me.Close()
    End Sub

    ' Pickers: each hands back its choice through the UseAll values; an empty one leaves the field.
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Frm_OffSend_Item.ShowDialog()
        If MDSuppID = "" Then
            txtOffSend_ID.Focus()
        Else
            txtOffSend_ID.Text = MDSuppID
            txtOffSend_nm.Text = MDSuppNm
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Frm_OffReceive_Item.ShowDialog()
        If MDSuppID1 = "" Then
            txtlOffReceive_Id.Focus()
        Else
            txtlOffReceive_Id.Text = MDSuppID1
            txtlOffReceive_nm.Text = MDSuppNm1
        End If
    End Sub

    Private Sub cmdAddDocType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddDocType.Click
        Frm_Document_Item.ShowDialog()
        If MDSuppID2 = "" Then
            txtDocType_id.Focus()
        Else
            txtDocType_id.Text = MDSuppID2
            txtDocType_nm.Text = MDSuppNm2
        End If
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Frm_PersRec.ShowDialog()
        ' Refilled so that receivers added in the list appear.
        Call load_PersRec()
    End Sub

    ' A name picked from a list brings its code; a name with no row leaves the code as it was.
    Private Sub txtOffSend_nm_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOffSend_nm.SelectedIndexChanged
        Dim Rs As ADODB.Recordset
        Rs = ExecuteSql(CNN, "SELECT * FROM AP_OffSend where OffSend_nm=? ", txtOffSend_nm.Text)
        If Rs.RecordCount <> 0 Then txtOffSend_ID.Text = Rs.Fields("OffSend_id").Value.ToString
    End Sub

    Private Sub txtlOffReceive_nm_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtlOffReceive_nm.SelectedIndexChanged
        Dim Rs As ADODB.Recordset
        Rs = ExecuteSql(CNN, "SELECT * FROM AP_Location where Location_Nm=? ", txtlOffReceive_nm.Text)
        If Rs.RecordCount <> 0 Then txtlOffReceive_Id.Text = Rs.Fields("Location_id").Value.ToString
    End Sub

    Private Sub txtDocType_nm_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDocType_nm.SelectedIndexChanged
        Dim Rs As ADODB.Recordset
        Rs = ExecuteSql(CNN, "SELECT * FROM AP_Document where Dcm_Nm=? ", txtDocType_nm.Text)
        If Rs.RecordCount <> 0 Then txtDocType_id.Text = Rs.Fields("Dcm_Id").Value.ToString
    End Sub

    ' Attachments (DocFiles, shared with frmDoc_Out).
    Private Sub cmdAddFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddFile.Click
        AddDocFile(txt_Run.Text, FG, CheckBox2, FolderBrowserDialog1, OpenFileDialog1)
    End Sub

    Private Sub cmdDelFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelFile.Click
        DelDocFile(txt_Run.Text, FG)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        OpenDocFile(FG)
    End Sub

    ''' <summary>
    ''' ໂອນໃຫ້ພະແນກ: Frm_ST_ON reads the document's bill and run numbers from MD_B and MD_Run.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click, Button14.Click
        MD_B = txtBill_no.Text
        MD_Run = txt_Run.Text
        Frm_ST_ON.ShowDialog()
    End Sub

    ' Enter moves to the next field; in the remark box it saves.
    Private Sub txtBill_no_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtBill_no.KeyDown
        If e.KeyCode = Keys.Enter Then txtBill_Dt.Focus()
    End Sub

    Private Sub txtBill_Dt_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtBill_Dt.KeyDown
        If e.KeyCode = Keys.Enter Then txtNumberIN.Focus()
    End Sub

    Private Sub txtNumberIN_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtNumberIN.KeyDown
        If e.KeyCode = Keys.Enter Then Cmb_Origenail.Focus()
    End Sub

    Private Sub Cmb_Origenail_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Cmb_Origenail.KeyDown
        If e.KeyCode = Keys.Enter Then txtDateS.Focus()
    End Sub

    Private Sub txtDateS_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtDateS.KeyDown
        If e.KeyCode = Keys.Enter Then txtDt_Exp.Focus()
    End Sub

    Private Sub txtDt_Exp_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtDt_Exp.KeyDown
        If e.KeyCode = Keys.Enter Then txtSecType.Focus()
    End Sub

    Private Sub txtSecType_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtSecType.KeyDown
        If e.KeyCode = Keys.Enter Then txtUrgent.Focus()
    End Sub

    Private Sub txtUrgent_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtUrgent.KeyDown
        If e.KeyCode = Keys.Enter Then txtOffSend_nm.Focus()
    End Sub

    Private Sub txtOffSend_nm_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtOffSend_nm.KeyDown
        If e.KeyCode = Keys.Enter Then txtlOffReceive_nm.Focus()
    End Sub

    Private Sub txtlOffReceive_nm_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtlOffReceive_nm.KeyDown
        If e.KeyCode = Keys.Enter Then txtDocType_nm.Focus()
    End Sub

    Private Sub txtDocType_nm_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtDocType_nm.KeyDown
        If e.KeyCode = Keys.Enter Then txt_description.Focus()
    End Sub

    Private Sub txt_description_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txt_description.KeyDown
        If e.KeyCode = Keys.Enter Then txt_Document_no.Focus()
    End Sub

    Private Sub txt_Document_no_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txt_Document_no.KeyDown
        If e.KeyCode = Keys.Enter Then txtDescript.Focus()
    End Sub

    Private Sub txtDescript_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtDescript.KeyDown
        If e.KeyCode = Keys.Enter Then txtPSS.Focus()
    End Sub

    Private Sub txtPSS_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtPSS.KeyDown
        If e.KeyCode = Keys.Enter Then txt_Lct_refer.Focus()
    End Sub

    Private Sub txt_Lct_refer_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txt_Lct_refer.KeyDown
        If e.KeyCode = Keys.Enter Then txtQuant.Focus()
    End Sub

    Private Sub txtQuant_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtQuant.KeyDown
        If e.KeyCode = Keys.Enter Then txt_IDno.Focus()
    End Sub

    Private Sub txt_IDno_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txt_IDno.KeyDown
        If e.KeyCode = Keys.Enter Then txtPersRec.Focus()
    End Sub

    Private Sub txtPersRec_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtPersRec.KeyDown
        If e.KeyCode = Keys.Enter Then txt_Dcml.Focus()
    End Sub

    Private Sub txt_Dcml_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txt_Dcml.KeyDown
        If e.KeyCode = Keys.Enter Then txt_Remark.Focus()
    End Sub

    Private Sub txt_Remark_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txt_Remark.KeyDown
        If e.KeyCode = Keys.Enter Then cmdSave_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Only the digits 0 to 9 and Backspace reach the box (Save reads it as a number).
    ''' </summary>
    Private Sub txtQuant_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtQuant.KeyPress
        Select Case e.KeyChar
            Case ChrW(48) To ChrW(57), ChrW(8)
                e.Handled = False
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' The form does nothing more on these events: each value is read from its control when saving
    ''' (frmDoc_Out's handlers for them are empty too).
    ''' </summary>
    Private Sub NoAction(ByVal sender As Object, ByVal e As EventArgs) Handles Label17.Click, Cmb_Origenail.SelectedIndexChanged,
            txtBill_no.TextChanged, txtBill_Dt.ValueChanged, txtNumberIN.TextChanged, txtDateS.ValueChanged,
            txtSecType.SelectedIndexChanged, txtUrgent.SelectedIndexChanged, txt_Lct_refer.SelectedIndexChanged,
            txtQuant.TextChanged, txt_IDno.TextChanged, txtPersRec.SelectedIndexChanged, txt_Dcml.KeyPress,
            txt_Dcml.TextChanged, txt_Remark.TextChanged
    End Sub

End Class
