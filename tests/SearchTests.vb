Imports SyreRen

''' <summary>The four searches: by defined criteria (Frm_S_Out, Frm_S_in) and by general criteria (Frm_SP_Out_New, Frm_SP_in_New).</summary>
<Collection("Program")>
Public Class SearchTests
    Private ReadOnly Tag As String = "SR" & New Random().Next(100000, 999999)

    ''' <summary>Saves this office's documents Tag+"A" and Tag+"B" (dated 5 March / 5 April 2026, described "about A"/"about B" + Tag) with their author, place and type.</summary>
    Private Sub SaveDocuments(doc As String, offSend As String, location As String)
        LogIn()
        Exec("INSERT INTO " & offSend & " VALUES ('" & Tag & "', 'S" & Tag & "')")
        Exec("INSERT INTO " & location & " VALUES ('" & Tag & "', 'L" & Tag & "')")
        Exec("INSERT INTO AP_Document VALUES ('" & Tag & "', 'D" & Tag & "')")
        For Each k In {"A", "B"}
            Exec("INSERT INTO " & doc & " (Bill_no, Bill_Run, Bill_Dt, DateS, Dt_Exp, Dt_m, dt1, dt2, NumberIN, OffSend_ID, OffReceive_Id, DocType, Description, Quant, office_id, lst_usr) " &
                 "VALUES ('" & Tag & k & "', '" & Tag & k & "', '" & If(k = "A", "2026-03-05", "2026-04-05") & "', '2026-03-05', '2026-03-05', '2026-03-05', '2026-03-05', '2026-03-05', '" & Tag & k & "', '" & Tag & "', '" & Tag & "', '" & Tag & "', 'about " & k & Tag & "', 1, '" & Declear.office_id & "', 'admin')")
        Next
    End Sub

    Private Sub CleanUp(doc As String, offSend As String, location As String)
        Exec("DELETE FROM " & doc & " WHERE Bill_no LIKE '" & Tag & "%'")
        Exec("DELETE FROM " & offSend & " WHERE OffSend_id='" & Tag & "'")
        Exec("DELETE FROM " & location & " WHERE Location_id='" & Tag & "'")
        Exec("DELETE FROM AP_Document WHERE Dcm_Id='" & Tag & "'")
    End Sub

    ''' <summary>This test's bill numbers listed in a result grid.</summary>
    Private Function Found(g As AxVSFlex8U.AxVSFlexGrid) As String()
        Return Enumerable.Range(1, g.Rows - 1).Select(Function(r) g.TextMatrix(r, 1)).Where(Function(b) b.StartsWith(Tag)).ToArray()
    End Function

    ''' <summary>Adds the condition "description contains text" to a defined-criteria search.</summary>
    Private Sub AddCondition(f As Frm_S_Out, text As String)
        f.ComboBox1.SelectedIndex = 11
        f.ComboBox2.SelectedIndex = 1
        f.TextBox1.Text = text
        Assert.Empty(Answer(DialogResult.OK, Sub() Click(f.Button1)))
    End Sub

    ''' <summary>Reset lists all the office's documents; one condition finds A, not B; A OR B finds both, printed as a list and one by one.</summary>
    Private Sub DefinedSearch(f As Frm_S_Out, doc As String, offSend As String, location As String, listReport As Type, docReport As Type)
        Click(f.Button2)
        Assert.Equal(CInt(Scalar("SELECT COUNT(*) FROM " & doc & " d JOIN " & offSend & " s ON d.OffSend_ID=s.OffSend_id JOIN " & location & " l ON d.OffReceive_Id=l.Location_id " &
                                 "JOIN AP_Document t ON d.DocType=t.Dcm_Id WHERE d.office_id LIKE '" & Declear.office_id & "%'")), f.FG.Rows - 1)
        Assert.Equal({Tag & "A", Tag & "B"}, Found(f.FG))
        AddCondition(f, "about A" & Tag)
        Assert.Empty(Answer(DialogResult.OK, Sub() Click(f.btnServ)))
        Assert.Equal({Tag & "A"}, Found(f.FG))
        Dim list = Print(f.btnPrint)
        Assert.IsType(listReport, list.CryViewer1.ReportSource)
        Assert.Equal({Tag & "A"}, Rows(list).Select("Bill_no LIKE '" & Tag & "%'").Select(Function(r) r("Bill_no")))
        f.FG.Row = 1
        Dim one = Print(f.Button3)
        Assert.IsType(docReport, one.CryViewer1.ReportSource)
        Assert.Equal(Tag & "A", Rows(one).Rows.Cast(Of System.Data.DataRow).Single()("Bill_no"))
        list.Close() : one.Close()
        f.RadioButton2.Checked = True
        AddCondition(f, "about B" & Tag)
        Assert.Empty(Answer(DialogResult.OK, Sub() Click(f.btnServ)))
        Assert.Equal({Tag & "A", Tag & "B"}, Found(f.FG))
    End Sub

    <Fact>
    Public Sub OutgoingDefinedSearchFindsAndEdits()
        SaveDocuments("AP_DocOut", "AP_OffSend_out", "AP_Location_Out")
        Try
            Click(SyreRen.My.MyProject.Forms.APMAIN.ຕາມເງອນໄຂກຳນດToolStripMenuItem1)
            Dim f = SyreRen.My.MyProject.Forms.Frm_S_Out
            DefinedSearch(f, "AP_DocOut", "AP_OffSend_out", "AP_Location_Out", GetType(CrystalReport_Ducoment_Out_List_New_S), GetType(CrystalReport_Ducoment_Out))
            f.FG.Row = 2
            Assert.Empty(Answer(DialogResult.OK, Sub() Click(f.Button4)))
            Assert.Equal(Tag & "B", SyreRen.My.MyProject.Forms.frmDoc_Out.txt_Run.Text)
            Click(SyreRen.My.MyProject.Forms.frmDoc_Out.CndClose)
        Finally
            CleanUp("AP_DocOut", "AP_OffSend_out", "AP_Location_Out")
        End Try
    End Sub

    <Fact>
    Public Sub IncomingDefinedSearchFindsAndEdits()
        SaveDocuments("AP_DocIn", "AP_OffSend", "AP_Location")
        Try
            Click(SyreRen.My.MyProject.Forms.APMAIN.ຕາມເງອນໄຂກຳນດToolStripMenuItem)
            Dim f = SyreRen.My.MyProject.Forms.Frm_S_in
            DefinedSearch(f, "AP_DocIn", "AP_OffSend", "AP_Location", GetType(CrystalReport_Ducoment_In_ListNew), GetType(CrystalReport_Ducoment_in))
            f.FG.Row = 2
            Assert.Empty(Answer(DialogResult.OK, Sub() Click(f.Button4)))
            Assert.Equal(Tag & "B", SyreRen.My.MyProject.Forms.frmDocIn.txt_Run.Text)
            Click(SyreRen.My.MyProject.Forms.frmDocIn.CndClose)
        Finally
            CleanUp("AP_DocIn", "AP_OffSend", "AP_Location")
        End Try
    End Sub

    ''' <summary>A general search of March 2026 by author finds A, not B (April), in the shown grid.</summary>
    Private Sub GeneralSearch(opt As RadioButton, fromDate As DateTimePicker, toDate As DateTimePicker, check As CheckBox, author As ComboBox, search As Button, fg As AxVSFlex8U.AxVSFlexGrid)
        Assert.True(search.Visible AndAlso fg.Visible)
        opt.Checked = True
        fromDate.Value = #3/1/2026#
        toDate.Value = #3/31/2026#
        check.Checked = True
        author.Text = "S" & Tag
        Click(search)
        Assert.Equal({Tag & "A"}, Found(fg))
    End Sub

    <Fact>
    Public Sub OutgoingGeneralSearchFinds()
        SaveDocuments("AP_DocOut", "AP_OffSend_out", "AP_Location_Out")
        Try
            Click(SyreRen.My.MyProject.Forms.APMAIN.btnHR)
            Dim f = SyreRen.My.MyProject.Forms.Frm_SP_Out_New
            GeneralSearch(f.OptDuring, f.dpFromDate, f.dpToDate, f.CheckBox3, f.TextBox2, f.btnServ, f.FG)
        Finally
            CleanUp("AP_DocOut", "AP_OffSend_out", "AP_Location_Out")
        End Try
    End Sub

    <Fact>
    Public Sub IncomingGeneralSearchFinds()
        SaveDocuments("AP_DocIn", "AP_OffSend", "AP_Location")
        Try
            Click(SyreRen.My.MyProject.Forms.APMAIN.btnServ)
            Dim f = SyreRen.My.MyProject.Forms.Frm_SP_in_New
            GeneralSearch(f.OptDuring, f.dpFromDate, f.dpToDate, f.CheckBox3, f.TextBox2, f.btnServ, f.FG)
        Finally
            CleanUp("AP_DocIn", "AP_OffSend", "AP_Location")
        End Try
    End Sub
End Class
