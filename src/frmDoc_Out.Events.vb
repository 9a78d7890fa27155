' Event handlers for a form that records outgoing documents, along with a follow-up sheet and a
' scan folder for each one. Each combo box lookup turns a chosen name into its ID through
' LoadData. The Enter key moves focus along a fixed chain of fields. The print and save buttons
' act on the AP_DocOut row picked out by txtBill_no together with txt_Run. Reports are built from
' an ADO Recordset and shown in a non-modal FrmPreview under APMAIN. The code also shares state
' outside this file: CNN, RSC, MD_B and MD_Run, plus the AP_Office row whose off_id is 'sa', which
' holds the scan location.
Imports System
Imports ADODB
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class frmDoc_Out
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtlOffReceive_Id As System.Windows.Forms.TextBox
    Friend WithEvents txtDocType_id As System.Windows.Forms.TextBox
    Friend WithEvents txt_Document_no As System.Windows.Forms.TextBox
    Friend WithEvents Dt_m As System.Windows.Forms.DateTimePicker
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txt_Remark As System.Windows.Forms.TextBox
    Friend WithEvents txtOffSend_nm As System.Windows.Forms.ComboBox
    Friend WithEvents txtlOffReceive_nm As System.Windows.Forms.ComboBox
    Friend WithEvents txtDocType_nm As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Together with txtBill_no, this run value is the key that the print, follow-up save and
    ''' status dialog handlers use to find the AP_DocOut record.
    ''' </summary>
    Friend WithEvents txt_Run As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Hidden mirrors of Ck1 to Ck3. The CheckedChanged handlers set them to "1" or "0", and
    ''' Button11_Click_1 writes their text into the Ck1, CK2 and CK3 columns.
    ''' </summary>
    Friend WithEvents txtCh3 As System.Windows.Forms.TextBox
    Friend WithEvents txtCh2 As System.Windows.Forms.TextBox
    Friend WithEvents txtCh1 As System.Windows.Forms.TextBox
    Friend WithEvents Txt3 As System.Windows.Forms.TextBox
    Friend WithEvents Txt2 As System.Windows.Forms.TextBox
    Friend WithEvents Txt1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtS2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtS1 As System.Windows.Forms.TextBox
    Friend WithEvents Dt2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Dt1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Ck3 As System.Windows.Forms.CheckBox
    Friend WithEvents Ck2 As System.Windows.Forms.CheckBox
    Friend WithEvents Ck1 As System.Windows.Forms.CheckBox

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim rs As New Recordset
        Dim cryDocIn As New CrystalReport_Ducoment_Out
        Dim frmPriview As New FrmPreview
        ' The inner joins need AP_DocOut's OffSend_ID, OffReceive_Id and DocType to each match a
        ' row in their lookup tables. If any of them does not match, the query returns no row and
        ' the report is empty. Each single quote is doubled so typed text stays inside the
        ' literal, so O'Neil becomes O''Neil.
        LoadData("SELECT   dbo.AP_DocOut.*, dbo.AP_OffSend_out.OffSend_nm, dbo.AP_Location_out.Location_Nm, dbo.AP_Document.Dcm_Nm  FROM         dbo.AP_DocOut INNER JOIN  dbo.AP_OffSend_out ON dbo.AP_DocOut.OffSend_ID = dbo.AP_OffSend_out.OffSend_id INNER JOIN  dbo.AP_Location_out ON dbo.AP_DocOut.OffReceive_Id = dbo.AP_Location_out.Location_id INNER JOIN  dbo.AP_Document ON dbo.AP_DocOut.DocType = dbo.AP_Document.Dcm_Id WHERE 1=1 AND  AP_DocOut.Bill_no='" & txtBill_no.Text.Replace("'", "''") & "' AND Bill_Run =N'" & txt_Run.Text.Replace("'", "''") & "'", rs)
        ' The report takes the ADO Recordset directly as its data source, so whatever columns the
        ' query returns are the fields the report can bind.
        cryDocIn.SetDataSource(rs)
        frmPriview.CryViewer1.ReportSource = cryDocIn
        frmPriview.CryViewer1.DisplayGroupTree = False
        ' The preview opens as a non-modal MDI child of APMAIN, so Show returns at once and every
        ' click opens another preview window.
        frmPriview.MdiParent = APMAIN
        frmPriview.WindowState = FormWindowState.Maximized
        frmPriview.Show()
        frmPriview.Focus()
    End Sub

    Private Sub txtPersRec_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPersRec.SelectedIndexChanged

    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Panel1.Visible = True
        ' The date is reset to today each time the panel is opened, so a date picked earlier is
        ' not carried over.
        Dt_m.Value = Date.Today
    End Sub

    Private Sub Button5_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Panel1.Visible = False
    End Sub

    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint

    End Sub

    Private Sub txtDocType_nm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDocType_nm.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                txt_description.Focus()
        End Select
    End Sub

    Private Sub txtDocType_nm_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDocType_nm.SelectedIndexChanged
        Dim RsC As New Recordset

        ' Looks up the document type by its display name. If nothing matches, RecordCount is 0 and
        ' txtDocType_id keeps whatever ID it held before.
        LoadData("SELECT * FROM AP_Document where Dcm_Nm=N'" & txtDocType_nm.Text.Replace("'", "''") & "' ", RsC)
        If (RsC.RecordCount <> 0) Then
            ' If several rows share the same name, the ID of the first row in the recordset is
            ' used.
            txtDocType_id.Text = RsC.Fields("Dcm_Id").Value.ToString
        End If
    End Sub

    Private Sub txtlOffReceive_nm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtlOffReceive_nm.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                txtDocType_nm.Focus()
        End Select
    End Sub

    Private Sub txtlOffReceive_nm_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtlOffReceive_nm.SelectedIndexChanged
        Dim RsC As New Recordset

        ' Same name-to-ID lookup for the receiving location. With no match, txtlOffReceive_Id is
        ' left unchanged.
        LoadData("SELECT * FROM AP_Location_Out where Location_Nm=N'" & txtlOffReceive_nm.Text.Replace("'", "''") & "' ", RsC)
        If (RsC.RecordCount <> 0) Then
            txtlOffReceive_Id.Text = RsC.Fields("Location_id").Value.ToString
        End If
    End Sub

    Private Sub txtOffSend_nm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtOffSend_nm.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                ' Enter moves focus along the chain txtOffSend_nm, txtlOffReceive_nm,
                ' txtDocType_nm, txt_description, txt_Document_no and then txtDescript.
                txtlOffReceive_nm.Focus()
        End Select
    End Sub

    Private Sub txtOffSend_nm_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOffSend_nm.SelectedIndexChanged
        Dim RsC As New Recordset
        ' Same name-to-ID lookup for the sending office. With no match, txtOffSend_ID is left
        ' unchanged.
        LoadData("SELECT * FROM AP_OffSend_out where OffSend_nm=N'" & txtOffSend_nm.Text.Replace("'", "''") & "' ", RsC)
        If (RsC.RecordCount <> 0) Then
            txtOffSend_ID.Text = RsC.Fields("OffSend_id").Value.ToString
        End If
    End Sub

    Private Sub txtBill_no_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBill_no.TextChanged

    End Sub

    Private Sub txtBill_Dt_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBill_Dt.ValueChanged

    End Sub

    Private Sub txtNumberIN_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNumberIN.TextChanged

    End Sub

    Private Sub txtDateS_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDateS.ValueChanged

    End Sub

    Private Sub txtDt_Exp_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Select Case e.KeyCode
            Case Keys.Enter
                txtSecType.Focus()
        End Select
    End Sub

    Private Sub txtDt_Exp_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub txtSecType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSecType.SelectedIndexChanged

    End Sub

    Private Sub txtUrgent_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtUrgent.SelectedIndexChanged

    End Sub

    Private Sub txt_description_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_description.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                txt_Document_no.Focus()
        End Select
    End Sub

    Private Sub txt_description_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_description.TextChanged

    End Sub

    Private Sub txt_Document_no_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_Document_no.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                txtDescript.Focus()
        End Select
    End Sub

    Private Sub txt_Document_no_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_Document_no.TextChanged

    End Sub

    Private Sub txtDescript_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDescript.TextChanged

    End Sub

    Private Sub txtPSS_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPSS.TextChanged

    End Sub

    Private Sub txt_Lct_refer_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_Lct_refer.SelectedIndexChanged

    End Sub

    Private Sub txt_IDno_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_IDno.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                txtPersRec.Focus()
        End Select
    End Sub

    Private Sub txt_IDno_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_IDno.TextChanged

    End Sub

    Private Sub txt_Dcml_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_Dcml.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                ' Enter in txt_Dcml moves to txt_Remark, and Enter there triggers a save.
                txt_Remark.Focus()
        End Select
    End Sub

    Private Sub txt_Dcml_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_Dcml.TextChanged

    End Sub

    Private Sub txt_Remark_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_Remark.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                ' Calls the save handler directly, passing the KeyEventArgs as its EventArgs.
                ' Every Enter press in the remark box runs the save again.
                cmdSave_Click(sender, e)
        End Select
    End Sub

    Private Sub txt_Remark_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_Remark.TextChanged

    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        ' MD_B and MD_Run are set before the modal dialog opens, so they already hold this
        ' record's bill number and run when Frm_ST_OUT is shown. ShowDialog blocks until the
        ' dialog closes.
        MD_B = txtBill_no.Text
        MD_Run = txt_Run.Text
        Frm_ST_OUT.ShowDialog()
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        GroupBox1.Visible = True
        ' The main description is copied into the follow-up sheet only when that box is empty, so
        ' text already entered there is not overwritten.
        If TxtDiscription.Text = "" Then
            TxtDiscription.Text = Me.txt_description.Text
        End If
    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GroupBox1.Visible = False
    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CNN.Execute("UPDATE AP_DocOut SET  Study=N'" & Apostrophe(TxtStudy.Text) & "', Discription=N'" & Apostrophe(TxtDiscription.Text) & "', HauNakm=N'" & Apostrophe(TxtHauNakm.Text) & "', HauNaSec=N'" & Apostrophe(TxtHauNaSec.Text) & "'  WHERE Bill_Run =N'" & txt_Run.Text.Replace("'", "''") & "' ")
        MsgBox("ບັນທຶກໃບຕິຕາມເອກະສານສໍາເລັດ")
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim rs As New Recordset
        Dim cryDocIn As New CrystalDocIn
        Dim frmPriview As New FrmPreview
        LoadData("SELECT * FROM AP_DocOut WHERE 1=1 AND  Bill_no=N'" & txtBill_no.Text.Replace("'", "''") & "' AND Bill_Run =N'" & txt_Run.Text.Replace("'", "''") & "' ", rs)
        cryDocIn.SetDataSource(rs)
        frmPriview.CryViewer1.ReportSource = cryDocIn
        frmPriview.CryViewer1.DisplayGroupTree = False
        frmPriview.MdiParent = APMAIN
        frmPriview.WindowState = FormWindowState.Maximized
        frmPriview.Show()
        frmPriview.Focus()
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MD_B = txtBill_no.Text
        MD_Run = txt_Run.Text
        Frm_ST_OUT.ShowDialog()
    End Sub

    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click

        ' RSC is not declared in this method. It is a recordset shared with btnScan_Click, and
        ' this call replaces its contents. The scan folder path is stored in the AP_Office row
        ' whose off_id is 'sa'.
        LoadData("SELECT Location  from AP_Office where off_id='sa'  ", RSC)
        If RSC.RecordCount > 0 Then
            txtAddress.Text = RSC.Fields("LOCATION").Value.ToString
        Else
            ' With no AP_Office row, the box is cleared so the user starts from an empty path.
            txtAddress.Text = ""
        End If
        GroupBox2.Visible = True
    End Sub

    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        Try
            ' The dialog result is not checked. The path taken is whatever
            ' FileName holds after the dialog closes. If nothing was ever picked, that is an empty
            ' string.
            OpenFileDialog1.ShowDialog()
            txtAddress.Text = OpenFileDialog1.FileName.ToString
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ' This runs after the Try block even when an exception was caught, so it stores whatever
        ' txtAddress holds at that point. It is an UPDATE only: if the 'sa' row does not exist,
        ' nothing is written.
        CNN.Execute("update AP_Office set Location=N'" & txtAddress.Text.Replace("'", "''") & "'  where off_id='sa' ")
        GroupBox2.Visible = False
    End Sub

    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        GroupBox2.Visible = False
    End Sub

    Private Sub Label42_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label42.Click
        GroupBox2.Visible = False
    End Sub

    Private Sub btnScan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScan.Click
        Dim PathLocation As String
        ' Reloads the stored path before scanning. If no row comes back, txtAddress keeps whatever
        ' text it already showed, and that text is the path that gets opened.
        LoadData("SELECT Location  from AP_Office where off_id='sa'  ", RSC)
        If RSC.RecordCount > 0 Then
            txtAddress.Text = RSC.Fields("LOCATION").Value.ToString
        End If
        PathLocation = txtAddress.Text
        If txtAddress.Text = "" Then
            MsgBox("ກະລຸນາຕັ້ງຄ່າທີ່ຢູ່ກ່ອນການ ສະແກນ")
        Else
            ' Process.Start hands the path to the shell. A folder opens in the file browser, and a
            ' file opens in its associated program. A path that does not exist raises an exception
            ' here, because this method has no handler for it.
            Process.Start(PathLocation)
        End If
    End Sub

    Private Sub Button13_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        GroupBox1.Visible = False
    End Sub

    Private Sub Button11_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        ' Saves every follow-up field onto the rows that match both Bill_no and Bill_Run. The
        ' dates are written as yyyy-MM-dd (a four-digit year, then a two-digit month and day) so
        ' SQL Server reads them the same way whatever the client culture. The Ck columns take the
        ' hidden txtCh boxes rather than the check boxes. Those boxes hold "1" or "0" only once a
        ' box has been toggled; before that they hold whatever text they started with.
        CNN.Execute("UPDATE AP_DocOut SET  Study=N'" & Apostrophe(TxtStudy.Text) & "', Discription=N'" & Apostrophe(TxtDiscription.Text) & "', HauNakm=N'" & Apostrophe(TxtHauNakm.Text) & "', HauNaSec=N'" & Apostrophe(TxtHauNaSec.Text) & "', Txt1=N'" & Apostrophe(Txt1.Text) & "', Txt2=N'" & Apostrophe(Txt2.Text) & "', Txt3=N'" & Apostrophe(Txt3.Text) & "', txtsection=N'" & Apostrophe(txtsection.Text) & "', TxtS1=N'" & Apostrophe(TxtS1.Text) & "', TxtS2=N'" & Apostrophe(TxtS2.Text) & "', dt1='" & Format(Dt1.Value, "yyyy-MM-dd") & "', dt2='" & Format(Dt2.Value, "yyyy-MM-dd") & "', Ck1=N'" & txtCh1.Text.Replace("'", "''") & "', CK2=N'" & txtCh2.Text.Replace("'", "''") & "', CK3=N'" & txtCh3.Text.Replace("'", "''") & "'  WHERE Bill_no= N'" & txtBill_no.Text.Replace("'", "''") & "'  AND Bill_Run =N'" & txt_Run.Text.Replace("'", "''") & "'")
        ' A fixed message is shown after the statement runs. Execute is not checked for how many
        ' rows it changed, so the message appears even when no row matched.
        MsgBox("ບັນທຶກໃບຕິຕາມເອກະສານສໍາເລັດ")
    End Sub

    Private Sub Button12_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        Dim rs As New Recordset
        Dim cryDocIn As New CrystalDocIn
        Dim frmPriview As New FrmPreview
        ' Unlike btnPrint, this reads only AP_DocOut columns with no joins. The follow-up report
        ' therefore still gets a row even when a lookup ID has no match, but it has no sender,
        ' location or type names to show.
        LoadData("SELECT * FROM AP_DocOut WHERE 1=1 AND  Bill_no=N'" & txtBill_no.Text.Replace("'", "''") & "' AND Bill_Run =N'" & txt_Run.Text.Replace("'", "''") & "' ", rs)
        ' The report here is CrystalDocIn, not the outgoing-document report that btnPrint uses. It
        ' shares the same preview steps.
        cryDocIn.SetDataSource(rs)
        frmPriview.CryViewer1.ReportSource = cryDocIn
        frmPriview.CryViewer1.DisplayGroupTree = False
        frmPriview.MdiParent = APMAIN
        frmPriview.WindowState = FormWindowState.Maximized
        frmPriview.Show()
        frmPriview.Focus()
    End Sub

    Private Sub Button14_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        ' Same handoff as Button9_Click: the shared bill and run values are set, then the status
        ' dialog is opened modally.
        MD_B = txtBill_no.Text
        MD_Run = txt_Run.Text
        Frm_ST_OUT.ShowDialog()
    End Sub


    Private Sub Ck1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ck1.CheckedChanged
        ' Mirrors the check state into txtCh1 as "1" or "0" so the save handler can write it as
        ' text. Ck2 and Ck3 follow the same rule with their own boxes.
        If Ck1.Checked = True Then
            txtCh1.Text = "1"
        Else
            txtCh1.Text = "0"
        End If
    End Sub

    Private Sub Ck2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ck2.CheckedChanged
        If Ck2.Checked = True Then
            txtCh2.Text = "1"
        Else
            txtCh2.Text = "0"
        End If
    End Sub

    Private Sub Ck3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ck3.CheckedChanged
        If Ck3.Checked = True Then
            txtCh3.Text = "1"
        Else
            txtCh3.Text = "0"
        End If
    End Sub
End Class
