''' <summary>Statistics and summary reports, printed from their forms over documents inserted first.</summary>
<Collection("Program")>
Public Class ReportTests
    Implements IDisposable

    Private ReadOnly Main As Form
    Private ReadOnly K As String = "R" & New Random().Next(10000, 99999)

    Public Sub New()
        LogIn()
        Main = SyreRen.My.MyProject.Forms.APMAIN
        Exec("INSERT INTO AP_OffSend VALUES ('" & K & "A', 'ຜູ່ສົ່ງ " & K & "A'), ('" & K & "B', 'ຜູ່ສົ່ງ " & K & "B')")
        Exec("INSERT INTO AP_Location VALUES ('" & K & "L', 'ບ່ອນ " & K & "')")
        Exec("INSERT INTO AP_Document VALUES ('" & K & "D', 'ປະເພດ " & K & "')")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each t In {"AP_DocIn", "AP_DocOut"}
            Exec("DELETE FROM " & t & " WHERE Bill_no LIKE '" & K & "%'")
        Next
        Exec("DELETE FROM AP_OffSend WHERE OffSend_id LIKE '" & K & "%'")
        Exec("DELETE FROM AP_Location WHERE Location_id LIKE '" & K & "%'")
        Exec("DELETE FROM AP_Document WHERE Dcm_Id LIKE '" & K & "%'")
        For Each f As Form In Main.MdiChildren
            f.Close()
        Next
    End Sub

    ''' <summary>A document as the program saves it: sender, place, type, quantity and entry date.</summary>
    Private Sub Doc(table As String, n As Integer, sender As String, day As String, quant As Integer)
        Exec("INSERT INTO " & table & " (Bill_no, Bill_Dt, DateS, OffSend_ID, OffReceive_Id, DocType, Quant, ST, office_id, Description) VALUES ('" &
             K & n & "', '" & day & "', '" & day & "', '" & K & sender & "', '" & K & "L', '" & K & "D', " & quant & ", 0, '" & office_id & "', 'ເລື່ອງ " & n & "')")
    End Sub

    Private Function Row(t As System.Data.DataTable, cat As String) As System.Data.DataRow
        Return t.Select("Cat_id = '" & K & cat & "'")(0)
    End Function

    Private Function Txt(p As FrmPreview, name As String) As String
        Dim rpt As CrystalDecisions.CrystalReports.Engine.ReportDocument = p.CryViewer1.ReportSource
        Dim o As CrystalDecisions.CrystalReports.Engine.TextObject = rpt.ReportDefinition.ReportObjects(name)
        Return o.Text
    End Function

    Private Function NewIn() As Frm_RPT_SATITE_New_In
        Dim f As New Frm_RPT_SATITE_New_In With {.MdiParent = Main}
        f.Show()
        Return f
    End Function

    <Fact>
    Public Sub MonthlyIncomingCountsPerSenderAndDay()
        Doc("AP_DocIn", 1, "A", "2037-02-03", 2)
        Doc("AP_DocIn", 2, "A", "2037-02-03", 1)
        Doc("AP_DocIn", 3, "A", "2037-02-10", 4)
        Doc("AP_DocIn", 4, "B", "2037-02-28", 5)
        Dim f = NewIn()
        f.OptMonth.Checked = True
        f.RadioButton1.Checked = True
        f.dpFromDate.Value = #2/1/2037#
        f.dpToDate.Value = #2/28/2037#
        Dim p = Print(f.btnPrint)
        Assert.IsType(Of CrystalReport_RPT_SATETI_Month_28)(p.CryViewer1.ReportSource)
        Assert.Equal("ອົງກອນຜູ່ແຕ່ງ", Txt(p, "Text5"))
        Dim t = Rows(p)
        Assert.Equal(2, t.Select("Cat_id LIKE '" & K & "%'").Length)
        Assert.Equal("ຜູ່ສົ່ງ " & K & "A", Row(t, "A")("Cat_nm"))
        Assert.Equal({3.0, 0.0, 4.0}, {CDbl(Row(t, "A")("QTY3")), CDbl(Row(t, "A")("QTY4")), CDbl(Row(t, "A")("QTY10"))})
        Assert.Equal(5.0, CDbl(Row(t, "B")("QTY28")))
        ' A later to-month leaves the layout to the counted month.
        f.DTmonth_from.Value = #3/1/2037#
        Assert.IsType(Of CrystalReport_RPT_SATETI_Month_28)(Print(f.btnPrint).CryViewer1.ReportSource)
    End Sub

    <Fact>
    Public Sub MonthlyOutgoingCountsPerTypeAndDay()
        Doc("AP_DocOut", 1, "A", "2037-04-05", 1)
        Doc("AP_DocOut", 2, "B", "2037-04-05", 2)
        Dim f As New Frm_RPT_SATITE_New_Out With {.MdiParent = Main}
        f.Show()
        f.OptMonth.Checked = True
        f.RadioButton2.Checked = True
        f.dpFromDate.Value = #4/1/2037#
        f.dpToDate.Value = #4/30/2037#
        Dim p = Print(f.btnPrint)
        Assert.IsType(Of CrystalReport_RPT_SATETI_Month_30)(p.CryViewer1.ReportSource)
        Dim t = Rows(p)
        Assert.Equal("ປະເພດ " & K, Row(t, "D")("Cat_nm"))
        Assert.Equal(3.0, CDbl(Row(t, "D")("QTY5")))
        f.DTmonth_from.Value = #5/1/2037#
        Assert.IsType(Of CrystalReport_RPT_SATETI_Month_30)(Print(f.btnPrint).CryViewer1.ReportSource)
    End Sub

    <Fact>
    Public Sub YearlyAndFiscalIncomingCountPerPlaceAndMonth()
        Doc("AP_DocIn", 1, "A", "2038-02-03", 2)
        Doc("AP_DocIn", 2, "B", "2038-11-20", 3)
        Dim f = NewIn()
        f.RadioButton3.Checked = True
        f.OptYear.Checked = True
        f.dpFromDate.Value = #1/1/2038#
        Dim p = Print(f.btnPrint)
        Assert.IsType(Of CrystalReport_RPT_Year)(p.CryViewer1.ReportSource)
        Assert.Equal("ບ່ອນນຳສົ່ງ", Txt(p, "Text5"))
        Dim t = Rows(p)
        Assert.Equal({2.0, 3.0, 0.0}, {CDbl(Row(t, "L")("QTY2")), CDbl(Row(t, "L")("QTY11")), CDbl(Row(t, "L")("QTY12"))})
        f.OptGrp.Checked = True
        f.dpFromDate.Value = #1/1/2038#
        p = Print(f.btnPrint)
        Assert.IsType(Of CrystalReport_RPT_SATETI_SOK_Year)(p.CryViewer1.ReportSource)
        Assert.Equal(3.0, CDbl(Row(Rows(p), "L")("QTY11")))
    End Sub

    <Fact>
    Public Sub SummaryShowsDocumentsAndSavesHeader()
        Dim saved = Scalar("SELECT Header_name FROM AP_Header WHERE ID='1'")
        Doc("AP_DocIn", 1, "A", "2037-03-02", 1)
        Doc("AP_DocIn", 2, "B", "2037-03-09", 1)
        Dim f As New Frm_RPT_SATITE_IN With {.MdiParent = Main}
        f.Show()
        f.dpFromDate.Value = #3/1/2037#
        f.dpToDate.Value = #3/31/2037#
        f.TextBox9.Text = "ສັງລວມ " & K
        f.txtSig1.Text = "ເຊັນ " & K
        Dim p = Print(f.btnPrint)
        Try
            Assert.Equal("ສັງລວມ " & K, Scalar("SELECT Header_name FROM AP_Header WHERE ID='1'"))
            Assert.IsType(Of CrystalRePort_RPT_LOM_IN)(p.CryViewer1.ReportSource)
            Assert.Equal("ສັງລວມ " & K, Txt(p, "Text1"))
            Assert.Equal("ເຊັນ " & K, Txt(p, "Text12"))
            Dim t = Rows(p)
            Assert.Equal({K & "1", K & "2"}, {t.Rows(0)("Bill_no"), t.Rows(1)("Bill_no")})
            Assert.Equal("ຜູ່ສົ່ງ " & K & "B", t.Rows(1)("OffSend_nm"))
        Finally
            Exec("UPDATE AP_Header SET Header_name='" & saved.ToString & "', Signatur_1='' WHERE ID='1'")
        End Try
    End Sub

    <Fact>
    Public Sub PrintWithNoDocumentsSaysSoAndOpensNothing()
        Dim f = NewIn()
        f.OptMonth.Checked = True
        f.dpFromDate.Value = #6/1/2039#
        f.dpToDate.Value = #6/30/2039#
        Dim p = Print(f.btnPrint)
        Assert.Equal({"ບໍ່ມີຂໍ້ມູນ ກະລຸນາກວດສອບເງື່ອນໄຂຄືນໃໝ່ "}, Said)
        Assert.Null(p)
    End Sub
End Class
