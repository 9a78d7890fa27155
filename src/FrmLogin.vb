Imports ADODB
Imports System.Data.SqlClient

Public Class FrmLogin

    Public RSC As Recordset = New Recordset
    Public EditActive As Boolean
    Dim itemfgacc As Boolean
    ''' <summary>
    ''' Shared by LoadUser and SaveSerialUpdat; after LoadUser it holds the AP_Users row for the
    ''' typed ID.
    ''' </summary>
    Dim rs As New Recordset
    Private SQl As String

    Private Sub FrmLogin_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
    End Sub

    Private Sub CheckAge()

    End Sub

    Private Sub SaveSerialUpdat()
        LoadData("select * from SerialUpdat where SerialID='001'", rs)
        CNN.Execute("Update SerialUpdat Set Serial ='0000-0000-0000-0000'  WHERE SerialID='001' ")
    End Sub

    Private Sub FrmLogin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtUserID.Focus()
        Connect()
        Dim RsConnect As New Recordset
        ' Clears the Do flags before any user is signed in.
        DoMK = 0
        DoSAL = 0
        DoAcc = 0
        DoSrv = 0
        DoFin = 0
        DoHR = 0

        ' When Conect has no row, the MD settings keep whatever values they already had; in both
        ' cases ConnectionData runs only after this step.
        LoadDataAC("SELECT * FROM Conect WHERE 1=1  ", RsConnect)
        With RsConnect
            If .RecordCount <> 0 Then
                MDServerName = .Fields("ServerName").Value.ToString
                MDDatabaName = .Fields("DatabaseName").Value.ToString
                MDServerUser = .Fields("UserName").Value.ToString
                MDServerPassword = .Fields("UserPassword").Value.ToString

            End If
        End With
        ConnectionData()
    End Sub
    Sub CheckUserNm()
        Dim Rt As New Recordset
        Dim rsLg As Recordset = Rt
        ' A single quote in the ID is doubled so that it stays inside the SQL string literal.
        LoadData("select * from AP_Users where User_id='" & Replace(Trim(txtUserID.Text), "'", "''") & "' ", Rt)
        Cypp()
        If txtPSS.Text <> Rt.Fields("Password").Value Then
            MsgBox("ລະຫັດຜ່ານບໍ່ຖືກ / Incorrect Password")
            Exit Sub
        Else
            ' Stores the signed-in user's id, name, permission and stored password in shared
            ' globals.
            MUserID = Trim(rsLg.Fields("User_id").Value)
            MUserNamE = Trim(rsLg.Fields("User_name").Value)
            Mpermiss = rsLg.Fields("Permiss").Value.ToString
            MPws = Trim(rsLg.Fields("PassWorD").Value)
        End If
    End Sub

    ''' <summary>
    ''' Writes the encoded form of txtPassword into txtPSS, which the login checks then compare with
    ''' the stored Password field.
    ''' </summary>
    Private Sub Cypp()
        txtPSS.Text = Cypp(txtPassword.Text)
    End Sub

    ''' <summary>
    ''' The program's password encoding, as stored in AP_Users.Password; FrmChngPss and
    ''' FrmUser_DDC store passwords with it too.
    ''' </summary>
    Friend Shared Function Cypp(ByVal password As String) As String
        Dim mDest As String = ""
        If password <> "" Then

            Dim charr As String
            Dim i As Integer
            Dim newchar As Integer
            Dim myleng As Integer
            charr = Trim(password)
            myleng = Len(charr)
            ' Each character is trimmed first, then shifted up by three times its 1-based position
            ' and wrapped past 225. For example, "ab" gives 97+3=100 and 98+6=104, so "dh". A code
            ' of 224 at position 2 gives 230, which is stored as 5. Empty input returns an empty
            ' string.
            For i = 1 To myleng
                newchar = AscW(Mid(charr, i, 1)) + (i * 3)
                If newchar > 225 Then newchar = newchar - 225
                mDest = mDest & ChrW(newchar)
            Next i
        End If
        Return mDest
    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim Rt As Recordset = New Recordset
        If Trim(txtUserID.Text) = "" Then
            MsgBox("Please insert your UserID!")
            txtUserID.Focus()
            Exit Sub
        End If
        ' LoadUser must run first, because it fills txtDPM, TextBox1, txtPermiss and the office
        ' list that are copied into globals below. It also shows the unknown-user message.
        LoadUser()
        ' rsLg names the same Recordset as Rt, so both read the row loaded on the next line.
        Dim rsLg As Recordset = Rt
        LoadData("select * from AP_Users where User_id='" & Replace(Trim(txtUserID.Text), "'", "''") & "' ", Rt)
        ' An unknown user leaves silently here, because LoadUser has already reported it.
        If Rt.RecordCount = 0 Then Exit Sub
        Cypp()
        If txtPSS.Text <> Rt.Fields("Password").Value Then
            MsgBox("ລະຫັດຜ່ານບໍ່ຖືກ / Incorrect Password")
            Exit Sub
        Else
            MUserID = Trim(rsLg.Fields("User_id").Value)
            MUserNamE = Trim(rsLg.Fields("User_name").Value)
            Mpermiss = rsLg.Fields("Permiss").Value.ToString
            MPws = Trim(rsLg.Fields("PassWorD").Value)
            MDSE = Trim(rsLg.Fields("DeprtID").Value.ToString)

            ' The isAdd, isEdt and isDel columns become the ADD, EDT and DEL globals as trimmed
            ' strings.
            ADD = Trim(rsLg.Fields("isAdd").Value.ToString)
            EDT = Trim(rsLg.Fields("isEdt").Value.ToString)
            DEL = Trim(rsLg.Fields("isDel").Value.ToString)
        End If
        UsrID = Trim(txtUserID.Text)
        UsrNm = Trim(txtDPM.Text)
        SecNms = Trim(TextBox1.Text)
        UsrPrm = Trim(txtPermiss.Text)

        ' txtDeprtID holds the off_id of the office chosen in cmbDept, which
        ' cmbDept_SelectedIndexChanged sets.
        office_id = txtDeprtID.Text

        ' The form is hidden rather than closed, and the main form is shown in its place.
        Me.Hide()
        APMAIN.Show()
        APMAIN.Focus()

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Application.Exit()
    End Sub

    Private Sub LoadUser()
        LoadData("select * from AP_Users where User_id='" & Replace(Trim(txtUserID.Text), "'", "''") & "'", rs)
        With rs
            If .RecordCount = 0 Then
                MessageBox.Show("User ID ບໍ່ຖືກຕ້ອງ", _
               "ບໍ່ສາມາດເຂົ້າລະບົບໄດ້", _
               MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtUserID.Focus()
                Exit Sub
            Else
                ' Fills the display boxes that Button1_Click later copies into UsrNm, SecNms and
                ' UsrPrm.
                txtDPM.Text = Trim(.Fields("User_Name").Value.ToString)
                MUserNamE = Trim(rs.Fields("User_name").Value.ToString)
                txtPermiss.Text = Trim(rs.Fields("Permiss").Value.ToString)
                TextBox1.Text = Trim(.Fields("Deprtment").Value.ToString)
                SecNmsKK = Trim(rs.Fields("DeprtID").Value.ToString)
                txtPassword.Focus()
                Dim RsDept As Recordset = New Recordset
                LoadData("Select * From AP_Users where  User_ID =N'" & Replace(Trim(txtUserID.Text), "'", "''") & "' Order by User_ID", RsDept)
                If RsDept.RecordCount <> 0 Then
                    Me.txtdp.Text = Trim(RsDept.Fields("Deprtment").Value.ToString)
                    Me.txtdp_id.Text = Trim(RsDept.Fields("DeprtID").Value.ToString)
                End If


                Dim StrKK As String
                ' Department "00" lists every office except off_id 'sa'. Any other id lists
                ' offices whose off_id starts with that id, because the prefix of the same length
                ' must be both >= and <= the id. For id "12", "1201" matches and "1301" does not.
                If Me.txtdp_id.Text = "00" Then
                    StrKK = " and off_id<>'sa' "
                Else
                    StrKK = "  and  left(off_id,'" & Microsoft.VisualBasic.Len(Me.txtdp_id.Text) & "')>='" & Me.txtdp_id.Text & "' and  left(off_id,'" & Microsoft.VisualBasic.Len(Me.txtdp_id.Text) & "')<='" & Me.txtdp_id.Text & "'    "

                End If
                Dim rsOffice As ADODB.Recordset = New Recordset()
                Dim strSQL As String = "Select * From AP_Office where 1=1  " & StrKK & "   Order by off_id"
                LoadData(strSQL, rsOffice)
                If rsOffice.RecordCount <> 0 Then
                    ' Button1 reloads the list, so the office already picked is kept.
                    Dim picked As String = Me.cmbDept.Text
                    Me.cmbDept.Items.Clear()
                    Do While rsOffice.EOF = False
                        Me.cmbDept.Items.Add(Trim(rsOffice.Fields("off_nm").Value.ToString))
                        rsOffice.MoveNext()
                    Loop
                    ' FindStringExact returns -1 when the earlier choice is not in the new list,
                    ' so Math.Max falls back to the first office. Setting the index also fires
                    ' cmbDept_SelectedIndexChanged, which fills txtDeprtID.
                    Me.cmbDept.SelectedIndex = Math.Max(0, Me.cmbDept.FindStringExact(picked))
                End If

            End If
        End With
    End Sub
    Private Sub txtPassword_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPassword.KeyPress
        ' Pressing Enter in the password box runs the full sign-in.
        If e.KeyChar = Chr(13) Then
            Button1_Click(sender, e)
        End If
    End Sub

    Private Sub txtUserID_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtUserID.KeyPress
        ' Pressing Enter in the user ID box looks the user up and loads the office list without
        ' checking any password.
        If e.KeyChar = Chr(13) Then
            LoadUser()
        End If
    End Sub

    Private Sub txtOngKon_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If e.KeyChar = Chr(13) Then
            LoadUser()
        End If
    End Sub

    Private Sub txtOngKons_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If e.KeyChar = Chr(13) Then
            Button1_Click(sender, e)
        End If
    End Sub


    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Button1_Click(sender, e)
    End Sub

    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Button1_Click(sender, e)
    End Sub

    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Button1_Click(sender, e)
    End Sub

    Private Sub txtUserID_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtUserID.TextChanged

    End Sub

    Private Sub txtPassword_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPassword.TextChanged

    End Sub

    Private Sub LblPws_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblPws.Click

    End Sub

    Private Sub txtDPM_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDPM.TextChanged

    End Sub

    Private Sub cmbDept_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDept.SelectedIndexChanged
        Dim rs As New Recordset
        ' Looks the office up by its displayed name. If names repeat, the off_id of the first
        ' returned row is used, and a name with no match leaves txtDeprtID unchanged.
        LoadData("Select * from AP_Office Where off_nm=N'" & Replace(Trim(cmbDept.Text), "'", "''") & "'", rs)
        If rs.RecordCount <> 0 Then
            Me.txtDeprtID.Text = Trim(rs.Fields("off_id").Value.ToString)
        End If
    End Sub
End Class
