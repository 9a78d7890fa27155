Imports System.IO
Imports AxVSFlex8U

''' <summary>The login, the password change, the users form with HideMenu, the connection settings and the backup.</summary>
<Collection("Program")>
Public Class MainTests
    Private Shared ReadOnly Rnd As New Random()

    ''' <summary>Types id, Enter, picks the office (if given), types the password and clicks ເຂົ້າລະບົບ
    ''' on FrmLogin; returns the messages shown.</summary>
    Private Shared Function LoginAs(id As String, pw As String, Optional office As String = Nothing) As List(Of String)
        Dim f = SyreRen.My.MyProject.Forms.FrmLogin
        MUserID = ""
        Return Answer(DialogResult.OK, Sub()
                                           f.txtUserID.Text = id
                                           Key(f.txtUserID, Keys.Enter)
                                           If office IsNot Nothing Then f.cmbDept.SelectedIndex = f.cmbDept.FindStringExact(office)
                                           f.txtPassword.Text = pw
                                           Click(f.Button1)
                                       End Sub)
    End Function

    <Fact>
    Public Sub Login_UnknownUser_WrongPassword_ThenRight()
        LogIn()
        Assert.Equal({"User ID ບໍ່ຖືກຕ້ອງ", "Please insert your UserID!"}, LoginAs("", "x"))
        Assert.Contains("User ID ບໍ່ຖືກຕ້ອງ", LoginAs("nobody" & Rnd.Next(1000, 9999), "x"))
        Assert.Equal("", MUserID)
        Assert.Equal({"ລະຫັດຜ່ານບໍ່ຖືກ / Incorrect Password"}, LoginAs(AdminID, "wrong"))
        Assert.Equal("", MUserID)
        Exec("INSERT INTO AP_Office (off_id, off_nm) VALUES ('02', 'Test office 02')")
        Try
            Assert.Empty(LoginAs(AdminID, AdminPassword, "Test office 02"))
            Assert.Equal("02", office_id)
        Finally
            Exec("DELETE FROM AP_Office WHERE off_id='02'")
        End Try
        Assert.Empty(LoginAs(AdminID, AdminPassword))
        Assert.Equal(AdminID, MUserID)
        Assert.Equal("01", office_id)
        Dim f = SyreRen.My.MyProject.Forms.FrmLogin
        Assert.Equal("Administrator|ບໍລິຫານ|ສຳນັກງານ", f.txtDPM.Text & "|" & f.TextBox1.Text & "|" & f.cmbDept.Text)
        Dim m = SyreRen.My.MyProject.Forms.APMAIN
        Assert.Contains(AdminID, m.ID.Text)
        Assert.Contains("Administrator", m.Nm.Text)
        Assert.Contains("ບໍລິຫານ", m.SecNm.Text)
    End Sub

    <Fact>
    Public Sub ChangeBackground_StoresPathAndShowsIt()
        LogIn()
        Dim m = SyreRen.My.MyProject.Forms.APMAIN
        Dim before = m.BackgroundImage
        ' A folder of its own, so the file dialog has only this picture to show.
        Dim dir = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "syreren-bg-" & Rnd.Next(10000, 99999))).FullName
        Dim png = Path.Combine(dir, "bg.png")
        File.Copy("db/blank.png", png, True)
        ' The handler reads the dialog's FileName, so the file is named there and the dialog just closed.
        m.OpenFileDialog1.FileName = png
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   If f.Modal AndAlso f.Visible Then f.DialogResult = DialogResult.OK : Exit For
                               Next
                           End Sub
        t.Start()
        Try
            Click(m.ChangeBackGroundToolStripMenuItem)
            Dim rs As New ADODB.Recordset
            LoadDataAC("SELECT FileAddress FROM TblImage WHERE BackID='00001'", rs)
            Assert.Equal(png, rs.Fields("FileAddress").Value)
            Assert.NotSame(before, m.BackgroundImage)
        Finally
            t.Stop()
            CONN.Execute("UPDATE TblImage SET FileAddress='db/blank.png', FileNmae='db/blank.png' WHERE BackID='00001'")
            Directory.Delete(dir, True)
        End Try
    End Sub

    <Fact>
    Public Sub ChangePassword_NewOneLogsIn()
        LogIn()
        Dim f As New FrmChngPss
        f.Show()
        Dim pw = "n" & Rnd.Next(1000, 9999)
        Try
            f.txtOld.Text = "wrong"
            Assert.Equal({"ລະຫັດຜ່ານເກົ່າບໍ່ຖືກ"}, Answer(DialogResult.OK, Sub() Click(f.cmdSave)))
            f.txtOld.Text = AdminPassword : f.txtNew.Text = pw : f.txtConfirm.Text = pw & "x"
            Assert.Equal({"ລະຫັດຜ່ານໃໝ່ທັງສອງບໍ່ກົງກັນ"}, Answer(DialogResult.OK, Sub() Click(f.cmdSave)))
            Assert.Equal("djvu}", Scalar("SELECT Password FROM AP_Users WHERE User_id='admin'"))
            f.txtConfirm.Text = pw
            Assert.Equal({"ປ່ຽນລະຫັດຜ່ານສຳເລັດ"}, Answer(DialogResult.OK, Sub() Click(f.cmdSave)))
            Assert.Equal({"ລະຫັດຜ່ານບໍ່ຖືກ / Incorrect Password"}, LoginAs(AdminID, AdminPassword))
            Assert.Empty(LoginAs(AdminID, pw))
            Assert.Equal(AdminID, MUserID)
        Finally
            Exec("UPDATE AP_Users SET Password='djvu}' WHERE User_id='admin'")
            LoginAs(AdminID, AdminPassword)
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub NewUser_LogsIn_SeesOnlyWhatHideMenuLeaves()
        LogIn()
        Dim m = SyreRen.My.MyProject.Forms.APMAIN
        Dim f = SyreRen.My.MyProject.Forms.FrmUser_DDC
        For i = 1 To 2 ' opened twice from the menu, its department list still holds each department once
            WhenShown(f, Sub() f.Close())
            Click(m.MenuItemUser)
        Next
        Assert.Equal(CInt(Scalar("SELECT COUNT(*) FROM AP_section")), f.cmbDeprt.Items.Count)
        f = New FrmUser_DDC
        f.Show()
        Dim id = "u" & Rnd.Next(10000, 99999)
        ' "zyxwv" is stored with codes past 127; "zy~~~" differs from it only there.
        Dim pw = "zyxwv"
        Try
            f.txtUserID.Text = id : f.txtUserName.Text = "Test " & id : f.txtPassword.Text = pw
            f.cmbPermiss.Text = "User" : f.cmbDeprt.SelectedIndex = 0 : f.chkEdt.Checked = True
            Assert.Equal({"Save complete!"}, Answer(DialogResult.OK, Sub() Click(f.cmdSave)))
            Assert.Equal(FrmLogin.Cypp(pw), Scalar("SELECT Password FROM AP_Users WHERE User_id='" & id & "'"))
            Assert.Equal("00|0|1|0", Scalar("SELECT CONCAT(DeprtID,'|',isAdd,'|',isEdt,'|',isDel) FROM AP_Users WHERE User_id='" & id & "'"))
            Click(f.btnAdd)
            f.txtUserID.Text = id : f.txtUserName.Text = "Other" : f.cmbDeprt.SelectedIndex = 0
            Assert.StartsWith("ລະຫັດນີ້ມີແລ້ວ", Assert.Single(Answer(DialogResult.OK, Sub() Click(f.cmdSave))))

            Assert.Equal({"ລະຫັດຜ່ານບໍ່ຖືກ / Incorrect Password"}, LoginAs(id, "zy~~~"))
            Assert.Empty(LoginAs(id, pw))
            Assert.Equal(id, MUserID)
            MuHideMenu.HideMenu() ' APMAIN's Load runs it at the first login; the window stays open here
            Assert.True(m.MenuChngPSS.Available And m.ExitToolStripMenuItem.Available And m.ເອກະສານເຂາToolStripMenuItem.Available)
            Assert.False(m.MenuItemUser.Available Or m.ToolStripMenuItem1.Available Or m.ConnectDataBaseToolStripMenuItem.Available Or m.NewToolStripMenuItem.Available Or m.ລາຍການພະແນກToolStripMenuItem.Available)
            Assert.False(m.ລາຍການເອກະສານToolStripMenuItem.Available Or m.ບດສຳນວນເອກະສານToolStripMenuItem.Available) ' isAdd = 0
        Finally
            Dim fg = f.FG
            For r = 1 To fg.Rows - 1
                If fg.TextMatrix(r, 1) = id Then fg.Row = r : Answer(DialogResult.Yes, Sub() Click(f.btnDel)) : Exit For
            Next
            LoginAs(AdminID, AdminPassword)
            MuHideMenu.HideMenu()
            f.Close()
        End Try
        Assert.Null(Scalar("SELECT User_id FROM AP_Users WHERE User_id='" & id & "'"))
        Assert.True(m.MenuItemUser.Available And m.ລາຍການເອກະສານToolStripMenuItem.Available And m.ລາຍການພະແນກToolStripMenuItem.Available)
        Click(m.ລາຍການພະແນກToolStripMenuItem)
        Assert.True(SyreRen.My.MyProject.Forms.Frm_section.Visible)
        SyreRen.My.MyProject.Forms.Frm_section.Close()
    End Sub

    <Fact>
    Public Sub OfficeInformation_SavesRow()
        LogIn()
        Dim f As New FrmDocView
        f.Show()
        Dim old = f.txtEmail.Text
        Try
            Assert.Equal(Scalar("SELECT off_nm FROM AP_Office WHERE off_id='01'"), f.txtName.Text)
            f.txtEmail.Text = "t" & Rnd.Next(1000, 9999) & "@example.org"
            Assert.Equal({"ການບັນທຶກສໍາເລັດ"}, Answer(DialogResult.OK, Sub() Click(f.cmdSave)))
            Assert.Equal(f.txtEmail.Text, Scalar("SELECT Email FROM AP_Office WHERE off_id='01'"))
            Assert.Equal(f.txtEmail.Text, Email)
        Finally
            f.txtEmail.Text = old
            Answer(DialogResult.OK, Sub() Click(f.cmdSave))
            f.Close()
        End Try
    End Sub

    Private Shared Function ConectPassword() As String
        Dim rs As New ADODB.Recordset
        LoadDataAC("SELECT UserPassword FROM Conect", rs)
        Return rs.Fields(0).Value.ToString
    End Function

    <Fact>
    Public Sub DataServer_SavesRow_AndReconnects()
        LogIn()
        Dim f As New FrmData_server
        f.Show()
        Dim pw = ConectPassword()
        Assert.Equal(pw, f.txtPassword.Text)
        Try
            f.txtPassword.Text = "wrong"
            Assert.Equal({"ບໍ່ສາມາດເຊື່ອມຕໍ່ກັບຖານຂໍ້ມູນໄດ້"}, Answer(DialogResult.OK, Sub() Click(f.cmdSave)))
            Assert.True(VSysError)
            Assert.Equal("wrong", ConectPassword())
        Finally
            f.txtPassword.Text = pw
            Assert.Equal({"ເຊື່ອມຕໍ່ກັບຖານຂໍ້ມູນສຳເລັດ"}, Answer(DialogResult.OK, Sub() Click(f.cmdSave)))
            f.Close()
        End Try
        Assert.False(VSysError)
        Assert.Equal(pw, ConectPassword())
        Assert.Equal("admin", Scalar("SELECT User_id FROM AP_Users WHERE User_id='admin'"))
    End Sub

    <Fact>
    Public Sub Backup_WritesFile()
        LogIn()
        Dim f As New FrmBackup_Database
        f.Show()
        Dim file = Path.Combine(Path.GetTempPath(), "syreren-" & Rnd.Next(10000, 99999) & ".bak")
        Try
            f.txtFile.Text = file
            Assert.Equal({"ສຳຮອງຂໍ້ມູນສຳເລັດ"}, Answer(DialogResult.OK, Sub() Click(f.cmdBackup)))
            Assert.Contains("insert into `ap_users`", IO.File.ReadAllText(file).ToLower())
        Finally
            IO.File.Delete(file)
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Exit_CancelKeepsMainWindow_ConfirmEndsProgram()
        LogIn()
        Dim m = SyreRen.My.MyProject.Forms.APMAIN
        Dim ex = SyreRen.My.MyProject.Forms.FrmExit
        Try
            WhenShown(ex, Sub() Click(ex.btnNo))
            Click(m.ExitToolStripMenuItem)
            Assert.True(m.Visible)
            WhenShown(ex, Sub() Click(ex.btnYes))
            Click(m.ExitToolStripMenuItem)
            Assert.True(m.IsDisposed)
        Finally
            LogIn()
        End Try
        Assert.True(SyreRen.My.MyProject.Forms.APMAIN.Visible)
    End Sub

    <Fact>
    Public Sub TestMenu_OpensTheTestForms()
        LogIn()
        Dim m = SyreRen.My.MyProject.Forms.APMAIN
        Click(m.DdToolStripMenuItem)
        Assert.True(SyreRen.My.MyProject.Forms.Form1.Visible)
        Click(m.FffToolStripMenuItem)
        Assert.True(SyreRen.My.MyProject.Forms.Form2.Visible)
        Click(m.GgToolStripMenuItem)
        Assert.True(SyreRen.My.MyProject.Forms.Form3.Visible)
        For Each f As Form In {SyreRen.My.MyProject.Forms.Form1, SyreRen.My.MyProject.Forms.Form2, SyreRen.My.MyProject.Forms.Form3}
            f.Close()
        Next
    End Sub

    <Fact>
    Public Sub SignersReport_ShowsSignRows()
        LogIn()
        Dim nm = "Signer " & Rnd.Next(10000, 99999)
        Exec("INSERT INTO AP_Sign VALUES ('" & nm & "', '" & nm & "')")
        Try
            Click(SyreRen.My.MyProject.Forms.APMAIN.ລາຍການຜເຊນເອກກະສານToolStripMenuItem)
            Click(SyreRen.My.MyProject.Forms.Frm_PersRec_Out.btnPrint)
            Dim r = SyreRen.My.MyProject.Forms.FrmReport
            Assert.True(r.Visible)
            Dim rows = CType(CType(r.ReportViewer1.Controls(0), DataGridView).DataSource, BindingSource)
            Assert.Contains(nm, rows.Cast(Of System.Data.DataRowView).Select(Function(x) x("Sign_nm").ToString()))
        Finally
            Exec("DELETE FROM AP_Sign WHERE Sign_id='" & nm & "'")
            SyreRen.My.MyProject.Forms.FrmReport.Close()
            SyreRen.My.MyProject.Forms.Frm_PersRec_Out.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ArchiveDossierCard_SavesRow()
        LogIn()
        Dim k = "S" & Rnd.Next(10000, 99999)
        Click(SyreRen.My.MyProject.Forms.APMAIN.ບດສຳນວນເອກະສານToolStripMenuItem)
        Dim f = SyreRen.My.MyProject.Forms.FrmSamNuon
        Try
            Assert.True(f.Visible)
            Click(f.btnAdd) ' New picks the first seeded type, protection and usage terms
            Assert.Equal({"ກະລຸນາພິມລະຫັດຟົງເອກະສານກ່ອນ"}, Answer(DialogResult.OK, Sub() Click(f.cmdSave)))
            f.txtPhong.Text = k
            f.txtFolder.Text = "F" & k
            f.txtPage.Text = "" ' a count box cleared with Backspace is saved as 0
            Assert.Equal({"ການບັນທຶກສໍາເລັດ"}, Answer(DialogResult.OK, Sub() Click(f.cmdSave)))
            Assert.Equal("F" & k & "|ຖາວອນ|ເປີດ|0", Scalar("SELECT CONCAT(FolderNo,'|',ProtectTerm,'|',UsingTerm,'|',PageCnt) FROM AP_Samnuon WHERE ItemID='" & f.txtItem.Text & "' AND PhongNo='" & k & "'"))
            Click(f.CndClose)
            Assert.True(f.IsDisposed)
        Finally
            If Not f.IsDisposed Then f.Close()
            EditActive = False
            Exec("DELETE FROM AP_Samnuon WHERE PhongNo='" & k & "'")
        End Try
    End Sub
End Class
