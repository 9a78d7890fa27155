Imports ADODB
''' <summary>
''' The server connection settings: the Conect row of the Connection database, read at login.
''' Saving stores them and reconnects with ConnectionData, which sets VSysError.
''' </summary>
Public Class FrmData_server

    Private Sub FrmData_server_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim rs As New Recordset
        LoadDataAC("SELECT * FROM Conect WHERE 1=1  ", rs)
        If rs.RecordCount <> 0 Then
            txtServer.Text = rs.Fields("ServerName").Value.ToString
            txtDatabase.Text = rs.Fields("DatabaseName").Value.ToString
            txtUser.Text = rs.Fields("UserName").Value.ToString
            txtPassword.Text = rs.Fields("UserPassword").Value.ToString
        End If
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        ' Conect holds the one settings row, so the UPDATE needs no WHERE.
        ExecuteSql(CONN, "UPDATE Conect SET ServerName = ?, DatabaseName = ?, UserName = ?, UserPassword = ?", txtServer.Text, txtDatabase.Text, txtUser.Text, txtPassword.Text)
        MDServerName = txtServer.Text
        MDDatabaName = txtDatabase.Text
        MDServerUser = txtUser.Text
        MDServerPassword = txtPassword.Text
        ConnectionData()
        If VSysError Then
            MsgBox("ບໍ່ສາມາດເຊື່ອມຕໍ່ກັບຖານຂໍ້ມູນໄດ້")
        Else
            MsgBox("ເຊື່ອມຕໍ່ກັບຖານຂໍ້ມູນສຳເລັດ")
        End If
    End Sub

    Private Sub CndClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CndClose.Click
        Me.Close()
    End Sub
End Class
