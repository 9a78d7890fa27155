' Maintains the list of target sections attached to the bill held in MD_B, shown in grid FG with
' columns for row label, bill, source section (hidden), target section code and name. Loading
' fills the grid from AP_ST joined to AP_section. btnAdd opens a picker dialog and Load_fg appends
' the chosen section. cmdSave writes each grid row back to AP_ST and flags the bill in AP_DocIn as
' transferred, while btnDel removes one row and clears that flag. Every value is spliced into SQL
' through Apostrophe and run on the shared connection CNN.
Imports VB = Microsoft.VisualBasic
Public Class Frm_ST_ON
    ''' <summary>
    ''' Holds, as text, the row count read in btnDel_Click; it is spliced into SQL as the Del value.
    ''' </summary>
    Dim KK As String

    Private Sub CndClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CndClose.Click
        Me.Close()
    End Sub

    Private Sub Frm_ST_ON_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Column 2 (sect_id) is hidden after loading; columns 3 and 4 carry the target code and
        ' name that the other handlers read.
        FG.FormatString = " ລດ |<ເລກທີເອກກະສານ |<ພະແນກ  |<ລະຫັດ         |<ຊື່ພະແນກ                 "
        LoadData_new()
        FG.ColHidden(2) = True

    End Sub
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        SaveItems()
        ' Runs after the grid rows are written, so the bill is flagged as transferred even when
        ' the grid has only its header row.
        CNN.Execute("UPDATE AP_DocIn set Transfer=1 WHERE Bill_no=N'" & Apostrophe(MD_B) & "'  ")
        MsgBox("Save complete!")

    End Sub
    Private Sub SaveItems()
        Dim RS As New ADODB.Recordset
        Dim I As Integer
        Dim SQL As String
        Dim RSP As ADODB.Recordset
        RSP = RS

        ' Row 0 is the header, so data rows start at 1. Each row is looked up by bill and target
        ' code alone; a match is updated, otherwise a new row is inserted with CHK 1.
        For I = 1 To FG.Rows - 1
            SQL = "Select * From AP_ST WHERE Bill_no=N'" & Apostrophe(MD_B) & "' AND sect_idto=N'" & Apostrophe(FG.TextMatrix(I, 3)) & "'  "
            Call LoadSystem.LoadData(SQL, RS)
            If RS.RecordCount = 0 Then
                CNN.Execute("INSERT INTO AP_ST (   Bill_no,Bill_Run,sect_id,sect_idto,CHK )  VALUES ( '" & Apostrophe(MD_B) & "', '" & Apostrophe(CStr(MD_Run)) & "', N'" & Apostrophe(FG.TextMatrix(I, 2)) & "', N'" & Apostrophe(FG.TextMatrix(I, 3)) & "',1) ")
            Else
                ' The update also filters on Bill_Run, so a row found by the lookup but stored
                ' with another run number is left unchanged.
                CNN.Execute("UPDATE AP_ST SET  sect_id='" & Apostrophe(FG.TextMatrix(I, 2)) & "',CHK='1',  sect_idto='" & Apostrophe(FG.TextMatrix(I, 3)) & "'  WHERE Bill_no= '" & Apostrophe(MD_B) & "' and Bill_Run= '" & Apostrophe(CStr(MD_Run)) & "' AND sect_idto=N'" & Apostrophe(Trim(FG.TextMatrix(I, 3))) & "' ")
            End If
        Next
        RSP = Nothing
    End Sub
    Private Sub AutoNumber()
        Dim RS As New ADODB.Recordset
        Call LoadSystem.LoadData("SELECT top 1 right(Se_id,5) As Se_id from AP_section Order by Se_id DESC", RS)

        If RS.RecordCount <> 0 Then
            ' Takes the last five characters of the highest Se_id, adds one and pads to at least
            ' two digits, e.g. "00007" gives 7 + 1 = 8, shown as "08".
            txtOffSend_ID.Text = VB.Format(CDbl(RS.Fields("Se_id").Value) + 1, "00")
        Else
            txtOffSend_ID.Text = VB.Format(1, "00")
        End If
        txtOffSend_ID.Text = "" & txtOffSend_ID.Text
    End Sub
    Public Sub save()
        Dim RS As New ADODB.Recordset
        ' Upserts the section whose code and name are in the text boxes, which FG_MouseUpEvent
        ' fills from the selected grid row.
        Call LoadSystem.LoadData("SELECT Se_id FROM AP_section WHERE Se_id = '" & Apostrophe(txtOffSend_ID.Text) & "'  ", RS)
        With RS
            If .RecordCount = 0 Then
                CNN.Execute("INSERT INTO AP_section (Se_id,se_nm)  VALUES(N'" & Apostrophe(txtOffSend_ID.Text.Trim) & "', N'" & Apostrophe(txtOffSend_nm.Text) & "')")
            Else
                CNN.Execute("UPDATE AP_section SET  se_nm=N'" & Apostrophe(txtOffSend_nm.Text) & "'  WHERE Se_id= '" & Apostrophe(txtOffSend_ID.Text) & "'  ")
            End If
        End With
    End Sub
    Public Sub LoadData_new()
        Dim rsc As New ADODB.Recordset

        FG.Rows = 1
        With rsc
            ' Only CHK='1' rows are listed, so rows that Load_fg set to '0' disappear on the next
            ' reload until cmdSave marks them again.
            Call LoadSystem.LoadData("SELECT     dbo.AP_ST.*, dbo.AP_section.se_nm  FROM         dbo.AP_ST INNER JOIN  dbo.AP_section ON dbo.AP_ST.sect_idto = dbo.AP_section.Se_id WHERE Bill_no='" & Apostrophe(MD_B) & "' and CHK='1' order by Bill_no", rsc)
            If .RecordCount > 0 Then
                Do Until .EOF
                    ' AbsolutePosition gives the 1-based record number used as the row label.
                    FG.AddItem(.AbsolutePosition & vbTab & .Fields("Bill_no").Value.ToString & vbTab & .Fields("sect_id").Value.ToString & vbTab & .Fields("sect_idto").Value.ToString & vbTab & .Fields("se_nm").Value.ToString)
                    .MoveNext()
                Loop
            End If
        End With
    End Sub
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        txtOffSend_ID.Text = ""
        txtOffSend_nm.Text = ""
        ' Load_fg reads MDSuppID once the modal dialog closes; an empty value leaves the grid as
        ' it is.
        Frm_ST_Item.ShowDialog()
        Call Load_fg()
    End Sub
    Private Sub Load_fg()
        Dim SQL As String
        Dim I As Integer
        Dim D As Integer = 0

        If MDSuppID = "" Then Exit Sub
        ' A picked code already shown as a target changes nothing. Otherwise all shown rows get
        ' CHK='0' until cmdSave sets them back to 1.
        For I = 1 To FG.Rows - 1
            If MDSuppID = FG.TextMatrix(I, 3) Then Exit Sub
        Next I
        For I = 1 To FG.Rows - 1
            CNN.Execute("UPDATE AP_ST SET CHK='0' WHERE Bill_no= '" & Apostrophe(MD_B) & "' and Bill_Run= '" & Apostrophe(CStr(MD_Run)) & "' AND sect_idto=N'" & Apostrophe(Trim(FG.TextMatrix(I, 3))) & "' ")
        Next I

        With RSC
            SQL = "SELECT *  from AP_section  WHERE Se_id='" & Apostrophe(MDSuppID) & "' order by Se_id "
            Call LoadSystem.LoadData(SQL, RSC)
            If .RecordCount <> 0 Then
                ' Drops a trailing row whose hidden sect_id cell is blank before appending. The
                ' new row takes its source section from MDSE and its label from the position of
                ' the first matching record.
                If FG.TextMatrix(FG.Rows - 1, 2) = "" Then FG.RemoveItem(FG.Rows - 1)
                FG.AddItem(.AbsolutePosition & vbTab & MD_B & vbTab & MDSE & vbTab & Format(.Fields("Se_id").Value.ToString, "") & vbTab & Format(.Fields("se_nm").Value.ToString, ""))

            End If
        End With

    End Sub
    Private Sub FG_DblClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles FG.DblClick

    End Sub

    Private Sub FG_MouseUpEvent(ByVal sender As System.Object, ByVal e As AxVSFlex8U._IVSFlexGridEvents_MouseUpEvent) Handles FG.MouseUpEvent
        txtOffSend_ID.Text = FG.TextMatrix(FG.Row, 3)
        txtOffSend_nm.Text = FG.TextMatrix(FG.Row, 4)
    End Sub

    Private Sub FG_SelChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles FG.SelChange

    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        Dim QD As String

        If MessageBox.Show("ທ່ານຕ້ອງການລຶບລາຍການນີ້: " & Trim(FG.TextMatrix(FG.Row, 1)) & "  ນີ້ແທ້ບໍ່?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            ' The bill is taken from column 1 of the selected row, while the count and flag update
            ' below use MD_B.
            QD = "Delete From AP_ST Where  Bill_no='" & Apostrophe(Trim(FG.TextMatrix(FG.Row, 1))) & "' AND sect_idto='" & Apostrophe(Trim(FG.TextMatrix(FG.Row, 3))) & "' "
            CNN.Execute(QD)
            Call LoadSystem.LoadData("SELECT count(bill_no) as acc from AP_ST Where  Bill_no='" & Apostrophe(MD_B) & "' ", RSC)
            ' KK keeps its earlier value if the count returns no record. Transfer is reset only
            ' where the bill's Del column equals the number of AP_ST rows left, e.g. 2 rows left
            ' matches Del=2.
            If RSC.RecordCount <> 0 Then KK = Trim(RSC.Fields("acc").Value.ToString)
            CNN.Execute("UPDATE AP_DocIn set Transfer=0 WHERE Bill_no=N'" & Apostrophe(MD_B) & "' and Del=" & KK & " ")
            ' Reloads so the grid matches the table after the delete.
            Call LoadData_new()
        End If
    End Sub
End Class
