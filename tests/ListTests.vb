Imports System.Reflection
Imports AxVSFlex8U

''' <summary>The list forms (add, rename, delete with an automatic code) and the pickers.</summary>
<Collection("Program")>
Public Class ListTests
    Private Shared ReadOnly Rnd As New Random()

    Private Shared Function Ctl(f As Form, name As String) As Control
        Return f.Controls.Find(name, True)(0)
    End Function

    ''' <summary>The grid row whose code is id, -1 when none.</summary>
    Private Shared Function RowOf(fg As AxVSFlexGrid, id As String) As Integer
        For r = 1 To fg.Rows - 1
            If fg.TextMatrix(r, 1) = id Then Return r
        Next
        Return -1
    End Function

    <Theory>
    <InlineData(GetType(Frm_Lct), "txtLct_refer_id", "txtLct_refer_nm", "AP_Lct_refer", "Lct_refer_id", "Lct_refer_nm", "00000")>
    <InlineData(GetType(Frm_OffSend), "txtOffSend_ID", "txtOffSend_nm", "AP_OffSend", "OffSend_id", "OffSend_nm", "00000")>
    <InlineData(GetType(Frm_OffSend_Out), "txtOffSend_ID", "txtOffSend_nm", "AP_OffSend_out", "OffSend_id", "OffSend_nm", "00000")>
    <InlineData(GetType(Frm_OffReceive), "txtLocation_id", "txtLocation_Nm", "AP_Location", "Location_id", "Location_Nm", "00000")>
    <InlineData(GetType(Frm_OffReceive_Out), "txtLocation_id", "txtLocation_Nm", "AP_Location_out", "Location_id", "Location_Nm", "00000")>
    <InlineData(GetType(Frm_section), "txtOffSend_ID", "txtOffSend_nm", "AP_section", "Se_id", "se_nm", "00")>
    <InlineData(GetType(Frm_DoCument), "txtDcm_Id", "txtDcm_Nm", "AP_Document", "Dcm_Id", "Dcm_Nm", "00000")>
    <InlineData(GetType(Frm_PersRec_Out), "txtPersRec_id", "txtPersRec_nm", "AP_PersRec_Out", "PersRec_id", "PersRec_nm", "00000")>
    <InlineData(GetType(Frm_PersRec), "txtPersRec_id", "txtPersRec_nm", "AP_PersRec", "PersRec_id", "PersRec_nm", "00000")>
    Public Sub ListForm_RefusesEmptyName_AddsWithNextCode_Renames_Deletes(t As Type, idBox As String, nmBox As String, tbl As String, idCol As String, nmCol As String, fmt As String)
        LogIn()
        Dim f = CType(Activator.CreateInstance(t), Form)
        f.Show()
        Dim id = Ctl(f, idBox), nm = Ctl(f, nmBox), fg = CType(Ctl(f, "FG"), AxVSFlexGrid)
        Dim count = Function() CInt(Scalar("SELECT COUNT(*) FROM " & tbl))
        Dim nmOf = Function(c As String) Scalar("SELECT " & nmCol & " FROM " & tbl & " WHERE " & idCol & "='" & c & "'") & ""
        Dim before = count()
        Dim msgs = Answer(DialogResult.OK, Sub() Click(Ctl(f, "cmdSave")))
        Assert.StartsWith("ກະລຸນາໃສ່", Assert.Single(msgs), StringComparison.Ordinal)
        Assert.Equal(before, count())

        Dim code = Format(CDbl(Scalar("SELECT COALESCE(MAX(CAST(RIGHT(" & idCol & ",5) AS UNSIGNED)),0) FROM " & tbl)) + 1, fmt)
        Dim name = "T" & Rnd.Next(100000, 999999)
        Try
            nm.Text = name
            Assert.Equal({"Save complete!"}, Answer(DialogResult.OK, Sub() Click(Ctl(f, "cmdSave"))))
            Assert.Equal(code, id.Text)
            Assert.Equal(name, nmOf(code))
            Assert.Equal(name, fg.TextMatrix(RowOf(fg, code), 2))

            Click(Ctl(f, "btnAdd"))
            fg.Row = RowOf(fg, code)
            Assert.Equal(code, id.Text)
            nm.Text = name & "x"
            Answer(DialogResult.OK, Sub() Click(Ctl(f, "cmdSave")))
            Assert.Equal(name & "x", nmOf(code))
            Assert.Equal(before + 1, count())

            fg.Row = RowOf(fg, code)
            Answer(DialogResult.Yes, Sub() Click(Ctl(f, "btnDel")))
            Assert.Equal(before, count())
            Assert.Equal(-1, RowOf(fg, code))
        Finally
            Exec("DELETE FROM " & tbl & " WHERE " & idCol & "='" & code & "'")
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub SectionCodeAfter99IsANewOne()
        LogIn()
        Exec("INSERT INTO AP_section VALUES ('99','S99'),('100','S100')")
        Dim f As New Frm_section
        Try
            f.Show()
            f.txtOffSend_nm.Text = "S101"
            Assert.Equal({"Save complete!"}, Answer(DialogResult.OK, Sub() Click(f.cmdSave)))
            Assert.Equal("S100,S101", Scalar("SELECT GROUP_CONCAT(se_nm ORDER BY Se_id) FROM AP_section WHERE Se_id IN ('100','101')"))
        Finally
            Exec("DELETE FROM AP_section WHERE Se_id IN ('99','100','101')")
            f.Dispose()
        End Try
    End Sub

    <Theory>
    <InlineData(GetType(Frm_OffSend_Item), "txtOffSend_ID", "txtOffSend_nm", "AP_OffSend", "OffSend_id", "")>
    <InlineData(GetType(Frm_OffSend_Out_Item), "txtOffSend_ID", "txtOffSend_nm", "AP_OffSend_out", "OffSend_id", "")>
    <InlineData(GetType(Frm_OffReceive_Item), "txtLocation_id", "txtLocation_Nm", "AP_Location", "Location_id", "1")>
    <InlineData(GetType(Frm_OffReceive_Out_Item), "txtLocation_id", "txtLocation_Nm", "AP_Location_Out", "Location_id", "1")>
    <InlineData(GetType(Frm_Document_Item), "txtDcm_Id", "txtDcm_Nm", "AP_Document", "Dcm_Id", "2")>
    <InlineData(GetType(Frm_ST_Item), "TextBox1", "TextBox2", "AP_section", "Se_id", "")>
    Public Sub Picker_FiltersNarrow_DoubleClickHandsBackIdAndName(t As Type, idBox As String, nmBox As String, tbl As String, idCol As String, slot As String)
        LogIn()
        Dim sfx = Rnd.Next(1000, 9999).ToString, ids = {"8" & sfx, "9" & sfx}
        Exec("INSERT INTO " & tbl & " VALUES ('" & ids(0) & "','P" & sfx & "a'),('" & ids(1) & "','P" & sfx & "b')")
        Dim f = CType(Activator.CreateInstance(t), Form)
        Try
            f.Show()
            Dim fg = CType(Ctl(f, "FG"), AxVSFlexGrid), nm = Ctl(f, nmBox), id = Ctl(f, idBox)
            Assert.True(fg.Rows >= 3)
            nm.Text = "P" & sfx
            Key(nm, Keys.Enter)
            Assert.Equal(3, fg.Rows)
            id.Text = ids(1)
            Key(id, Keys.Enter)
            Assert.Equal(2, fg.Rows)

            fg.Row = 1
            Dim g = CType(fg.Controls(0), DataGridView)
            GetType(DataGridView).GetMethod("OnCellDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(g, {New DataGridViewCellEventArgs(1, 0)})
            Dim held = Function(v As String) GetType(UseAll).GetField(v & slot).GetValue(Nothing)
            Assert.Equal(ids(1), held("MDSuppID"))
            Assert.Equal("P" & sfx & "b", held("MDSuppNm"))
            Assert.False(f.Visible)
        Finally
            Exec("DELETE FROM " & tbl & " WHERE " & idCol & " IN ('" & ids(0) & "','" & ids(1) & "')")
            f.Dispose()
        End Try
    End Sub
End Class
