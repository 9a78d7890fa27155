Imports ADODB

' The program's own modules against the running MariaDB (db/start.sh) and its seed rows.
Public Class FoundationTests
    ' As FrmLogin_Load: the Conect row of the Connection database names the server, then ConnectionData opens it.
    Private Shared Sub OpenServer(Optional ByVal password As String = Nothing)
        Connect()
        Dim rs As New Recordset
        LoadDataAC("SELECT * FROM Conect WHERE 1=1  ", rs)
        MDServerName = rs.Fields("ServerName").Value.ToString
        MDDatabaName = rs.Fields("DatabaseName").Value.ToString
        MDServerUser = rs.Fields("UserName").Value.ToString
        MDServerPassword = If(password, rs.Fields("UserPassword").Value.ToString)
        ConnectionData()
    End Sub

    <Fact>
    Public Sub ConnectionDataOpensTheSeededServer()
        OpenServer()
        Assert.False(VSysError)
        Assert.Equal(1, CNN.State)
        Assert.Equal("127.0.0.1", MDServerName)
        Assert.Contains("Initial Catalog=SyreRen", StrConnect)
    End Sub

    <Fact>
    Public Sub WrongPasswordSetsVSysError()
        OpenServer("wrong")
        Assert.True(VSysError)
        OpenServer()
        Assert.False(VSysError)
    End Sub

    <Fact>
    Public Sub SqlServerFormsRunOnMariaDB()
        OpenServer()
        Dim rs As New Recordset
        CNN.Execute("DELETE FROM AP_DocIn WHERE Bill_no LIKE N'T-%'")
        CNN.Execute("DELETE FROM AP_Document WHERE Dcm_Id IN ('99998','99999')")
        CNN.Execute("INSERT INTO AP_Document(Dcm_Id, Dcm_Nm) VALUES ('99998', N'ໜັງສືແຈ້ງ'), ('99999', N'ຂໍ້ຕົກລົງ')")
        CNN.Execute("INSERT INTO AP_DocIn(Bill_no, Bill_Dt, DocType, Quant, ST, Get_date) VALUES (N'T-1', '2024-03-05', '99998', 2, 0, getdate()), (N'T-2', '2024-04-05', '99999', 3, 0, Getdate())")
        ' dbo. prefix, ISNULL(a,b), 'MM/dd/yyyy' read month first
        LoadData("SELECT dbo.AP_DocIn.Bill_no, ISNULL(dbo.AP_DocIn.Dt_Exp,0) as Dt_Exp, dbo.AP_DocIn.Get_date FROM dbo.AP_DocIn WHERE 1=1 AND dbo.AP_DocIn.Bill_dt between '03/01/2024'AND '03/31/2024'  ", rs)
        Assert.Equal(1, rs.RecordCount)
        Assert.Equal("T-1", rs.Fields("Bill_no").Value)
        Assert.Equal(Date.Today, CDate(rs.Fields("Get_date").Value).Date)
        ' SELECT TOP n
        LoadData("SELECT top 1 right(Dcm_Id,5) As Dcm_Id from AP_Document Order by Dcm_Id DESC", rs)
        Assert.Equal(1, rs.RecordCount)
        Assert.Equal("99999", rs.Fields("Dcm_Id").Value)
        ' DELETE t and INSERT in one batch, then UPDATE t SET .. FROM t, s WHERE
        CNN.Execute(" Delete Ap_RPT_QTY  insert into Ap_RPT_QTY (Cat_id) select DocType from AP_DocIn where AP_DocIn.Quant > 0  And year(Bill_dt)='2024' And Bill_no LIKE N'T-%' group by DocType ")
        CNN.Execute("UPDATE AP_RPT_QTY set Cat_nm = AP_Document.Dcm_Nm FROM AP_RPT_QTY,AP_Document WHERE AP_RPT_QTY.Cat_id = AP_Document.Dcm_Id ")
        LoadData("SELECT Cat_id, Cat_nm FROM Ap_RPT_QTY Order by Cat_id", rs)
        Assert.Equal(2, rs.RecordCount)
        Assert.Equal("ໜັງສືແຈ້ງ", rs!Cat_nm.Value)
        CNN.Execute("DELETE FROM AP_DocIn WHERE Bill_no LIKE N'T-%'")
        CNN.Execute("DELETE FROM AP_Document WHERE Dcm_Id IN ('99998','99999')")
        CNN.Execute("Delete Ap_RPT_QTY")
    End Sub

    <Fact>
    Public Sub ApostropheDoublesQuotes()
        Assert.Equal("O''Neil''s", Apostrophe("O'Neil's"))
        Assert.Equal("ສຳນັກງານ", Apostrophe("ສຳນັກງານ"))
    End Sub

    <Fact>
    Public Sub LoadCmbAddsOneItemPerRow()
        OpenServer()
        Dim cmb As New ComboBox
        load_Cmb("Select * from AP_section Order by Se_id", "se_nm", cmb)
        Assert.Equal(1, cmb.Items.Count)
        Assert.Equal("ບໍລິຫານ", cmb.Items(0))
    End Sub

    <Fact>
    Public Sub OfficeReadsTheSeededOffice()
        OpenServer()
        office_id = "0105"
        Office()
        Assert.Equal("ສຳນັກງານ", OffName)
        Assert.Equal("021 000000", OffTel)
        Assert.Equal("office@example.org", Email)
    End Sub
End Class
