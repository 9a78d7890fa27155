Imports ADODB
''' <summary>
''' Program-wide state shared by every module, so any form can read or overwrite these values.
''' </summary>
Module Declear
    Public MDEdit As Integer, MDWrite As Integer, MDDelete As Integer, mOK As Boolean, myCnt As Double, myID As String, myNo As String
    Public myTemp As String, myTemp1 As String, myTemp2 As String, myTemp3 As String, myCurr As String, mClose As Boolean, MyOff As String, AccCD As String
    Public MDStrID As String, MDStrNM As String, Close_Date As Date
    Public mPrice As Double, mSalary As Double, UsrID As String, UsrNm As String, UsrPrm As String, SecNms As String, SecNmsKK As String
    Public DoMK As Integer, DoSAL As Integer, DoAcc As Integer
    Public DoSrv As Integer, DoFin As Integer, DoHR As Integer, Chan_C As String, VCI As String
    Public Curr As String
    Public fHostftpX As String = My.Settings.fHostftp
    Public fUserftpX As String = "ftpuser"
    Public fpwdftpX As String = "<FTP_PASSWORD>"

    ''' <summary>
    ''' The active FTP settings start as copies of the X values; reassigning them later leaves the X
    ''' values as they were.
    ''' </summary>
    Public fHostftp As String = fHostftpX
    Public fUserftp As String = fUserftpX
    Public fpwdftp As String = fpwdftpX

    Public AdoRS As New ADODB.Recordset
    Public Path_connect As String = ""
    ''' <summary>
    ''' ConnectionData rebuilds this string from the server settings after each successful open.
    ''' </summary>
    Public StrConnect As String = "Data Source=dbserver.example, 1488;Initial Catalog=APISMIS;User ID=sa; password=<DB_PASSWORD>"

    Public mCompStr As String = ""
    Public mCompany As String = "01-APIS"
    ''' <summary>
    ''' Office uses only the first two characters of this value as the office key.
    ''' </summary>
    Public office_id As String = ""
End Module

Module Functions
    ''' <summary>
    ''' Doubles every single quote so the text can sit inside a quoted SQL literal, e.g. O'Neil
    ''' becomes O''Neil. Text without a quote is returned unchanged.
    ''' </summary>
    Public Function Apostrophe(ByVal sFieldString As String) As String
        Dim Two_Apostrophe As String
        Dim I As Integer
        Dim n As Integer
        ' -- Check if text contains apostrophe.
        If InStr(sFieldString, "'") Then
            ' -- Get length of string.
            n = Len(sFieldString)
            ' Mid, Left and Right all use 1-based positions, so the scan starts at 1.
            I = 1
            Do While I <= n
                ' -- Check if character is a apostrophe.
                If Mid(sFieldString, I, 1) = "'" Then
                    ' -- When found, store position of apostrophe.
                    Two_Apostrophe = I
                    ' -- Add an apostrophe character to string.
                    ' -- Concatenate strings together.
                    sFieldString = Left(sFieldString, Two_Apostrophe) + "'" + _
                     Right(sFieldString, n - Two_Apostrophe)
                    ' -- Every time you add a apostrophe you increase
                    ' -- the length by 1.
                    n = Len(sFieldString)
                    ' -- After adding one apostrophe you have to skip over
                    ' -- it adding characters or you keep finding it so just
                    ' -- increase the counter by 1.
                    I = I + 1
                End If
                ' Example "a'b": the quote at position 2 gives "a''b", and the two increments move
                ' the scan to 4, past the inserted quote.
                I = I + 1
            Loop
        End If
        ' -- Return the string with all apostrophes doubled up.
        Apostrophe = sFieldString

    End Function


    ''' <summary>
    ''' Appends one item per row of column Str without clearing the list, so earlier items stay. The
    ''' query runs on CNN, whichever database it was last opened on.
    ''' </summary>
    Public Sub load_Cmb(ByVal sql As String, ByVal Str As String, ByVal CmbFg As ComboBox)
        Dim rs_h As New ADODB.Recordset
        Dim RM As New Recordset
        With rs_h
            If .State = ADODB.ObjectStateEnum.adStateOpen Then .Close()
            .ActiveConnection = CNN
            .CursorType = CursorTypeEnum.adOpenForwardOnly
            .CursorLocation = CursorLocationEnum.adUseClient
            .LockType = LockTypeEnum.adLockOptimistic
            .Open(sql)
        End With

        Do While rs_h.EOF = False
            CmbFg.BeginUpdate()
            CmbFg.Items.Add(IIf(IsDBNull(rs_h.Fields(Str).Value) = True, "", Trim(rs_h.Fields(Str).Value)))
            rs_h.MoveNext()
            CmbFg.EndUpdate()
        Loop
    End Sub

End Module
