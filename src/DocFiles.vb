''' <summary>
''' A document's attachments: files in the fHostftp folder, listed in AP_DocFile under the document's
''' run number. frmDocIn and frmDoc_Out both call these with their own run number, grid and dialogs.
''' </summary>
Module DocFiles

    ''' <summary>
    ''' Adds one attachment row linking a file name to a document's run number. The "?" placeholders
    ''' are filled in the order the parameters are appended.
    ''' </summary>
    Public Sub SaveDocFile(ByVal itm As String, ByVal docfile As String)
        Dim adoCmd As New ADODB.Command
        adoCmd.ActiveConnection = LoadSystem.CNN
        adoCmd.CommandText = "INSERT INTO AP_DocFile(ItemID, ItemName) VALUES(? , ?)"
        ' LoadDocFiles finds these rows by comparing ItemID with the run number as a string.
        adoCmd.Parameters.Append(adoCmd.CreateParameter("ItemID", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, 50, itm))
        ' ADO needs a positive size for a variable-length parameter, so an empty file name still
        ' gets size 1 rather than 0.
        adoCmd.Parameters.Append(adoCmd.CreateParameter("ItemName", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(docfile)), docfile))
        adoCmd.Execute()
    End Sub

    ''' <summary>
    ''' Rebuilds the attachment grid from AP_DocFile for the run number.
    ''' </summary>
    Public Sub LoadDocFiles(ByVal run As String, ByVal FG As AxVSFlex8U.AxVSFlexGrid)
        Dim RsT As New ADODB.Recordset
        ' Every row returned shares the same ItemID, so this ORDER BY does not fix the order of
        ' the files.
        LoadSystem.LoadData("SELECT * from AP_DocFile where ItemID='" & Replace(run, "'", "''") & "' Order by ItemID", RsT)
        FG.Rows = 1
        If RsT.RecordCount > 0 Then
            While Not RsT.EOF
                ' AbsolutePosition gives the running number from 1; the last four characters of the
                ' name stand as its type, e.g. "memo.pdf" gives ".pdf" and "a.docx" gives "docx".
                FG.AddItem(RsT.AbsolutePosition & vbTab & Trim(RsT.Fields("ItemName").Value.ToString) & vbTab & Right(RsT.Fields("ItemName").Value.ToString, 4) & vbTab & Trim(RsT.Fields("Remark").Value.ToString))
                RsT.MoveNext()
            End While
        Else
            ' With no attachments the grid keeps its header plus one empty row.
            FG.Rows = 2
        End If
    End Sub

    ''' <summary>
    ''' Copies a chosen file into the attachments' folder (or, with the check box ticked, a folder the
    ''' user picks), records it against the run number, and refreshes the grid.
    ''' </summary>
    Public Sub AddDocFile(ByVal run As String, ByVal FG As AxVSFlex8U.AxVSFlexGrid, ByVal CheckBox2 As CheckBox, ByVal FolderBrowserDialog1 As FolderBrowserDialog, ByVal OpenFileDialog1 As OpenFileDialog)
        ' Attachments are keyed by the run number, so the document must be saved first to have one.
        If run = "" Then
            MsgBox("ກະລຸນາບັນທຶກເນື້ອໃນເອກະສານກ່ອນ")
            Exit Sub
        End If
        Try
            ' When CheckBox2 is ticked the user picks the target folder; otherwise the folder
            ' already held in fHostftp is used. The trailing backslash lets the file name be
            ' appended directly.
            If CheckBox2.Checked = True Then
                FolderBrowserDialog1.ShowDialog()
                fHostftp = FolderBrowserDialog1.SelectedPath + "\"
            End If
            Dim sfna As String = ""
            Dim fnm As String = ""
            With OpenFileDialog1
                .Filter = "All File (*.*)|*.*"
                .FileName = ""
                If .ShowDialog = DialogResult.OK Then
                    fnm = .FileName
                    sfna = System.IO.Path.GetFileName(fnm)
                End If
            End With
            ' The folder must be a file path, local or UNC, so that Create returns a FileWebRequest;
            ' another scheme gives a different request type and the assignment throws into the Catch.
            Dim upload_request As System.Net.FileWebRequest = System.Net.WebRequest.Create(fHostftp & sfna)
            upload_request.Credentials = New System.Net.NetworkCredential(fUserftp, fpwdftp)
            upload_request.Method = System.Net.WebRequestMethods.File.UploadFile
            ' The whole file is read into memory before it is written to the request stream.
            Dim ffs() As Byte = System.IO.File.ReadAllBytes(fnm)
            Dim st As System.IO.Stream = upload_request.GetRequestStream
            st.Write(ffs, 0, ffs.Length)
            st.Close()
            ' The row is added only after the file has been written, so a failed copy adds no row.
            ' If the insert fails after the copy, the file stays in the folder with no row
            ' pointing to it.
            SaveDocFile(run, sfna)
            LoadDocFiles(run, FG)
        Catch ex As Exception
            ' Any failure in choosing, copying or recording the file ends here as a message box.
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' After a confirmation, removes the selected attachment's file (when it is there) and its row.
    ''' </summary>
    Public Sub DelDocFile(ByVal run As String, ByVal FG As AxVSFlex8U.AxVSFlexGrid)
        If MsgBox("ຕ້ອງການລຶບ ເອກະສານນີ້ບໍ?", vbQuestion + vbYesNo + vbDefaultButton2) <> vbYes Then
            Exit Sub
        End If
        ' The file is removed before the database row. A missing file still lets the row be
        ' deleted. If File.Delete throws, the routine stops and the row stays.
        Dim str As String = fHostftp & Trim(FG.TextMatrix(FG.Row, 1))
        If System.IO.File.Exists(str) = True Then
            System.IO.File.Delete(str)
        End If
        CNN.Execute("DELETE FROM AP_DocFile where ItemID='" & Apostrophe(Trim(run)) & "' and ItemName=N'" & Apostrophe(FG.TextMatrix(FG.Row, 1)) & "'")
        LoadDocFiles(run, FG)
    End Sub

    ''' <summary>
    ''' Opens the selected attachment with the program the system associates with it.
    ''' </summary>
    Public Sub OpenDocFile(ByVal FG As AxVSFlex8U.AxVSFlexGrid)
        Try
            ' Any failure, such as no row selected or no handler for the file type, is shown to
            ' the user.
            Process.Start(fHostftp & Trim(FG.TextMatrix(FG.Row, 1)))
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

End Module
