' Form for adding and editing rows of the AP_Samnuon table, with the shared flag EditActive
' choosing between insert and update. On load it fills the pick lists from lookup tables and shows
' the overall row count. When EditActive is True, it also copies the row whose ItemID equals
' myTemp into the controls. cmdSave_Click writes the controls back as an INSERT or an UPDATE keyed
' on ItemID, then sets or clears DateFrom and DateTo in separate statements and switches the form
' to edit mode. btnAdd_Click clears the entry fields and sets EditActive to False, so the next
' save inserts.
Partial Public Class FrmSamNuon
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Doubles every single quote so the text can sit inside a '...' SQL literal without closing it
    ''' early, e.g. O'Neil becomes O''Neil. Callers add the surrounding quotes and the N prefix
    ''' themselves.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    ''' <summary>
    ''' Blank or whitespace-only text gives 0, and anything else goes through CDbl. Text that is not
    ''' a number throws InvalidCastException to the caller.
    ''' </summary>
    Private Function CountText(ByVal value As String) As Double
        If Trim(value) = "" Then Return 0
        Return CDbl(value)
    End Function

    ''' <summary>
    ''' The two required checks compare with "" before trimming, so a box holding only spaces passes
    ''' here and is then saved as an empty string.
    ''' </summary>
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click

        If txtPhong.Text = "" Then
            MsgBox("ກະລຸນາພິມລະຫັດຟົງເອກະສານກ່ອນ")
            txtPhong.Focus()
            Exit Sub
        End If
        If txtFolder.Text = "" Then
            MsgBox("ກະລຸນາພິມສຳນວນເລກທີກ່ອນ")
            txtFolder.Focus()

            Exit Sub
        End If
        Dim sqlstr As String
        If EditActive = False Then
            ' Auto runs before the INSERT text is built, so any control values it sets, such as
            ' txtItem whose text becomes ItemID, are the ones written.
            Call Auto()
            ' The column list and the VALUES list are matched by position, so add or move entries
            ' in both together. The count fields go in unquoted through CountText, so an empty count
            ' box is written as 0, and any other text must be a number or it throws before anything
            ' is written.
            sqlstr = "INSERT INTO AP_Samnuon(FolderNo,Char,Scret,Flour,Class,years, Topic, Last_Update, Last_User, CenterID, PhongNo, RoomNo, CabinNo, ContentNo, BoxNo, ITNo, AuthorID, Author, Descriptions, Language, ProtectTerm, UsingTerm, DocCnt, PageCnt, BreakCnt, DarkCnt, BritleCnt, Moke, Remark, EnterDate, EnterBy, Total, ItemID, PhongName, TypeID) " _
                 & " VALUES(N'" & SqlText(Trim(txtFolder.Text)) & "',N'" & SqlText(Trim(cmbChar.Text)) & "',N'" & SqlText(Trim(cmbScret.Text)) & "',N'" & SqlText(Trim(txtFlour.Text)) & "',N'" & SqlText(Trim(txtClass.Text)) & "',N'" & SqlText(Trim(txtYrs.Text)) & "', N'" & SqlText(Trim(txtTopic.Text)) & "', '" _
                  & Format(Date.Now, "yyyy-MM-dd") & "', N'" & SqlText(MUserID) & "', N'" & SqlText(Trim(txtCentrID.Text)) & "', N'" & SqlText(Trim(txtPhong.Text)) & "', N'" & SqlText(Trim(txtRoom.Text)) & "', N'" _
                  & SqlText(Trim(txtCabinNo.Text)) & "', N'" & SqlText(Trim(txtContent.Text)) & "',  N'" & SqlText(Trim(txtBox.Text)) & "', N'" & SqlText(Trim(txtIT.Text)) & "', '" _
                  & SqlText(Trim(txtAuthorID.Text)) & "', N'" & SqlText(Trim(txtAuthor.Text)) & "', N'" & SqlText(Trim(txtDescrip.Text)) & "', N'" & SqlText(Trim(cmbLanguage.Text)) & "', N'" & SqlText(Trim(cmbProtect.Text)) & "', N'" & SqlText(Trim(cmbUsing.Text)) & "', " _
                  & CountText(txtDocCnt.Text) & ", " & CountText(txtPage.Text) & ", " & CountText(txtBreak.Text) & ", " & CountText(txtDark.Text) & ", " & CountText(txtBritleCnt.Text) & ", " & CountText(txtMoke.Text) & ", N'" & SqlText(Trim(txtRemark.Text)) & "',  '" _
                  & Format(dtUpdate.Value, "yyyy-MM-dd") & "', N'" & SqlText(Trim(cmbUser.Text)) & "', " & CDbl(txtTotal.Text) & ", N'" & SqlText(Trim(txtItem.Text)) & "', N'" & SqlText(Trim(txtPhongNm.Text)) & "', '" & SqlText(Trim(txtTypeID.Text)) & "' ) "
            ' The statement is fully built before this runs. Total uses CDbl directly, with no
            ' empty-to-0 rule, so an empty or non-numeric txtTotal throws before the database is
            ' touched.
            CNN.Execute(sqlstr)
        Else
            ' Only ItemID selects the row, and FolderNo is left out of the SET list, so the folder
            ' number of an existing row is never changed here. Last_Update takes the server's
            ' getdate(), while the INSERT writes the client's date without a time. If no row has
            ' this ItemID, nothing changes and the success message still appears.
            sqlstr = "UPDATE AP_Samnuon SET Char=N'" & SqlText(Trim(cmbChar.Text)) & "',Scret=N'" & SqlText(Trim(cmbScret.Text)) & "',Topic=N'" & SqlText(Trim(txtTopic.Text)) & "', Last_Update=getdate(), Last_User=N'" & SqlText(MUserID) _
                  & "', CenterID=N'" & SqlText(Trim(txtCentrID.Text)) & "', ITNo=N'" & SqlText(Trim(txtIT.Text)) & "', Author=N'" & SqlText(Trim(txtAuthor.Text)) _
                  & "', Descriptions=N'" & SqlText(Trim(txtDescrip.Text)) & "', Language=N'" & SqlText(Trim(cmbLanguage.Text)) & "',   ProtectTerm=N'" & SqlText(Trim(cmbProtect.Text)) & "', UsingTerm=N'" & SqlText(Trim(cmbUsing.Text)) _
                  & "', DocCnt=" & CountText(txtDocCnt.Text) & ", PageCnt=" & CountText(txtPage.Text) & ", BreakCnt=" & CountText(txtBreak.Text) _
                  & ", DarkCnt=" & CountText(txtDark.Text) & ", BritleCnt=" & CountText(txtBritleCnt.Text) & ", Moke=" & CountText(txtMoke.Text) _
                  & ", Remark=N'" & SqlText(Trim(txtRemark.Text)) & "', EnterDate='" & Format(dtUpdate.Value, "yyyy-MM-dd") & "', EnterBy=N'" & SqlText(Trim(cmbUser.Text)) _
                  & "', Total=" & CDbl(txtTotal.Text) & ",  PhongNo=N'" & SqlText(Trim(txtPhong.Text)) & "' ,Flour=N'" & SqlText(Trim(txtFlour.Text)) & "',Class=N'" & SqlText(Trim(txtClass.Text)) & "',years=N'" & SqlText(Trim(txtYrs.Text)) & "',RoomNo=N'" & SqlText(Trim(txtRoom.Text)) & "' , CabinNo=N'" & SqlText(Trim(txtCabinNo.Text)) & "' , ContentNo=N'" & SqlText(Trim(txtContent.Text)) & "', BoxNo=N'" & SqlText(Trim(txtBox.Text)) & "', PhongName=N'" & SqlText(Trim(txtPhongNm.Text)) & "',  AuthorID='" & SqlText(Trim(txtAuthorID.Text)) & "' ,TypeID=N'" & SqlText(Trim(txtTypeID.Text)) & "'  WHERE ItemID= N'" & SqlText(Trim(txtItem.Text)) & "' "
            CNN.Execute(sqlstr)
        End If

        ' The two dates are written after the main statement, so on a new record the row must
        ' already exist for these updates to match it. They match on both ItemID and FolderNo. An
        ' unchecked picker writes NULL, e.g. dtFrom unchecked gives DateFrom = Null.
        If dtFrom.Checked = True Then CNN.Execute("UPDATE AP_Samnuon SET DateFrom='" & Format(dtFrom.Value, "yyyy-MM-dd") & "' Where ItemID= N'" & SqlText(Trim(txtItem.Text)) & "' AND FolderNo=N'" & SqlText(Trim(txtFolder.Text)) & "' ") Else CNN.Execute("UPDATE AP_Samnuon SET DateFrom = Null Where ItemID= N'" & SqlText(Trim(txtItem.Text)) & "' AND FolderNo=N'" & SqlText(Trim(txtFolder.Text)) & "' ")
        If dtTo.Checked = True Then CNN.Execute("UPDATE AP_Samnuon SET DateTo = '" & Format(dtTo.Value, "yyyy-MM-dd") & "' Where ItemID= N'" & SqlText(Trim(txtItem.Text)) & "' AND FolderNo=N'" & SqlText(Trim(txtFolder.Text)) & "' ") Else CNN.Execute("UPDATE AP_Samnuon SET DateTo = Null Where ItemID= N'" & SqlText(Trim(txtItem.Text)) & "' AND FolderNo=N'" & SqlText(Trim(txtFolder.Text)) & "' ")
        ' After any save the form is in edit mode with FolderNo locked, so pressing Save again
        ' updates the same ItemID instead of inserting a second row.
        txtFolder.ReadOnly = True
        EditActive = True

        ' Reached only when none of the Execute calls threw.
        MsgBox("ການບັນທຶກສໍາເລັດ")

    End Sub

    Private Sub CndClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CndClose.Click
        Me.Close()
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        ' Only the fields cleared below are reset. Room, cabin, box, author, PhongNo and the other
        ' values carry over into the next new record.
        EditActive = False
        txtFolder.Text = ""
        txtFlour.Text = "" : txtClass.Text = "" : txtItem.Text = "" : txtTopic.Text = "" : txtDescrip.Text = ""
        ' Each of these three lists must hold at least one item, or setting SelectedIndex to 0
        ' throws.
        cmbProtect.SelectedIndex = 0 : cmbUsing.SelectedIndex = 0 : ComboBox1.SelectedIndex = 0


        ' The Integer 0 becomes the text "0", which CountText reads back as 0.
        txtDocCnt.Text = 0 : txtPage.Text = 0 : txtBreak.Text = 0 : txtDark.Text = 0 : txtBritleCnt.Text = 0 : txtMoke.Text = 0 : txtRemark.Text = ""
        dtFrom.Checked = False : dtTo.Checked = False : dtUpdate.Value = Date.Today
        txtFolder.ReadOnly = False
        txtRoom.Focus()
        ' The count is refreshed for the kept PhongNo and TypeID, and this becomes the Total
        ' written by the next INSERT.
        Call calcnt()
    End Sub

    Private Sub txtDocCnt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDocCnt.KeyPress
        ' Keys.D0 to Keys.D9 share their codes with the characters '0' to '9', so only digits and
        ' Backspace reach the box. Every other key, Enter included, is marked handled and dropped.
        Select Case e.KeyChar
            Case ChrW(Keys.D0) To ChrW(Keys.D9), ChrW(Keys.Back)
                e.Handled = False
            Case Else
                e.Handled = True
        End Select
        If e.KeyChar = ChrW(Keys.Enter) Then
            txtPage.Focus()
        End If
        Exit Sub
    End Sub

    ''' <summary>
    ''' Fills cmbUser with User_Name values in User_ID order. The list is cleared only when rows
    ''' come back, so an empty table leaves the existing items in place.
    ''' </summary>
    Private Sub ldUSER()
        Dim PS As New ADODB.Recordset
        Call LoadData("Select User_ID, User_Name From AP_Users Order by User_ID", PS)
        If PS.RecordCount <> 0 Then
            cmbUser.Items.Clear()
            Do Until PS.EOF
                cmbUser.Items.Add(Trim(PS.Fields("User_Name").Value.ToString))
                PS.MoveNext()
            Loop
        End If
    End Sub
    ''' <summary>
    ''' Fills cmbLanguage with ItemName values from AP_Language, using the same clear-only-when-rows
    ''' rule as ldUSER.
    ''' </summary>
    Private Sub ldLng()
        Dim PS As New ADODB.Recordset
        Call LoadData("Select * From AP_Language Order by ItemID", PS)
        If PS.RecordCount <> 0 Then
            cmbLanguage.Items.Clear()
            Do Until PS.EOF
                cmbLanguage.Items.Add(Trim(PS.Fields("ItemName").Value.ToString))
                PS.MoveNext()
            Loop
        End If
    End Sub

    ''' <summary>
    ''' Counts the rows sharing the current PhongNo and TypeID and puts the number in txtTotal. For
    ''' example, three stored rows with PhongNo P1 and TypeID T1 show "3". On a new record the count
    ''' is taken before the INSERT, so the saved Total does not include the new row.
    ''' </summary>
    Private Sub calcnt()
        Dim PS As New ADODB.Recordset
        Call LoadData("Select Count(ItemID) as Cnt From AP_Samnuon Where PhongNo='" & SqlText(Trim(txtPhong.Text)) & "' AND TypeID='" & SqlText(Trim(txtTypeID.Text)) & "' ", PS)
        If PS.RecordCount <> 0 Then txtTotal.Text = PS.Fields("cnt").Value
    End Sub
    ''' <summary>
    ''' Counts every row in the table into TTSN. It is called only from Load, so saves made
    ''' afterwards do not change the shown figure.
    ''' </summary>
    Private Sub calTotal()
        Dim PS As New ADODB.Recordset
        Call LoadData("Select Count(ItemID) as Cnt From AP_Samnuon ", PS)
        If PS.RecordCount <> 0 Then TTSN.Text = PS.Fields("cnt").Value
    End Sub
    ''' <summary>
    ''' Fills cmbUsing from Regime_used in UsedID order and selects the first entry, which gives a
    ''' new record a default.
    ''' </summary>
    Private Sub cmb()
        Dim PS As New ADODB.Recordset
        Call LoadData("Select * from Regime_used order by UsedID", PS)
        If PS.RecordCount <> 0 Then
            cmbUsing.Items.Clear()
            Do Until PS.EOF
                cmbUsing.Items.Add(Trim(PS.Fields("UsedName").Value.ToString))
                PS.MoveNext()
            Loop
            cmbUsing.SelectedIndex = 0
        End If

    End Sub
    ''' <summary>
    ''' Fills ComboBox1 from AP_PH_Type in ItemID order, using the same clear-only-when-rows rule.
    ''' </summary>
    Private Sub ldHH()
        Dim PS As New ADODB.Recordset
        Call LoadData("Select * From AP_PH_Type Order by ItemID", PS)
        If PS.RecordCount <> 0 Then
            ComboBox1.Items.Clear()
            Do Until PS.EOF
                ComboBox1.Items.Add(Trim(PS.Fields("ItemName").Value.ToString))
                PS.MoveNext()
            Loop
        End If
    End Sub
    ''' <summary>
    ''' The lists are filled before any values are assigned, so the Text set from myTemp2 or from
    ''' the stored row lands on loaded lists. mNodeNm is read from txtAuthor before a record is
    ''' copied into it.
    ''' </summary>
    Private Sub FrmSamNuon_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call cmb()
        Dim PS As New ADODB.Recordset
        Call ldUSER()
        Call ldHH()
        Call ldLng()
        Call calTotal()
        Call ldShort()
        Call ldTime()
        Call ldFont()
        ComboBox1.Text = myTemp2
        txtTypeID.Text = myTemp1
        mNodeNm = txtAuthor.Text
        If EditActive = True Then
            ' myTemp holds the ItemID to open. If no row matches, the controls keep their cleared
            ' or default values.
            Call LoadData("Select * from AP_Samnuon Where ItemID=N'" & SqlText(Trim(myTemp)) & "' ", PS)
            If PS.RecordCount <> 0 Then
                cmbChar.Text = Trim(PS.Fields("Char").Value.ToString)
                cmbScret.Text = Trim(PS.Fields("Scret").Value.ToString)
                txtYrs.Text = Trim(PS.Fields("years").Value.ToString)
                txtFlour.Text = Trim(PS.Fields("Flour").Value.ToString)
                txtClass.Text = Trim(PS.Fields("Class").Value.ToString)

                txtItem.Text = Trim(PS.Fields("ItemID").Value.ToString)
                txtFolder.Text = Trim(PS.Fields("FolderNo").Value.ToString)
                txtTopic.Text = Trim(PS.Fields("Topic").Value.ToString)
                txtCentrID.Text = Trim(PS.Fields("CenterID").Value.ToString)
                txtPhong.Text = Trim(PS.Fields("PhongNo").Value.ToString)
                txtRoom.Text = Trim(PS.Fields("RoomNo").Value.ToString)
                txtCabinNo.Text = Trim(PS.Fields("CabinNo").Value.ToString)
                txtContent.Text = Trim(PS.Fields("ContentNo").Value.ToString)
                txtBox.Text = Trim(PS.Fields("BoxNo").Value.ToString)
                txtIT.Text = Trim(PS.Fields("ITNo").Value.ToString)
                txtAuthorID.Text = Trim(PS.Fields("AuthorID").Value.ToString)
                txtAuthor.Text = Trim(PS.Fields("Author").Value.ToString)
                txtDescrip.Text = Trim(PS.Fields("Descriptions").Value.ToString)
                cmbLanguage.Text = Trim(PS.Fields("Language").Value.ToString)
                cmbProtect.Text = Trim(PS.Fields("ProtectTerm").Value.ToString)
                cmbUsing.Text = Trim(PS.Fields("UsingTerm").Value.ToString)
                ' The counts are shown with group separators, e.g. 1200 becomes "1,200". CDbl
                ' throws on a DBNull, so these six columns must hold values for the record to
                ' load.
                txtDocCnt.Text = Format(CDbl(PS.Fields("DocCnt").Value), "#,##0")
                txtPage.Text = Format(CDbl(PS.Fields("PageCnt").Value), "#,##0")
                txtBreak.Text = Format(CDbl(PS.Fields("BreakCnt").Value), "#,##0")
                txtDark.Text = Format(CDbl(PS.Fields("DarkCnt").Value), "#,##0")
                txtBritleCnt.Text = Format(CDbl(PS.Fields("BritleCnt").Value), "#,##0")
                txtMoke.Text = Format(CDbl(PS.Fields("Moke").Value), "#,##0")
                txtRemark.Text = Trim(PS.Fields("Remark").Value.ToString)

                cmbUser.Text = Trim(PS.Fields("EnterBy").Value.ToString)
                ' Only the day part of the stored date is kept.
                dtUpdate.Value = CDate(PS.Fields("EnterDate").Value).Date
                txtPhongNm.Text = Trim(PS.Fields("PhongName").Value.ToString)
                ' A NULL date leaves the picker unchecked, matching the save, which writes NULL
                ' for an unchecked picker.
                If IsDBNull(PS.Fields("DateFrom").Value) = False Then dtFrom.Value = CDate(PS.Fields("DateFrom").Value).Date : dtFrom.Checked = True Else dtFrom.Checked = False
                If IsDBNull(PS.Fields("DateTo").Value) = False Then dtTo.Value = CDate(PS.Fields("DateTo").Value).Date : dtTo.Checked = True Else dtTo.Checked = False
                ' Recounts using the loaded PhongNo and the TypeID taken from myTemp1, not from
                ' the row.
                Call calcnt()

            End If
        Else
            ' New-record mode starts with the current user's name and today's date.
            cmbUser.Text = MUserName
            dtUpdate.Value = Date.Today
        End If
        txtRoom.Focus()

    End Sub
End Class
