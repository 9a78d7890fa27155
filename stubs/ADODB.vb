' Stand-in for the ADODB COM library (ActiveX Data Objects). It hands the program's SQL to MariaDB
' through MySqlConnector, rewriting the few SQL Server forms the program sends (Connection.Rewrite).
Imports System.Collections.Generic
Imports System.Data
Imports System.Diagnostics
Imports System.Text.RegularExpressions
Imports MySqlConnector

Namespace ADODB
    Public Enum CommandTypeEnum : adCmdText = 1 : End Enum
    Public Enum CursorLocationEnum : adUseClient = 3 : End Enum
    Public Enum CursorTypeEnum : adOpenForwardOnly = 0 : End Enum
    Public Enum DataTypeEnum : adVarWChar = 202 : End Enum
    Public Enum LockTypeEnum : adLockReadOnly = 1 : adLockOptimistic = 3 : End Enum
    Public Enum ObjectStateEnum : adStateOpen = 1 : End Enum
    Public Enum ParameterDirectionEnum : adParamInput = 1 : End Enum

    Public Class Connection
        Public ConnectionString As String = ""
        Public CommandTimeout As Integer = 30
        Public ConnectionTimeout As Integer = 15
        Private cn As MySqlConnection, tx As MySqlTransaction, builder As MySqlConnectionStringBuilder

        Public ReadOnly Property State As Integer
            Get
                Return If(cn Is Nothing, 0, 1)
            End Get
        End Property

        ' SQLOLEDB strings name the server (host or "host,port"), database, user and password;
        ' a Jet string names an .mdb file, which is the database of that name as Jet's user Admin.
        Public Sub Open(Optional ByVal cs As String = Nothing)
            If cs IsNot Nothing Then ConnectionString = cs
            Dim d As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            For Each p As String In ConnectionString.Split(";"c)
                Dim i As Integer = p.IndexOf("="c)
                If i > 0 Then d(p.Substring(0, i).Trim()) = p.Substring(i + 1).Trim()
            Next
            Dim v = Function(k As String) If(d.ContainsKey(k), d(k), "")
            ' A backslash is plain text, as in SQL Server (db/start.sh runs MariaDB with NO_BACKSLASH_ESCAPES).
            builder = New MySqlConnectionStringBuilder With {.ConvertZeroDateTime = True, .NoBackslashEscapes = True,
                .ConnectionTimeout = CUInt(ConnectionTimeout), .DefaultCommandTimeout = CUInt(CommandTimeout)}
            If v("Provider").StartsWith("Microsoft.Jet", StringComparison.OrdinalIgnoreCase) Then
                builder.Server = "127.0.0.1" : builder.UserID = "Admin"
                builder.Database = Regex.Match(v("Data Source"), "([^\\/]*?)(\.\w*)?$").Groups(1).Value
            Else
                Dim s() As String = v("Data Source").Split(","c)
                builder.Server = s(0).Trim() : If s.Length > 1 Then builder.Port = CUInt(s(1).Trim())
                builder.Database = v("Initial Catalog") : builder.UserID = v("User ID") : builder.Password = v("Password")
            End If
            Dim c As New MySqlConnection(builder.ConnectionString)
            c.Open()
            cn = c
        End Sub

        Public Sub Close()
            cn.Dispose() : cn = Nothing : tx = Nothing
        End Sub

        Public Function Execute(ByVal sql As String) As Recordset
            Dim rs As New Recordset
            rs.Load(Me, sql, Nothing)
            Return rs
        End Function

        Public Sub BeginTrans()
            tx = cn.BeginTransaction()
        End Sub

        Public Sub CommitTrans()
            If tx Is Nothing Then Throw New InvalidOperationException("No transaction is active.")
            tx.Commit() : tx = Nothing
        End Sub

        ' Runs one SQL text and returns its first result set (Nothing when it has none).
        Friend Function Run(ByVal sql As String, ByVal params As List(Of Parameter)) As DataTable
            If cn Is Nothing Then Throw New InvalidOperationException("Operation is not allowed when the object is closed.")
            Dim m As Match = Regex.Match(sql, "^\s*BACKUP\s+DATABASE\s+\[?(\w+)\]?\s+TO\s+DISK\s*=\s*N?'([^']*)'", RegexOptions.IgnoreCase)
            If m.Success Then Backup(m.Groups(1).Value, m.Groups(2).Value) : Return Nothing
            Using cmd As New MySqlCommand(Rewrite(sql), cn, tx)
                If params IsNot Nothing Then
                    For Each p As Parameter In params
                        cmd.Parameters.Add(New MySqlParameter With {.Value = p.Value})
                    Next
                End If
                Using r As MySqlDataReader = cmd.ExecuteReader()
                    Do
                        If r.FieldCount > 0 Then
                            Dim t As New DataTable
                            For i As Integer = 0 To r.FieldCount - 1
                                Dim n As String = r.GetName(i)
                                ' A repeated name (t.*, x AS col) keeps the first column under that name, as ADO does.
                                If t.Columns.Contains(n) Then n = n & "_" & i
                                t.Columns.Add(n, r.GetFieldType(i))
                            Next
                            Dim row(r.FieldCount - 1) As Object
                            While r.Read()
                                r.GetValues(row) : t.Rows.Add(row)
                            End While
                            Return t
                        End If
                    Loop While r.NextResult()
                End Using
            End Using
            Return Nothing
        End Function

        ' BACKUP DATABASE x TO DISK = 'file': the same copy made with mariadb-dump.
        Private Sub Backup(ByVal db As String, ByVal file As String)
            Dim psi As New ProcessStartInfo("mariadb-dump", String.Format("--host={0} --port={1} --user={2} --password={3} --result-file=""{4}"" {5}",
                builder.Server, builder.Port, builder.UserID, builder.Password, file, db)) With {.UseShellExecute = False, .RedirectStandardError = True}
            Using p As Process = Process.Start(psi)
                Dim err As String = p.StandardError.ReadToEnd()
                p.WaitForExit()
                If p.ExitCode <> 0 Then Throw New Exception(err)
            End Using
        End Sub

        ' The SQL Server forms the program sends, each turned into MariaDB's by one rule.
        Friend Shared Function Rewrite(ByVal sql As String) As String
            Dim parts() As String = Regex.Split(sql, "('(?:[^']|'')*')") ' quoted literals (odd places) stay as they are
            For i As Integer = 0 To parts.Length - 1 Step 2
                parts(i) = R(parts(i), "\bdbo\.", "")                     ' schema prefix
                parts(i) = R(parts(i), "\bISNULL\s*\(", "IFNULL(")         ' ISNULL(a,b)
                parts(i) = R(parts(i), "\bgetdate\s*\(\s*\)", "NOW()")     ' getdate()
                parts(i) = R(parts(i), "\bLEN\s*\(", "CHAR_LENGTH(")      ' LEN(a)
                parts(i) = R(parts(i), "\bChar(?=\s*[,=])", "`Char`")     ' column named Char, a reserved word here
            Next
            sql = String.Join("", parts)
            Dim m As Match = Regex.Match(sql, "^\s*SELECT\s+TOP\s+(\d+)\s", RegexOptions.IgnoreCase)
            If m.Success Then sql = "SELECT " & sql.Substring(m.Length) & " LIMIT " & m.Groups(1).Value
            sql = R(sql, "^\s*UPDATE\s+(\w+)\s+SET\s+([^'()]*?)\s+FROM\s+([\w\s,]+?)\s+WHERE\b", "UPDATE $3 SET $2 WHERE") ' UPDATE t SET .. FROM t, s WHERE
            sql = R(sql, "^\s*DELETE\s+(?!FROM\b)(\w+)", "DELETE FROM $1")              ' DELETE t
            sql = R(sql, "^(\s*DELETE\s+FROM\s+\w+)\s+(?=INSERT\b)", "$1; ")             ' DELETE t INSERT .. in one batch
            sql = R(sql, "(BETWEEN\s+|AND\s*)'(\d{1,2})/(\d{1,2})/(\d{4})'", "$1'$4-$2-$3'") ' 'MM/dd/yyyy', month first
            Return sql
        End Function

        Private Shared Function R(ByVal s As String, ByVal pattern As String, ByVal repl As String) As String
            Return Regex.Replace(s, pattern, repl, RegexOptions.IgnoreCase Or RegexOptions.Singleline)
        End Function
    End Class

    ' Rows are read at Open into memory.
    Public Class Recordset
        Public ActiveConnection As Connection
        Public CursorLocation As CursorLocationEnum
        Public CursorType As CursorTypeEnum
        Public LockType As LockTypeEnum
        Private sql As String, params As List(Of Parameter), t As DataTable, pos As Integer
        Private ReadOnly f As New Fields(Me)

        Friend ReadOnly Property Table As DataTable
            Get
                If t Is Nothing Then Throw New InvalidOperationException("Operation is not allowed when the object is closed.")
                Return t
            End Get
        End Property

        Friend Sub Load(ByVal cn As Connection, ByVal s As String, ByVal p As List(Of Parameter))
            ActiveConnection = cn : sql = s : params = p
            t = cn.Run(s, p) : pos = 0
        End Sub

        Public Sub Open(ByVal s As String)
            Load(ActiveConnection, s, Nothing)
        End Sub

        Public Sub Requery()
            Load(ActiveConnection, sql, params)
        End Sub

        Public Sub Close()
            t = Nothing
        End Sub

        Public ReadOnly Property State As Integer
            Get
                Return If(t Is Nothing, 0, 1)
            End Get
        End Property

        Public ReadOnly Property RecordCount As Integer
            Get
                Return Table.Rows.Count
            End Get
        End Property

        Public ReadOnly Property EOF As Boolean
            Get
                Return pos >= Table.Rows.Count
            End Get
        End Property

        Public ReadOnly Property AbsolutePosition As Integer
            Get
                Return pos + 1
            End Get
        End Property

        Public Sub MoveNext()
            If EOF Then Throw New InvalidOperationException("Either BOF or EOF is True, or the current record has been deleted.")
            pos += 1
        End Sub

        Public ReadOnly Property Fields As Fields
            Get
                Return f
            End Get
        End Property

        ' rs("x") and rs!x
        Default Public ReadOnly Property Item(ByVal index As Object) As Field
            Get
                Return f(index)
            End Get
        End Property

        Friend ReadOnly Property Position As Integer
            Get
                Return pos
            End Get
        End Property
    End Class

    Public Class RecordsetClass
        Inherits Recordset
    End Class

    Public Class Fields
        Private ReadOnly rs As Recordset
        Friend Sub New(ByVal r As Recordset)
            rs = r
        End Sub

        ' By name or by ordinal.
        Default Public ReadOnly Property Item(ByVal index As Object) As Field
            Get
                Dim c As DataColumn = If(TypeOf index Is String, rs.Table.Columns(CStr(index)), rs.Table.Columns(CInt(index)))
                If c Is Nothing Then Throw New IndexOutOfRangeException("Item cannot be found in the collection corresponding to the requested name or ordinal.")
                Return New Field(rs, c.Ordinal)
            End Get
        End Property
    End Class

    Public Class Field
        Private ReadOnly rs As Recordset, i As Integer
        Friend Sub New(ByVal r As Recordset, ByVal ordinal As Integer)
            rs = r : i = ordinal
        End Sub

        ' DBNull for NULL.
        Public ReadOnly Property Value As Object
            Get
                If rs.EOF Then Throw New InvalidOperationException("Either BOF or EOF is True, or the current record has been deleted.")
                Return rs.Table.Rows(rs.Position)(i)
            End Get
        End Property
    End Class

    ' SQL with positional ? marks, values appended in their order.
    Public Class Command
        Public ActiveConnection As Connection
        Public CommandText As String
        Public CommandType As CommandTypeEnum
        Public ReadOnly Parameters As New Parameters

        Public Function CreateParameter(ByVal name As String, ByVal type As DataTypeEnum, ByVal direction As ParameterDirectionEnum, ByVal size As Integer, ByVal value As Object) As Parameter
            Return New Parameter With {.Value = value}
        End Function

        Public Function Execute(Optional ByRef recordsAffected As Object = Nothing) As Recordset
            Dim rs As New Recordset
            rs.Load(ActiveConnection, CommandText, Parameters.List)
            Return rs
        End Function
    End Class

    Public Class Parameters
        Friend ReadOnly List As New List(Of Parameter)
        Public Sub Append(ByVal p As Parameter)
            List.Add(p)
        End Sub
    End Class

    Public Class Parameter
        Friend Value As Object
    End Class
End Namespace
