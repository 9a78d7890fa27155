Partial Class frmDocIn
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDocIn))
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtFNm = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtPSS = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtBill_no = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txt_Lct_refer = New System.Windows.Forms.ComboBox
        Me.txtQuant = New System.Windows.Forms.TextBox
        Me.txtPersRec = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txt_Remark = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtUrgent = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtSecType = New System.Windows.Forms.ComboBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtDescript = New System.Windows.Forms.TextBox
        Me.txtDateS = New System.Windows.Forms.DateTimePicker
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtNumberIN = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtBill_Dt = New System.Windows.Forms.DateTimePicker
        Me.Label9 = New System.Windows.Forms.Label
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Cmb_Origenail = New System.Windows.Forms.ComboBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtDcm_edit = New System.Windows.Forms.TextBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.txtComment = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.txt_Dcml = New System.Windows.Forms.TextBox
        Me.txt_IDno = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.txt_description = New System.Windows.Forms.TextBox
        Me.txtOffSend_ID = New System.Windows.Forms.TextBox
        Me.txtlOffReceive_Id = New System.Windows.Forms.TextBox
        Me.FG = New AxVSFlex8U.AxVSFlexGrid
        Me.txtDocType_id = New System.Windows.Forms.TextBox
        Me.txt_Document_no = New System.Windows.Forms.TextBox
        Me.txtDoc_h = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.dtTo = New System.Windows.Forms.DateTimePicker
        Me.Label29 = New System.Windows.Forms.Label
        Me.dtFrom = New System.Windows.Forms.DateTimePicker
        Me.txt_Sfc = New System.Windows.Forms.TextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.txt_Set = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.cmbProtect = New System.Windows.Forms.ComboBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Dt_m = New System.Windows.Forms.DateTimePicker
        Me.txt_Sh = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button7 = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Button8 = New System.Windows.Forms.Button
        Me.Label35 = New System.Windows.Forms.Label
        Me.txt_Refer = New System.Windows.Forms.TextBox
        Me.txt_Run = New System.Windows.Forms.TextBox
        Me.txtOffSend_nm = New System.Windows.Forms.ComboBox
        Me.btnPrint = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.cmdDelFile = New System.Windows.Forms.Button
        Me.cmdSave = New System.Windows.Forms.Button
        Me.cmdAddFile = New System.Windows.Forms.Button
        Me.btnAdd = New System.Windows.Forms.Button
        Me.CndClose = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.cmdAddDocType = New System.Windows.Forms.Button
        Me.txtlOffReceive_nm = New System.Windows.Forms.ComboBox
        Me.txtDocType_nm = New System.Windows.Forms.ComboBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.txtDt_Exp = New System.Windows.Forms.DateTimePicker
        Me.Button10 = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtCh3 = New System.Windows.Forms.TextBox
        Me.txtCh2 = New System.Windows.Forms.TextBox
        Me.txtCh1 = New System.Windows.Forms.TextBox
        Me.Txt3 = New System.Windows.Forms.TextBox
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Txt2 = New System.Windows.Forms.TextBox
        Me.Label48 = New System.Windows.Forms.Label
        Me.Txt1 = New System.Windows.Forms.TextBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.TxtS2 = New System.Windows.Forms.TextBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.TxtS1 = New System.Windows.Forms.TextBox
        Me.Dt2 = New System.Windows.Forms.DateTimePicker
        Me.Dt1 = New System.Windows.Forms.DateTimePicker
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Ck3 = New System.Windows.Forms.CheckBox
        Me.Ck2 = New System.Windows.Forms.CheckBox
        Me.Ck1 = New System.Windows.Forms.CheckBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.txtsection = New System.Windows.Forms.TextBox
        Me.Button14 = New System.Windows.Forms.Button
        Me.Button13 = New System.Windows.Forms.Button
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.TxtHauNaSec = New System.Windows.Forms.TextBox
        Me.TxtHauNakm = New System.Windows.Forms.TextBox
        Me.TxtDiscription = New System.Windows.Forms.TextBox
        Me.TxtStudy = New System.Windows.Forms.TextBox
        Me.Button11 = New System.Windows.Forms.Button
        Me.Button12 = New System.Windows.Forms.Button
        Me.btnScan = New System.Windows.Forms.Button
        Me.txtUserID = New System.Windows.Forms.TextBox
        Me.Button9 = New System.Windows.Forms.Button
        Me.cmbUser = New System.Windows.Forms.ComboBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.dtUpdate = New System.Windows.Forms.DateTimePicker
        Me.Label41 = New System.Windows.Forms.Label
        Me.Button15 = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Button16 = New System.Windows.Forms.Button
        Me.Button17 = New System.Windows.Forms.Button
        Me.Label42 = New System.Windows.Forms.Label
        Me.txtAddress = New System.Windows.Forms.TextBox
        Me.txtPath = New System.Windows.Forms.TextBox
        CType(Me.FG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Phetsarath OT", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(896, 9)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(240, 29)
        Me.Label14.TabIndex = 28
        Me.Label14.Text = "ລະບົບຄຸ້ມຄອງເອກະສານຂາເຂົ້າ"
        '
        'txtFNm
        '
        Me.txtFNm.Font = New System.Drawing.Font("Saysettha OT", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFNm.Location = New System.Drawing.Point(-2, 566)
        Me.txtFNm.Name = "txtFNm"
        Me.txtFNm.Size = New System.Drawing.Size(168, 34)
        Me.txtFNm.TabIndex = 43
        Me.txtFNm.Visible = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label13.Location = New System.Drawing.Point(102, 153)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(69, 25)
        Me.Label13.TabIndex = 39
        Me.Label13.Text = "ບ່ອນນຳສົ່ງ"
        '
        'txtPSS
        '
        Me.txtPSS.BackColor = System.Drawing.SystemColors.Window
        Me.txtPSS.Font = New System.Drawing.Font("Saysettha OT", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPSS.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtPSS.Location = New System.Drawing.Point(183, 249)
        Me.txtPSS.Name = "txtPSS"
        Me.txtPSS.Size = New System.Drawing.Size(291, 30)
        Me.txtPSS.TabIndex = 10
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label5.Location = New System.Drawing.Point(89, 252)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(88, 25)
        Me.Label5.TabIndex = 22
        Me.Label5.Text = "ສະເໜີການນຳ"
        '
        'txtBill_no
        '
        Me.txtBill_no.BackColor = System.Drawing.SystemColors.Window
        Me.txtBill_no.Font = New System.Drawing.Font("Saysettha OT", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBill_no.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txtBill_no.Location = New System.Drawing.Point(183, 52)
        Me.txtBill_no.Name = "txtBill_no"
        Me.txtBill_no.Size = New System.Drawing.Size(114, 30)
        Me.txtBill_no.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label1.Location = New System.Drawing.Point(105, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(71, 25)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "ເລກທີເຂົ້າ:"
        '
        'txt_Lct_refer
        '
        Me.txt_Lct_refer.Font = New System.Drawing.Font("Saysettha OT", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Lct_refer.FormattingEnabled = True
        Me.txt_Lct_refer.Location = New System.Drawing.Point(183, 437)
        Me.txt_Lct_refer.Name = "txt_Lct_refer"
        Me.txt_Lct_refer.Size = New System.Drawing.Size(293, 29)
        Me.txt_Lct_refer.TabIndex = 16
        '
        'txtQuant
        '
        Me.txtQuant.BackColor = System.Drawing.SystemColors.Window
        Me.txtQuant.Font = New System.Drawing.Font("Saysettha OT", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQuant.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txtQuant.Location = New System.Drawing.Point(183, 405)
        Me.txtQuant.Name = "txtQuant"
        Me.txtQuant.Size = New System.Drawing.Size(56, 30)
        Me.txtQuant.TabIndex = 15
        Me.txtQuant.Text = "0"
        '
        'txtPersRec
        '
        Me.txtPersRec.Font = New System.Drawing.Font("Saysettha OT", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPersRec.FormattingEnabled = True
        Me.txtPersRec.Location = New System.Drawing.Point(628, 404)
        Me.txtPersRec.Name = "txtPersRec"
        Me.txtPersRec.Size = New System.Drawing.Size(246, 29)
        Me.txtPersRec.TabIndex = 13
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label8.Location = New System.Drawing.Point(36, 440)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(141, 25)
        Me.Label8.TabIndex = 38
        Me.Label8.Text = "ເກັບມ້ຽນສຳນວນເລກທີ"
        '
        'txt_Remark
        '
        Me.txt_Remark.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txt_Remark.BackColor = System.Drawing.SystemColors.Window
        Me.txt_Remark.Font = New System.Drawing.Font("Saysettha OT", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Remark.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txt_Remark.Location = New System.Drawing.Point(628, 501)
        Me.txt_Remark.Multiline = True
        Me.txt_Remark.Name = "txt_Remark"
        Me.txt_Remark.Size = New System.Drawing.Size(479, 119)
        Me.txt_Remark.TabIndex = 25
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label12.Location = New System.Drawing.Point(635, 474)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(70, 25)
        Me.Label12.TabIndex = 36
        Me.Label12.Text = "ໝາຍເຫດ:"
        '
        'txtUrgent
        '
        Me.txtUrgent.Font = New System.Drawing.Font("Saysettha OT", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUrgent.FormattingEnabled = True
        Me.txtUrgent.Items.AddRange(New Object() {"ທຳມະດາ", "ດ່ວນ", "ດ່ວນທີ່ສຸດ"})
        Me.txtUrgent.Location = New System.Drawing.Point(905, 88)
        Me.txtUrgent.Name = "txtUrgent"
        Me.txtUrgent.Size = New System.Drawing.Size(204, 29)
        Me.txtUrgent.TabIndex = 23
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label11.Location = New System.Drawing.Point(821, 90)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(78, 25)
        Me.Label11.TabIndex = 33
        Me.Label11.Text = "ລະດັບດ່ວນ:"
        '
        'txtSecType
        '
        Me.txtSecType.Font = New System.Drawing.Font("Saysettha OT", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSecType.FormattingEnabled = True
        Me.txtSecType.Items.AddRange(New Object() {"  ", "ລັບ", "ລັບທີສຸດ", "ລັບສະເພາະ"})
        Me.txtSecType.Location = New System.Drawing.Point(665, 87)
        Me.txtSecType.Name = "txtSecType"
        Me.txtSecType.Size = New System.Drawing.Size(97, 29)
        Me.txtSecType.TabIndex = 21
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label10.Location = New System.Drawing.Point(591, 90)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(69, 25)
        Me.Label10.TabIndex = 31
        Me.Label10.Text = "ລະດັບລັບ:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label7.Location = New System.Drawing.Point(50, 408)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(128, 25)
        Me.Label7.TabIndex = 28
        Me.Label7.Text = "ເອກະສານເຂົ້າທັງໝົດ"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label6.Location = New System.Drawing.Point(522, 405)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(96, 25)
        Me.Label6.TabIndex = 25
        Me.Label6.Text = "ຜູ່ຮັບເອກະສານ"
        '
        'txtDescript
        '
        Me.txtDescript.BackColor = System.Drawing.SystemColors.Window
        Me.txtDescript.Font = New System.Drawing.Font("Saysettha OT", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescript.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txtDescript.Location = New System.Drawing.Point(183, 311)
        Me.txtDescript.Multiline = True
        Me.txtDescript.Name = "txtDescript"
        Me.txtDescript.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDescript.Size = New System.Drawing.Size(291, 42)
        Me.txtDescript.TabIndex = 12
        '
        'txtDateS
        '
        Me.txtDateS.CustomFormat = "dd/MM/yyyy"
        Me.txtDateS.Font = New System.Drawing.Font("Saysettha OT", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDateS.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.txtDateS.Location = New System.Drawing.Point(182, 85)
        Me.txtDateS.Name = "txtDateS"
        Me.txtDateS.ShowUpDown = True
        Me.txtDateS.Size = New System.Drawing.Size(115, 30)
        Me.txtDateS.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label4.Location = New System.Drawing.Point(45, 86)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(131, 25)
        Me.Label4.TabIndex = 21
        Me.Label4.Text = "ວັນເດືອນປີເອກະສານ:"
        '
        'txtNumberIN
        '
        Me.txtNumberIN.BackColor = System.Drawing.SystemColors.Window
        Me.txtNumberIN.Font = New System.Drawing.Font("Saysettha OT", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumberIN.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txtNumberIN.Location = New System.Drawing.Point(715, 54)
        Me.txtNumberIN.Name = "txtNumberIN"
        Me.txtNumberIN.Size = New System.Drawing.Size(117, 30)
        Me.txtNumberIN.TabIndex = 9
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label3.Location = New System.Drawing.Point(550, 57)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(161, 25)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "ເລກທີແລະຕົວອັກສອນຫຍໍ້:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label2.Location = New System.Drawing.Point(46, 282)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(130, 25)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "ຕອບເອກະສານເລກທີ"
        '
        'txtBill_Dt
        '
        Me.txtBill_Dt.CustomFormat = "dd/MM/yyyy"
        Me.txtBill_Dt.Font = New System.Drawing.Font("Saysettha OT", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBill_Dt.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.txtBill_Dt.Location = New System.Drawing.Point(423, 48)
        Me.txtBill_Dt.Name = "txtBill_Dt"
        Me.txtBill_Dt.ShowUpDown = True
        Me.txtBill_Dt.Size = New System.Drawing.Size(115, 30)
        Me.txtBill_Dt.TabIndex = 0
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label9.Location = New System.Drawing.Point(357, 56)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(61, 25)
        Me.Label9.TabIndex = 13
        Me.Label9.Text = "ວັນທີເຂົ້າ"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label15.Location = New System.Drawing.Point(309, 89)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(110, 25)
        Me.Label15.TabIndex = 68
        Me.Label15.Text = "ກຳນົດເວລາແກ້ໄຂ"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label16.Location = New System.Drawing.Point(67, 121)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(108, 25)
        Me.Label16.TabIndex = 69
        Me.Label16.Text = "ອົງການຜູ່ແຕ່ງອ/ສ"
        '
        'Cmb_Origenail
        '
        Me.Cmb_Origenail.Font = New System.Drawing.Font("Saysettha OT", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmb_Origenail.FormattingEnabled = True
        Me.Cmb_Origenail.Items.AddRange(New Object() {"ສະບັບຕົ້ນ", "ສະບັບສຳເນົາ"})
        Me.Cmb_Origenail.Location = New System.Drawing.Point(1006, 56)
        Me.Cmb_Origenail.Name = "Cmb_Origenail"
        Me.Cmb_Origenail.Size = New System.Drawing.Size(103, 29)
        Me.Cmb_Origenail.TabIndex = 70
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label17.Location = New System.Drawing.Point(851, 59)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(151, 25)
        Me.Label17.TabIndex = 71
        Me.Label17.Text = "ສະບັບຕົ້ນ ຫຼືສະບັບສຳເນົາ"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label18.Location = New System.Drawing.Point(92, 184)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(77, 25)
        Me.Label18.TabIndex = 73
        Me.Label18.Text = "ຊື່ເອກະສານ"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label19.Location = New System.Drawing.Point(129, 215)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(41, 25)
        Me.Label19.TabIndex = 76
        Me.Label19.Text = "ເລື່ອງ"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label20.Location = New System.Drawing.Point(81, 312)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(94, 25)
        Me.Label20.TabIndex = 79
        Me.Label20.Text = "ເນື້ອໃນຄຳຕອບ"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label21.Location = New System.Drawing.Point(508, 280)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(117, 25)
        Me.Label21.TabIndex = 81
        Me.Label21.Text = "ຂັ້ນຕອນການແກ້ໄຂ"
        '
        'txtDcm_edit
        '
        Me.txtDcm_edit.BackColor = System.Drawing.SystemColors.Window
        Me.txtDcm_edit.Font = New System.Drawing.Font("Saysettha OT", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDcm_edit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txtDcm_edit.Location = New System.Drawing.Point(628, 247)
        Me.txtDcm_edit.Multiline = True
        Me.txtDcm_edit.Name = "txtDcm_edit"
        Me.txtDcm_edit.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDcm_edit.Size = New System.Drawing.Size(479, 90)
        Me.txtDcm_edit.TabIndex = 80
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(502, 375)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(116, 29)
        Me.CheckBox1.TabIndex = 82
        Me.CheckBox1.Text = "ໄດ້ແກ້ໄຂ ຫຼືບໍ່?"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label22.Location = New System.Drawing.Point(38, 357)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(136, 25)
        Me.Label22.TabIndex = 84
        Me.Label22.Text = "ຄຳເຫັນຂອງການແກ້ໄຂ"
        '
        'txtComment
        '
        Me.txtComment.BackColor = System.Drawing.SystemColors.Window
        Me.txtComment.Font = New System.Drawing.Font("Saysettha OT", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComment.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txtComment.Location = New System.Drawing.Point(183, 356)
        Me.txtComment.Multiline = True
        Me.txtComment.Name = "txtComment"
        Me.txtComment.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtComment.Size = New System.Drawing.Size(291, 45)
        Me.txtComment.TabIndex = 83
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label23.Location = New System.Drawing.Point(506, 347)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(116, 25)
        Me.Label23.TabIndex = 86
        Me.Label23.Text = "ສັງລວມເນື້ອໃນຫຍໍ້"
        '
        'txt_Dcml
        '
        Me.txt_Dcml.BackColor = System.Drawing.SystemColors.Window
        Me.txt_Dcml.Font = New System.Drawing.Font("Saysettha OT", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Dcml.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txt_Dcml.Location = New System.Drawing.Point(628, 339)
        Me.txt_Dcml.Multiline = True
        Me.txt_Dcml.Name = "txt_Dcml"
        Me.txt_Dcml.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt_Dcml.Size = New System.Drawing.Size(479, 62)
        Me.txt_Dcml.TabIndex = 85
        '
        'txt_IDno
        '
        Me.txt_IDno.BackColor = System.Drawing.SystemColors.Window
        Me.txt_IDno.Font = New System.Drawing.Font("Saysettha OT", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_IDno.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txt_IDno.Location = New System.Drawing.Point(382, 404)
        Me.txt_IDno.Name = "txt_IDno"
        Me.txt_IDno.Size = New System.Drawing.Size(92, 30)
        Me.txt_IDno.TabIndex = 87
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label24.Location = New System.Drawing.Point(245, 408)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(123, 25)
        Me.Label24.TabIndex = 88
        Me.Label24.Text = "ຢູ່ເອກະສານສະບັບທີ"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label25.Location = New System.Drawing.Point(79, 502)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(93, 25)
        Me.Label25.TabIndex = 89
        Me.Label25.Text = "ຟາຍເອກະສານ"
        '
        'txt_description
        '
        Me.txt_description.BackColor = System.Drawing.SystemColors.Window
        Me.txt_description.Font = New System.Drawing.Font("Saysettha OT", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_description.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txt_description.Location = New System.Drawing.Point(182, 214)
        Me.txt_description.Name = "txt_description"
        Me.txt_description.Size = New System.Drawing.Size(927, 30)
        Me.txt_description.TabIndex = 93
        '
        'txtOffSend_ID
        '
        Me.txtOffSend_ID.BackColor = System.Drawing.SystemColors.Window
        Me.txtOffSend_ID.Font = New System.Drawing.Font("Saysettha OT", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOffSend_ID.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txtOffSend_ID.Location = New System.Drawing.Point(183, 119)
        Me.txtOffSend_ID.Name = "txtOffSend_ID"
        Me.txtOffSend_ID.ReadOnly = True
        Me.txtOffSend_ID.Size = New System.Drawing.Size(114, 30)
        Me.txtOffSend_ID.TabIndex = 94
        '
        'txtlOffReceive_Id
        '
        Me.txtlOffReceive_Id.BackColor = System.Drawing.SystemColors.Window
        Me.txtlOffReceive_Id.Font = New System.Drawing.Font("Saysettha OT", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtlOffReceive_Id.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txtlOffReceive_Id.Location = New System.Drawing.Point(183, 150)
        Me.txtlOffReceive_Id.Name = "txtlOffReceive_Id"
        Me.txtlOffReceive_Id.ReadOnly = True
        Me.txtlOffReceive_Id.Size = New System.Drawing.Size(114, 30)
        Me.txtlOffReceive_Id.TabIndex = 96
        Me.txtlOffReceive_Id.Visible = False
        '
        'FG
        '
        Me.FG.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.FG.DataSource = Nothing
        Me.FG.Location = New System.Drawing.Point(186, 503)
        Me.FG.Name = "FG"
        Me.FG.OcxState = CType(resources.GetObject("FG.OcxState"), System.Windows.Forms.AxHost.State)
        Me.FG.Size = New System.Drawing.Size(432, 118)
        Me.FG.TabIndex = 98
        '
        'txtDocType_id
        '
        Me.txtDocType_id.BackColor = System.Drawing.SystemColors.Window
        Me.txtDocType_id.Font = New System.Drawing.Font("Saysettha OT", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDocType_id.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txtDocType_id.Location = New System.Drawing.Point(182, 182)
        Me.txtDocType_id.Name = "txtDocType_id"
        Me.txtDocType_id.ReadOnly = True
        Me.txtDocType_id.Size = New System.Drawing.Size(115, 30)
        Me.txtDocType_id.TabIndex = 99
        '
        'txt_Document_no
        '
        Me.txt_Document_no.BackColor = System.Drawing.SystemColors.Window
        Me.txt_Document_no.Font = New System.Drawing.Font("Saysettha OT", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Document_no.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txt_Document_no.Location = New System.Drawing.Point(183, 280)
        Me.txt_Document_no.Name = "txt_Document_no"
        Me.txt_Document_no.Size = New System.Drawing.Size(291, 30)
        Me.txt_Document_no.TabIndex = 101
        '
        'txtDoc_h
        '
        Me.txtDoc_h.BackColor = System.Drawing.SystemColors.Window
        Me.txtDoc_h.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDoc_h.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txtDoc_h.Location = New System.Drawing.Point(163, 6)
        Me.txtDoc_h.Name = "txtDoc_h"
        Me.txtDoc_h.Size = New System.Drawing.Size(632, 33)
        Me.txtDoc_h.TabIndex = 104
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label27.Location = New System.Drawing.Point(54, 8)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(103, 25)
        Me.Label27.TabIndex = 105
        Me.Label27.Text = "ຫົວເລື່ອງສຳນວນ"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label28.Location = New System.Drawing.Point(303, 47)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(120, 25)
        Me.Label28.TabIndex = 115
        Me.Label28.Text = "ວັນທີເດືອນປີສຳເລັດ"
        '
        'dtTo
        '
        Me.dtTo.CustomFormat = "dd/MM/yyyy"
        Me.dtTo.Font = New System.Drawing.Font("Saysettha OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtTo.Location = New System.Drawing.Point(428, 39)
        Me.dtTo.Name = "dtTo"
        Me.dtTo.ShowCheckBox = True
        Me.dtTo.ShowUpDown = True
        Me.dtTo.Size = New System.Drawing.Size(133, 35)
        Me.dtTo.TabIndex = 114
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label29.Location = New System.Drawing.Point(31, 49)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(125, 25)
        Me.Label29.TabIndex = 112
        Me.Label29.Text = "ວັນທີເດືອນປີເລີ່ມຕົ້ນ"
        '
        'dtFrom
        '
        Me.dtFrom.CustomFormat = "dd/MM/yyyy"
        Me.dtFrom.Font = New System.Drawing.Font("Saysettha OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtFrom.Location = New System.Drawing.Point(164, 41)
        Me.dtFrom.Name = "dtFrom"
        Me.dtFrom.ShowCheckBox = True
        Me.dtFrom.ShowUpDown = True
        Me.dtFrom.Size = New System.Drawing.Size(137, 35)
        Me.dtFrom.TabIndex = 113
        '
        'txt_Sfc
        '
        Me.txt_Sfc.BackColor = System.Drawing.SystemColors.Window
        Me.txt_Sfc.Font = New System.Drawing.Font("Saysettha OT", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Sfc.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txt_Sfc.Location = New System.Drawing.Point(712, 40)
        Me.txt_Sfc.Name = "txt_Sfc"
        Me.txt_Sfc.Size = New System.Drawing.Size(378, 30)
        Me.txt_Sfc.TabIndex = 116
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label30.Location = New System.Drawing.Point(608, 46)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(89, 25)
        Me.Label30.TabIndex = 117
        Me.Label30.Text = "ຜູ້ສ້າງສຳນວນ:"
        '
        'txt_Set
        '
        Me.txt_Set.BackColor = System.Drawing.SystemColors.Window
        Me.txt_Set.Font = New System.Drawing.Font("Saysettha OT", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Set.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txt_Set.Location = New System.Drawing.Point(164, 78)
        Me.txt_Set.Name = "txt_Set"
        Me.txt_Set.Size = New System.Drawing.Size(397, 30)
        Me.txt_Set.TabIndex = 118
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label31.Location = New System.Drawing.Point(91, 82)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(62, 25)
        Me.Label31.TabIndex = 119
        Me.Label31.Text = "ພະແນກ:"
        '
        'cmbProtect
        '
        Me.cmbProtect.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbProtect.FormattingEnabled = True
        Me.cmbProtect.Items.AddRange(New Object() {"ຖາວອນ", "ຍາວນານ", "ຊົ່ວຄາວ"})
        Me.cmbProtect.Location = New System.Drawing.Point(712, 74)
        Me.cmbProtect.Name = "cmbProtect"
        Me.cmbProtect.Size = New System.Drawing.Size(145, 33)
        Me.cmbProtect.TabIndex = 120
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label32.Location = New System.Drawing.Point(565, 80)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(152, 25)
        Me.Label32.TabIndex = 121
        Me.Label32.Text = "ກຳນົດເວລາປົກປັກຮັກສາ "
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label33.Location = New System.Drawing.Point(861, 79)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(115, 25)
        Me.Label33.TabIndex = 123
        Me.Label33.Text = "ວັນເດືອນປີສົ່ງມອບ"
        '
        'Dt_m
        '
        Me.Dt_m.CustomFormat = "dd/MM/yyyy"
        Me.Dt_m.Font = New System.Drawing.Font("Saysettha OT", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dt_m.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.Dt_m.Location = New System.Drawing.Point(987, 75)
        Me.Dt_m.Name = "Dt_m"
        Me.Dt_m.ShowUpDown = True
        Me.Dt_m.Size = New System.Drawing.Size(103, 30)
        Me.Dt_m.TabIndex = 122
        '
        'txt_Sh
        '
        Me.txt_Sh.BackColor = System.Drawing.SystemColors.Window
        Me.txt_Sh.Font = New System.Drawing.Font("Saysettha OT", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Sh.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txt_Sh.Location = New System.Drawing.Point(164, 110)
        Me.txt_Sh.Name = "txt_Sh"
        Me.txt_Sh.Size = New System.Drawing.Size(291, 30)
        Me.txt_Sh.TabIndex = 124
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label34.Location = New System.Drawing.Point(71, 113)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(75, 25)
        Me.Label34.TabIndex = 125
        Me.Label34.Text = "ຜູ່ຮັບສຳເນົາ"
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button5.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.Black
        Me.Button5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button5.Location = New System.Drawing.Point(532, 0)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(124, 50)
        Me.Button5.TabIndex = 126
        Me.Button5.Text = "ໂອນໃຫ້ພະແນກ"
        Me.Button5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button7.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.ForeColor = System.Drawing.Color.Black
        Me.Button7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button7.Location = New System.Drawing.Point(983, 404)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(124, 30)
        Me.Button7.TabIndex = 127
        Me.Button7.Text = "ສົ່ງໄປສຳເນົາ"
        Me.Button7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button7.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Button8)
        Me.Panel1.Controls.Add(Me.Label35)
        Me.Panel1.Controls.Add(Me.txt_Refer)
        Me.Panel1.Controls.Add(Me.Label28)
        Me.Panel1.Controls.Add(Me.dtFrom)
        Me.Panel1.Controls.Add(Me.Label29)
        Me.Panel1.Controls.Add(Me.txtDoc_h)
        Me.Panel1.Controls.Add(Me.Label27)
        Me.Panel1.Controls.Add(Me.txt_Sh)
        Me.Panel1.Controls.Add(Me.Label34)
        Me.Panel1.Controls.Add(Me.dtTo)
        Me.Panel1.Controls.Add(Me.Label30)
        Me.Panel1.Controls.Add(Me.Label33)
        Me.Panel1.Controls.Add(Me.txt_Sfc)
        Me.Panel1.Controls.Add(Me.Dt_m)
        Me.Panel1.Controls.Add(Me.Label31)
        Me.Panel1.Controls.Add(Me.cmbProtect)
        Me.Panel1.Controls.Add(Me.txt_Set)
        Me.Panel1.Controls.Add(Me.Label32)
        Me.Panel1.Location = New System.Drawing.Point(22, 55)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1127, 143)
        Me.Panel1.TabIndex = 128
        Me.Panel1.Visible = False
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(3, 3)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(42, 28)
        Me.Button8.TabIndex = 129
        Me.Button8.Text = "ປິດ"
        Me.Button8.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label35.Location = New System.Drawing.Point(835, 9)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(93, 25)
        Me.Label35.TabIndex = 127
        Me.Label35.Text = "ເລກທີສຳນວນ:"
        '
        'txt_Refer
        '
        Me.txt_Refer.BackColor = System.Drawing.SystemColors.Window
        Me.txt_Refer.Font = New System.Drawing.Font("Saysettha OT", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Refer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txt_Refer.Location = New System.Drawing.Point(931, 7)
        Me.txt_Refer.Name = "txt_Refer"
        Me.txt_Refer.Size = New System.Drawing.Size(159, 30)
        Me.txt_Refer.TabIndex = 126
        '
        'txt_Run
        '
        Me.txt_Run.BackColor = System.Drawing.SystemColors.Window
        Me.txt_Run.Font = New System.Drawing.Font("Saysettha OT", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Run.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txt_Run.Location = New System.Drawing.Point(715, 18)
        Me.txt_Run.Name = "txt_Run"
        Me.txt_Run.Size = New System.Drawing.Size(114, 30)
        Me.txt_Run.TabIndex = 147
        '
        'txtOffSend_nm
        '
        Me.txtOffSend_nm.Font = New System.Drawing.Font("Saysettha OT", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOffSend_nm.FormattingEnabled = True
        Me.txtOffSend_nm.Items.AddRange(New Object() {"ທຳມະດາ", "ດ່ວນ", "ດ່ວນທີ່ສຸດ"})
        Me.txtOffSend_nm.Location = New System.Drawing.Point(182, 119)
        Me.txtOffSend_nm.Name = "txtOffSend_nm"
        Me.txtOffSend_nm.Size = New System.Drawing.Size(927, 29)
        Me.txtOffSend_nm.TabIndex = 148
        '
        'btnPrint
        '
        Me.btnPrint.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnPrint.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrint.ForeColor = System.Drawing.Color.Black
        Me.btnPrint.Image = CType(resources.GetObject("btnPrint.Image"), System.Drawing.Image)
        Me.btnPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPrint.Location = New System.Drawing.Point(278, 0)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(118, 50)
        Me.btnPrint.TabIndex = 103
        Me.btnPrint.Text = "ພິມ"
        Me.btnPrint.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPrint.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.Location = New System.Drawing.Point(480, 437)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(29, 28)
        Me.Button4.TabIndex = 102
        Me.Button4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.Location = New System.Drawing.Point(1110, 119)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(29, 29)
        Me.Button2.TabIndex = 8
        Me.Button2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.Location = New System.Drawing.Point(314, 471)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(90, 31)
        Me.Button3.TabIndex = 44
        Me.Button3.Text = "ເປີດຟາຍ"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button3.UseVisualStyleBackColor = True
        '
        'cmdDelFile
        '
        Me.cmdDelFile.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDelFile.Image = CType(resources.GetObject("cmdDelFile.Image"), System.Drawing.Image)
        Me.cmdDelFile.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdDelFile.Location = New System.Drawing.Point(253, 471)
        Me.cmdDelFile.Name = "cmdDelFile"
        Me.cmdDelFile.Size = New System.Drawing.Size(61, 31)
        Me.cmdDelFile.TabIndex = 42
        Me.cmdDelFile.Text = "ລຶບ"
        Me.cmdDelFile.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdDelFile.UseVisualStyleBackColor = True
        '
        'cmdSave
        '
        Me.cmdSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmdSave.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSave.Image = CType(resources.GetObject("cmdSave.Image"), System.Drawing.Image)
        Me.cmdSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdSave.Location = New System.Drawing.Point(169, 0)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(108, 50)
        Me.cmdSave.TabIndex = 66
        Me.cmdSave.Text = "ບັນທຶກ"
        Me.cmdSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdSave.UseVisualStyleBackColor = False
        '
        'cmdAddFile
        '
        Me.cmdAddFile.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAddFile.Image = CType(resources.GetObject("cmdAddFile.Image"), System.Drawing.Image)
        Me.cmdAddFile.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdAddFile.Location = New System.Drawing.Point(184, 471)
        Me.cmdAddFile.Name = "cmdAddFile"
        Me.cmdAddFile.Size = New System.Drawing.Size(70, 31)
        Me.cmdAddFile.TabIndex = 41
        Me.cmdAddFile.Text = "ເພີ່ມ"
        Me.cmdAddFile.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdAddFile.UseVisualStyleBackColor = True
        '
        'btnAdd
        '
        Me.btnAdd.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnAdd.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdd.ForeColor = System.Drawing.Color.Black
        Me.btnAdd.Image = CType(resources.GetObject("btnAdd.Image"), System.Drawing.Image)
        Me.btnAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAdd.Location = New System.Drawing.Point(61, 0)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(107, 50)
        Me.btnAdd.TabIndex = 65
        Me.btnAdd.Text = "ເພີ່ມ"
        Me.btnAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAdd.UseVisualStyleBackColor = False
        '
        'CndClose
        '
        Me.CndClose.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CndClose.Image = CType(resources.GetObject("CndClose.Image"), System.Drawing.Image)
        Me.CndClose.Location = New System.Drawing.Point(0, 0)
        Me.CndClose.Name = "CndClose"
        Me.CndClose.Size = New System.Drawing.Size(55, 50)
        Me.CndClose.TabIndex = 64
        Me.CndClose.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(1110, 150)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(29, 29)
        Me.Button1.TabIndex = 20
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Image = CType(resources.GetObject("Button6.Image"), System.Drawing.Image)
        Me.Button6.Location = New System.Drawing.Point(880, 405)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(29, 28)
        Me.Button6.TabIndex = 14
        Me.Button6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button6.UseVisualStyleBackColor = True
        '
        'cmdAddDocType
        '
        Me.cmdAddDocType.Image = CType(resources.GetObject("cmdAddDocType.Image"), System.Drawing.Image)
        Me.cmdAddDocType.Location = New System.Drawing.Point(1111, 183)
        Me.cmdAddDocType.Name = "cmdAddDocType"
        Me.cmdAddDocType.Size = New System.Drawing.Size(29, 29)
        Me.cmdAddDocType.TabIndex = 3
        Me.cmdAddDocType.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdAddDocType.UseVisualStyleBackColor = True
        '
        'txtlOffReceive_nm
        '
        Me.txtlOffReceive_nm.Font = New System.Drawing.Font("Saysettha OT", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtlOffReceive_nm.FormattingEnabled = True
        Me.txtlOffReceive_nm.Items.AddRange(New Object() {"ທຳມະດາ", "ດ່ວນ", "ດ່ວນທີ່ສຸດ"})
        Me.txtlOffReceive_nm.Location = New System.Drawing.Point(182, 150)
        Me.txtlOffReceive_nm.Name = "txtlOffReceive_nm"
        Me.txtlOffReceive_nm.Size = New System.Drawing.Size(927, 29)
        Me.txtlOffReceive_nm.TabIndex = 149
        '
        'txtDocType_nm
        '
        Me.txtDocType_nm.Font = New System.Drawing.Font("Saysettha OT", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDocType_nm.FormattingEnabled = True
        Me.txtDocType_nm.Items.AddRange(New Object() {"ທຳມະດາ", "ດ່ວນ", "ດ່ວນທີ່ສຸດ"})
        Me.txtDocType_nm.Location = New System.Drawing.Point(182, 182)
        Me.txtDocType_nm.Name = "txtDocType_nm"
        Me.txtDocType_nm.Size = New System.Drawing.Size(927, 29)
        Me.txtDocType_nm.TabIndex = 150
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox2.Location = New System.Drawing.Point(22, 470)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(105, 29)
        Me.CheckBox2.TabIndex = 157
        Me.CheckBox2.Text = "ຄອມສ່ວນຕົວ"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'txtDt_Exp
        '
        Me.txtDt_Exp.CustomFormat = "dd/MM/yyyy"
        Me.txtDt_Exp.Font = New System.Drawing.Font("Saysettha OT", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDt_Exp.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.txtDt_Exp.Location = New System.Drawing.Point(423, 83)
        Me.txtDt_Exp.Name = "txtDt_Exp"
        Me.txtDt_Exp.ShowCheckBox = True
        Me.txtDt_Exp.ShowUpDown = True
        Me.txtDt_Exp.Size = New System.Drawing.Size(115, 30)
        Me.txtDt_Exp.TabIndex = 158
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button10.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button10.ForeColor = System.Drawing.Color.Black
        Me.Button10.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button10.Location = New System.Drawing.Point(402, 0)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(124, 48)
        Me.Button10.TabIndex = 159
        Me.Button10.Text = "ໃບຕິດຕາມ ອກສ"
        Me.Button10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button10.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GroupBox1.Controls.Add(Me.txtCh3)
        Me.GroupBox1.Controls.Add(Me.txtCh2)
        Me.GroupBox1.Controls.Add(Me.txtCh1)
        Me.GroupBox1.Controls.Add(Me.Txt3)
        Me.GroupBox1.Controls.Add(Me.Label50)
        Me.GroupBox1.Controls.Add(Me.Label49)
        Me.GroupBox1.Controls.Add(Me.Txt2)
        Me.GroupBox1.Controls.Add(Me.Label48)
        Me.GroupBox1.Controls.Add(Me.Txt1)
        Me.GroupBox1.Controls.Add(Me.Label47)
        Me.GroupBox1.Controls.Add(Me.TxtS2)
        Me.GroupBox1.Controls.Add(Me.Label46)
        Me.GroupBox1.Controls.Add(Me.TxtS1)
        Me.GroupBox1.Controls.Add(Me.Dt2)
        Me.GroupBox1.Controls.Add(Me.Dt1)
        Me.GroupBox1.Controls.Add(Me.Label45)
        Me.GroupBox1.Controls.Add(Me.Label44)
        Me.GroupBox1.Controls.Add(Me.Ck3)
        Me.GroupBox1.Controls.Add(Me.Ck2)
        Me.GroupBox1.Controls.Add(Me.Ck1)
        Me.GroupBox1.Controls.Add(Me.Label43)
        Me.GroupBox1.Controls.Add(Me.txtsection)
        Me.GroupBox1.Controls.Add(Me.Button14)
        Me.GroupBox1.Controls.Add(Me.Button13)
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.Label37)
        Me.GroupBox1.Controls.Add(Me.Label39)
        Me.GroupBox1.Controls.Add(Me.Label38)
        Me.GroupBox1.Controls.Add(Me.Label36)
        Me.GroupBox1.Controls.Add(Me.TxtHauNaSec)
        Me.GroupBox1.Controls.Add(Me.TxtHauNakm)
        Me.GroupBox1.Controls.Add(Me.TxtDiscription)
        Me.GroupBox1.Controls.Add(Me.TxtStudy)
        Me.GroupBox1.Controls.Add(Me.Button11)
        Me.GroupBox1.Controls.Add(Me.Button12)
        Me.GroupBox1.Location = New System.Drawing.Point(353, 218)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(826, 400)
        Me.GroupBox1.TabIndex = 160
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "ໃບຕິດຕາມ ອກສ"
        Me.GroupBox1.Visible = False
        '
        'txtCh3
        '
        Me.txtCh3.BackColor = System.Drawing.SystemColors.Window
        Me.txtCh3.Font = New System.Drawing.Font("Saysettha OT", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCh3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtCh3.Location = New System.Drawing.Point(928, 45)
        Me.txtCh3.Name = "txtCh3"
        Me.txtCh3.Size = New System.Drawing.Size(52, 30)
        Me.txtCh3.TabIndex = 191
        Me.txtCh3.Visible = False
        '
        'txtCh2
        '
        Me.txtCh2.BackColor = System.Drawing.SystemColors.Window
        Me.txtCh2.Font = New System.Drawing.Font("Saysettha OT", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCh2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtCh2.Location = New System.Drawing.Point(875, 45)
        Me.txtCh2.Name = "txtCh2"
        Me.txtCh2.Size = New System.Drawing.Size(52, 30)
        Me.txtCh2.TabIndex = 191
        Me.txtCh2.Visible = False
        '
        'txtCh1
        '
        Me.txtCh1.BackColor = System.Drawing.SystemColors.Window
        Me.txtCh1.Font = New System.Drawing.Font("Saysettha OT", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCh1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtCh1.Location = New System.Drawing.Point(807, 45)
        Me.txtCh1.Name = "txtCh1"
        Me.txtCh1.Size = New System.Drawing.Size(52, 30)
        Me.txtCh1.TabIndex = 191
        Me.txtCh1.Visible = False
        '
        'Txt3
        '
        Me.Txt3.BackColor = System.Drawing.SystemColors.Window
        Me.Txt3.Font = New System.Drawing.Font("Saysettha OT", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Txt3.Location = New System.Drawing.Point(567, 96)
        Me.Txt3.Name = "Txt3"
        Me.Txt3.Size = New System.Drawing.Size(410, 30)
        Me.Txt3.TabIndex = 190
        Me.Txt3.Text = "ໂທ: 000 000000, 000000"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label50.Location = New System.Drawing.Point(528, 97)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(34, 25)
        Me.Label50.TabIndex = 189
        Me.Label50.Text = "ໂທ:"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label49.Location = New System.Drawing.Point(41, 97)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(30, 25)
        Me.Label49.TabIndex = 188
        Me.Label49.Text = "ສູນ"
        '
        'Txt2
        '
        Me.Txt2.BackColor = System.Drawing.SystemColors.Window
        Me.Txt2.Font = New System.Drawing.Font("Saysettha OT", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Txt2.Location = New System.Drawing.Point(77, 96)
        Me.Txt2.Name = "Txt2"
        Me.Txt2.Size = New System.Drawing.Size(444, 30)
        Me.Txt2.TabIndex = 187
        Me.Txt2.Text = "ໜ່ວຍງານຕົວຢ່າງ"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label48.Location = New System.Drawing.Point(20, 63)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(54, 25)
        Me.Label48.TabIndex = 186
        Me.Label48.Text = "ກະຊວງ"
        '
        'Txt1
        '
        Me.Txt1.BackColor = System.Drawing.SystemColors.Window
        Me.Txt1.Font = New System.Drawing.Font("Saysettha OT", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Txt1.Location = New System.Drawing.Point(77, 64)
        Me.Txt1.Name = "Txt1"
        Me.Txt1.Size = New System.Drawing.Size(443, 30)
        Me.Txt1.TabIndex = 185
        Me.Txt1.Text = "ອົງການຕົວຢ່າງ"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label47.Location = New System.Drawing.Point(644, 363)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(59, 25)
        Me.Label47.TabIndex = 184
        Me.Label47.Text = "ລາຍເຊັນ"
        '
        'TxtS2
        '
        Me.TxtS2.BackColor = System.Drawing.SystemColors.Window
        Me.TxtS2.Font = New System.Drawing.Font("Saysettha OT", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtS2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtS2.Location = New System.Drawing.Point(709, 362)
        Me.TxtS2.Name = "TxtS2"
        Me.TxtS2.Size = New System.Drawing.Size(200, 30)
        Me.TxtS2.TabIndex = 183
        Me.TxtS2.Text = "ລາຍເຊັນ"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label46.Location = New System.Drawing.Point(187, 358)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(59, 25)
        Me.Label46.TabIndex = 182
        Me.Label46.Text = "ລາຍເຊັນ"
        '
        'TxtS1
        '
        Me.TxtS1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtS1.Font = New System.Drawing.Font("Saysettha OT", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtS1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtS1.Location = New System.Drawing.Point(252, 357)
        Me.TxtS1.Name = "TxtS1"
        Me.TxtS1.Size = New System.Drawing.Size(200, 30)
        Me.TxtS1.TabIndex = 181
        Me.TxtS1.Text = "ລາຍເຊັນ"
        '
        'Dt2
        '
        Me.Dt2.CustomFormat = "dd/MM/yyyy"
        Me.Dt2.Font = New System.Drawing.Font("Saysettha OT", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dt2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.Dt2.Location = New System.Drawing.Point(538, 360)
        Me.Dt2.Name = "Dt2"
        Me.Dt2.ShowUpDown = True
        Me.Dt2.Size = New System.Drawing.Size(93, 30)
        Me.Dt2.TabIndex = 180
        '
        'Dt1
        '
        Me.Dt1.CustomFormat = "dd/MM/yyyy"
        Me.Dt1.Font = New System.Drawing.Font("Saysettha OT", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dt1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.Dt1.Location = New System.Drawing.Point(77, 357)
        Me.Dt1.Name = "Dt1"
        Me.Dt1.ShowUpDown = True
        Me.Dt1.Size = New System.Drawing.Size(93, 30)
        Me.Dt1.TabIndex = 179
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label45.Location = New System.Drawing.Point(496, 362)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(41, 25)
        Me.Label45.TabIndex = 178
        Me.Label45.Text = "ວັນທີ"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label44.Location = New System.Drawing.Point(24, 357)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(41, 25)
        Me.Label44.TabIndex = 178
        Me.Label44.Text = "ວັນທີ"
        '
        'Ck3
        '
        Me.Ck3.AutoSize = True
        Me.Ck3.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ck3.Location = New System.Drawing.Point(831, 211)
        Me.Ck3.Name = "Ck3"
        Me.Ck3.Size = New System.Drawing.Size(100, 29)
        Me.Ck3.TabIndex = 177
        Me.Ck3.Text = "ເພື່ອລາຍງານ"
        Me.Ck3.UseVisualStyleBackColor = True
        '
        'Ck2
        '
        Me.Ck2.AutoSize = True
        Me.Ck2.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ck2.Location = New System.Drawing.Point(690, 212)
        Me.Ck2.Name = "Ck2"
        Me.Ck2.Size = New System.Drawing.Size(87, 29)
        Me.Ck2.TabIndex = 177
        Me.Ck2.Text = "ຂໍລາຍເຊັນ"
        Me.Ck2.UseVisualStyleBackColor = True
        '
        'Ck1
        '
        Me.Ck1.AutoSize = True
        Me.Ck1.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ck1.Location = New System.Drawing.Point(538, 211)
        Me.Ck1.Name = "Ck1"
        Me.Ck1.Size = New System.Drawing.Size(104, 29)
        Me.Ck1.TabIndex = 176
        Me.Ck1.Text = "ຂໍຄໍາເຫັນຊີ້ນໍາ"
        Me.Ck1.UseVisualStyleBackColor = True
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label43.Location = New System.Drawing.Point(15, 210)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(58, 25)
        Me.Label43.TabIndex = 175
        Me.Label43.Text = "ພະແນກ"
        '
        'txtsection
        '
        Me.txtsection.BackColor = System.Drawing.SystemColors.Window
        Me.txtsection.Font = New System.Drawing.Font("Saysettha OT", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtsection.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtsection.Location = New System.Drawing.Point(77, 210)
        Me.txtsection.Name = "txtsection"
        Me.txtsection.Size = New System.Drawing.Size(445, 30)
        Me.txtsection.TabIndex = 174
        '
        'Button14
        '
        Me.Button14.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button14.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button14.ForeColor = System.Drawing.Color.Black
        Me.Button14.Image = CType(resources.GetObject("Button14.Image"), System.Drawing.Image)
        Me.Button14.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button14.Location = New System.Drawing.Point(281, 21)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(141, 41)
        Me.Button14.TabIndex = 173
        Me.Button14.Text = "ໂອນໃຫ້ພະແນກ"
        Me.Button14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button14.UseVisualStyleBackColor = False
        '
        'Button13
        '
        Me.Button13.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button13.Image = CType(resources.GetObject("Button13.Image"), System.Drawing.Image)
        Me.Button13.Location = New System.Drawing.Point(20, 21)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(55, 40)
        Me.Button13.TabIndex = 161
        Me.Button13.UseVisualStyleBackColor = False
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label26.Location = New System.Drawing.Point(3, 131)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(73, 25)
        Me.Label26.TabIndex = 22
        Me.Label26.Text = "ຮຽນ: ທ່ານ"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Phetsarath OT", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label37.Location = New System.Drawing.Point(557, 24)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(181, 33)
        Me.Label37.TabIndex = 76
        Me.Label37.Text = "ໃບຕິດຕາມເອກະສານ"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label39.Location = New System.Drawing.Point(539, 241)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(52, 25)
        Me.Label39.TabIndex = 76
        Me.Label39.Text = "ຄໍາເຫັນ"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label38.Location = New System.Drawing.Point(79, 239)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(98, 25)
        Me.Label38.TabIndex = 76
        Me.Label38.Text = "ຄໍາເຫັນຜູ້ສະເໜີ"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label36.Location = New System.Drawing.Point(31, 169)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(41, 25)
        Me.Label36.TabIndex = 76
        Me.Label36.Text = "ເລື່ອງ"
        '
        'TxtHauNaSec
        '
        Me.TxtHauNaSec.BackColor = System.Drawing.SystemColors.Window
        Me.TxtHauNaSec.Font = New System.Drawing.Font("Saysettha OT", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtHauNaSec.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtHauNaSec.Location = New System.Drawing.Point(537, 266)
        Me.TxtHauNaSec.Multiline = True
        Me.TxtHauNaSec.Name = "TxtHauNaSec"
        Me.TxtHauNaSec.Size = New System.Drawing.Size(440, 91)
        Me.TxtHauNaSec.TabIndex = 93
        '
        'TxtHauNakm
        '
        Me.TxtHauNakm.BackColor = System.Drawing.SystemColors.Window
        Me.TxtHauNakm.Font = New System.Drawing.Font("Saysettha OT", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtHauNakm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtHauNakm.Location = New System.Drawing.Point(77, 265)
        Me.TxtHauNakm.Multiline = True
        Me.TxtHauNakm.Name = "TxtHauNakm"
        Me.TxtHauNakm.Size = New System.Drawing.Size(444, 89)
        Me.TxtHauNakm.TabIndex = 93
        '
        'TxtDiscription
        '
        Me.TxtDiscription.BackColor = System.Drawing.SystemColors.Window
        Me.TxtDiscription.Font = New System.Drawing.Font("Saysettha OT", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDiscription.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtDiscription.Location = New System.Drawing.Point(77, 161)
        Me.TxtDiscription.Multiline = True
        Me.TxtDiscription.Name = "TxtDiscription"
        Me.TxtDiscription.Size = New System.Drawing.Size(900, 47)
        Me.TxtDiscription.TabIndex = 93
        '
        'TxtStudy
        '
        Me.TxtStudy.BackColor = System.Drawing.SystemColors.Window
        Me.TxtStudy.Font = New System.Drawing.Font("Saysettha OT", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtStudy.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtStudy.Location = New System.Drawing.Point(77, 129)
        Me.TxtStudy.Name = "TxtStudy"
        Me.TxtStudy.Size = New System.Drawing.Size(900, 30)
        Me.TxtStudy.TabIndex = 93
        '
        'Button11
        '
        Me.Button11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button11.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button11.Image = CType(resources.GetObject("Button11.Image"), System.Drawing.Image)
        Me.Button11.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button11.Location = New System.Drawing.Point(77, 21)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(108, 40)
        Me.Button11.TabIndex = 66
        Me.Button11.Text = "ບັນທຶກ"
        Me.Button11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button11.UseVisualStyleBackColor = False
        '
        'Button12
        '
        Me.Button12.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button12.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button12.ForeColor = System.Drawing.Color.Black
        Me.Button12.Image = CType(resources.GetObject("Button12.Image"), System.Drawing.Image)
        Me.Button12.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button12.Location = New System.Drawing.Point(188, 21)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(91, 40)
        Me.Button12.TabIndex = 103
        Me.Button12.Text = "ພິມ"
        Me.Button12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button12.UseVisualStyleBackColor = False
        '
        'btnScan
        '
        Me.btnScan.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnScan.Image = CType(resources.GetObject("btnScan.Image"), System.Drawing.Image)
        Me.btnScan.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnScan.Location = New System.Drawing.Point(404, 471)
        Me.btnScan.Name = "btnScan"
        Me.btnScan.Size = New System.Drawing.Size(102, 31)
        Me.btnScan.TabIndex = 161
        Me.btnScan.Text = "ສະແກນ"
        Me.btnScan.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnScan.UseVisualStyleBackColor = True
        '
        'txtUserID
        '
        Me.txtUserID.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtUserID.Enabled = False
        Me.txtUserID.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserID.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txtUserID.Location = New System.Drawing.Point(845, 462)
        Me.txtUserID.Name = "txtUserID"
        Me.txtUserID.ReadOnly = True
        Me.txtUserID.Size = New System.Drawing.Size(34, 33)
        Me.txtUserID.TabIndex = 172
        Me.txtUserID.TabStop = False
        Me.txtUserID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtUserID.Visible = False
        '
        'Button9
        '
        Me.Button9.Image = CType(resources.GetObject("Button9.Image"), System.Drawing.Image)
        Me.Button9.Location = New System.Drawing.Point(819, 439)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(29, 33)
        Me.Button9.TabIndex = 171
        Me.Button9.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button9.UseVisualStyleBackColor = True
        '
        'cmbUser
        '
        Me.cmbUser.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbUser.FormattingEnabled = True
        Me.cmbUser.Location = New System.Drawing.Point(628, 437)
        Me.cmbUser.Name = "cmbUser"
        Me.cmbUser.Size = New System.Drawing.Size(189, 33)
        Me.cmbUser.TabIndex = 167
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label40.Location = New System.Drawing.Point(856, 442)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(138, 25)
        Me.Label40.TabIndex = 170
        Me.Label40.Text = "ວັນທີເດືອນປີປ້ອນຂໍ້ມູນ"
        '
        'dtUpdate
        '
        Me.dtUpdate.CalendarFont = New System.Drawing.Font("Saysettha OT", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtUpdate.CustomFormat = "dd/MM/yyyy"
        Me.dtUpdate.Font = New System.Drawing.Font("Saysettha OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtUpdate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtUpdate.Location = New System.Drawing.Point(998, 436)
        Me.dtUpdate.Name = "dtUpdate"
        Me.dtUpdate.ShowUpDown = True
        Me.dtUpdate.Size = New System.Drawing.Size(109, 35)
        Me.dtUpdate.TabIndex = 168
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label41.Location = New System.Drawing.Point(546, 443)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(78, 25)
        Me.Label41.TabIndex = 169
        Me.Label41.Text = "ຜູ່ປ້ອນຂໍ້ມູນ"
        '
        'Button15
        '
        Me.Button15.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button15.Image = CType(resources.GetObject("Button15.Image"), System.Drawing.Image)
        Me.Button15.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button15.Location = New System.Drawing.Point(505, 469)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(117, 34)
        Me.Button15.TabIndex = 173
        Me.Button15.Text = "ຕັ້ງຄ່າສະແກນ"
        Me.Button15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button15.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Button16)
        Me.GroupBox2.Controls.Add(Me.Button17)
        Me.GroupBox2.Controls.Add(Me.Label42)
        Me.GroupBox2.Controls.Add(Me.txtAddress)
        Me.GroupBox2.Location = New System.Drawing.Point(502, 508)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(345, 100)
        Me.GroupBox2.TabIndex = 174
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Visible = False
        '
        'Button16
        '
        Me.Button16.Location = New System.Drawing.Point(87, 64)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(75, 30)
        Me.Button16.TabIndex = 3
        Me.Button16.Text = "ຍົກເລີກ"
        Me.Button16.UseVisualStyleBackColor = True
        '
        'Button17
        '
        Me.Button17.Location = New System.Drawing.Point(6, 64)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(75, 30)
        Me.Button17.TabIndex = 2
        Me.Button17.Text = "ເລືອກ"
        Me.Button17.UseVisualStyleBackColor = True
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.BackColor = System.Drawing.Color.Red
        Me.Label42.ForeColor = System.Drawing.Color.Blue
        Me.Label42.Location = New System.Drawing.Point(322, 15)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(18, 20)
        Me.Label42.TabIndex = 1
        Me.Label42.Text = "X"
        '
        'txtAddress
        '
        Me.txtAddress.Location = New System.Drawing.Point(6, 28)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(311, 28)
        Me.txtAddress.TabIndex = 0
        '
        'txtPath
        '
        Me.txtPath.Font = New System.Drawing.Font("Saysettha OT", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPath.Location = New System.Drawing.Point(0, 530)
        Me.txtPath.Name = "txtPath"
        Me.txtPath.Size = New System.Drawing.Size(166, 34)
        Me.txtPath.TabIndex = 175
        Me.txtPath.Visible = False
        '
        'frmDocIn
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1197, 616)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.txtPath)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.txtDt_Exp)
        Me.Controls.Add(Me.txtFNm)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.txtDocType_nm)
        Me.Controls.Add(Me.txtlOffReceive_nm)
        Me.Controls.Add(Me.txtOffSend_nm)
        Me.Controls.Add(Me.txt_Run)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.txt_Document_no)
        Me.Controls.Add(Me.txtDocType_id)
        Me.Controls.Add(Me.FG)
        Me.Controls.Add(Me.txtlOffReceive_Id)
        Me.Controls.Add(Me.txtOffSend_ID)
        Me.Controls.Add(Me.txt_description)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.txt_IDno)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.txt_Dcml)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.txtComment)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.txtDcm_edit)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.txtDescript)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Cmb_Origenail)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.cmdDelFile)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.cmdAddFile)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.CndClose)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.txtBill_no)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.txtBill_Dt)
        Me.Controls.Add(Me.txtUrgent)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txt_Remark)
        Me.Controls.Add(Me.txtSecType)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.txtPSS)
        Me.Controls.Add(Me.txt_Lct_refer)
        Me.Controls.Add(Me.txtQuant)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtPersRec)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.cmdAddDocType)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtNumberIN)
        Me.Controls.Add(Me.txtDateS)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.cmbUser)
        Me.Controls.Add(Me.Label40)
        Me.Controls.Add(Me.dtUpdate)
        Me.Controls.Add(Me.Label41)
        Me.Controls.Add(Me.txtUserID)
        Me.Controls.Add(Me.btnScan)
        Me.Controls.Add(Me.Button15)
        Me.Font = New System.Drawing.Font("Phetsarath OT", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "frmDocIn"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ເອກະສານເຂົ້າ"
        CType(Me.FG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
