Imports System.IO
Imports System.Reflection
Imports SyreRen

''' <summary>Outgoing documents: registered in frmDoc_Out, found, edited and deleted in FrmDocOutList, given an attachment.</summary>
<Collection("Program")>
Public Class DocOutTests
    Implements IDisposable
    Private ReadOnly Tag As String = "DO" & New Random().Next(100000, 999999)
    ''' <summary>The lists frmDoc_Out fills on load (table, id column, name column); each gets a row named Tag.</summary>
    Private ReadOnly Lookups(,) As String = {{"AP_OffSend_out", "OffSend_id", "OffSend_nm"}, {"AP_Location_Out", "Location_id", "Location_Nm"},
        {"AP_Document", "Dcm_Id", "Dcm_Nm"}, {"AP_Lct_refer", "Lct_refer_id", "Lct_refer_nm"}, {"AP_PersRec_Out", "PersRec_id", "PersRec_nm"}}

    Public Sub New()
        LogIn()
        For i = 0 To Lookups.GetLength(0) - 1
            Exec("INSERT INTO " & Lookups(i, 0) & " (" & Lookups(i, 1) & ", " & Lookups(i, 2) & ") VALUES ('" & Tag & "', '" & Tag & "')")
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For i = 0 To Lookups.GetLength(0) - 1
            Exec("DELETE FROM " & Lookups(i, 0) & " WHERE " & Lookups(i, 1) & "='" & Tag & "'")
        Next
    End Sub

    ''' <summary>Opens the outgoing list from the main window's toolbar and, with its Add button, a new frmDoc_Out.</summary>
    Private Function NewDocument() As frmDoc_Out
        Click(SyreRen.My.MyProject.Forms.APMAIN.btnSALE)
        Click(SyreRen.My.MyProject.Forms.FrmDocOutList.btnAdd)
        Return SyreRen.My.MyProject.Forms.frmDoc_Out
    End Function

    ''' <summary>Registers an outgoing document numbered Tag, picking the author, place and type named Tag; returns its run number.</summary>
    Private Function SaveDocument() As String
        Dim d = NewDocument()
        d.txtNumberIN.Text = Tag
        d.txtOffSend_nm.SelectedItem = Tag
        d.txtlOffReceive_nm.SelectedItem = Tag
        d.txtDocType_nm.SelectedItem = Tag
        d.txt_description.Text = "first " & Tag
        Assert.Equal({"ການບັນທຶກສຳເລັດ!"}, Answer(DialogResult.OK, Sub() Click(d.cmdSave)))
        Return d.txt_Run.Text
    End Function

    ''' <summary>Searches the list for Tag (Enter in txtNo) and selects its only row with the mouse.</summary>
    Private Function FindInList() As FrmDocOutList
        Dim l = SyreRen.My.MyProject.Forms.FrmDocOutList
        l.txtNo.Text = Tag
        Key(l.txtNo, Keys.Enter)
        Assert.Equal(2, l.FG.Rows)
        Assert.Equal(Tag, l.FG.TextMatrix(1, 3))
        l.FG.Row = 1
        GetType(Control).GetMethod("OnMouseUp", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(l.FG.Controls(0), {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
        Return l
    End Function

    Private Sub CleanUp(run As String)
        If SyreRen.My.MyProject.Forms.frmDoc_Out.Visible Then Click(SyreRen.My.MyProject.Forms.frmDoc_Out.CndClose)
        For Each t In {"AP_DocOut", "AP_DocOut_Items", "AP_STOUT"}
            Exec("DELETE FROM " & t & " WHERE Bill_Run='" & run & "'")
        Next
        Exec("DELETE FROM AP_DocFile WHERE ItemID='" & run & "'")
    End Sub

    <Fact>
    Public Sub SavedDocumentIsFoundInTheList()
        Dim run = SaveDocument()
        Try
            Assert.Equal(Tag, Scalar("SELECT NumberIN FROM AP_DocOut WHERE Bill_Run='" & run & "'"))
            Dim l = FindInList()
            Assert.Equal(run, l.FG.TextMatrix(1, 24))
            l.txtNo.Text = Tag & "x"
            Key(l.txtNo, Keys.Enter)
            Assert.Equal("", l.FG.TextMatrix(1, 24))
        Finally
            CleanUp(run)
        End Try
    End Sub

    <Fact>
    Public Sub DoubleClickInTheListEditsTheDocument()
        Dim run = SaveDocument()
        Try
            Click(SyreRen.My.MyProject.Forms.frmDoc_Out.CndClose)
            ' Dated a week back, it is listed only once the list's period reaches that day.
            Dim billDt = Format(Date.Today.AddDays(-7), "yyyy-MM-dd")
            Exec("UPDATE AP_DocOut SET Bill_Dt='" & billDt & "', TxtS1='one', TxtS2='two' WHERE Bill_Run='" & run & "'")
            Dim l = SyreRen.My.MyProject.Forms.FrmDocOutList
            l.txtNo.Text = Tag
            Key(l.txtNo, Keys.Enter)
            Assert.Equal("", l.FG.TextMatrix(1, 24))
            l.DTFrom.Value = Date.Today.AddDays(-7)
            Assert.Equal(Format(l.DTFrom.Value, "dd/MM/yyyy"), l.DTFrom.Text)
            FindInList()
            GetType(DataGridView).GetMethod("OnCellDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(l.FG.Controls(0), {New DataGridViewCellEventArgs(1, 0)})
            Dim d = SyreRen.My.MyProject.Forms.frmDoc_Out
            Assert.Equal(Tag, d.txtNumberIN.Text)
            Assert.Equal("one|two", d.TxtS1.Text & "|" & d.TxtS2.Text)
            d.txt_description.Text = "edited " & Tag
            ' Another document with the same bill number keeps its dates and its routing.
            Exec("INSERT INTO AP_DocOut (Bill_no, Bill_Run, Dt_Exp) SELECT Bill_no, '" & run & "b', '2026-01-02' FROM AP_DocOut WHERE Bill_Run='" & run & "'")
            Exec("INSERT INTO AP_STOUT (Bill_no, Bill_Run, sect_id, sect_idto, CHK) SELECT Bill_no, '" & run & "b', 'S', 'T', 1 FROM AP_DocOut WHERE Bill_Run='" & run & "'")
            Assert.Equal({"ການບັນທຶກສຳເລັດ!"}, Answer(DialogResult.OK, Sub() Click(d.cmdSave)))
            Assert.Equal("edited " & Tag & "|" & billDt, Scalar("SELECT CONCAT(Description, '|', DATE(Bill_Dt)) FROM AP_DocOut WHERE Bill_Run='" & run & "'"))
            Assert.Equal(1, CInt(Scalar("SELECT COUNT(*) FROM AP_DocOut WHERE NumberIN='" & Tag & "'")))
            Assert.Equal("2026-01-02|T|1", Scalar("SELECT CONCAT(DATE(d.Dt_Exp), '|', s.sect_idto, '|', s.CHK) FROM AP_DocOut d JOIN AP_STOUT s ON s.Bill_Run=d.Bill_Run WHERE d.Bill_Run='" & run & "b'"))
        Finally
            SyreRen.My.MyProject.Forms.FrmDocOutList.DTFrom.Value = Date.Today
            CleanUp(run & "b")
            CleanUp(run)
        End Try
    End Sub

    <Fact>
    Public Sub DeleteArchivesTheDocument()
        Dim run = SaveDocument()
        Try
            Dim l = FindInList()
            Answer(DialogResult.Yes, Sub() Click(l.btnDel))
            Assert.Equal(0, CInt(Scalar("SELECT COUNT(*) FROM AP_DocOut WHERE Bill_Run='" & run & "'")))
            Assert.Equal(0, CInt(Scalar("SELECT COUNT(*) FROM AP_STOUT WHERE Bill_Run='" & run & "'")))
            Assert.Equal(Tag, Scalar("SELECT NumberIN FROM AP_DocOut_Items WHERE Bill_Run='" & run & "'"))
        Finally
            CleanUp(run)
        End Try
    End Sub

    <Fact>
    Public Sub AttachmentIsCopiedRecordedAndDeleted()
        ' A folder of its own, so the file dialog has only this file to show.
        Dim src = Path.Combine(Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "syreren-src-" & Tag)).FullName, Tag & ".txt")
        File.WriteAllText(src, "attachment " & Tag)
        ' Under Mono My.Settings reads the entry program's config, which the test host lacks, so the test
        ' points the attachments' folder at a local one itself, as SyreRen.exe.config does for the program.
        fHostftp = Path.Combine(Path.GetTempPath(), "syreren-test-files") & "/"
        Directory.CreateDirectory(fHostftp)
        Dim run = SaveDocument()
        Try
            Dim d = SyreRen.My.MyProject.Forms.frmDoc_Out
            Assert.Empty(ChooseFile(d.OpenFileDialog1, src, Sub() Click(d.cmdAddFile)))
            Assert.Equal("attachment " & Tag, File.ReadAllText(fHostftp & Tag & ".txt"))
            Assert.Equal(Tag & ".txt", Scalar("SELECT ItemName FROM AP_DocFile WHERE ItemID='" & run & "'"))
            Assert.Equal(Tag & ".txt", d.FG.TextMatrix(1, 1))
            d.FG.Row = 1
            Answer(DialogResult.Yes, Sub() Click(d.cmdDelFile))
            Assert.False(File.Exists(fHostftp & Tag & ".txt"))
            Assert.Null(Scalar("SELECT ItemName FROM AP_DocFile WHERE ItemID='" & run & "'"))
        Finally
            CleanUp(run)
            Directory.Delete(Path.GetDirectoryName(src), True)
        End Try
    End Sub

    <Fact>
    Public Sub SaveWithoutAuthorOrganisationWritesNothing()
        Dim d = NewDocument()
        Try
            d.txtNumberIN.Text = Tag
            d.txtlOffReceive_nm.SelectedItem = Tag
            d.txtDocType_nm.SelectedItem = Tag
            Assert.Equal({"ກະລຸນາປ້ອນຂໍ້ມູນອົງການຜູ້ແຕ່ງກ່ອນ!"}, Answer(DialogResult.OK, Sub() Click(d.cmdSave)))
            Assert.Equal(0, CInt(Scalar("SELECT COUNT(*) FROM AP_DocOut WHERE NumberIN='" & Tag & "'")))
        Finally
            Click(d.CndClose)
        End Try
    End Sub

    <Fact>
    Public Sub ListAndDocumentPrintShowTheDocument()
        Dim run = SaveDocument()
        Dim p As FrmPreview = Nothing, p1 As FrmPreview = Nothing
        Try
            Dim l = FindInList()
            p = Print(l.btnPrint)
            Assert.IsType(Of CrystalReport_Ducoment_Out_List)(p.CryViewer1.ReportSource)
            Assert.Equal(Tag, Rows(p).Select("Bill_Run='" & run & "'").Single()("NumberIN"))
            p1 = Print(l.Button1)
            Assert.IsType(Of CrystalReport_Ducoment_Out)(p1.CryViewer1.ReportSource)
            Assert.Equal(run, Rows(p1).Rows.Cast(Of System.Data.DataRow).Single()("Bill_Run"))
        Finally
            If p IsNot Nothing Then p.Close()
            If p1 IsNot Nothing Then p1.Close()
            CleanUp(run)
        End Try
    End Sub

    ''' <summary>Runs action; when the file dialog opens, types path into its file name box and presses Open. Returns the message boxes' texts.</summary>
    Private Shared Function ChooseFile(dlg As OpenFileDialog, path As String, action As Action) As List(Of String)
        Dim flags = BindingFlags.NonPublic Or BindingFlags.Instance
        WhenShown(DirectCast(GetType(FileDialog).GetField("form", flags).GetValue(dlg), Form), Sub()
                      DirectCast(GetType(FileDialog).GetField("fileNameComboBox", flags).GetValue(dlg), ComboBox).Text = path
                      DirectCast(GetType(FileDialog).GetField("openSaveButton", flags).GetValue(dlg), Button).PerformClick()
                  End Sub)
        Return Answer(DialogResult.OK, action)
    End Function
End Class
