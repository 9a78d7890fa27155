<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSamNuon
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtRoom = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtRemark = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.btnAuthor = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.CndClose = New System.Windows.Forms.Button()
        Me.dtFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtDescrip = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtCabinNo = New System.Windows.Forms.TextBox()
        Me.txtPhong = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtCenter = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtPhongNm = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtContent = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtBox = New System.Windows.Forms.TextBox()
        Me.txtFolder = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cmbLanguage = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.cmbProtect = New System.Windows.Forms.ComboBox()
        Me.cmbUsing = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtPage = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtDark = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtBritleCnt = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txtMoke = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txtBreak = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.dtUpdate = New System.Windows.Forms.DateTimePicker()
        Me.txtDocCnt = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.dtTo = New System.Windows.Forms.DateTimePicker()
        Me.txtTotal = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtIT = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.txtCentrID = New System.Windows.Forms.TextBox()
        Me.txtItem = New System.Windows.Forms.TextBox()
        Me.TTSN = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.txtAuthorID = New System.Windows.Forms.TextBox()
        Me.cmbUser = New System.Windows.Forms.ComboBox()
        Me.txtTopic = New System.Windows.Forms.TextBox()
        Me.txtAuthor = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txtTypeID = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.txtYrs = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.cmbScret = New System.Windows.Forms.ComboBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.cmbChar = New System.Windows.Forms.ComboBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.txtClass = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.txtFlour = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.txtUesdID = New System.Windows.Forms.TextBox()
        Me.TxtLangID = New System.Windows.Forms.TextBox()
        Me.txtUserID = New System.Windows.Forms.TextBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(20, 10)
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "ບັດສຳນວນເອກະສານ"
        Me.Label7.Font = New System.Drawing.Font("Phetsarath OT", 20.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(450, 24)
        Me.Label33.Name = "Label33"
        Me.Label33.TabIndex = 1
        Me.Label33.Text = "ປະເພດ:"
        '
        'ComboBox1
        '
        Me.ComboBox1.Location = New System.Drawing.Point(600, 20)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(160, 33)
        Me.ComboBox1.TabIndex = 2
        '
        'txtTypeID
        '
        Me.txtTypeID.Location = New System.Drawing.Point(765, 20)
        Me.txtTypeID.Name = "txtTypeID"
        Me.txtTypeID.Size = New System.Drawing.Size(75, 33)
        Me.txtTypeID.TabIndex = 3
        Me.txtTypeID.ReadOnly = True
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(880, 24)
        Me.Label30.Name = "Label30"
        Me.Label30.TabIndex = 4
        Me.Label30.Text = "ລະຫັດ:"
        '
        'txtItem
        '
        Me.txtItem.Location = New System.Drawing.Point(1040, 20)
        Me.txtItem.Name = "txtItem"
        Me.txtItem.Size = New System.Drawing.Size(200, 33)
        Me.txtItem.TabIndex = 5
        Me.txtItem.ReadOnly = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(450, 64)
        Me.Label18.Name = "Label18"
        Me.Label18.TabIndex = 6
        Me.Label18.Text = "ລວມໃນຟົງ:"
        '
        'txtTotal
        '
        Me.txtTotal.Location = New System.Drawing.Point(600, 60)
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.Size = New System.Drawing.Size(100, 33)
        Me.txtTotal.TabIndex = 7
        Me.txtTotal.ReadOnly = True
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(880, 64)
        Me.Label32.Name = "Label32"
        Me.Label32.TabIndex = 8
        Me.Label32.Text = "ລວມທັງໝົດ:"
        '
        'TTSN
        '
        Me.TTSN.Location = New System.Drawing.Point(1040, 60)
        Me.TTSN.Name = "TTSN"
        Me.TTSN.Size = New System.Drawing.Size(100, 33)
        Me.TTSN.TabIndex = 9
        Me.TTSN.ReadOnly = True
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(20, 95)
        Me.Label22.Name = "Label22"
        Me.Label22.TabIndex = 10
        Me.Label22.Text = "ບ່ອນເກັບ"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(450, 95)
        Me.Label34.Name = "Label34"
        Me.Label34.TabIndex = 11
        Me.Label34.Text = "ຂໍ້ມູນເອກະສານ"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(880, 95)
        Me.Label25.Name = "Label25"
        Me.Label25.TabIndex = 12
        Me.Label25.Text = "ສະພາບເອກະສານ"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 124)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "ຫ້ອງ:"
        '
        'txtRoom
        '
        Me.txtRoom.Location = New System.Drawing.Point(170, 120)
        Me.txtRoom.Name = "txtRoom"
        Me.txtRoom.Size = New System.Drawing.Size(240, 33)
        Me.txtRoom.TabIndex = 14
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(20, 164)
        Me.Label39.Name = "Label39"
        Me.Label39.TabIndex = 15
        Me.Label39.Text = "ຊັ້ນ:"
        '
        'txtFlour
        '
        Me.txtFlour.Location = New System.Drawing.Point(170, 160)
        Me.txtFlour.Name = "txtFlour"
        Me.txtFlour.Size = New System.Drawing.Size(240, 33)
        Me.txtFlour.TabIndex = 16
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(20, 204)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 17
        Me.Label4.Text = "ຕູ້ເລກທີ:"
        '
        'txtCabinNo
        '
        Me.txtCabinNo.Location = New System.Drawing.Point(170, 200)
        Me.txtCabinNo.Name = "txtCabinNo"
        Me.txtCabinNo.Size = New System.Drawing.Size(240, 33)
        Me.txtCabinNo.TabIndex = 18
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(20, 244)
        Me.Label38.Name = "Label38"
        Me.Label38.TabIndex = 19
        Me.Label38.Text = "ໝວດ:"
        '
        'txtClass
        '
        Me.txtClass.Location = New System.Drawing.Point(170, 240)
        Me.txtClass.Name = "txtClass"
        Me.txtClass.Size = New System.Drawing.Size(240, 33)
        Me.txtClass.TabIndex = 20
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(20, 284)
        Me.Label9.Name = "Label9"
        Me.Label9.TabIndex = 21
        Me.Label9.Text = "ລະຫັດຟົງ:"
        '
        'txtPhong
        '
        Me.txtPhong.Location = New System.Drawing.Point(170, 280)
        Me.txtPhong.Name = "txtPhong"
        Me.txtPhong.Size = New System.Drawing.Size(200, 33)
        Me.txtPhong.TabIndex = 22
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(373, 280)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(35, 33)
        Me.Button1.TabIndex = 23
        Me.Button1.Text = "..."
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(20, 324)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 24
        Me.Label5.Text = "ຊື່ຟົງ:"
        '
        'txtPhongNm
        '
        Me.txtPhongNm.Location = New System.Drawing.Point(170, 320)
        Me.txtPhongNm.Name = "txtPhongNm"
        Me.txtPhongNm.Size = New System.Drawing.Size(240, 33)
        Me.txtPhongNm.TabIndex = 25
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(20, 364)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 26
        Me.Label2.Text = "ສູນ:"
        '
        'txtCentrID
        '
        Me.txtCentrID.Location = New System.Drawing.Point(170, 360)
        Me.txtCentrID.Name = "txtCentrID"
        Me.txtCentrID.Size = New System.Drawing.Size(80, 33)
        Me.txtCentrID.TabIndex = 27
        '
        'txtCenter
        '
        Me.txtCenter.Location = New System.Drawing.Point(255, 360)
        Me.txtCenter.Name = "txtCenter"
        Me.txtCenter.Size = New System.Drawing.Size(155, 33)
        Me.txtCenter.TabIndex = 28
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(20, 404)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 29
        Me.Label3.Text = "ບັນຊີເລກທີ:"
        '
        'txtContent
        '
        Me.txtContent.Location = New System.Drawing.Point(170, 400)
        Me.txtContent.Name = "txtContent"
        Me.txtContent.Size = New System.Drawing.Size(240, 33)
        Me.txtContent.TabIndex = 30
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(20, 444)
        Me.Label10.Name = "Label10"
        Me.Label10.TabIndex = 31
        Me.Label10.Text = "ກັບເລກທີ:"
        '
        'txtBox
        '
        Me.txtBox.Location = New System.Drawing.Point(170, 440)
        Me.txtBox.Name = "txtBox"
        Me.txtBox.Size = New System.Drawing.Size(240, 33)
        Me.txtBox.TabIndex = 32
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(20, 484)
        Me.Label11.Name = "Label11"
        Me.Label11.TabIndex = 33
        Me.Label11.Text = "ສຳນວນເລກທີ:"
        '
        'txtFolder
        '
        Me.txtFolder.Location = New System.Drawing.Point(170, 480)
        Me.txtFolder.Name = "txtFolder"
        Me.txtFolder.Size = New System.Drawing.Size(240, 33)
        Me.txtFolder.TabIndex = 34
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(20, 524)
        Me.Label26.Name = "Label26"
        Me.Label26.TabIndex = 35
        Me.Label26.Text = "IT ເລກທີ:"
        '
        'txtIT
        '
        Me.txtIT.Location = New System.Drawing.Point(170, 520)
        Me.txtIT.Name = "txtIT"
        Me.txtIT.Size = New System.Drawing.Size(240, 33)
        Me.txtIT.TabIndex = 36
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(450, 124)
        Me.Label31.Name = "Label31"
        Me.Label31.TabIndex = 37
        Me.Label31.Text = "ຜູ່ແຕ່ງ:"
        '
        'txtAuthor
        '
        Me.txtAuthor.Location = New System.Drawing.Point(600, 120)
        Me.txtAuthor.Name = "txtAuthor"
        Me.txtAuthor.Size = New System.Drawing.Size(200, 33)
        Me.txtAuthor.TabIndex = 38
        '
        'btnAuthor
        '
        Me.btnAuthor.Location = New System.Drawing.Point(803, 120)
        Me.btnAuthor.Name = "btnAuthor"
        Me.btnAuthor.Size = New System.Drawing.Size(35, 33)
        Me.btnAuthor.TabIndex = 39
        Me.btnAuthor.Text = "..."
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(450, 164)
        Me.Label13.Name = "Label13"
        Me.Label13.TabIndex = 40
        Me.Label13.Text = "ຫົວເລື່ອງ:"
        '
        'txtTopic
        '
        Me.txtTopic.Location = New System.Drawing.Point(600, 160)
        Me.txtTopic.Name = "txtTopic"
        Me.txtTopic.Size = New System.Drawing.Size(240, 33)
        Me.txtTopic.TabIndex = 41
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(450, 204)
        Me.Label24.Name = "Label24"
        Me.Label24.TabIndex = 42
        Me.Label24.Text = "ລາຍລະອຽດ:"
        '
        'txtDescrip
        '
        Me.txtDescrip.Location = New System.Drawing.Point(600, 200)
        Me.txtDescrip.Name = "txtDescrip"
        Me.txtDescrip.Size = New System.Drawing.Size(240, 33)
        Me.txtDescrip.TabIndex = 43
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(450, 244)
        Me.Label14.Name = "Label14"
        Me.Label14.TabIndex = 44
        Me.Label14.Text = "ພາສາ:"
        '
        'cmbLanguage
        '
        Me.cmbLanguage.Location = New System.Drawing.Point(600, 240)
        Me.cmbLanguage.Name = "cmbLanguage"
        Me.cmbLanguage.Size = New System.Drawing.Size(200, 33)
        Me.cmbLanguage.TabIndex = 45
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(803, 240)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(35, 33)
        Me.Button2.TabIndex = 46
        Me.Button2.Text = "..."
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(450, 284)
        Me.Label15.Name = "Label15"
        Me.Label15.TabIndex = 47
        Me.Label15.Text = "ແຕ່ວັນທີ:"
        '
        'dtFrom
        '
        Me.dtFrom.Location = New System.Drawing.Point(600, 280)
        Me.dtFrom.Name = "dtFrom"
        Me.dtFrom.Size = New System.Drawing.Size(240, 33)
        Me.dtFrom.TabIndex = 48
        Me.dtFrom.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtFrom.ShowCheckBox = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(450, 324)
        Me.Label19.Name = "Label19"
        Me.Label19.TabIndex = 49
        Me.Label19.Text = "ຫາວັນທີ:"
        '
        'dtTo
        '
        Me.dtTo.Location = New System.Drawing.Point(600, 320)
        Me.dtTo.Name = "dtTo"
        Me.dtTo.Size = New System.Drawing.Size(240, 33)
        Me.dtTo.TabIndex = 50
        Me.dtTo.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtTo.ShowCheckBox = True
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(450, 364)
        Me.Label21.Name = "Label21"
        Me.Label21.TabIndex = 51
        Me.Label21.Text = "ກຳນົດເກັບຮັກສາ:"
        '
        'cmbProtect
        '
        Me.cmbProtect.Location = New System.Drawing.Point(600, 360)
        Me.cmbProtect.Name = "cmbProtect"
        Me.cmbProtect.Size = New System.Drawing.Size(200, 33)
        Me.cmbProtect.TabIndex = 52
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(803, 360)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(35, 33)
        Me.Button3.TabIndex = 53
        Me.Button3.Text = "..."
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(450, 404)
        Me.Label35.Name = "Label35"
        Me.Label35.TabIndex = 54
        Me.Label35.Text = "ປີ:"
        '
        'txtYrs
        '
        Me.txtYrs.Location = New System.Drawing.Point(600, 400)
        Me.txtYrs.Name = "txtYrs"
        Me.txtYrs.Size = New System.Drawing.Size(240, 33)
        Me.txtYrs.TabIndex = 55
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(450, 444)
        Me.Label36.Name = "Label36"
        Me.Label36.TabIndex = 56
        Me.Label36.Text = "ຄວາມລັບ:"
        '
        'cmbScret
        '
        Me.cmbScret.Location = New System.Drawing.Point(600, 440)
        Me.cmbScret.Name = "cmbScret"
        Me.cmbScret.Size = New System.Drawing.Size(200, 33)
        Me.cmbScret.TabIndex = 57
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(803, 440)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(35, 33)
        Me.Button8.TabIndex = 58
        Me.Button8.Text = "..."
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(450, 484)
        Me.Label17.Name = "Label17"
        Me.Label17.TabIndex = 59
        Me.Label17.Text = "ລະບອບນຳໃຊ້:"
        '
        'cmbUsing
        '
        Me.cmbUsing.Location = New System.Drawing.Point(600, 480)
        Me.cmbUsing.Name = "cmbUsing"
        Me.cmbUsing.Size = New System.Drawing.Size(200, 33)
        Me.cmbUsing.TabIndex = 60
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(803, 480)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(35, 33)
        Me.Button4.TabIndex = 61
        Me.Button4.Text = "..."
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(880, 124)
        Me.Label16.Name = "Label16"
        Me.Label16.TabIndex = 62
        Me.Label16.Text = "ຈຳນວນເອກະສານ:"
        '
        'txtDocCnt
        '
        Me.txtDocCnt.Location = New System.Drawing.Point(1040, 120)
        Me.txtDocCnt.Name = "txtDocCnt"
        Me.txtDocCnt.Size = New System.Drawing.Size(200, 33)
        Me.txtDocCnt.TabIndex = 63
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(880, 164)
        Me.Label20.Name = "Label20"
        Me.Label20.TabIndex = 64
        Me.Label20.Text = "ຈຳນວນໜ້າ:"
        '
        'txtPage
        '
        Me.txtPage.Location = New System.Drawing.Point(1040, 160)
        Me.txtPage.Name = "txtPage"
        Me.txtPage.Size = New System.Drawing.Size(200, 33)
        Me.txtPage.TabIndex = 65
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(880, 204)
        Me.Label37.Name = "Label37"
        Me.Label37.TabIndex = 66
        Me.Label37.Text = "ຕົວອັກສອນ:"
        '
        'cmbChar
        '
        Me.cmbChar.Location = New System.Drawing.Point(1040, 200)
        Me.cmbChar.Name = "cmbChar"
        Me.cmbChar.Size = New System.Drawing.Size(160, 33)
        Me.cmbChar.TabIndex = 67
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(1203, 200)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(35, 33)
        Me.Button5.TabIndex = 68
        Me.Button5.Text = "..."
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(880, 244)
        Me.Label23.Name = "Label23"
        Me.Label23.TabIndex = 69
        Me.Label23.Text = "ຈຳນວນຂາດ:"
        '
        'txtBreak
        '
        Me.txtBreak.Location = New System.Drawing.Point(1040, 240)
        Me.txtBreak.Name = "txtBreak"
        Me.txtBreak.Size = New System.Drawing.Size(200, 33)
        Me.txtBreak.TabIndex = 70
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(880, 284)
        Me.Label29.Name = "Label29"
        Me.Label29.TabIndex = 71
        Me.Label29.Text = "ຈຳນວນຈາງ:"
        '
        'txtDark
        '
        Me.txtDark.Location = New System.Drawing.Point(1040, 280)
        Me.txtDark.Name = "txtDark"
        Me.txtDark.Size = New System.Drawing.Size(200, 33)
        Me.txtDark.TabIndex = 72
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(880, 324)
        Me.Label28.Name = "Label28"
        Me.Label28.TabIndex = 73
        Me.Label28.Text = "ຈຳນວນເປື່ອຍ:"
        '
        'txtBritleCnt
        '
        Me.txtBritleCnt.Location = New System.Drawing.Point(1040, 320)
        Me.txtBritleCnt.Name = "txtBritleCnt"
        Me.txtBritleCnt.Size = New System.Drawing.Size(200, 33)
        Me.txtBritleCnt.TabIndex = 74
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(880, 364)
        Me.Label27.Name = "Label27"
        Me.Label27.TabIndex = 75
        Me.Label27.Text = "ຈຳນວນເຊື້ອລາ:"
        '
        'txtMoke
        '
        Me.txtMoke.Location = New System.Drawing.Point(1040, 360)
        Me.txtMoke.Name = "txtMoke"
        Me.txtMoke.Size = New System.Drawing.Size(200, 33)
        Me.txtMoke.TabIndex = 76
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(880, 404)
        Me.Label12.Name = "Label12"
        Me.Label12.TabIndex = 77
        Me.Label12.Text = "ໝາຍເຫດ:"
        '
        'txtRemark
        '
        Me.txtRemark.Location = New System.Drawing.Point(1040, 400)
        Me.txtRemark.Name = "txtRemark"
        Me.txtRemark.Size = New System.Drawing.Size(200, 33)
        Me.txtRemark.TabIndex = 78
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(880, 444)
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 79
        Me.Label8.Text = "ຜູ່ປ້ອນ:"
        '
        'cmbUser
        '
        Me.cmbUser.Location = New System.Drawing.Point(1040, 440)
        Me.cmbUser.Name = "cmbUser"
        Me.cmbUser.Size = New System.Drawing.Size(160, 33)
        Me.cmbUser.TabIndex = 80
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(1203, 440)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(35, 33)
        Me.Button6.TabIndex = 81
        Me.Button6.Text = "..."
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(880, 484)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 82
        Me.Label6.Text = "ວັນທີປ້ອນ:"
        '
        'dtUpdate
        '
        Me.dtUpdate.Location = New System.Drawing.Point(1040, 480)
        Me.dtUpdate.Name = "dtUpdate"
        Me.dtUpdate.Size = New System.Drawing.Size(200, 33)
        Me.dtUpdate.TabIndex = 83
        Me.dtUpdate.Format = System.Windows.Forms.DateTimePickerFormat.Short
        '
        'CndClose
        '
        Me.CndClose.Location = New System.Drawing.Point(600, 575)
        Me.CndClose.Name = "CndClose"
        Me.CndClose.Size = New System.Drawing.Size(150, 50)
        Me.CndClose.TabIndex = 84
        Me.CndClose.Text = "ປິດ"
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(760, 575)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(150, 50)
        Me.btnAdd.TabIndex = 85
        Me.btnAdd.Text = "ເພີ່ມ"
        '
        'cmdSave
        '
        Me.cmdSave.Location = New System.Drawing.Point(920, 575)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(150, 50)
        Me.cmdSave.TabIndex = 86
        Me.cmdSave.Text = "ບັນທຶກ"
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(1080, 575)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(150, 50)
        Me.btnPrint.TabIndex = 87
        Me.btnPrint.Text = "ພິມ"
        '
        'txtAuthorID
        '
        Me.txtAuthorID.Location = New System.Drawing.Point(20, 590)
        Me.txtAuthorID.Name = "txtAuthorID"
        Me.txtAuthorID.Size = New System.Drawing.Size(50, 33)
        Me.txtAuthorID.TabIndex = 88
        Me.txtAuthorID.Visible = False
        '
        'txtUesdID
        '
        Me.txtUesdID.Location = New System.Drawing.Point(20, 590)
        Me.txtUesdID.Name = "txtUesdID"
        Me.txtUesdID.Size = New System.Drawing.Size(50, 33)
        Me.txtUesdID.TabIndex = 89
        Me.txtUesdID.Visible = False
        '
        'TxtLangID
        '
        Me.TxtLangID.Location = New System.Drawing.Point(20, 590)
        Me.TxtLangID.Name = "TxtLangID"
        Me.TxtLangID.Size = New System.Drawing.Size(50, 33)
        Me.TxtLangID.TabIndex = 90
        Me.TxtLangID.Visible = False
        '
        'txtUserID
        '
        Me.txtUserID.Location = New System.Drawing.Point(20, 590)
        Me.txtUserID.Name = "txtUserID"
        Me.txtUserID.Size = New System.Drawing.Size(50, 33)
        Me.txtUserID.TabIndex = 91
        Me.txtUserID.Visible = False
        '
        'FrmSamNuon
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1260, 640)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.txtTypeID)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.txtItem)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.txtTotal)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.TTSN)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtRoom)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Me.txtFlour)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtCabinNo)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.txtClass)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txtPhong)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtPhongNm)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtCentrID)
        Me.Controls.Add(Me.txtCenter)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtContent)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtBox)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txtFolder)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.txtIT)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.txtAuthor)
        Me.Controls.Add(Me.btnAuthor)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.txtTopic)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.txtDescrip)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.cmbLanguage)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.dtFrom)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.dtTo)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.cmbProtect)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.txtYrs)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.cmbScret)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.cmbUsing)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.txtDocCnt)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.txtPage)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.cmbChar)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.txtBreak)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.txtDark)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.txtBritleCnt)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.txtMoke)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.txtRemark)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.cmbUser)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.dtUpdate)
        Me.Controls.Add(Me.CndClose)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.txtAuthorID)
        Me.Controls.Add(Me.txtUesdID)
        Me.Controls.Add(Me.TxtLangID)
        Me.Controls.Add(Me.txtUserID)
        Me.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "FrmSamNuon"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ບັດສຳນວນເອກະສານ"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub


    Friend WithEvents txtRoom As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtRemark As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btnAuthor As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents CndClose As System.Windows.Forms.Button
    Friend WithEvents dtFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtDescrip As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtCabinNo As System.Windows.Forms.TextBox
    Friend WithEvents txtPhong As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtCenter As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtPhongNm As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtContent As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtBox As System.Windows.Forms.TextBox
    Friend WithEvents txtFolder As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cmbLanguage As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents cmbProtect As System.Windows.Forms.ComboBox
    Friend WithEvents cmbUsing As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtPage As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtDark As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents txtBritleCnt As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents txtMoke As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents txtBreak As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents dtUpdate As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtDocCnt As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents dtTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtTotal As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents txtIT As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents txtCentrID As System.Windows.Forms.TextBox
    Friend WithEvents txtItem As System.Windows.Forms.TextBox
    Friend WithEvents TTSN As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents txtAuthorID As System.Windows.Forms.TextBox
    Friend WithEvents cmbUser As System.Windows.Forms.ComboBox
    Friend WithEvents txtTopic As System.Windows.Forms.TextBox
    Friend WithEvents txtAuthor As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents txtTypeID As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents txtYrs As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents cmbScret As System.Windows.Forms.ComboBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents cmbChar As System.Windows.Forms.ComboBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents txtClass As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents txtFlour As System.Windows.Forms.TextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents txtUesdID As System.Windows.Forms.TextBox
    Friend WithEvents TxtLangID As System.Windows.Forms.TextBox
    Friend WithEvents txtUserID As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Button8 As System.Windows.Forms.Button
End Class
