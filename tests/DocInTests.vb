Imports System.Reflection
Imports SyreRen

''' <summary>Incoming documents: registered in frmDocIn, found, edited and deleted in FrmDocInList, transferred with Frm_ST_ON.</summary>
<Collection("Program")>
Public Class DocInTests
    Private ReadOnly Tag As String = "DI" & New Random().Next(100000, 999999)

    ''' <summary>Opens the incoming list from the main window's toolbar and, with its Add button, a new frmDocIn.</summary>
    Private Function NewDocument() As frmDocIn
        LogIn()
        Click(SyreRen.My.MyProject.Forms.APMAIN.btnMKT)
        Click(SyreRen.My.MyProject.Forms.FrmDocInList.btnAdd)
        Return SyreRen.My.MyProject.Forms.frmDocIn
    End Function

    ''' <summary>Registers an incoming document numbered Tag with the first author, place and type in the lists; returns its run number.</summary>
    Private Function SaveDocument() As String
        Dim d = NewDocument()
        d.txtNumberIN.Text = Tag
        d.txtOffSend_nm.SelectedIndex = 0
        d.txtlOffReceive_nm.SelectedIndex = 0
        d.txtDocType_nm.SelectedIndex = 0
        d.txt_description.Text = "first " & Tag
        Assert.Equal({"ການບັນທຶກສຳເລັດ!"}, Answer(DialogResult.OK, Sub() Click(d.cmdSave)))
        Return d.txt_Run.Text
    End Function

    ''' <summary>Searches the list for Tag (Enter in txtNo) and selects its only row with the mouse.</summary>
    Private Function FindInList() As FrmDocInList
        Dim l = SyreRen.My.MyProject.Forms.FrmDocInList
        l.txtNo.Text = Tag
        Key(l.txtNo, Keys.Enter)
        Assert.Equal(2, l.FG.Rows)
        Assert.Equal(Tag, l.FG.TextMatrix(1, 4))
        l.FG.Row = 1
        GetType(Control).GetMethod("OnMouseUp", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(l.FG.Controls(0), {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
        Return l
    End Function

    Private Sub CleanUp(run As String)
        If SyreRen.My.MyProject.Forms.frmDocIn.Visible Then Click(SyreRen.My.MyProject.Forms.frmDocIn.CndClose)
        For Each t In {"AP_DocIn", "AP_DocIn_Items", "AP_ST"}
            Exec("DELETE FROM " & t & " WHERE Bill_Run='" & run & "'")
        Next
    End Sub

    <Fact>
    Public Sub SavedDocumentIsFoundInTheList()
        Dim run = SaveDocument()
        Try
            Assert.Equal(Tag, Scalar("SELECT NumberIN FROM AP_DocIn WHERE Bill_Run='" & run & "'"))
            Assert.Equal(run, FindInList().FG.TextMatrix(1, 27))
        Finally
            CleanUp(run)
        End Try
    End Sub

    <Fact>
    Public Sub EditFromTheListSavesTheChange()
        Dim run = SaveDocument()
        Try
            Click(SyreRen.My.MyProject.Forms.frmDocIn.CndClose)
            ' Dated a week back, it is listed only once the list's period reaches that day.
            Exec("UPDATE AP_DocIn SET Bill_Dt='" & Format(Date.Today.AddDays(-7), "yyyy-MM-dd") & "' WHERE Bill_Run='" & run & "'")
            Dim l = SyreRen.My.MyProject.Forms.FrmDocInList
            l.txtNo.Text = Tag
            Key(l.txtNo, Keys.Enter)
            Assert.Equal("", l.FG.TextMatrix(1, 27))
            l.DTFrom.Value = Date.Today.AddDays(-7)
            Assert.Equal(Format(l.DTFrom.Value, "dd/MM/yyyy"), l.DTFrom.Text)
            Click(FindInList().btnEdit)
            Dim d = SyreRen.My.MyProject.Forms.frmDocIn
            Assert.Equal(Tag, d.txtNumberIN.Text)
            d.txt_description.Text = "edited " & Tag
            Assert.Equal({"ການບັນທຶກສຳເລັດ!"}, Answer(DialogResult.OK, Sub() Click(d.cmdSave)))
            Assert.Equal("edited " & Tag, Scalar("SELECT Description FROM AP_DocIn WHERE Bill_Run='" & run & "'"))
            Assert.Equal(1, CInt(Scalar("SELECT COUNT(*) FROM AP_DocIn WHERE NumberIN='" & Tag & "'")))
        Finally
            SyreRen.My.MyProject.Forms.FrmDocInList.DTFrom.Value = Date.Today
            CleanUp(run)
        End Try
    End Sub

    <Fact>
    Public Sub TransferToADepartmentWritesItsRow()
        Dim run = SaveDocument()
        Dim se = "9" & Tag.Substring(2)
        Exec("INSERT INTO AP_section VALUES ('" & se & "','D" & Tag & "')")
        Try
            Dim st = SyreRen.My.MyProject.Forms.Frm_ST_ON, item = SyreRen.My.MyProject.Forms.Frm_ST_Item
            Dim msgs As List(Of String) = Nothing
            WhenShown(item, Sub()
                                For r = 1 To item.FG.Rows - 1
                                    If item.FG.TextMatrix(r, 1) = se Then item.FG.Row = r
                                Next
                                GetType(DataGridView).GetMethod("OnCellDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(item.FG.Controls(0), {New DataGridViewCellEventArgs(1, item.FG.Row - 1)})
                            End Sub)
            WhenShown(st, Sub()
                              Click(st.btnAdd)
                              msgs = Answer(DialogResult.OK, Sub() Click(st.cmdSave))
                              st.Close()
                          End Sub)
            Click(SyreRen.My.MyProject.Forms.frmDocIn.Button5)
            Assert.Equal({"Save complete!"}, msgs)
            Assert.Equal(1, CInt(Scalar("SELECT CHK FROM AP_ST WHERE Bill_Run='" & run & "' AND sect_idto='" & se & "'")))
            Assert.Equal(1, CInt(Scalar("SELECT Transfer FROM AP_DocIn WHERE Bill_Run='" & run & "'")))
        Finally
            Exec("DELETE FROM AP_section WHERE Se_id='" & se & "'")
            CleanUp(run)
        End Try
    End Sub

    <Fact>
    Public Sub DeleteArchivesTheDocument()
        Dim run = SaveDocument()
        Try
            ' The row is chosen with the keyboard, so no mouse release has set the selection keys.
            SaleID2 = ""
            Dim l = SyreRen.My.MyProject.Forms.FrmDocInList
            l.txtNo.Text = Tag
            Key(l.txtNo, Keys.Enter)
            l.FG.Row = 1
            Answer(DialogResult.Yes, Sub() Click(l.btnDel))
            Assert.Equal(0, CInt(Scalar("SELECT COUNT(*) FROM AP_DocIn WHERE Bill_Run='" & run & "'")))
            Assert.Equal(0, CInt(Scalar("SELECT COUNT(*) FROM AP_ST WHERE Bill_Run='" & run & "'")))
            Assert.Equal(Tag, Scalar("SELECT NumberIN FROM AP_DocIn_Items WHERE Bill_Run='" & run & "'"))
        Finally
            CleanUp(run)
        End Try
    End Sub

    <Fact>
    Public Sub SaveWithoutDeliveryPlaceWritesNothing()
        Dim d = NewDocument()
        Try
            d.txtNumberIN.Text = Tag
            d.txtOffSend_nm.SelectedIndex = 0
            d.txtDocType_nm.SelectedIndex = 0
            Assert.Equal({"ກະລຸນາເລືອກບ່ອນນຳສົ່ງ ກ່ອນ!"}, Answer(DialogResult.OK, Sub() Click(d.cmdSave)))
            Assert.Equal(0, CInt(Scalar("SELECT COUNT(*) FROM AP_DocIn WHERE NumberIN='" & Tag & "'")))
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
            Assert.IsType(Of CrystalReport_Ducoment_In_ListNew)(p.CryViewer1.ReportSource)
            Assert.Equal(Tag, Rows(p).Select("Bill_Run='" & run & "'").Single()("NumberIN"))
            p1 = Print(l.Button1)
            Assert.IsType(Of CrystalReport_Ducoment_in)(p1.CryViewer1.ReportSource)
            Assert.Equal(run, Rows(p1).Rows.Cast(Of System.Data.DataRow).Single()("Bill_Run"))
        Finally
            If p IsNot Nothing Then p.Close()
            If p1 IsNot Nothing Then p1.Close()
            CleanUp(run)
        End Try
    End Sub
End Class
