' Manages the list of destination departments (sect_idto, from AP_section) recorded in AP_STOUT
' against the bill in MD_B, with grid FG as the editing surface. On load, FG is filled from
' AP_STOUT rows whose CHK is '1'. Adding opens Frm_ST_Item, then Load_fg reads MDSuppID, sets
' CHK='0' on the listed rows and shows only the chosen department. Saving writes every grid row
' back with CHK=1 before flagging AP_DocOut.Transfer=1, and deleting clears that flag again.
Imports System.Data.OleDb
Imports ADODB
Imports VB = Microsoft.VisualBasic
Public Class Frm_ST_OUT
    Dim KK As String
    Private Sub CndClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CndClose.Click
        Me.Close()
    End Sub

    Private Sub Frm_ST_OUT_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Columns are position, Bill_no, sect_id, sect_idto and se_nm; the other methods read and
        ' write them by index 0 to 4.
        FG.FormatString = " ລດ |<ເລກທີເອກກະສານ |<ພະແນກ  |<ລະຫັດ  |<ພະແນກ                 "
        LoadData_new()
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        SaveItems()
        ' Runs only after every grid row has been written, so Transfer=1 follows the saved rows.
        CNN.Execute("UPDATE AP_DocOut set Transfer=1 WHERE Bill_no=N'" & Apostrophe(MD_B) & "'  ")
        MsgBox("Save complete!")
    End Sub
    Private Sub SaveItems()
        Dim Rs As ADODB.Recordset = New ADODB.Recordset
        Dim KT As String
        With Rs
            ' Row 0 is the header, so data rows start at 1.
            For K As Integer = 1 To FG.Rows - 1
                KT = "Select * From AP_STOUT WHERE Bill_no=N'" & Apostrophe(MD_B) & "' AND sect_idto=N'" & Apostrophe(FG.TextMatrix(K, 3)) & "'  "
                LoadData(KT, Rs)
                ' A department with no AP_STOUT row for this bill is inserted; one that exists is
                ' updated. Either way CHK ends as 1, so it shows again on reload.
                If .RecordCount = 0 Then
                    CNN.Execute("INSERT INTO AP_STOUT (   Bill_no,Bill_Run,sect_id,sect_idto,CHK )  VALUES ( '" & Apostrophe(MD_B) & "', '" & Apostrophe(MD_Run) & "', N'" & Apostrophe(FG.TextMatrix(K, 2)) & "', N'" & Apostrophe(FG.TextMatrix(K, 3)) & "',1) ")
                Else
                    ' The update also matches Bill_Run and the trimmed sect_idto, not just the two
                    ' keys the lookup used.
                    CNN.Execute("UPDATE AP_STOUT SET  sect_id='" & Apostrophe(FG.TextMatrix(K, 2)) & "',CHK='1',  sect_idto='" & Apostrophe(FG.TextMatrix(K, 3)) & "'  WHERE Bill_no= '" & Apostrophe(MD_B) & "' and Bill_Run= '" & Apostrophe(MD_Run) & "' AND sect_idto=N'" & Apostrophe(VB.Trim(FG.TextMatrix(K, 3))) & "' ")
                End If
            Next
        End With
    End Sub


    Private Sub AutoNumber()
        Dim rs As ADODB.Recordset = New ADODB.Recordset
        ' Takes the last five characters of the highest Se_id, sorted as text.
        LoadData("SELECT top 1 right(Se_id,5) As Se_id from AP_section Order by Se_id DESC", rs)
        If rs.RecordCount <> 0 Then
            ' Adds one to that suffix and pads to at least two digits: "00007" gives 8, written as
            ' "08". An empty table gives "01".
            txtOffSend_ID.Text = VB.Format(CDbl(rs("Se_id").Value) + 1, "00")
        Else
            txtOffSend_ID.Text = VB.Format(1, "00")
        End If
        txtOffSend_ID.Text = "" & txtOffSend_ID.Text
    End Sub
    Public Sub save()
        Dim rs As New ADODB.Recordset
        ' Upserts by Se_id: a new id inserts the name, an existing one only renames it.
        LoadData("SELECT Se_id FROM AP_section WHERE Se_id = '" & Apostrophe(txtOffSend_ID.Text) & "'  ", rs)
        With rs
            If .RecordCount = 0 Then
                CNN.Execute("INSERT INTO AP_section (Se_id,se_nm)  VALUES(N'" & Apostrophe(txtOffSend_ID.Text.Trim) & "', N'" &
                     Apostrophe(txtOffSend_nm.Text) & "')")
            Else
                CNN.Execute("UPDATE AP_section SET  se_nm=N'" & Apostrophe(txtOffSend_nm.Text) & "'  WHERE Se_id= '" & Apostrophe(txtOffSend_ID.Text) & "'  ")
            End If
        End With
    End Sub

    Public Sub LoadData_new()
        Dim RSC As New ADODB.Recordset
        ' Keeping only the header row stops a reload from duplicating rows.
        FG.Rows = 1
        With RSC
            LoadData("SELECT     dbo.AP_STOUT.*, dbo.AP_section.se_nm  FROM         dbo.AP_STOUT INNER JOIN  dbo.AP_section ON dbo.AP_STOUT.sect_idto = dbo.AP_section.Se_id WHERE Bill_no='" & Apostrophe(MD_B) & "' " & _
           " and CHK='1' order by Bill_no", RSC)
            If .RecordCount > 0 Then
                While Not .EOF
                    ' AbsolutePosition gives the 1-based record number shown in column 0.
                    FG.AddItem(CStr(.AbsolutePosition) & Chr(9) & .Fields("Bill_no").Value.ToString & Chr(9) & .Fields("sect_id").Value.ToString & Chr(9) & .Fields("sect_idto").Value.ToString & Chr(9) & .Fields("se_nm").Value.ToString)
                    .MoveNext()
                End While
            End If
        End With
    End Sub



    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        txtOffSend_ID.Text = "" : txtOffSend_nm.Text = ""
        Frm_ST_Item.ShowDialog()
        ' Load_fg acts on whatever MDSuppID holds once the dialog closes.
        Load_fg()
    End Sub
    Private Sub Load_fg()
        Dim sqo As String
        ' An empty MDSuppID leaves both the grid and the database unchanged.
        If MDSuppID = "" Then
        Else
            ' A department already in column 3 ends the sub and the grid stays as it is. No
            ' row is set to CHK='0' in that case.
            For J As Integer = 1 To FG.Rows - 1
                If MDSuppID = FG.TextMatrix(J, 3) Then
                    Exit Sub
                End If
            Next
            ' Sets every listed department to CHK='0' in the database, so LoadData_new will not
            ' show it until it is saved again.
            For K As Integer = 1 To FG.Rows - 1
                CNN.Execute("UPDATE AP_STOUT SET CHK='0' WHERE Bill_no= '" & Apostrophe(MD_B) & "' and Bill_Run= '" & Apostrophe(MD_Run) & "' AND sect_idto=N'" & Apostrophe(VB.Trim(FG.TextMatrix(K, 3))) & "' ")
            Next
            ' The grid is cleared, so after an add it holds only the newly chosen department.
            FG.Rows = 1
            With RSC
                sqo = "SELECT *  from AP_section  WHERE Se_id='" & Apostrophe(MDSuppID) & "' order by Se_id "
                LoadData(sqo, RSC)
                If .RecordCount = 0 Then
                    ' If the id is not in AP_section, the sub stops here with the grid left empty.
                    Exit Sub
                End If
                If FG.TextMatrix(FG.Rows - 1, 2) = "" Then FG.RemoveItem(FG.Rows - 1)
                ' Column 2 takes MDSE and column 3 the Se_id just read, matching what SaveItems
                ' writes to sect_id and sect_idto.
                FG.AddItem(CStr(.AbsolutePosition) & Chr(9) & MD_B & Chr(9) & MDSE & Chr(9) & Format(.Fields("Se_id").Value.ToString, "") & Chr(9) & Format(.Fields("se_nm").Value.ToString, ""))
            End With
        End If
    End Sub

    Private Sub FG_DblClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles FG.DblClick

    End Sub


    Private Sub FG_SelChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FG.SelChange

    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        'Delet data
        If MessageBox.Show("ທ່ານຕ້ອງການລຶບລາຍການນີ້: " & Trim(FG.TextMatrix(FG.Row, 1)) & "  ນີ້ແທ້ບໍ່?", _
                                          "", MessageBoxButtons.YesNo, _
                                          MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Dim str As String
            str = "Delete From AP_STOUT Where  Bill_no='" & Apostrophe(Trim(FG.TextMatrix(FG.Row, 1))) & "' AND sect_idto='" & Apostrophe(Trim(FG.TextMatrix(FG.Row, 3))) & "' "

            CNN.Execute(str)

            ' Counts the bill's AP_STOUT rows left after the delete. With 3 rows, deleting one
            ' gives 2.
            LoadData("SELECT count(bill_no) as acc from AP_STOUT Where  Bill_no='" & Apostrophe(MD_B) & "' ", RSC)
            If RSC.RecordCount <> 0 Then
                KK = Trim(RSC("acc").Value.ToString)
            End If
            ' Transfer is reset only where Del equals that count, e.g. Del=2 in the example above.
            CNN.Execute("UPDATE AP_DocOut set Transfer=0 WHERE Bill_no=N'" & Apostrophe(MD_B) & "' and Del=" & KK & " ")
            LoadData_new()
        End If
    End Sub
End Class
