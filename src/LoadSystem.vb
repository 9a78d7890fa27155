' Opens the shared SQL Server connections and fills caller-supplied recordsets from them,
' alongside a parameterized-command helper and a month lookup. ConnectionData and ConnectionWeb
' build the same OLE DB string from the MD* server settings into CNN and CNW and report the
' outcome through VSysError, with ConnectionWeb also setting mClose. LoadData and LoadWeb read
' through CNN and CNW, so they need the matching connect call to have succeeded first. Load_Ptah
' copies a text file from the executable's folder into Path_connect.
Imports ADODB
Imports System.IO
Module LoadSystem
    Public CNN As New ADODB.Connection, CNW As New ADODB.Connection
    Public Sub ConnectionData()
        With CNN
            On Error GoTo Err1
            ' Closing first lets this be called again to reconnect, for example after the server
            ' settings change.
            If .State = ADODB.ObjectStateEnum.adStateOpen Then .Close()
            .ConnectionString = "Provider = SQLOLEDB.1; Password = " & MDServerPassword & "; Persist Security Info = True; User ID = " & MDServerUser _
                                      & "; Initial Catalog = " & MDDatabaName & "; Data Source =" & MDServerName & ""
            ' Zero means no time limit, both for connecting and for each command run on CNN.
            .CommandTimeout = 0
            .ConnectionTimeout = 0
            .Open()
            ' StrConnect is refreshed only after Open succeeds; on an error the jump skips this
            ' line and StrConnect keeps its previous value.
            StrConnect = "Data Source=" & MDServerName & " ;Initial Catalog=" & MDDatabaName & " ;User ID= " & MDServerUser & "; password=" & MDServerPassword & ""
Err1:
            ' Reached both on success, with Err.Number 0, and through the error jump, so VSysError
            ' is false only when Open succeeded; on failure the login form is also hidden.
            If Err.Number = 0 Then VSysError = False Else VSysError = True: FrmLogin.Hide()
        End With

    End Sub

    Public Sub ConnectionWeb()
        With CNW
            On Error GoTo Err1
            If .State = ADODB.ObjectStateEnum.adStateOpen Then .Close()
            .ConnectionString = "Provider = SQLOLEDB.1; Password = " & MDServerPassword & "; Persist Security Info = True; User ID = " & MDServerUser _
                                      & "; Initial Catalog = " & MDDatabaName & "; Data Source =" & MDServerName & ""
            .Open()
Err1:
            ' On success VSysError is false and mClose is true; on failure both flags flip and a
            ' message box is shown.
            If Err.Number = 0 Then VSysError = False: mClose = True Else VSysError = True: mClose = False: MsgBox("Can not connected")
        End With
    End Sub

    Public Sub Load_Ptah()
        ' A missing file leaves Path_connect unchanged; otherwise the whole file, including any
        ' trailing newline, is stored as read.
        If File.Exists(Application.StartupPath + "\Connect Server.txt") Then
            Using ReadFile As StreamReader = File.OpenText(Application.StartupPath + "\Connect Server.txt")
                Path_connect = ReadFile.ReadToEnd
            End Using
        End If

    End Sub

    Public Sub LoadData(ByVal StrSql As String, ByVal Rs As ADODB.Recordset)
        With Rs
            ' Closing first lets callers reuse one Recordset for successive queries. The
            ' client-side cursor makes RecordCount usable, which Office relies on, and Requery
            ' runs the statement again right after Open.
            If .State = ADODB.ObjectStateEnum.adStateOpen Then .Close()
            .ActiveConnection = CNN
            .CursorLocation = CursorLocationEnum.adUseClient
            .CursorType = CursorTypeEnum.adOpenForwardOnly
            .LockType = LockTypeEnum.adLockReadOnly
            .Open(StrSql)
            .Requery()
        End With
    End Sub

    ''' <summary>
    ''' Runs sql on Cn with the values bound, in order, to its ? marks; a SELECT returns its rows.
    ''' </summary>
    Public Function ExecuteSql(ByVal Cn As ADODB.Connection, ByVal sql As String, ByVal ParamArray values() As String) As ADODB.Recordset
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Cn
        cmd.CommandText = sql
        For Each value As String In values
            ' Size is at least 1, so an empty or Nothing value still gets a valid length: "abc"
            ' gets size 3 and "" gets size 1.
            cmd.Parameters.Append(cmd.CreateParameter("", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Len(value)), value))
        Next
        Return cmd.Execute()
    End Function

    Public Sub LoadWeb(ByVal StrSql As String, ByVal Rs As ADODB.Recordset)
        With Rs
            If .State = ADODB.ObjectStateEnum.adStateOpen Then .Close()
            ' Same steps as LoadData, but bound to CNW.
            .ActiveConnection = CNW
            .CursorLocation = CursorLocationEnum.adUseClient
            .CursorType = CursorTypeEnum.adOpenForwardOnly
            .LockType = LockTypeEnum.adLockReadOnly
            .Open(StrSql)
            .Requery()
        End With
    End Sub

    Public Sub Get_User()
        Dim f1 As APMAIN
        f1 = APMAIN
        With f1
        End With

    End Sub

    ''' <summary>
    ''' Each of 1 through 12 maps to its own fixed string; any other value, such as 0 or 13, returns
    ''' an empty string.
    ''' </summary>
    Public Function monts(ByVal pi As Integer) As String
        monts = ""
        Select Case pi
            Case 1 : monts = "ມັງກອນ"
            Case 2 : monts = "ກຸມພາ"
            Case 3 : monts = "ມີນາ"
            Case 4 : monts = "ເມສາ"
            Case 5 : monts = "ພຶດສະພາ"
            Case 6 : monts = "ມີຖຸນາ"
            Case 7 : monts = "ກໍລະກົດ"
            Case 8 : monts = "ສິງຫາ"
            Case 9 : monts = "ກັນຍາ"
            Case 10 : monts = "ຕຸລາ"
            Case 11 : monts = "ພະຈິດ"
            Case 12 : monts = "ທັນວາ"
        End Select
    End Function

End Module
