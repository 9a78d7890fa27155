' Loads the office row for the current office_id into the module's public fields, so other code
' can read the name, address, contact and signal values. Office goes through LoadData, so CNN must
' already be open.
Imports ADODB
Module MdlOffice
    Public OffName As String, OffAddress1 As String, OffAddress2 As String, OffTel As String, OffFax As String, OffDepartment As String
    Public SG1 As String, SG2 As String, SG3 As String, Email As String
    Public Sub Office()
        Dim code As String, rs As New Recordset
        ' Only the first two characters form the key, so "0105" gives "01"; a shorter id is used
        ' whole.
        code = Mid(office_id, 1, 2)
        With rs
            LoadData("SELECT * FROM AP_Office where  (off_id)=N'" & Apostrophe(code) & "'   ", rs)
            ' When no row matches, the public fields keep their earlier values; otherwise only the
            ' first row is read.
            If .RecordCount = 0 Then
            Else
                OffName = Trim(rs.Fields("off_nm").Value.ToString)
                OffAddress1 = Trim(rs.Fields("off_StrtL").Value.ToString)
                OffTel = Trim(rs.Fields("tel").Value.ToString)
                OffFax = Trim(rs.Fields("fax").Value.ToString)
                SG1 = Trim(rs.Fields("Signal1").Value.ToString)
                SG2 = Trim(rs.Fields("Signal2").Value.ToString)
                SG3 = Trim(rs.Fields("Signal3").Value.ToString)
                Email = Trim(rs.Fields("Email").Value.ToString)
                .MoveNext()
                rs = Nothing
            End If
        End With

    End Sub
End Module
