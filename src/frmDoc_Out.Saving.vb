' Saves an outgoing document record and its linked rows. cmdSave_Click checks three name fields
' and creates any missing sender, receiver or document-type lookup row. It then rejects a
' duplicate bill number, generates a run number if none is set, and calls Save, save_se and
' Update_Dt in that order. Each statement is SQL text built from control values passed through
' Apostrophe, run on CNN, with reads going through LoadData into ADODB recordsets. Add_new resets
' the controls for a new entry, and EditActive with txtBill_no.Enabled marks whether the form
' holds a saved record.
Imports System.Data.OleDb
Imports ADODB
Imports CrystalDecisions
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

Partial Public Class frmDoc_Out
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Passes the current run number and the grid FG to DelDocFile, which does the deletion.
    ''' </summary>
    Private Sub cmdDelFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelFile.Click
        DelDocFile(txt_Run.Text, FG)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        OpenDocFile(FG)
    End Sub

    Private Sub CndClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CndClose.Click
        ' EditActive is cleared before the form closes, so a later opening starts outside edit
        ' mode.
        EditActive = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' The three name checks run in order and stop at the first empty one: a message is shown, that
    ''' field gets focus and nothing is written.
    ''' </summary>
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Dim StrSQL As String
        Dim MyAddFile() As String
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
            ' A filled name with a blank id makes the matching helper create a lookup row and
            ' write the new id back into the text box, so Save stores a non-empty foreign key.
            ' Each helper leaves the id blank when its id box is disabled.
            If txtOffSend_ID.Text = "" Then
                Insert_Office()
            End If
            If txtlOffReceive_Id.Text = "" Then
                Insert_OffReceive()
            End If
            If txtDocType_id.Text = "" Then
                Insert_txtDocType()
            End If


            ' The duplicate check runs only while the bill number is editable, which is after
            ' Add_new and before the first successful save. A duplicate means the same Bill_no and
            ' Bill_Run; when txt_Run is still blank here, the run is compared as an empty string.
            If txtBill_no.Enabled = True Then
                MyAddFile = New String() {"SELECT Bill_no FROM AP_DocOut" & _
                                        " WHERE Bill_no =N'" & Apostrophe(Trim(txtBill_no.Text)) & "' " & _
                                        " AND Bill_Run =N'" & Apostrophe(txt_Run.Text) & "'  " & " "}

                StrSQL = MyAddFile(0)
                Call LoadData(StrSQL, RSC)
                ' RSC is not local, so it is closed on both paths before leaving; LoadData can
                ' then reopen it on a later call.
                If RSC.RecordCount > 0 Then
                    txtBill_no.Focus()
                    If RSC.State = ADODB.ObjectStateEnum.adStateOpen Then RSC.Close()
                    MsgBox("ເລກທີເອກະສານນີ້ມີແລ້ວ ກະລຸນາກວດເຊັກເລກທີເອກະສານຄືນໃໝ່ ")
                    txtBill_no.Focus()
                    Exit Sub
                End If
                If RSC.State = ADODB.ObjectStateEnum.adStateOpen Then RSC.Close()
            End If

            ' A blank run number is generated by AutoNumber, which also overwrites txtBill_no. A
            ' filled run number is kept, and the two empty branches do nothing.
            If txt_Run.Text = "" Then
                Call AutoNumber()
            ElseIf txt_Run.Text <> "" And txt_Run.Enabled = True Then

            Else

            End If

            ' Update_Dt must follow Save, because it matches the AP_DocOut row that Save has just
            ' inserted or updated.
            Call Save()
            save_se()
            Call Update_Dt()
            MsgBox("ການບັນທຶກສຳເລັດ!")
            ' Locking the bill number sends later saves of this record straight to the update
            ' path, without the duplicate check.
            EditActive = True
            txtBill_no.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Writes the AP_STOUT row keyed by bill and run number, with sect_id and sect_idto both set to
    ''' MDSE.
    ''' </summary>
    Private Sub save_se()
        Dim Rs As New ADODB.Recordset
        Dim MyAddFile() As String
        MyAddFile = New String() {"SELECT Bill_no FROM AP_STOUT" & _
                            " WHERE Bill_no =N'" & Apostrophe(txtBill_no.Text) & "' " & _
                            " AND Bill_Run =N'" & Apostrophe(txt_Run.Text) & "' "}
        ' The routing row is looked up by bill and run number. The update below matches on both.
        Call LoadData(MyAddFile(0), Rs)
        ' The row is inserted when no match is found and updated otherwise. Both paths reset CHK
        ' to 0 on every save.
        With Rs
            If .RecordCount = 0 Then
                CNN.Execute("INSERT INTO AP_STOUT (Bill_no,sect_id,Bill_Run,CHK,sect_idto) " & " VALUES(N'" & Apostrophe(txtBill_no.Text.Trim) & "', N'" & MDSE & "', N'" & Apostrophe(txt_Run.Text) & "', 0 , N'" & MDSE & "')")
            Else
                CNN.Execute("UPDATE AP_STOUT SET  sect_id=N'" & MDSE & "' ,  Bill_Run=N'" & Apostrophe(txt_Run.Text) & "', CHK= 0 , sect_idto=N'" & MDSE & "'  WHERE Bill_no=N'" & Apostrophe(txtBill_no.Text) & "' AND Bill_Run=N'" & Apostrophe(txt_Run.Text) & "'  ")
            End If
        End With
    End Sub
    ''' <summary>
    ''' Generates the next sender-office id from the last five characters of the highest OffSend_id,
    ''' then inserts the row with the typed name. For example, a top id of "00041" gives 41 + 1,
    ''' formatted as "00042"; an empty table gives "00001".
    ''' </summary>
    Private Sub Insert_Office()
        Dim strh As String
        Dim RsA As ADODB.Recordset
        If txtOffSend_ID.Text = "" Then
            strh = ""
            If txtOffSend_ID.Enabled = False Then Exit Sub
            RsA = New ADODB.Recordset
            LoadData("SELECT top 1 right(OffSend_id,5) As OffSend_id from AP_OffSend_out Order by OffSend_id DESC", RsA)
            If RsA.RecordCount <> 0 Then
                ' CDbl turns the five-character tail into a number, so a tail that is not numeric
                ' raises an exception here, before any row is inserted.
                txtOffSend_ID.Text = Format(CDbl(RsA.Fields("OffSend_id").Value) + 1, "00000")
            Else
                txtOffSend_ID.Text = Format(1, "00000")
            End If

            CNN.Execute("INSERT INTO AP_OffSend_out (OffSend_id,OffSend_nm) " & " VALUES(N'" & Apostrophe(txtOffSend_ID.Text.Trim) & "', N'" & Apostrophe(txtOffSend_nm.Text) & "')")
        End If

    End Sub
    ''' <summary>
    ''' Follows the same pattern as Insert_Office, applied to AP_Location_Out and the
    ''' receiving-location text boxes.
    ''' </summary>
    Private Sub Insert_OffReceive()
        Dim strh As String
        Dim RsA As ADODB.Recordset
        If txtlOffReceive_Id.Text = "" Then
            strh = ""
            If txtlOffReceive_Id.Enabled = False Then Exit Sub
            RsA = New ADODB.Recordset
            LoadData("SELECT top 1 right(Location_id,5) As Location_id from AP_Location_Out Order by Location_id DESC", RsA)
            If RsA.RecordCount <> 0 Then
                txtlOffReceive_Id.Text = Format(CDbl(RsA.Fields("Location_id").Value) + 1, "00000")
            Else
                txtlOffReceive_Id.Text = Format(1, "00000")
            End If
            CNN.Execute("INSERT INTO AP_Location_Out (Location_id,Location_Nm) " & " VALUES(N'" & Apostrophe(txtlOffReceive_Id.Text.Trim) & "', N'" & Apostrophe(txtlOffReceive_nm.Text) & "')")
        End If

    End Sub

    ''' <summary>
    ''' Follows the same pattern as Insert_Office, applied to AP_Document and the document-type text
    ''' boxes.
    ''' </summary>
    Private Sub Insert_txtDocType()
        Dim strh As String
        Dim RsA As ADODB.Recordset
        If txtDocType_id.Text = "" Then
            strh = ""
            If txtDocType_id.Enabled = False Then Exit Sub
            RsA = New ADODB.Recordset
            LoadData("SELECT top 1 right(Dcm_Id,5) As Dcm_Id from AP_Document Order by Dcm_Id DESC", RsA)
            If RsA.RecordCount <> 0 Then
                txtDocType_id.Text = Format(CDbl(RsA.Fields("Dcm_Id").Value) + 1, "00000")
            Else
                txtDocType_id.Text = Format(1, "00000")
            End If
            CNN.Execute("INSERT INTO AP_Document (Dcm_Id,Dcm_Nm) " & " VALUES(N'" & Apostrophe(txtDocType_id.Text.Trim) & "', N'" & Apostrophe(txtDocType_nm.Text) & "')")
        End If
    End Sub

    ''' <summary>
    ''' Save writes DateFrom, DateTo and Dt_Exp from the picker values whether or not each picker is
    ''' checked. This method then sets each column to NULL when its picker is unchecked, or rewrites
    ''' the same date when it is checked.
    ''' </summary>
    Private Sub Update_Dt()
        If dtFrom.Checked = True Then
            ' These updates match on Bill_no and Bill_Run.
            CNN.Execute("UPDATE AP_DocOut SET DateFrom='" & Format(dtFrom.Value, "yyyy-MM-dd") & "' Where Bill_no= N'" & Apostrophe(Trim(txtBill_no.Text)) & "' AND Bill_Run=N'" & Apostrophe(txt_Run.Text) & "'  ")
        Else
            CNN.Execute("UPDATE AP_DocOut SET DateFrom = Null Where  Bill_no=N'" & Apostrophe(Trim(txtBill_no.Text)) & "' AND Bill_Run=N'" & Apostrophe(txt_Run.Text) & "' ")
        End If
        If dtTo.Checked = True Then
            CNN.Execute("UPDATE AP_DocOut SET DateTo = '" & Format(dtTo.Value, "yyyy-MM-dd") & "' Where  Bill_no=N'" & Apostrophe(Trim(txtBill_no.Text)) & "' AND Bill_Run=N'" & Apostrophe(txt_Run.Text) & "' ")
        Else
            CNN.Execute("UPDATE AP_DocOut SET DateTo = Null Where  Bill_no=N'" & Apostrophe(Trim(txtBill_no.Text)) & "' AND Bill_Run=N'" & Apostrophe(txt_Run.Text) & "' ")
        End If

        If txtDt_Exp.Checked = True Then
            CNN.Execute("UPDATE AP_DocOut SET Dt_Exp='" & Format(txtDt_Exp.Value, "yyyy-MM-dd") & "' Where Bill_no= N'" & Apostrophe(Trim(txtBill_no.Text)) & "' AND Bill_Run=N'" & Apostrophe(txt_Run.Text) & "'   ")
        Else
            CNN.Execute("UPDATE AP_DocOut SET Dt_Exp = Null Where  Bill_no=N'" & Apostrophe(Trim(txtBill_no.Text)) & "' AND Bill_Run=N'" & Apostrophe(txt_Run.Text) & "'  ")
        End If
    End Sub

    ''' <summary>
    ''' Builds the run number as a date-text prefix followed by a five-digit counter and copies it
    ''' into the bill number. It does nothing when txt_Run is disabled.
    ''' </summary>
    Private Sub AutoNumber()
        Dim RsTmp As ADODB.Recordset
        Dim strTmp As String
        strTmp = ""
        If txt_Run.Enabled = False Then
            Exit Sub
        End If

        RsTmp = New ADODB.Recordset
        ' The counter comes from the last five characters of the highest Bill_Run string, prefix
        ' included. For example, a top value of "1700042" yields "00042", which becomes "00043".
        LoadData("SELECT top 1 right(Bill_Run,5) As Bill_Run from AP_DocOut Order by Bill_Run DESC", RsTmp)
        If RsTmp.RecordCount <> 0 Then
            txt_Run.Text = Format(CDbl(RsTmp.Fields("Bill_Run").Value) + 1, "00000")
        Else
            txt_Run.Text = Format(1, "00000")
        End If

        strTmp = txtBill_Dt.Text

        ' Mid from position 9 keeps the date text from its ninth character to the end. With a
        ' ten-character text, that is the last two characters, which are placed before the
        ' counter.
        strTmp = Mid(strTmp, 9, Len(strTmp))
        txt_Run.Text = strTmp & txt_Run.Text

        ' Bill number and run number start out equal. Save_se and Update_Dt later match on both.
        txtBill_no.Text = txt_Run.Text
    End Sub

    ''' <summary>
    ''' Inserts or updates the AP_DocOut row found by Bill_Run alone. CheckBox1 is first mapped to
    ''' MD_CK (1 or 0), which is stored in ST.
    ''' </summary>
    Private Sub Save()
        Dim RsRUNS As New ADODB.Recordset
        If CheckBox1.Checked = True Then
            MD_CK = 1
        Else
            MD_CK = 0
        End If
        LoadData("SELECT Bill_no FROM AP_DocOut" & _
                " WHERE Bill_Run =N'" & Apostrophe(txt_Run.Text) & "'  ", RsRUNS)
        With RsRUNS
            If .RecordCount = 0 Then
                ' The insert fills every column from the controls. Protect stores the combo's
                ' SelectedIndex as text, Get_date takes the server's Getdate(), and Quant and ST
                ' are written as unquoted numbers. CDbl on txtQuant.Text raises an exception for
                ' non-numeric text before the statement runs.
                CNN.Execute("INSERT INTO AP_DocOut (Bill_no,Bill_Run,Refer, Doc_h, Sfc, Set_S, Protect,Sh,dt_m, DateFrom, DateTo, Bill_Dt, NumberIN, Origenail, DateS, Dt_Exp, SecType, Urgent, OffSend_ID, OffReceive_Id, DocType, Description, PSS, Document_no, Descript, Comment,  Quant, IDno, Lct_refer, Dcm_edit, Dcml, PersRec, Remark,ST,office_id, Get_date, lst_usr, pc_nm) " & _
                            " VALUES(N'" & Apostrophe(txtBill_no.Text.Trim) & "', " & _
                                         "N'" & Apostrophe(txt_Run.Text) & "', " & _
                                         "N'" & Apostrophe(txt_Refer.Text) & "', " & _
                                         "N'" & Apostrophe(txtDoc_h.Text) & "', " & _
                                         "N'" & Apostrophe(txt_Sfc.Text) & "', " & _
                                         "N'" & Apostrophe(txt_Set.Text) & "', " & _
                                         "N'" & Apostrophe(cmbProtect.SelectedIndex) & "', " & _
                                         "N'" & Apostrophe(txt_Sh.Text) & "', " & _
                                         "'" & Format(Dt_m.Value, "yyyy-MM-dd") & "', " & _
                                         "'" & Format(dtFrom.Value, "yyyy-MM-dd") & "', " & _
                                         "'" & Format(dtTo.Value, "yyyy-MM-dd") & "', " & _
                                         "'" & Format(txtBill_Dt.Value, "yyyy-MM-dd") & "', " & _
                                         "N'" & Apostrophe(txtNumberIN.Text) & "', " & _
                                         "N'" & Apostrophe(Cmb_Origenail.Text) & "', " & _
                                         "'" & Format(txtDateS.Value, "yyyy-MM-dd") & "', " & _
                                         "'" & Format(txtDt_Exp.Value, "yyyy-MM-dd") & "', " & _
                                         "N'" & Apostrophe(txtSecType.Text) & "', " & _
                                         "N'" & Apostrophe(txtUrgent.Text) & "', " & _
                                         "N'" & Apostrophe(txtOffSend_ID.Text) & "', " & _
                                         "N'" & Apostrophe(txtlOffReceive_Id.Text) & "', " & _
                                         "N'" & Apostrophe(txtDocType_id.Text) & "', " & _
                                         "N'" & Apostrophe(txt_description.Text) & "', " & _
                                         "N'" & Apostrophe(txtPSS.Text) & "', " & _
                                         "N'" & Apostrophe(txt_Document_no.Text) & "', " & _
                                         "N'" & Apostrophe(txtDescript.Text) & "', " & _
                                         "N'" & Apostrophe(txtComment.Text) & "', " & _
                                         CDbl(txtQuant.Text) & ", " & _
                                         "N'" & Apostrophe(txt_IDno.Text) & "', " & _
                                         "N'" & Apostrophe(txt_Lct_refer.Text) & "', " & _
                                         "N'" & Apostrophe(txtDcm_edit.Text) & "', " & _
                                         "N'" & Apostrophe(txt_Dcml.Text) & "', " & _
                                         "N'" & Apostrophe(txtPersRec.Text) & "', " & _
                                         "N'" & Apostrophe(txt_Remark.Text) & "', " & _
                                         CDbl(MD_CK) & ", " & _
                                         "N'" & Apostrophe(office_id) & "', " & _
                                         "Getdate(), " & _
                                         "N'" & MUserName & "', " & _
                                         "N'" & MDServerName & "')")

            Else
                ' The update rewrites every column listed except Bill_no, which keeps its stored
                ' value. As with the insert, CDbl on txtQuant.Text must succeed before anything is
                ' sent.
                CNN.Execute("UPDATE AP_DocOut SET  " & _
                            "Bill_Run=N'" & Apostrophe(txt_Run.Text) & "', " & _
                            "Refer=N'" & Apostrophe(txt_Refer.Text) & "', " & _
                            "Doc_h=N'" & Apostrophe(txtDoc_h.Text) & "', " & _
                            "Sfc=N'" & Apostrophe(txt_Sfc.Text) & "', " & _
                            "Set_S=N'" & Apostrophe(txt_Set.Text) & "', " & _
                            "Protect=N'" & Apostrophe(cmbProtect.SelectedIndex) & "', " & _
                            "Dt_m='" & Format(Dt_m.Value, "yyyy-MM-dd") & "', " & _
                            "Sh=N'" & Apostrophe(txt_Sh.Text) & "', " & _
                            "DateFrom='" & Format(dtFrom.Value, "yyyy-MM-dd") & "', " & _
                            "DateTo='" & Format(dtTo.Value, "yyyy-MM-dd") & "', " & _
                            "Bill_Dt='" & Format(txtBill_Dt.Value, "yyyy-MM-dd") & "', " & _
                            "NumberIN=N'" & Apostrophe(txtNumberIN.Text) & "', " & _
                            "Origenail=N'" & Apostrophe(Cmb_Origenail.Text) & "', " & _
                            "DateS='" & Format(txtDateS.Value, "yyyy-MM-dd") & "', " & _
                            "Dt_Exp='" & Format(txtDt_Exp.Value, "yyyy-MM-dd") & "', " & _
                            "SecType=N'" & Apostrophe(txtSecType.Text) & "', " & _
                            "Urgent=N'" & Apostrophe(txtUrgent.Text) & "', " & _
                            "OffSend_ID=N'" & Apostrophe(txtOffSend_ID.Text) & "', " & _
                            "OffReceive_Id=N'" & Apostrophe(txtlOffReceive_Id.Text) & "', " & _
                            "DocType=N'" & Apostrophe(txtDocType_id.Text) & "', " & _
                            "Description=N'" & Apostrophe(txt_description.Text) & "', " & _
                            "PSS=N'" & Apostrophe(txtPSS.Text) & "', " & _
                            "Document_no=N'" & Apostrophe(txt_Document_no.Text) & "', " & _
                            "Descript=N'" & Apostrophe(txtDescript.Text) & "', " & _
                            "Comment=N'" & Apostrophe(txtComment.Text) & "', " & _
                            "Quant= " & CDbl(txtQuant.Text) & ", " & _
                            "IDno=N'" & Apostrophe(txt_IDno.Text) & "', " & _
                            "Lct_refer=N'" & Apostrophe(txt_Lct_refer.Text) & "', " & _
                            "Dcm_edit=N'" & Apostrophe(txtDcm_edit.Text) & "', " & _
                            "Dcml=N'" & Apostrophe(txt_Dcml.Text) & "', " & _
                            "PersRec=N'" & Apostrophe(txtPersRec.Text) & "', " & _
                            "Remark=N'" & Apostrophe(txt_Remark.Text) & "', " & _
                            "ST=" & CDbl(MD_CK) & ", " & _
                                     "office_id=N'" & Apostrophe(office_id) & "', " & _
                                     "Get_date=Getdate(), " & _
                            "Lst_usr=N'" & MUserName & "', " & _
                                     "Pc_nm=N'" & MDServerName & "' " & _
                            " WHERE  Bill_Run =N'" & Apostrophe(txt_Run.Text) & "' ")
            End If
        End With
    End Sub

    ''' <summary>
    ''' Builds an ftp URL from fUserftp, fpwdftp and fHostftp, with the /docin/ folder and the name
    ''' in mff, and hands it to the shell through Process.Start. Any exception, such as a missing
    ''' handler for ftp URLs, is shown in a message box instead of being raised. The method has no
    ''' Handles clause.
    ''' </summary>
    Private Sub FG_DblClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            System.Diagnostics.Process.Start("ftp://" & fUserftp & ":" & fpwdftp & "@" & fHostftp & "/docin/" & mff)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub Label17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label17.Click

    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Call Add_new()
    End Sub
    ''' <summary>
    ''' Clears the form for a new document and reloads the combos through load_Cmbnew before indexes
    ''' are set. Setting SelectedIndex to 0 raises an exception on a combo with no items.
    ''' </summary>
    Private Sub Add_new()
        TxtStudy.Text = ""
        TxtDiscription.Text = ""
        TxtHauNakm.Text = ""
        TxtHauNaSec.Text = ""
        ' An empty run number makes the next save call AutoNumber.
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
        txt_description.Text = ""
        txtPSS.Text = ""
        txt_Document_no.Text = ""
        txtDescript.Text = ""
        txtComment.Text = ""
        ' "0" lets CDbl in Save succeed when the quantity is left untouched.
        txtQuant.Text = "0"
        txt_IDno.Text = ""
        txt_Lct_refer.SelectedIndex = 0
        txtDcm_edit.Text = ""
        txt_Dcml.Text = ""
        txtPersRec.SelectedIndex = 0
        txt_Remark.Text = ""
        txtDocType_nm.Text = ""
        txtBill_no.Focus()
        ' Re-enabling the bill number brings back the duplicate check on the next save, and
        ' EditActive is cleared to match.
        txtBill_no.Enabled = True
        EditActive = False
    End Sub

    Private Sub txtQuant_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtQuant.TextChanged

    End Sub

    ''' <summary>
    ''' After Frm_Lct closes, the location list is refilled from AP_Lct_refer in id order and the
    ''' previous selection is lost. The count guard avoids setting index 0 on an empty list.
    ''' </summary>
    Private Sub Button4_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Frm_Lct.ShowDialog()
        txt_Lct_refer.Items.Clear()
        load_Cmb(" SELECT Lct_refer_nm FROM AP_Lct_refer ORDER BY Lct_refer_id ", "Lct_refer_nm", txt_Lct_refer)
        If txt_Lct_refer.Items.Count > 0 Then txt_Lct_refer.SelectedIndex = 0
    End Sub
End Class
