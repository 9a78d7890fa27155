' Main MDI window of the program: on load it reads the background image path from the TblImage row
' whose BackID is '00001', shows it stretched, fills the status labels from shared values in
' Declear and UseAll, and then calls MuHideMenu.HideMenu. Menu items and buttons open other forms,
' either as maximized MDI children of this window or as modal dialogs, and many of them first
' reset the shared EditActive flag. Changing the background is a fixed sequence: pick a file,
' check that it loads as an image, write its path with SaveBackgroundPath, re-read the row into
' rs, and display the stored path. Closing this window ends the whole application.
Imports ADODB

Public Class APMAIN
    ''' <summary>
    ''' Hold the file name and the full path last taken from OpenFileDialog1; both background
    ''' routines set them, and only the full path is used afterward.
    ''' </summary>
    Private StrFilename As String
    Private StrFIlePath As String
    ''' <summary>
    ''' One recordset shared by LoadBackground and the change-background handler; each passes it to
    ''' LoadDataAC before reading it, so the contents always come from the latest query.
    ''' </summary>
    Dim rs As New ADODB.Recordset

    Private Sub OpenFile(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItemUser.Click

        ' ShowDialog blocks, so FrmUser gets focus only after the dialog has closed.
        FrmUser_DDC.ShowDialog()
        FrmUser.Focus()
    End Sub

    Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim SaveFileDialog As New SaveFileDialog

        SaveFileDialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments

        SaveFileDialog.Filter = "Text Files (*.txt)|*.txt|All Files (*.*)|*.*"

        If SaveFileDialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            Dim SaveFileDialogFilename As String = SaveFileDialog.FileName
        End If

    End Sub

    Private Sub ExitToolsStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        FrmExit.ShowDialog()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FrmExit.ShowDialog()
    End Sub

    Private Sub ToolStripLabel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FrmExit.ShowDialog()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FrmExit.ShowDialog()
    End Sub

    Private Sub APMAIN_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Application.Exit ends the message loop, so forms opened with Show outside the MDI
        ' container (Form1, Form2, Form3) close too.
        Application.Exit()
    End Sub

    Private Sub APMAIN_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The background is loaded before the labels are filled; in the failure case
        ' LoadBackground opens a file dialog, so that prompt comes before this form first appears.
        LoadBackground()

        ' The label prefixes are fixed text; only the values after them come from the shared user
        ' and section fields.
        ID.Text = " ລະຫັດຜູ່ໃຊ້ : " + Declear.UsrID + "  | "
        Nm.Text = "  ຊື່ຜູ່ເຂົ້າລະບົບ :  " + UseAll.MUserName
        SecNm.Text = " ພາກສ່ວນ: " + Declear.SecNms
        MuHideMenu.HideMenu()
    End Sub

    Private Sub cmdUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FrmUser1.ShowDialog()
    End Sub

    ''' <summary>
    ''' Writes the given path into both columns of the single TblImage row with BackID '00001'; if
    ''' no such row exists, the UPDATE changes nothing and raises no error.
    ''' </summary>
    Private Sub SaveBackgroundPath(ByVal filePath As String)
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = CONN
        cmd.CommandText = "UPDATE TblImage SET FileAddress = ? , FileNmae = ?  WHERE BackID='00001' "
        ' The ? placeholders are bound by position, so this first appended parameter fills
        ' FileAddress and the next fills FileNmae; both receive the full path. Size is the string
        ' length, e.g. "C:\pics\a.jpg" gives 13.
        cmd.Parameters.Append(cmd.CreateParameter("FileAddress", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, Len(filePath), filePath))
        cmd.Parameters.Append(cmd.CreateParameter("FileNmae", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, Len(filePath), filePath))
        Dim recordsAffected As Object = Nothing
        cmd.Execute(recordsAffected)
    End Sub

    Private Sub ChangeBackGroundToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeBackGroundToolStripMenuItem.Click
        ' The dialog result is not checked; a cancel is detected only through the FileName test
        ' below.
        OpenFileDialog1.ShowDialog()
        StrFilename = OpenFileDialog1.SafeFileName
        StrFIlePath = OpenFileDialog1.FileName

        ' An empty FileName or the text "OpenFileDialog1" is treated as no choice, and nothing is
        ' saved.
        If StrFIlePath = "" Or StrFIlePath = "OpenFileDialog1" Then
            Exit Sub
        Else

            ' A file that is not an image is refused before its path is stored.
            Try
                ' The image is loaded only as a test and disposed at once, because Image.FromFile
                ' keeps the file locked while the image is alive.
                Image.FromFile(StrFIlePath).Dispose()
            Catch ex As Exception
                MessageBox.Show("Please Select Image To Background")
                Exit Sub
            End Try

            ' The path is stored first and then read back, so the displayed image always comes
            ' from the database value and not directly from the dialog.
            SaveBackgroundPath(StrFIlePath)
            LoadDataAC("select * from TblImage where BackID='00001'", rs)
            ' ADO can report RecordCount as -1 when the provider cannot count; that also passes
            ' this test, and the EOF loop then decides how many rows are applied.
            If rs.RecordCount <> 0 Then
                While Not rs.EOF

                    ' The previous image is disposed only after the new one is assigned, which
                    ' releases its file lock and GDI handle without leaving the form with a
                    ' disposed image.
                    Dim oldImage As Image = Me.BackgroundImage
                    Me.BackgroundImage = Image.FromFile(rs.Fields("FileAddress").Value.ToString)
                    If oldImage IsNot Nothing Then oldImage.Dispose()
                    Me.BackgroundImageLayout = ImageLayout.Stretch
                    rs.MoveNext()
                End While
            End If
        End If
    End Sub

    ''' <summary>
    ''' Applies the stored background when the form loads; when the stored file cannot be loaded, it
    ''' asks for a new image, saves it and shows it.
    ''' </summary>
    Private Sub LoadBackground()
        LoadDataAC("select * from TblImage where BackID='00001'", rs)
        ' With no row, the method returns before any layout change.
        If rs.RecordCount = 0 Then
            Exit Sub
        End If

        ' The handler label is the very next line: the first pass arrives with Err.Number 0 and
        ' tries the load; if Image.FromFile throws, control jumps back to Sb2 with a nonzero
        ' Err.Number and takes the Else branch.
        On Error GoTo Sb2
Sb2:
        If Err.Number = 0 Then
            Me.BackgroundImage = Image.FromFile(rs.Fields("FileAddress").Value.ToString)
            ' VSysError records whether the stored background loaded: False here, True in the
            ' branch below.
            VSysError = False
        Else
            ' On Error GoTo -1 clears the error being handled; a new handler can only be installed
            ' after that, so further failures go to Sb3 instead of looping back to Sb2.
            On Error GoTo -1
            On Error GoTo Sb3
            VSysError = True
            ' rs still holds the row whose path failed to load, so the message names that stored
            ' path.
            MessageBox.Show("No Background " & rs.Fields("FileAddress").Value.ToString & "  in data base please Select Image To Background")
            OpenFileDialog1.ShowDialog()
            StrFilename = OpenFileDialog1.SafeFileName
            StrFIlePath = OpenFileDialog1.FileName
            ' Same cancel test as in the menu handler; leaving here also skips the layout line at
            ' Sb3.
            If StrFIlePath = "" Or StrFIlePath = "OpenFileDialog1" Then
                Exit Sub
            Else

                ' Unlike the menu handler, the new file is not test-loaded first; if it is not an
                ' image, the error jumps to Sb3 and only the layout is set.
                SaveBackgroundPath(StrFIlePath)
                LoadDataAC("select * from TblImage where BackID='00001'", rs)
                If rs.RecordCount <> 0 Then
                    While Not rs.EOF
                        Me.BackgroundImage = Image.FromFile(rs.Fields("FileAddress").Value.ToString)
                        Me.BackgroundImageLayout = ImageLayout.Stretch
                        rs.MoveNext()
                    End While
                End If

            End If
        End If

' Reached both by falling through after a successful load and by any error after the handler
' switch, so in either case the background is stretched.
Sb3:
        Me.BackgroundImageLayout = ImageLayout.Stretch
    End Sub

    Private Sub ConnectDataBaseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConnectDataBaseToolStripMenuItem.Click
        FrmData_server.ShowDialog()
    End Sub

    Private Sub MenuChngPSS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuChngPSS.Click
        FrmChngPss.ShowDialog()
    End Sub

    Private Sub ເອກະສານເຂາToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ເອກະສານເຂາToolStripMenuItem.Click
        ' Setting MdiParent before Show makes the form open inside this window. The form is the
        ' default instance, so repeated clicks reuse one form object instead of creating new ones.
        FrmDocInList.MdiParent = Me
        FrmDocInList.WindowState = FormWindowState.Maximized
        FrmDocInList.Show()
        FrmDocInList.Focus()
    End Sub

    Private Sub btnMKT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMKT.Click
        ' This button opens the same incoming-document list as the menu item above.
        FrmDocInList.MdiParent = Me
        FrmDocInList.WindowState = FormWindowState.Maximized
        FrmDocInList.Show()
        FrmDocInList.Focus()
    End Sub

    Private Sub btnSALE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSALE.Click
        ' This button and the menu handler further down both open FrmDocOutList in the same way.
        FrmDocOutList.MdiParent = Me
        FrmDocOutList.WindowState = FormWindowState.Maximized
        FrmDocOutList.Show()
        FrmDocOutList.Focus()
    End Sub



    Private Sub ລາຍການອງກອນຜແຕງToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ລາຍການບອນນຳສງເອອກະສານToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ລາຍການເອກະສານToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ລາຍການຜຮບເອອກະສານToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ລາຍການສະຖານທເກບມຽນສຳນວນToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ເອກະສານອອກToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ເອກະສານອອກToolStripMenuItem.Click
        FrmDocOutList.MdiParent = Me
        FrmDocOutList.WindowState = FormWindowState.Maximized
        FrmDocOutList.Show()
        FrmDocOutList.Focus()
    End Sub
    Private Sub ລາຍການເອກະສານToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ລາຍການເອກະສານToolStripMenuItem.Click
        ' The shared EditActive flag is reset to False before each of these maintenance forms is
        ' shown.
        EditActive = False
        Frm_DoCument.MdiParent = Me
        Frm_DoCument.WindowState = FormWindowState.Maximized
        Frm_DoCument.Show()

    End Sub

    Private Sub ລາຍການອງກອນຜແຕງເອກະສານToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ລາຍການອງກອນຜແຕງເອກະສານToolStripMenuItem.Click

    End Sub

    Private Sub ລາຍການບອນນຳສງເອກະສານToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ລາຍການບອນນຳສງເອກະສານToolStripMenuItem.Click

    End Sub

    Private Sub ລາຍການສະຖານທເກບມຽນສຳນວນToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ລາຍການສະຖານທເກບມຽນສຳນວນToolStripMenuItem1.Click
        EditActive = False
        Frm_Lct.MdiParent = Me
        Frm_Lct.WindowState = FormWindowState.Maximized
        Frm_Lct.Show()
    End Sub

    Private Sub ບດສຳນວນເອກະສານToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ບດສຳນວນເອກະສານToolStripMenuItem.Click
        EditActive = False
        FrmSamNuon.MdiParent = Me
        FrmSamNuon.WindowState = FormWindowState.Maximized
        FrmSamNuon.Show()
    End Sub

    Private Sub ລາຍການຜຮບເອກກະສານToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ລາຍການຜຮບເອກກະສານToolStripMenuItem.Click
        EditActive = False
        Frm_PersRec.MdiParent = Me
        Frm_PersRec.WindowState = FormWindowState.Maximized
        Frm_PersRec.Show()
    End Sub

    Private Sub ເອກະສານເຂາToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ເອກະສານເຂາToolStripMenuItem2.Click
        EditActive = False
        Frm_OffSend.MdiParent = Me
        Frm_OffSend.WindowState = FormWindowState.Maximized
        Frm_OffSend.Show()

    End Sub

    Private Sub ເອກະສານເຂາToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ເອກະສານເຂາToolStripMenuItem3.Click
        EditActive = False
        Frm_OffReceive.MdiParent = Me
        Frm_OffReceive.WindowState = FormWindowState.Maximized
        Frm_OffReceive.Show()
    End Sub

    Private Sub ເອກະສານອອກToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ເອກະສານອອກToolStripMenuItem2.Click
        EditActive = False
        Frm_OffSend_Out.MdiParent = Me
        Frm_OffSend_Out.WindowState = FormWindowState.Maximized
        Frm_OffSend_Out.Show()
    End Sub

    Private Sub ເອກະສານອອກToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ເອກະສານອອກToolStripMenuItem3.Click
        EditActive = False
        Frm_OffReceive_Out.MdiParent = Me
        Frm_OffReceive_Out.WindowState = FormWindowState.Maximized
        Frm_OffReceive_Out.Show()
    End Sub

    Private Sub ຕາມເງອນໄຂກຳນດToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ຕາມເງອນໄຂກຳນດToolStripMenuItem.Click
        Frm_S_in.MdiParent = Me
        Frm_S_in.WindowState = FormWindowState.Maximized
        Frm_S_in.Show()
        Frm_S_in.Focus()

    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Frm_SP_in_New.MdiParent = Me
        Frm_SP_in_New.WindowState = FormWindowState.Maximized
        Frm_SP_in_New.Show()
        Frm_SP_in_New.Focus()

    End Sub

    Private Sub ຕາມເງອນໄຂກຳນດToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ຕາມເງອນໄຂກຳນດToolStripMenuItem1.Click
        Frm_S_Out.MdiParent = Me
        Frm_S_Out.WindowState = FormWindowState.Maximized
        Frm_S_Out.Show()
        Frm_S_Out.Focus()

    End Sub

    Private Sub ລາຍການຜເຊນເອກກະສານToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ລາຍການຜເຊນເອກກະສານToolStripMenuItem.Click
        EditActive = False
        Frm_PersRec_Out.MdiParent = Me
        Frm_PersRec_Out.WindowState = FormWindowState.Maximized
        Frm_PersRec_Out.Show()
    End Sub

    Private Sub ຕາມເງອນໄຂທວໄປToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ຕາມເງອນໄຂທວໄປToolStripMenuItem.Click
        Frm_SP_Out_New.MdiParent = Me
        Frm_SP_Out_New.WindowState = FormWindowState.Maximized
        Frm_SP_Out_New.Show()
        Frm_SP_Out_New.Focus()
    End Sub

    Private Sub ລາຍງານສະຖຕເອກະສານເຂາToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ລາຍງານສະຖຕເອກະສານເຂາToolStripMenuItem.Click

    End Sub

    Private Sub ເອກະສານເຂາToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ເອກະສານເຂາToolStripMenuItem4.Click
        Frm_RPT_SATITE_IN.MdiParent = Me
        Frm_RPT_SATITE_IN.WindowState = FormWindowState.Maximized
        Frm_RPT_SATITE_IN.Show()
        Frm_RPT_SATITE_IN.Focus()
    End Sub

    Private Sub ເອກະສານອອກToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ເອກະສານອອກToolStripMenuItem4.Click
        Frm_RPT_SATITE_Out.MdiParent = Me
        Frm_RPT_SATITE_Out.WindowState = FormWindowState.Maximized
        Frm_RPT_SATITE_Out.Show()
        Frm_RPT_SATITE_Out.Focus()
    End Sub

    Private Sub ລາຍງານສະຖຕເອກະສານເຂາToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ລາຍງານສະຖຕເອກະສານເຂາToolStripMenuItem1.Click
        Frm_RPT_SATITE_New_In.MdiParent = Me
        Frm_RPT_SATITE_New_In.WindowState = FormWindowState.Maximized
        Frm_RPT_SATITE_New_In.Show()
        Frm_RPT_SATITE_New_In.Focus()
    End Sub

    Private Sub NewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripMenuItem.Click
        ' The shared Apimage flag is cleared before FrmDocView is shown.
        Apimage = False
        FrmDocView.MdiParent = Me
        FrmDocView.WindowState = FormWindowState.Maximized
        FrmDocView.Show()

    End Sub

    Private Sub ລາຍງານສະຖຕເອກະສານອອກToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ລາຍງານສະຖຕເອກະສານອອກToolStripMenuItem1.Click
        Frm_RPT_SATITE_New_Out.MdiParent = Me
        Frm_RPT_SATITE_New_Out.WindowState = FormWindowState.Maximized
        Frm_RPT_SATITE_New_Out.Show()
        Frm_RPT_SATITE_New_Out.Focus()
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        ' The backup form is modal, so this window stays blocked until it closes.
        FrmBackup_Database.ShowDialog()
    End Sub

    Private Sub btnServ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnServ.Click
        ' This button repeats the ToolStripMenuItem3 handler, and btnHR below repeats the handler
        ' that opens Frm_SP_Out_New.
        Frm_SP_in_New.MdiParent = Me
        Frm_SP_in_New.WindowState = FormWindowState.Maximized
        Frm_SP_in_New.Show()
        Frm_SP_in_New.Focus()
    End Sub
    Private Sub btnHR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHR.Click
        Frm_SP_Out_New.MdiParent = Me
        Frm_SP_Out_New.WindowState = FormWindowState.Maximized
        Frm_SP_Out_New.Show()
        Frm_SP_Out_New.Focus()
    End Sub


    Private Sub ລາຍການພະແນກToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ລາຍການພະແນກToolStripMenuItem.Click
        EditActive = False
        Frm_section.MdiParent = Me
        Frm_section.WindowState = FormWindowState.Maximized
        Frm_section.Show()
    End Sub

    Private Sub CndClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CndClose.Click
        ' The close button, the Exit menu item and the other exit handlers all open the same modal
        ' FrmExit dialog instead of closing this form directly.
        FrmExit.ShowDialog()
    End Sub

    Private Sub TestToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TestToolStripMenuItem.Click

    End Sub

    Private Sub DdToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DdToolStripMenuItem.Click
        ' These three forms are shown as top-level windows, not as MDI children of this window.
        Form1.Show()

    End Sub

    Private Sub GgToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GgToolStripMenuItem.Click
        Form3.Show()


    End Sub

    Private Sub FffToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FffToolStripMenuItem.Click
        Form2.Show()
    End Sub

End Class
