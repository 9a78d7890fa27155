' Handles the events of a data-entry form. Pressing Enter in most fields moves focus to the next
' field in a fixed chain, and Enter on dtUpdate calls cmdSave_Click. Lookup handlers pass SQL text
' to LoadData and read the recordset they gave it. Choosing a type in ComboBox1 fills txtTypeID
' and enables btnAdd, and Auto then derives the next item code from the greatest ItemID stored
' under that type. The language and usage combos copy their matching IDs into text boxes, and
' ldFont, ldShort and ldTime refill combo lists from tables. User text placed in SQL literals
' always has its single quotes doubled.
Imports ADODB
Imports SyreRen.Declear
Imports SyreRen.LoadSystem
Imports SyreRen.CASULrp
Imports SyreRen.RepeatSec

Partial Public Class FrmSamNuon
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the next item code as TypeID, a dot and a seven-digit zero-padded counter, one above
    ''' the greatest ItemID stored for the current TypeID. It reads txtTypeID, which
    ''' ComboBox1_SelectedIndexChanged sets, so a type must be chosen first. The result is written
    ''' to txtItem rather than returned.
    ''' </summary>
    Private Sub Auto()
        Dim rs As ADODB.Recordset = New ADODB.Recordset
        Dim sCode As String = ""
        Dim iInt, sLen As Integer
        ' Doubling single quotes keeps a TypeID that contains an apostrophe inside the SQL string
        ' literal. Top 1 with Order By ItemID DESC picks the greatest ItemID under the database's
        ' ordering of that column.
        Call LoadData("Select Top 1 ItemID From AP_Samnuon Where TypeID='" + Replace(Trim(txtTypeID.Text), "'", "''") + "' Order By ItemID DESC", rs)
        If rs.RecordCount <> 0 Then
            ' Reads the 7 characters that follow TypeID and the dot, whatever the TypeID length.
            ' Val turns a non-numeric part into 0, so the next code is 0000001. Example:
            ' "AB.0000041" gives 41.
            iInt = CInt(Val(Mid(rs.Fields("ItemID").Value.ToString(), Len(Trim(txtTypeID.Text)) + 2, 7)))
            ' Str puts a leading space before a positive number, and Trim removes it, so sLen is
            ' the digit count of the next number. Example: iInt 41 gives Str(42) = " 42", then
            ' "42" and sLen 2.
            sLen = Len(Trim(Str(iInt + 1)))
            If sLen = 0 Then
                sCode = "000000" + Trim(Str(iInt + 1))
            ElseIf sLen = 1 Then
                sCode = "000000" + Trim(Str(iInt + 1))
            ElseIf sLen = 2 Then
                ' Each branch pads to seven characters. Two digits get five zeros, so 42 becomes
                ' "0000042".
                sCode = "00000" + Trim(Str(iInt + 1))
            ElseIf sLen = 3 Then
                sCode = "0000" + Trim(Str(iInt + 1))
            ElseIf sLen = 4 Then
                sCode = "000" + Trim(Str(iInt + 1))
            ElseIf sLen = 5 Then
                sCode = "00" + Trim(Str(iInt + 1))
            ElseIf sLen = 6 Then
                sCode = "0" + Trim(Str(iInt + 1))
            Else
                ' Seven or more digits are kept unpadded. After 9999999 the counter becomes
                ' "10000000", which is eight characters.
                sCode = Trim(Str(iInt + 1))
            End If
        Else
            ' No item exists yet for this TypeID, so numbering starts at 1.
            sCode = "0000001"
        End If
        ' Example: TypeID "AB" with stored greatest "AB.0000041" yields "AB.0000042".
        txtItem.Text = Trim(txtTypeID.Text) + "." + sCode

    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

    End Sub
    Private Sub btnAuthor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAuthor.Click

    End Sub

    ''' <summary>
    ''' On Enter, this first checks whether the typed room code exists at all in AP_Phong. It then
    ''' looks up its name under the current TypeID and moves on to txtContent.
    ''' </summary>
    Private Sub txtPhong_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPhong.KeyPress
        Dim rs As ADODB.Recordset = New ADODB.Recordset
        Dim rsX As ADODB.Recordset
        Dim arrX() As String
        If e.KeyChar = Chr(13) Then
            Call LoadData("Select ItemID  From AP_Phong Where ItemID ='" + Replace(Trim(txtPhong.Text), "'", "''") + "' ", rs)
            ' When no AP_Phong row has the typed ItemID, the typed text goes to myTemp while
            ' mClose is True. If myTemp1 is non-empty, txtPhong and txtPhongNm are overwritten
            ' with myTemp1 and myTemp2. mClose is then set back to False.
            If rs.RecordCount = 0 Then
                mClose = True
                myTemp = Trim(txtPhong.Text)
                If myTemp1 <> "" Then
                    txtPhong.Text = myTemp1
                    txtPhongNm.Text = myTemp2
                End If
                mclose = False
            End If
            ' This second lookup also requires ItemType to equal the current TypeID. A room stored
            ' only under another type therefore leaves txtPhongNm empty.
            rsX = New ADODB.Recordset
            If txtPhong.Text <> "" Then
                ' The query is built from five pieces joined by String.Concat. Pieces 1 and 3 are
                ' quote-doubled user text, and the others open and close the SQL literals around
                ' them.
                ReDim arrX(4)

                arrX(0) = "Select ItemID, itemName From AP_Phong Where ItemID ='"
                arrX(1) = Replace(Trim(txtPhong.Text), "'", "''")
                arrX(2) = "' AND ItemType='"
                arrX(3) = Replace(Trim(txtTypeID.Text), "'", "''")
                arrX(4) = "' "
                Call LoadData(String.Concat(arrX), rsX)
                If rsX.RecordCount <> 0 Then
                    txtPhongNm.Text = Trim(rsX.Fields("itemName").Value.ToString())
                    txtContent.Focus()
                Else
                    txtPhongNm.Text = ""
                End If
            End If
            ' Focus moves to txtContent whether or not a name was found, and even when txtPhong is
            ' empty.
            txtContent.Focus()
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

    End Sub

    ''' <summary>
    ''' Enter moves focus along a chain: txtRoom, txtFlour, txtCabinNo, txtClass, txtPhong,
    ''' txtContent, txtBox, txtFolder, txtIT, txtAuthor, txtTopic, txtDescrip, cmbLanguage, dtFrom,
    ''' dtTo, cmbProtect, txtYrs, cmbScret, cmbUsing, then txtDocCnt. Changing one handler's target
    ''' changes the order for every field after it.
    ''' </summary>
    Private Sub txtRoom_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtRoom.KeyPress
        If e.KeyChar = Chr(13) Then
            txtFlour.Focus()
        End If
    End Sub

    Private Sub txtCabinNo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCabinNo.KeyPress
        If e.KeyChar = Chr(13) Then
            txtClass.Focus()
        End If
    End Sub
    Private Sub txtContent_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtContent.KeyPress
        If e.KeyChar = Chr(13) Then
            txtBox.Focus()
        End If
    End Sub
    Private Sub txtBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBox.KeyPress
        If e.KeyChar = Chr(13) Then
            txtFolder.Focus()
        End If
    End Sub

    Private Sub txtFolder_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFolder.KeyPress
        If e.KeyChar = Chr(13) Then
            txtIT.Focus()
        End If
    End Sub

    Private Sub txtIT_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtIT.KeyPress
        If e.KeyChar = Chr(13) Then
            txtAuthor.Focus()
        End If
    End Sub

    Private Sub txtTopic_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTopic.KeyPress
        If e.KeyChar = Chr(13) Then
            txtDescrip.Focus()
        End If
    End Sub

    Private Sub cmbLanguage_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbLanguage.KeyPress
        If e.KeyChar = Chr(13) Then
            dtFrom.Focus()
        End If
    End Sub

    Private Sub dtFrom_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles dtFrom.KeyPress
        If e.KeyChar = Chr(13) Then
            dtTo.Focus()
        End If
    End Sub

    Private Sub dtTo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles dtTo.KeyPress
        If e.KeyChar = Chr(13) Then
            cmbProtect.Focus()
        End If
    End Sub

    Private Sub cmbProtect_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbProtect.KeyPress
        If e.KeyChar = Chr(13) Then
            txtYrs.Focus()
        End If
    End Sub

    Private Sub cmbUsing_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbUsing.KeyPress
        If e.KeyChar = Chr(13) Then
            txtDocCnt.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Keys.D0 to Keys.D9 are 48 to 57, the same codes as the characters '0' to '9', and Keys.Back
    ''' is 8, the backspace character. Any other key is marked Handled, so it is not inserted. Enter
    ''' (13) is also marked Handled, so no newline goes in, yet the If below still sees it and moves
    ''' focus to cmbChar.
    ''' </summary>
    Private Sub txtPage_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPage.KeyPress
        Select Case Asc(e.KeyChar)
            Case Keys.D0 To Keys.D9, Keys.Back
                e.Handled = False
            Case Else
                e.Handled = True
        End Select
        If e.KeyChar = Chr(13) Then
            cmbChar.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Uses the same digit-only filter and Enter handling as txtPage. The second chain runs
    ''' txtPage, cmbChar, txtBreak, txtDark, txtBritleCnt, txtMoke, then txtRemark.
    ''' </summary>
    Private Sub txtBreak_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBreak.KeyPress
        Select Case Asc(e.KeyChar)
            Case Keys.D0 To Keys.D9, Keys.Back
                e.Handled = False
            Case Else
                e.Handled = True
        End Select
        If e.KeyChar = Chr(13) Then
            txtDark.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Uses the same digit filter as txtPage. Enter moves on to txtBritleCnt.
    ''' </summary>
    Private Sub txtDark_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDark.KeyPress
        Select Case Asc(e.KeyChar)
            Case Keys.D0 To Keys.D9, Keys.Back
                e.Handled = False
            Case Else
                e.Handled = True
        End Select
        If e.KeyChar = Chr(13) Then
            txtBritleCnt.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Uses the same digit filter as txtPage. Enter moves on to txtMoke.
    ''' </summary>
    Private Sub txtBritleCnt_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBritleCnt.KeyPress
        Select Case Asc(e.KeyChar)
            Case Keys.D0 To Keys.D9, Keys.Back
                e.Handled = False
            Case Else
                e.Handled = True
        End Select
        If e.KeyChar = Chr(13) Then
            txtMoke.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Uses the same digit filter as txtPage. Enter moves on to txtRemark, the last field of the
    ''' second chain.
    ''' </summary>
    Private Sub txtMoke_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMoke.KeyPress
        Select Case Asc(e.KeyChar)
            Case Keys.D0 To Keys.D9, Keys.Back
                e.Handled = False
            Case Else
                e.Handled = True
        End Select
        If e.KeyChar = Chr(13) Then
            txtRemark.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter moves to dtUpdate, which is the last stop before saving.
    ''' </summary>
    Private Sub cmbUser_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbUser.KeyPress
        If e.KeyChar = Chr(13) Then
            dtUpdate.Focus()
        End If
    End Sub

    Private Sub dtUpdate_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles dtUpdate.KeyPress
        If e.KeyChar = Chr(13) Then
            ' Enter on the update date calls the save handler directly. The KeyPressEventArgs is
            ' passed in place of its EventArgs.
            cmdSave_Click(sender, e)
        End If
    End Sub

    Private Sub txtPhong_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPhong.LostFocus

    End Sub

    Private Sub txtFlour_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFlour.KeyPress
        If e.KeyChar = Chr(13) Then
            txtCabinNo.Focus()
        End If
    End Sub

    Private Sub txtClass_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtClass.KeyPress
        If e.KeyChar = Chr(13) Then
            txtPhong.Focus()
        End If
    End Sub

    Private Sub txtAuthor_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAuthor.KeyPress
        If e.KeyChar = Chr(13) Then
            txtTopic.Focus()
        End If
    End Sub

    Private Sub txtDescrip_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDescrip.KeyPress
        If e.KeyChar = Chr(13) Then
            cmbLanguage.Focus()
        End If
    End Sub

    Private Sub txtYrs_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtYrs.KeyPress
        If e.KeyChar = Chr(13) Then
            cmbScret.Focus()
        End If
    End Sub

    Private Sub txtDescrip_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDescrip.TextChanged

    End Sub

    ''' <summary>
    ''' Maps the chosen language name to its ItemID and puts it in TxtLangID. The N prefix makes the
    ''' literal Unicode so non-ASCII names can match. When no row matches, TxtLangID keeps its
    ''' previous value.
    ''' </summary>
    Private Sub cmbLanguage_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLanguage.SelectedIndexChanged
        Dim rs As ADODB.Recordset = New ADODB.Recordset
        Call LoadData("Select * from AP_Language Where ItemName=N'" + Replace(Trim(cmbLanguage.Text), "'", "''") + "'", rs)
        If rs.RecordCount <> 0 Then
            TxtLangID.Text = Trim(rs.Fields("ItemID").Value.ToString())
        End If
    End Sub

    Private Sub dtFrom_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtFrom.ValueChanged

    End Sub

    Private Sub dtTo_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtTo.ValueChanged

    End Sub

    Private Sub cmbProtect_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbProtect.SelectedIndexChanged

    End Sub

    Private Sub txtYrs_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtYrs.TextChanged

    End Sub

    Private Sub cmbScret_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbScret.KeyPress
        If e.KeyChar = Chr(13) Then
            cmbUsing.Focus()
        End If
    End Sub

    Private Sub cmbScret_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbScret.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Maps the chosen usage name to its UsedID in txtUesdID, using the same Unicode literal and
    ''' quote doubling. If nothing matches, the old ID is left in place.
    ''' </summary>
    Private Sub cmbUsing_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbUsing.SelectedIndexChanged
        Dim rs As ADODB.Recordset = New ADODB.Recordset
        Call LoadData("Select * from Regime_used Where UsedName=N'" + Replace(Trim(cmbUsing.Text), "'", "''") + "'", rs)
        If rs.RecordCount <> 0 Then
            txtUesdID.Text = Trim(rs.Fields("UsedID").Value.ToString())
        End If
    End Sub

    Private Sub txtDocCnt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDocCnt.TextChanged

    End Sub

    Private Sub txtPage_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPage.TextChanged

    End Sub

    Private Sub cmbChar_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbChar.KeyPress
        If e.KeyChar = Chr(13) Then
            txtBreak.Focus()
        End If
    End Sub

    Private Sub cmbChar_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbChar.SelectedIndexChanged

    End Sub
    Private Sub txtBreak_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBreak.TextChanged

    End Sub

    Private Sub txtDark_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDark.TextChanged

    End Sub
    Private Sub txtBritleCnt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBritleCnt.TextChanged

    End Sub
    Private Sub txtRemark_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRemark.KeyDown

    End Sub

    ''' <summary>
    ''' Enter here keeps focus on txtRemark, so the second focus chain ends at this field.
    ''' </summary>
    Private Sub txtRemark_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtRemark.KeyPress
        If e.KeyChar = Chr(13) Then
            txtRemark.Focus()
        End If
    End Sub

    Private Sub txtRemark_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRemark.TextChanged

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

    End Sub

    ''' <summary>
    ''' Shows FrmUser modally and then calls ldUSER. UseAll.UserID and UseAll.UserNames are copied
    ''' into txtUserID and cmbUser only when UserID is non-empty; otherwise both fields keep their
    ''' current values.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        FrmUser.ShowDialog()
        Call ldUSER()
        If UseAll.UserID <> "" Then
            txtUserID.Text = UseAll.UserID
            cmbUser.Text = UseAll.UserNames
        End If
    End Sub

    ''' <summary>
    ''' Fills cmbChar with AP_Font names in ItemID order. The list is cleared only when rows come
    ''' back, so an empty table leaves the existing items in place.
    ''' </summary>
    Private Sub ldFont()
        Dim rs As ADODB.Recordset = New ADODB.Recordset
        Call LoadData("Select ItemID, ItemName From AP_Font Order by ItemID", rs)
        If rs.RecordCount <> 0 Then
            cmbChar.Items.Clear()
            Do While Not rs.EOF
                cmbChar.Items.Add(Trim(rs.Fields("ItemName").Value.ToString()))
                rs.MoveNext()
            Loop
        End If
    End Sub

    ''' <summary>
    ''' Refills cmbScret from AP_Short in ItemID order, following the same rule as ldFont: an empty
    ''' result keeps the old list.
    ''' </summary>
    Private Sub ldShort()
        Dim rs As ADODB.Recordset = New ADODB.Recordset
        Call LoadData("Select ItemID, ItemName From AP_Short Order by ItemID", rs)
        If rs.RecordCount <> 0 Then
            cmbScret.Items.Clear()
            Do While Not rs.EOF
                cmbScret.Items.Add(Trim(rs.Fields("ItemName").Value.ToString()))
                rs.MoveNext()
            Loop
        End If
    End Sub

    ''' <summary>
    ''' Refills cmbProtect from AP_Time in ItemID order. As in ldFont, the list is not cleared when
    ''' no rows come back.
    ''' </summary>
    Private Sub ldTime()
        Dim rs As ADODB.Recordset = New ADODB.Recordset
        Call LoadData("Select ItemID, ItemName From AP_Time Order by ItemID", rs)
        If rs.RecordCount <> 0 Then
            cmbProtect.Items.Clear()
            Do While Not rs.EOF
                cmbProtect.Items.Add(Trim(rs.Fields("ItemName").Value.ToString()))
                rs.MoveNext()
            Loop
        End If
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

    End Sub

    ''' <summary>
    ''' Maps the chosen type name to its ItemID in txtTypeID and enables btnAdd. Auto reads that
    ''' TypeID to number new items. When no row matches, txtTypeID and btnAdd keep whatever state
    ''' they had before.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Dim rs As New ADODB.Recordset
        Call LoadData("Select * from AP_PH_Type Where ItemName=N'" + Replace(Trim(ComboBox1.Text), "'", "''") + "'", rs)
        If rs.RecordCount <> 0 Then
            txtTypeID.Text = Trim(rs.Fields("ItemID").Value.ToString())
            btnAdd.Enabled = True
            Exit Sub
        End If
    End Sub

    Private Sub txtPhong_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPhong.TextChanged

    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click

    End Sub

    Private Sub cmbUser_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbUser.SelectedIndexChanged

    End Sub


End Class
