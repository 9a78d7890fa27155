' Lists rows of the AP_Document table in the grid FG and lets the user narrow them by code and by
' name. Each filter box rebuilds its own stored fragment, sql or sql2, and LoadData_new appends
' both to the query, so the two filters combine. Double-clicking a data row copies its code and
' name into MDSuppID2 and MDSuppNm2 and closes the form, where a caller can read them.
Imports ADODB
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports System.Drawing.Printing

Public Class Frm_Document_Item
    ''' <summary>
    ''' Empty until a key is released in txtDcm_Id, which leaves the code column unfiltered.
    ''' </summary>
    Dim sql As String = ""
    Dim sql2 As String = ""

    Private Sub CndClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CndClose.Click
        Me.Close()
    End Sub

    Private Sub Frm_Document_Item_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FG.FormatString = " ລດ |<ລະຫັດ             |<ຊື່ເອກກະສານ                                                "

        LoadData_new()
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub
    Sub LoadData_new()
        Dim rsLoad As New Recordset
        ' Keeps only the header row, so each reload replaces the earlier results instead of adding
        ' to them.
        FG.Rows = 1
        With rsLoad
            ' WHERE 1=1 lets each fragment start with AND whether or not the other is empty.
            LoadData("select *  from AP_Document WHERE 1=1  " & sql & " " & sql2 + " order by Dcm_Id", rsLoad)

            If .RecordCount > 0 Then
                While .EOF = False
                    ' The columns are sequence, Dcm_Id and Dcm_Nm, the order FG_DblClick relies on
                    ' when it reads columns 1 and 2.
                    FG.AddItem(CStr(.AbsolutePosition) &
                                                                                  vbTab + (.Fields("Dcm_Id").Value).ToString + vbTab &
                                                                                  (.Fields("Dcm_Nm").Value).ToString)
                    .MoveNext()
                End While
            End If
        End With
        If rsLoad.State = ADODB.ObjectStateEnum.adStateOpen Then rsLoad.Close()
    End Sub


    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Frm_DoCument.ShowDialog()
    End Sub

    Private Sub FG_DblClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles FG.DblClick
        ' Row 0 is the header, so a double-click there returns nothing.
        If FG.Row < 1 Then Exit Sub
        MDSuppID2 = FG.TextMatrix(FG.Row, 1)
        MDSuppNm2 = FG.TextMatrix(FG.Row, 2)
        Me.Close()
    End Sub

    Private Sub FG_SelChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles FG.SelChange

    End Sub

    Private Sub txtDcm_Id_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDcm_Id.KeyUp
        ' Doubling single quotes keeps the typed text inside the N'...' literal. The name filter
        ' in sql2 stays applied.
        sql = " AND AP_Document.Dcm_Id LIKE N'%" & (txtDcm_Id.Text.Replace("'", "''")) + "%' "
        LoadData_new()
    End Sub

    Private Sub txtDcm_Id_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDcm_Id.TextChanged

    End Sub

    Private Sub txtDcm_Nm_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDcm_Nm.KeyUp
        ' The code filter in sql stays applied, so typing "a" here with "D1" in the code box lists
        ' rows matching both.
        sql2 = " AND AP_Document.Dcm_Nm LIKE N'%" & (txtDcm_Nm.Text.Replace("'", "''")) + "%' "
        LoadData_new()
    End Sub

    Private Sub txtDcm_Nm_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDcm_Nm.TextChanged

    End Sub
End Class
