' Opens Jet OLE DB connections to Access files and fills recordsets from them. Connect and
' ConnectWeb open the same Connection.mdb into CONN and CONWEB and show any exception in a message
' box rather than throwing. Connet_Language2 instead repoints the shared CNN from LoadSystem at
' Language.mdb. The three loaders follow LoadData's steps with optimistic locking, each bound to
' one of CONWEB, CONN or CNN, so the matching connect call must come first.
Imports ADODB
Module MDconnectAccess
    Public CONN As New ADODB.Connection, CONWEB As New ADODB.Connection
    Public Sub ConnectWeb()
        ' The relative Data Source resolves against the process's current directory, not the
        ' executable folder used for Language.mdb.
        Dim CONNECTSTRING As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source =Connection.mdb;Persist Security Info=False"
        Try
            ' Closing an open connection first lets repeated calls reopen without an error.
            If CONWEB.State = ADODB.ObjectStateEnum.adStateOpen Then CONWEB.Close()
            CONWEB.Open(CONNECTSTRING)
        Catch ex As Exception
            MessageBox.Show("ບໍ່ສາມາດເຊື່ອມຕໍ່ກັບຖານຂໍ້ມູນໄດ້ຍ້ອນ: " & vbCrLf & ex.ToString(), "ການເຊື່ອມຕໍ່ກັບຖານຂໍ້ມູນຜິດພາດ", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Public Sub Connect()
        Dim CONNECTSTRING As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source =Connection.mdb;Persist Security Info=False"
        Try
            If CONN.State = ADODB.ObjectStateEnum.adStateOpen Then CONN.Close()
            CONN.Open(CONNECTSTRING)
        Catch ex As Exception
            MessageBox.Show("ບໍ່ສາມາດເຊື່ອມຕໍ່ກັບຖານຂໍ້ມູນໄດ້ຍ້ອນ: " & vbCrLf & ex.ToString(), "ການເຊື່ອມຕໍ່ກັບຖານຂໍ້ມູນຜິດພາດ", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Public Sub Connet_Language2()
        ' Reusing CNN means later LoadData, load_Cmb or LoadDataACL calls read Language.mdb until
        ' ConnectionData reopens CNN; errors from Open here are not caught and reach the caller.
        If CNN.State = ADODB.ObjectStateEnum.adStateOpen Then CNN.Close()
        With CNN
            .ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source= " & Application.StartupPath & "\Language.mdb;Persist Security Info=True;Jet OLEDB:Database Password=<LANGUAGE_DB_PASSWORD>"
            If .State = ADODB.ObjectStateEnum.adStateOpen Then .Close()
            .Open()
        End With
    End Sub

    Public Sub LoadDataWEB(ByVal sql As String, ByVal rs As Recordset)
        With rs
            If .State = ADODB.ObjectStateEnum.adStateOpen Then .Close()
            .ActiveConnection = CONWEB
            .CursorLocation = CursorLocationEnum.adUseClient
            .CursorType = CursorTypeEnum.adOpenForwardOnly
            ' Optimistic locking, unlike LoadData's read-only lock, lets the caller edit rows of
            ' the returned recordset.
            .LockType = LockTypeEnum.adLockOptimistic
            .Open(sql)
            .Requery()
        End With
    End Sub

    Public Sub LoadDataAC(ByVal sql As String, ByVal rs As Recordset)
        With rs
            If .State = ADODB.ObjectStateEnum.adStateOpen Then .Close()
            .ActiveConnection = CONN
            .CursorLocation = CursorLocationEnum.adUseClient
            .CursorType = CursorTypeEnum.adOpenForwardOnly
            .LockType = LockTypeEnum.adLockOptimistic
            .Open(sql)
            .Requery()
        End With
    End Sub

    Public Sub LoadDataACL(ByVal sql As String, ByVal rs As Recordset)
        With rs
            If .State = ADODB.ObjectStateEnum.adStateOpen Then .Close()
            ' Bound to CNN, so rows come from whichever source last opened it, SQL Server or
            ' Language.mdb.
            .ActiveConnection = CNN
            .CursorLocation = CursorLocationEnum.adUseClient
            .CursorType = CursorTypeEnum.adOpenForwardOnly
            .LockType = LockTypeEnum.adLockOptimistic
            .Open(sql)
            .Requery()
        End With
    End Sub
End Module
