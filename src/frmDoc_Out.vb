Imports System
Imports System.ComponentModel
Imports System.Data.Odbc
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports System.IO
Imports ADODB.DataTypeEnum
Imports ADODB.LockTypeEnum
Imports ADODB.CursorTypeEnum
Imports Microsoft.Reporting.WinForms
Imports SyreRen.Functions


Partial Public Class frmDoc_Out
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so that Handles clauses can attach to them; txtsection is filled from
    ''' the txtsection column when a stored record is loaded.
    ''' </summary>
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents txtsection As System.Windows.Forms.TextBox
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    ''' <summary>
    ''' These four boxes are filled, trimmed, from the HauNaSec, HauNakm, Discription and Study
    ''' columns by Loaddata_Eidt.
    ''' </summary>
    Friend WithEvents TxtHauNaSec As System.Windows.Forms.TextBox
    Friend WithEvents TxtHauNakm As System.Windows.Forms.TextBox
    Friend WithEvents TxtDiscription As System.Windows.Forms.TextBox
    Friend WithEvents TxtStudy As System.Windows.Forms.TextBox
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button

    ''' <summary>
    ''' Fills the receiver and reference lists, then either loads the record chosen for editing or
    ''' starts a new one.
    ''' </summary>
    Private Sub frmDoc_Out_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' "|" separates the three columns; "<" left-aligns and "^" centres a column's text.
        FG.FormatString = "ລ/ດ   |<ຊື່ເອກະສານ                              |^ປະເພດ"
        ' Each list is cleared before Load_Cmb refills it from the given query and column, so
        ' entries from an earlier fill are gone before the new ones come in.
        txtPersRec.Items.Clear()
        Load_Cmb(" SELECT PersRec_nm FROM AP_PersRec_Out ORDER BY PersRec_id ", "PersRec_nm", txtPersRec)
        ' Setting SelectedIndex to 0 on an empty list throws, so the first entry is picked only
        ' when the query returned rows.
        If txtPersRec.Items.Count > 0 Then txtPersRec.SelectedIndex = 0
        txt_Lct_refer.Items.Clear()
        Load_Cmb(" SELECT Lct_refer_nm FROM AP_Lct_refer ORDER BY Lct_refer_id ", "Lct_refer_nm", txt_Lct_refer)
        If txt_Lct_refer.Items.Count > 0 Then txt_Lct_refer.SelectedIndex = 0

        ' EditActive is read here and is not set anywhere in this form; when it is true,
        ' Loaddata_Eidt looks the record up by SaleID, and the two lists above are already filled
        ' when it writes their text.
        If EditActive = True Then
            Loaddata_Eidt()
        Else : Call Add_new()
        End If
        ' A new document starts on today's date; a stored one keeps the date Loaddata_Eidt read.
        If EditActive = False Then txtBill_Dt.Value = Strings.Format(Date.Today, "dd/MM/yyyy")
        Panel1.Visible = False

        ' The sender, receiving-location and document-type lists are filled last, after any stored
        ' record has been read into the form.
        Call load_Cmbnew()
    End Sub
    ''' <summary>
    ''' Fills the sender, receiving-location and document-type lists, each ordered by its id column;
    ''' unlike the receiver and reference lists in the Load handler, no entry is selected
    ''' afterwards, because each Count check has an empty body.
    ''' </summary>
    Private Sub load_Cmbnew()
        txtOffSend_nm.Items.Clear()
        Load_Cmb(" SELECT OffSend_nm FROM AP_OffSend_out ORDER BY OffSend_id ", "OffSend_nm", txtOffSend_nm)
        If txtOffSend_nm.Items.Count > 0 Then
        End If

        txtlOffReceive_nm.Items.Clear()
        Load_Cmb(" SELECT Location_Nm FROM AP_Location_Out ORDER BY Location_id ", "Location_Nm", txtlOffReceive_nm)
        If txtlOffReceive_nm.Items.Count > 0 Then
        End If

        txtDocType_nm.Items.Clear()
        Load_Cmb(" SELECT Dcm_Nm FROM AP_Document ORDER BY Dcm_Id ", "Dcm_Nm", txtDocType_nm)
        If txtDocType_nm.Items.Count > 0 Then
        End If

    End Sub


    ''' <summary>
    ''' Fills the form from the AP_DocOut row whose Bill_Run equals SaleID, then lists its
    ''' attachments.
    ''' </summary>
    Private Sub Loaddata_Eidt()
        ' LoadSystem.LoadData runs the query into this recordset, and the With block below reads
        ' its fields.
        Dim l_Rs As New ADODB.Recordset
        Dim l_SQL As String = ""

        ' The bill number is locked while an existing record is being edited.
        txtBill_no.Enabled = False
        ' Keeps only the header row, so a record with no attachments shows none left from an
        ' earlier one.
        FG.Rows = 1

        With l_Rs

            ' The joins bring in the display names of sender, location and type beside the stored
            ' ids. Quotes in SaleID are doubled, so a run number such as 12'A is sent as '12''A'
            ' and stays one literal.
            l_SQL = " SELECT     dbo.AP_DocOut.*, dbo.AP_OffSend_out.OffSend_nm, dbo.AP_Location_out.Location_Nm, dbo.AP_Document.Dcm_Nm  FROM         dbo.AP_DocOut INNER JOIN " & _
" dbo.AP_OffSend_out ON dbo.AP_DocOut.OffSend_ID = dbo.AP_OffSend_out.OffSend_id INNER JOIN " & _
" dbo.AP_Location_out ON dbo.AP_DocOut.OffReceive_Id = dbo.AP_Location_out.Location_id INNER JOIN " & _
" dbo.AP_Document ON dbo.AP_DocOut.DocType = dbo.AP_Document.Dcm_Id" & _
" WHERE 1=1 AND  AP_DocOut.Bill_Run='" & Replace(SaleID, "'", "''") & "' "

            LoadSystem.LoadData(l_SQL, l_Rs)
            ' All three joins are inner, so a document whose sender, receiving location or type
            ' row is missing is not found, and the form keeps its current values.
            If .RecordCount <> 0 Then

                ' Each .Value.ToString turns a NULL column into an empty string, because DBNull
                ' prints as "", so missing values show as blank boxes.
                txtBill_no.Text = .Fields("Bill_no").Value.ToString

                ' txt_Run holds the run number that LoadFile and cmdAddFile_Click use to find this
                ' document's attachments, so it must be set before LoadFile runs at the end of
                ' this block.
                txt_Run.Text = .Fields("Bill_Run").Value.ToString

                ' A stored date is written in the pickers' dd/MM/yyyy, the text they read back (a NULL as "").
                txtBill_Dt.Text = String.Format("{0:dd/MM/yyyy}", .Fields("Bill_Dt").Value)
                txtNumberIN.Text = .Fields("NumberIN").Value.ToString
                Cmb_Origenail.Text = .Fields("Origenail").Value.ToString


                txtDateS.Text = String.Format("{0:dd/MM/yyyy}", .Fields("DateS").Value)
                txtDt_Exp.Text = String.Format("{0:dd/MM/yyyy}", .Fields("Dt_Exp").Value)

                txtSecType.Text = .Fields("SecType").Value.ToString
                txtUrgent.Text = .Fields("Urgent").Value.ToString

                ' For each lookup, the stored id goes into a text box and the joined name into the
                ' matching list.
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
                ' The stored value is converted to a list position, so 0 selects the first entry
                ' of cmbProtect and 2 the third.
                cmbProtect.SelectedIndex = .Fields("Protect").Value.ToString

                Dt_m.Text = String.Format("{0:dd/MM/yyyy}", .Fields("Dt_m").Value)
                txt_Sh.Text = .Fields("Sh").Value.ToString
                txt_Refer.Text = .Fields("Refer").Value.ToString
                ' ST is converted straight into the check box state.
                CheckBox1.Checked = .Fields("ST").Value
                ' Trim drops leading and trailing spaces from these columns before they are shown.
                TxtStudy.Text = Trim(.Fields("Study").Value.ToString)
                TxtDiscription.Text = Trim(.Fields("Discription").Value.ToString)
                TxtHauNakm.Text = Trim(.Fields("HauNakm").Value.ToString)

                TxtHauNaSec.Text = Trim(.Fields("HauNaSec").Value.ToString)
                Txt1.Text = Trim(.Fields("txt1").Value.ToString)
                Txt2.Text = Trim(.Fields("txt2").Value.ToString)
                Txt3.Text = Trim(.Fields("txt3").Value.ToString)
                txtsection.Text = Trim(.Fields("txtsection").Value.ToString)
                ' CK1, CK2 and Ck3 are first copied as text into txtCh1 to txtCh3, which the If
                ' blocks below turn into the states of Ck1 to Ck3.
                txtCh1.Text = Trim(.Fields("CK1").Value.ToString)
                txtCh2.Text = Trim(.Fields("CK2").Value.ToString)
                txtCh3.Text = Trim(.Fields("Ck3").Value.ToString)
                TxtS1.Text = Trim(.Fields("TxtS1").Value.ToString)
                TxtS2.Text = Trim(.Fields("TxtS2").Value.ToString)
                Dt1.Text = String.Format("{0:dd/MM/yyyy}", .Fields("dt1").Value)
                Dt2.Text = String.Format("{0:dd/MM/yyyy}", .Fields("dt2").Value)

                ' A stored "1" means checked; any other value, including empty, leaves the box
                ' unchecked.
                If txtCh1.Text = "1" Then
                    Ck1.Checked = True

                Else : Ck1.Checked = False
                End If
                ' Ck2 and Ck3 follow the same "1" rule as Ck1.
                If txtCh2.Text = "1" Then
                    Ck2.Checked = True

                Else
                    Ck2.Checked = False
                End If

                If txtCh3.Text = "1" Then
                    Ck3.Checked = True

                Else
                    Ck3.Checked = False
                End If


                ' A null date leaves the picker unchecked instead of showing a value.
                If Not IsDBNull(l_Rs.Fields("DateFrom").Value) Then

                    ' The date is written as dd/MM/yyyy text and converted back to a date when it
                    ' is assigned to Value; Checked then marks the picker as holding a value.
                    dtFrom.Value = Strings.Format(CDate(l_Rs.Fields("DateFrom").Value), "dd/MM/yyyy")
                    dtFrom.Checked = True
                Else : dtFrom.Checked = False
                End If


                ' DateTo follows the same rule as DateFrom.
                If Not IsDBNull(l_Rs.Fields("DateTo").Value) Then

                    dtTo.Value = Strings.Format(CDate(l_Rs.Fields("DateTo").Value), "dd/MM/yyyy")
                    dtTo.Checked = True
                Else : dtTo.Checked = False
                End If

                ' Runs only when the record was found, so the grid lists attachments for the run
                ' number just read into txt_Run.
                Call LoadFile()

            End If

        End With


    End Sub
    Private Sub setvalues()
        Dim currm As Integer = Month(Now)
        Dim currd As Integer = Strings.Format(Now, "dd")

    End Sub
    Private Sub LoadDoc()

    End Sub


    ''' <summary>
    ''' Enter walks the header fields in turn: bill number, bill date, incoming number, send date,
    ''' then expiry date.
    ''' </summary>
    Private Sub txtBill_no_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBill_no.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter : txtBill_Dt.Focus()
        End Select
    End Sub

    Private Sub txtBill_Dt_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBill_Dt.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter : txtNumberIN.Focus()
        End Select
    End Sub

    ''' <summary>
    ''' The document-type dialog is modal, so MDSuppID2 and MDSuppNm2 are read only after it closes;
    ''' they carry the chosen type's id and name back to this form.
    ''' </summary>
    Private Sub cmdAddDocType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddDocType.Click
        Frm_Document_Item.ShowDialog()
        ' An empty MDSuppID2 after the dialog closes leaves the current type as it was.
        If MDSuppID2 = "" Then
            txtDocType_id.Focus()
        Else
            txtDocType_id.Text = MDSuppID2
            txtDocType_nm.Text = MDSuppNm2

        End If
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Frm_PersRec_Out.ShowDialog()
        ' The list is refilled after the dialog so that entries added there appear, and the
        ' selection goes back to the first item.
        txtPersRec.Items.Clear()
        Load_Cmb(" SELECT PersRec_nm FROM AP_PersRec_Out ORDER BY PersRec_id ", "PersRec_nm", txtPersRec)
        If txtPersRec.Items.Count > 0 Then txtPersRec.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Same pattern as cmdAddDocType_Click, but the sender dialog answers through MDSuppID and
    ''' MDSuppNm; an empty id leaves the sender unchanged and puts focus on its id box.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Frm_OffSend_Out_Item.ShowDialog()
        If MDSuppID = "" Then
            txtOffSend_ID.Focus()
        Else
            txtOffSend_ID.Text = MDSuppID
            txtOffSend_nm.Text = MDSuppNm
        End If

    End Sub

    ''' <summary>
    ''' The receiving-location dialog answers through its own pair, MDSuppID1 and MDSuppNm1, so the
    ''' three pickers do not overwrite each other's choices.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Frm_OffReceive_Out_Item.ShowDialog()
        If MDSuppID1 = "" Then
            txtlOffReceive_Id.Focus()
        Else
            txtlOffReceive_Id.Text = MDSuppID1
            txtlOffReceive_nm.Text = MDSuppNm1
        End If
    End Sub

    ''' <summary>
    ''' Enter takes quantity on to txt_IDno, the last step of the chain description, PSS, reference
    ''' location, quantity.
    ''' </summary>
    Private Sub txtQuant_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQuant.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter : txt_IDno.Focus()
        End Select


    End Sub
    ''' <summary>
    ''' Only the digits 0 to 9 and Backspace reach the box; every other typed key is dropped.
    ''' </summary>
    Private Sub txtQuant_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtQuant.KeyPress
        Select Case e.KeyChar
            Case ChrW(48) To ChrW(57), ChrW(8)
                e.Handled = False
            Case Else
                e.Handled = True
        End Select

    End Sub
    Private Sub txtOffSend_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        ' Key code 13 is Enter.
        If e.KeyCode = 13 Then
            txtDateS.Focus()
        Else

        End If
    End Sub
    Private Sub txtDateS_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDateS.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter : txtDt_Exp.Focus()
        End Select
    End Sub

    Private Sub txtNumberIN_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNumberIN.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter : txtDateS.Focus()
        End Select
    End Sub

    Private Sub txtPSS_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPSS.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter : txt_Lct_refer.Focus()
        End Select
    End Sub

    Private Sub txtDocType_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Enter, key code 13, moves from the document type to the description box.
        If e.KeyCode = 13 Then
            txtDescript.Focus()
        Else
        End If

    End Sub

    ''' <summary>
    ''' From the receiver list, Enter moves on to txt_Dcml.
    ''' </summary>
    Private Sub txtPersRec_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPersRec.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter : txt_Dcml.Focus()
        End Select


    End Sub

    Private Sub txt_Lct_refer_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_Lct_refer.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter : txtQuant.Focus()
        End Select
    End Sub

    Private Sub txtlOffReceive_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Enter moves from the receiving location to the security type.
        If e.KeyCode = 13 Then
            txtSecType.Focus()
        Else
        End If

    End Sub

    ''' <summary>
    ''' Enter takes security type to urgency, and urgency then to the sender list.
    ''' </summary>
    Private Sub txtSecType_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSecType.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter : txtUrgent.Focus()
        End Select
    End Sub

    Private Sub txtUrgent_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtUrgent.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter : txtOffSend_nm.Focus()
        End Select
    End Sub


    ''' <summary>
    ''' Enter from the description box starts the lower chain at txtPSS.
    ''' </summary>
    Private Sub txtDescript_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDescript.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter : txtPSS.Focus()
        End Select

    End Sub


    Private Sub txtComment_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Enter on the comment box moves focus to the save button.
        If e.KeyCode = 13 Then
            cmdSave.Focus()
        Else

        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the attachment grid from AP_DocFile for the run number in txt_Run.
    ''' </summary>
    Public Sub LoadFile()
        ' LoadDocFiles is handed the run number and the grid to fill, so txt_Run must be set
        ' before this is called, as Loaddata_Eidt does.
        LoadDocFiles(txt_Run.Text, FG)
    End Sub

    ''' <summary>
    ''' Copies a chosen file into the shared folder, records it against the current run number, and
    ''' refreshes the grid.
    ''' </summary>
    Private Sub cmdAddFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddFile.Click
        ' The current run number, the grid, CheckBox2 and both dialogs are passed to AddDocFile;
        ' the run number is what links each new file to this document.
        AddDocFile(txt_Run.Text, FG, CheckBox2, FolderBrowserDialog1, OpenFileDialog1)
    End Sub

    ''' <summary>
    ''' Stores the text of the selected item's second and fourth columns in mff and fid; a
    ''' deselection changes neither, so both keep the last selected item's values.
    ''' </summary>
    Private Sub ListView1_ItemSelectionChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs)
        If e.IsSelected Then
            mff = e.Item.SubItems.Item(1).Text
            fid = e.Item.SubItems.Item(3).Text
        End If

    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

End Class
