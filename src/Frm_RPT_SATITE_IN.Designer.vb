<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_RPT_SATITE_IN
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_RPT_SATITE_IN))
        Me.Label2 = New System.Windows.Forms.Label
        Me.FG = New AxVSFlex8U.AxVSFlexGrid
        Me.CndClose = New System.Windows.Forms.Button
        Me.btnServ = New System.Windows.Forms.Button
        Me.btnPrint = New System.Windows.Forms.Button
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.txtSecType = New System.Windows.Forms.ComboBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.CheckBox6 = New System.Windows.Forms.CheckBox
        Me.CheckBox7 = New System.Windows.Forms.CheckBox
        Me.CheckBox8 = New System.Windows.Forms.CheckBox
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me.Label1 = New System.Windows.Forms.Label
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker
        Me.DateTimePicker3 = New System.Windows.Forms.DateTimePicker
        Me.Label3 = New System.Windows.Forms.Label
        Me.DateTimePicker4 = New System.Windows.Forms.DateTimePicker
        Me.CheckBox9 = New System.Windows.Forms.CheckBox
        Me.CheckBox10 = New System.Windows.Forms.CheckBox
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.CheckBox11 = New System.Windows.Forms.CheckBox
        Me.TextBox2 = New System.Windows.Forms.ComboBox
        Me.TextBox5 = New System.Windows.Forms.ComboBox
        Me.TextBox4 = New System.Windows.Forms.ComboBox
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtSig4 = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtSig3 = New System.Windows.Forms.TextBox
        Me.txtSig2 = New System.Windows.Forms.TextBox
        Me.txtSig1 = New System.Windows.Forms.TextBox
        Me.txtNo_id = New System.Windows.Forms.TextBox
        Me.txtplace = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.dpYear = New System.Windows.Forms.DateTimePicker
        Me.dpMonth = New System.Windows.Forms.DateTimePicker
        Me.Label4 = New System.Windows.Forms.Label
        Me.dpToDate = New System.Windows.Forms.DateTimePicker
        Me.dpFromDate = New System.Windows.Forms.DateTimePicker
        Me.OptDuring = New System.Windows.Forms.RadioButton
        Me.lblToDate = New System.Windows.Forms.Label
        Me.lblFromDate = New System.Windows.Forms.Label
        Me.dpAllYear = New System.Windows.Forms.DateTimePicker
        Me.DTmonth_from = New System.Windows.Forms.DateTimePicker
        Me.OptYear = New System.Windows.Forms.RadioButton
        Me.OptMonth = New System.Windows.Forms.RadioButton
        Me.Panel1 = New System.Windows.Forms.Panel
        CType(Me.FG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Saysettha OT", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(597, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(371, 43)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "ລາຍງານສັງລວມເອກະສານເຂົ້າ"
        '
        'FG
        '
        Me.FG.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.FG.DataSource = Nothing
        Me.FG.Location = New System.Drawing.Point(31, 410)
        Me.FG.Name = "FG"
        Me.FG.OcxState = CType(resources.GetObject("FG.OcxState"), System.Windows.Forms.AxHost.State)
        Me.FG.Size = New System.Drawing.Size(1031, 369)
        Me.FG.TabIndex = 7
        Me.FG.Visible = False
        '
        'CndClose
        '
        Me.CndClose.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CndClose.Image = CType(resources.GetObject("CndClose.Image"), System.Drawing.Image)
        Me.CndClose.Location = New System.Drawing.Point(31, 4)
        Me.CndClose.Name = "CndClose"
        Me.CndClose.Size = New System.Drawing.Size(55, 54)
        Me.CndClose.TabIndex = 25
        Me.CndClose.UseVisualStyleBackColor = False
        '
        'btnServ
        '
        Me.btnServ.Font = New System.Drawing.Font("Saysettha OT", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnServ.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnServ.Image = CType(resources.GetObject("btnServ.Image"), System.Drawing.Image)
        Me.btnServ.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnServ.Location = New System.Drawing.Point(403, 4)
        Me.btnServ.Name = "btnServ"
        Me.btnServ.Size = New System.Drawing.Size(124, 54)
        Me.btnServ.TabIndex = 31
        Me.btnServ.Text = "ຄົ້ນຫາ"
        Me.btnServ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnServ.UseVisualStyleBackColor = True
        Me.btnServ.Visible = False
        '
        'btnPrint
        '
        Me.btnPrint.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnPrint.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrint.ForeColor = System.Drawing.Color.Black
        Me.btnPrint.Image = CType(resources.GetObject("btnPrint.Image"), System.Drawing.Image)
        Me.btnPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPrint.Location = New System.Drawing.Point(89, 4)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(143, 54)
        Me.btnPrint.TabIndex = 106
        Me.btnPrint.Text = "ພິມລາຍງານ"
        Me.btnPrint.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPrint.UseVisualStyleBackColor = False
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.CheckBox1.Location = New System.Drawing.Point(30, 68)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(139, 29)
        Me.CheckBox1.TabIndex = 108
        Me.CheckBox1.Text = "ເລກທີເຂົ້າແຕ່ເລກທີ"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(214, 68)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(126, 33)
        Me.TextBox1.TabIndex = 109
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.ForeColor = System.Drawing.Color.MidnightBlue
        Me.CheckBox2.Location = New System.Drawing.Point(573, 382)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(93, 29)
        Me.CheckBox2.TabIndex = 110
        Me.CheckBox2.Text = "ລະດັບດ່ວນ"
        Me.CheckBox2.UseVisualStyleBackColor = True
        Me.CheckBox2.Visible = False
        '
        'txtSecType
        '
        Me.txtSecType.Font = New System.Drawing.Font("Saysettha OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSecType.FormattingEnabled = True
        Me.txtSecType.Items.AddRange(New Object() {"ທຳມະດາ", "ດ່ວນ", "ດ່ວນທີ່ສຸດ"})
        Me.txtSecType.Location = New System.Drawing.Point(752, 378)
        Me.txtSecType.Name = "txtSecType"
        Me.txtSecType.Size = New System.Drawing.Size(290, 32)
        Me.txtSecType.TabIndex = 111
        Me.txtSecType.Visible = False
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox3.ForeColor = System.Drawing.Color.MidnightBlue
        Me.CheckBox3.Location = New System.Drawing.Point(34, 204)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(108, 29)
        Me.CheckBox3.TabIndex = 112
        Me.CheckBox3.Text = "ອົງກອນຜູ່ແຕ່ງ"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(155, 150)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(173, 33)
        Me.TextBox3.TabIndex = 115
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.ForeColor = System.Drawing.Color.MidnightBlue
        Me.CheckBox4.Location = New System.Drawing.Point(0, 155)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(60, 29)
        Me.CheckBox4.TabIndex = 114
        Me.CheckBox4.Text = "ເລື່ອງ"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'ComboBox1
        '
        Me.ComboBox1.Font = New System.Drawing.Font("Saysettha OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"  ", "ລັບ", "ລັບທີສຸດ", "ລັບສະເພາະ"})
        Me.ComboBox1.Location = New System.Drawing.Point(752, 341)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(290, 32)
        Me.ComboBox1.TabIndex = 117
        Me.ComboBox1.Visible = False
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox5.ForeColor = System.Drawing.Color.MidnightBlue
        Me.CheckBox5.Location = New System.Drawing.Point(574, 345)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(84, 29)
        Me.CheckBox5.TabIndex = 116
        Me.CheckBox5.Text = "ລະດັບລັບ"
        Me.CheckBox5.UseVisualStyleBackColor = True
        Me.CheckBox5.Visible = False
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox6.ForeColor = System.Drawing.Color.MidnightBlue
        Me.CheckBox6.Location = New System.Drawing.Point(35, 278)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(88, 29)
        Me.CheckBox6.TabIndex = 118
        Me.CheckBox6.Text = "ບ່ອນນຳສົ່ງ"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox7.ForeColor = System.Drawing.Color.MidnightBlue
        Me.CheckBox7.Location = New System.Drawing.Point(35, 241)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(96, 29)
        Me.CheckBox7.TabIndex = 120
        Me.CheckBox7.Text = "ຊື່ເອກະສານ"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.ForeColor = System.Drawing.Color.MidnightBlue
        Me.CheckBox8.Location = New System.Drawing.Point(32, 194)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(146, 29)
        Me.CheckBox8.TabIndex = 122
        Me.CheckBox8.Text = "ວັນເດືອນປີເອກະສານ"
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker1.Location = New System.Drawing.Point(214, 191)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.ShowUpDown = True
        Me.DateTimePicker1.Size = New System.Drawing.Size(126, 33)
        Me.DateTimePicker1.TabIndex = 123
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Saysettha OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label1.Location = New System.Drawing.Point(344, 198)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(30, 24)
        Me.Label1.TabIndex = 124
        Me.Label1.Text = "ຫາ"
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker2.Location = New System.Drawing.Point(374, 191)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.ShowUpDown = True
        Me.DateTimePicker2.Size = New System.Drawing.Size(130, 33)
        Me.DateTimePicker2.TabIndex = 125
        '
        'DateTimePicker3
        '
        Me.DateTimePicker3.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker3.Location = New System.Drawing.Point(214, 148)
        Me.DateTimePicker3.Name = "DateTimePicker3"
        Me.DateTimePicker3.ShowUpDown = True
        Me.DateTimePicker3.Size = New System.Drawing.Size(126, 33)
        Me.DateTimePicker3.TabIndex = 129
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Saysettha OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label3.Location = New System.Drawing.Point(342, 154)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(30, 24)
        Me.Label3.TabIndex = 128
        Me.Label3.Text = "ຫາ"
        '
        'DateTimePicker4
        '
        Me.DateTimePicker4.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker4.Location = New System.Drawing.Point(374, 146)
        Me.DateTimePicker4.Name = "DateTimePicker4"
        Me.DateTimePicker4.ShowUpDown = True
        Me.DateTimePicker4.Size = New System.Drawing.Size(130, 33)
        Me.DateTimePicker4.TabIndex = 127
        '
        'CheckBox9
        '
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.ForeColor = System.Drawing.Color.MidnightBlue
        Me.CheckBox9.Location = New System.Drawing.Point(30, 152)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(80, 29)
        Me.CheckBox9.TabIndex = 126
        Me.CheckBox9.Text = "ວັນທີເຂົ້າ"
        Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'CheckBox10
        '
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox10.ForeColor = System.Drawing.Color.MidnightBlue
        Me.CheckBox10.Location = New System.Drawing.Point(38, 316)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(102, 29)
        Me.CheckBox10.TabIndex = 130
        Me.CheckBox10.Text = "ໄດ້ແກ້ໄຂຫຼືບໍ່"
        Me.CheckBox10.UseVisualStyleBackColor = True
        '
        'ComboBox2
        '
        Me.ComboBox2.Font = New System.Drawing.Font("Saysettha OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"ຍັງບໍ່ທັນໄດ້ແກ້ໄຂ", "ແກ້ໄຂແລ້ວ"})
        Me.ComboBox2.Location = New System.Drawing.Point(215, 311)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(290, 32)
        Me.ComboBox2.TabIndex = 131
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(214, 108)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(126, 33)
        Me.TextBox6.TabIndex = 135
        '
        'CheckBox11
        '
        Me.CheckBox11.AutoSize = True
        Me.CheckBox11.ForeColor = System.Drawing.Color.MidnightBlue
        Me.CheckBox11.Location = New System.Drawing.Point(30, 112)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(176, 29)
        Me.CheckBox11.TabIndex = 134
        Me.CheckBox11.Text = "ເລກທີແລະຕົວອັກສອນຫຍໍ້"
        Me.CheckBox11.UseVisualStyleBackColor = True
        '
        'TextBox2
        '
        Me.TextBox2.Font = New System.Drawing.Font("Saysettha OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.FormattingEnabled = True
        Me.TextBox2.Location = New System.Drawing.Point(215, 201)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(290, 32)
        Me.TextBox2.TabIndex = 136
        '
        'TextBox5
        '
        Me.TextBox5.Font = New System.Drawing.Font("Saysettha OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox5.FormattingEnabled = True
        Me.TextBox5.Location = New System.Drawing.Point(215, 239)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(290, 32)
        Me.TextBox5.TabIndex = 137
        '
        'TextBox4
        '
        Me.TextBox4.Font = New System.Drawing.Font("Saysettha OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.FormattingEnabled = True
        Me.TextBox4.Location = New System.Drawing.Point(215, 275)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(290, 32)
        Me.TextBox4.TabIndex = 138
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(374, 66)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(130, 33)
        Me.TextBox7.TabIndex = 139
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Saysettha OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label5.Location = New System.Drawing.Point(342, 72)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(30, 24)
        Me.Label5.TabIndex = 140
        Me.Label5.Text = "ຫາ"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Saysettha OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label6.Location = New System.Drawing.Point(342, 114)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(30, 24)
        Me.Label6.TabIndex = 141
        Me.Label6.Text = "ຫາ"
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(374, 105)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(130, 33)
        Me.TextBox8.TabIndex = 142
        '
        'TextBox9
        '
        Me.TextBox9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox9.Font = New System.Drawing.Font("Saysettha OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox9.Location = New System.Drawing.Point(658, 77)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(404, 35)
        Me.TextBox9.TabIndex = 295
        Me.TextBox9.Text = "ລາຍງານສັງລວມເອກະສານເຂົ້າ"
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(566, 268)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(89, 25)
        Me.Label8.TabIndex = 293
        Me.Label8.Text = "ລາຍເຊັນ4:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(566, 230)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(89, 25)
        Me.Label7.TabIndex = 292
        Me.Label7.Text = "ລາຍເຊັນ3:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(566, 193)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(89, 25)
        Me.Label9.TabIndex = 291
        Me.Label9.Text = "ລາຍເຊັນ2:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(566, 155)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(89, 25)
        Me.Label10.TabIndex = 290
        Me.Label10.Text = "ລາຍເຊັນ1:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(566, 118)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(89, 25)
        Me.Label11.TabIndex = 289
        Me.Label11.Text = "ຫົວຂໍ້ນ້ອຍ :"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSig4
        '
        Me.txtSig4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSig4.Font = New System.Drawing.Font("Saysettha OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSig4.Location = New System.Drawing.Point(657, 266)
        Me.txtSig4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtSig4.Name = "txtSig4"
        Me.txtSig4.Size = New System.Drawing.Size(405, 35)
        Me.txtSig4.TabIndex = 287
        Me.txtSig4.Text = "ຜູ້ລາຍງານ"
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(570, 79)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(85, 25)
        Me.Label12.TabIndex = 288
        Me.Label12.Text = "ຫົວຂໍ້ໃຫ່ຍ:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSig3
        '
        Me.txtSig3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSig3.Font = New System.Drawing.Font("Saysettha OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSig3.Location = New System.Drawing.Point(657, 228)
        Me.txtSig3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtSig3.Name = "txtSig3"
        Me.txtSig3.Size = New System.Drawing.Size(405, 35)
        Me.txtSig3.TabIndex = 286
        '
        'txtSig2
        '
        Me.txtSig2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSig2.Font = New System.Drawing.Font("Saysettha OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSig2.Location = New System.Drawing.Point(657, 191)
        Me.txtSig2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtSig2.Name = "txtSig2"
        Me.txtSig2.Size = New System.Drawing.Size(405, 35)
        Me.txtSig2.TabIndex = 285
        '
        'txtSig1
        '
        Me.txtSig1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSig1.Font = New System.Drawing.Font("Saysettha OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSig1.Location = New System.Drawing.Point(657, 152)
        Me.txtSig1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtSig1.Name = "txtSig1"
        Me.txtSig1.Size = New System.Drawing.Size(405, 35)
        Me.txtSig1.TabIndex = 284
        '
        'txtNo_id
        '
        Me.txtNo_id.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNo_id.Font = New System.Drawing.Font("Saysettha OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNo_id.Location = New System.Drawing.Point(657, 115)
        Me.txtNo_id.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtNo_id.Name = "txtNo_id"
        Me.txtNo_id.Size = New System.Drawing.Size(405, 35)
        Me.txtNo_id.TabIndex = 283
        '
        'txtplace
        '
        Me.txtplace.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtplace.Font = New System.Drawing.Font("Saysettha OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtplace.Location = New System.Drawing.Point(657, 303)
        Me.txtplace.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtplace.Name = "txtplace"
        Me.txtplace.Size = New System.Drawing.Size(405, 35)
        Me.txtplace.TabIndex = 282
        Me.txtplace.Text = "ນະຄອນຫຼວງວຽງຈັນ"
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(566, 305)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(89, 25)
        Me.Label13.TabIndex = 294
        Me.Label13.Text = "ສະຖານທີ່:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.dpYear)
        Me.GroupBox5.Controls.Add(Me.dpMonth)
        Me.GroupBox5.Controls.Add(Me.Label4)
        Me.GroupBox5.Controls.Add(Me.dpToDate)
        Me.GroupBox5.Controls.Add(Me.dpFromDate)
        Me.GroupBox5.Controls.Add(Me.OptDuring)
        Me.GroupBox5.Controls.Add(Me.lblToDate)
        Me.GroupBox5.Controls.Add(Me.lblFromDate)
        Me.GroupBox5.Controls.Add(Me.dpAllYear)
        Me.GroupBox5.Controls.Add(Me.DTmonth_from)
        Me.GroupBox5.Controls.Add(Me.OptYear)
        Me.GroupBox5.Controls.Add(Me.OptMonth)
        Me.GroupBox5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox5.Location = New System.Drawing.Point(36, 48)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox5.Size = New System.Drawing.Size(469, 148)
        Me.GroupBox5.TabIndex = 296
        Me.GroupBox5.TabStop = False
        '
        'dpYear
        '
        Me.dpYear.CustomFormat = "yyyy"
        Me.dpYear.Font = New System.Drawing.Font("Saysettha OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dpYear.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dpYear.Location = New System.Drawing.Point(172, 58)
        Me.dpYear.Name = "dpYear"
        Me.dpYear.ShowUpDown = True
        Me.dpYear.Size = New System.Drawing.Size(103, 35)
        Me.dpYear.TabIndex = 7
        '
        'dpMonth
        '
        Me.dpMonth.CustomFormat = "MM"
        Me.dpMonth.Font = New System.Drawing.Font("Saysettha OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dpMonth.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dpMonth.Location = New System.Drawing.Point(100, 57)
        Me.dpMonth.Name = "dpMonth"
        Me.dpMonth.ShowUpDown = True
        Me.dpMonth.Size = New System.Drawing.Size(66, 35)
        Me.dpMonth.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Saysettha OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(217, 26)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(38, 24)
        Me.Label4.TabIndex = 152
        Me.Label4.Text = "ເຖິງ:"
        '
        'dpToDate
        '
        Me.dpToDate.CustomFormat = "dd/MM/yyyy"
        Me.dpToDate.Font = New System.Drawing.Font("Saysettha OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dpToDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dpToDate.Location = New System.Drawing.Point(257, 20)
        Me.dpToDate.Name = "dpToDate"
        Me.dpToDate.ShowUpDown = True
        Me.dpToDate.Size = New System.Drawing.Size(128, 35)
        Me.dpToDate.TabIndex = 3
        '
        'dpFromDate
        '
        Me.dpFromDate.CustomFormat = "dd/MM/yyyy"
        Me.dpFromDate.Font = New System.Drawing.Font("Saysettha OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dpFromDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dpFromDate.Location = New System.Drawing.Point(100, 20)
        Me.dpFromDate.Name = "dpFromDate"
        Me.dpFromDate.ShowUpDown = True
        Me.dpFromDate.Size = New System.Drawing.Size(113, 35)
        Me.dpFromDate.TabIndex = 2
        '
        'OptDuring
        '
        Me.OptDuring.AutoSize = True
        Me.OptDuring.Checked = True
        Me.OptDuring.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptDuring.Location = New System.Drawing.Point(23, 20)
        Me.OptDuring.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.OptDuring.Name = "OptDuring"
        Me.OptDuring.Size = New System.Drawing.Size(77, 29)
        Me.OptDuring.TabIndex = 1
        Me.OptDuring.TabStop = True
        Me.OptDuring.Text = "ແຕ່ວັນທີ່"
        Me.OptDuring.UseVisualStyleBackColor = True
        '
        'lblToDate
        '
        Me.lblToDate.BackColor = System.Drawing.Color.White
        Me.lblToDate.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblToDate.Font = New System.Drawing.Font("Saysettha OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblToDate.Location = New System.Drawing.Point(281, 98)
        Me.lblToDate.Name = "lblToDate"
        Me.lblToDate.Size = New System.Drawing.Size(104, 30)
        Me.lblToDate.TabIndex = 15
        Me.lblToDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblFromDate
        '
        Me.lblFromDate.BackColor = System.Drawing.Color.White
        Me.lblFromDate.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblFromDate.Font = New System.Drawing.Font("Saysettha OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFromDate.Location = New System.Drawing.Point(281, 59)
        Me.lblFromDate.Name = "lblFromDate"
        Me.lblFromDate.Size = New System.Drawing.Size(104, 31)
        Me.lblFromDate.TabIndex = 11
        Me.lblFromDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dpAllYear
        '
        Me.dpAllYear.CustomFormat = "yyyy"
        Me.dpAllYear.Font = New System.Drawing.Font("Saysettha OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dpAllYear.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dpAllYear.Location = New System.Drawing.Point(100, 96)
        Me.dpAllYear.Name = "dpAllYear"
        Me.dpAllYear.ShowUpDown = True
        Me.dpAllYear.Size = New System.Drawing.Size(66, 35)
        Me.dpAllYear.TabIndex = 17
        '
        'DTmonth_from
        '
        Me.DTmonth_from.CustomFormat = "MM"
        Me.DTmonth_from.Font = New System.Drawing.Font("Saysettha OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTmonth_from.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTmonth_from.Location = New System.Drawing.Point(196, 57)
        Me.DTmonth_from.Name = "DTmonth_from"
        Me.DTmonth_from.ShowUpDown = True
        Me.DTmonth_from.Size = New System.Drawing.Size(54, 35)
        Me.DTmonth_from.TabIndex = 6
        '
        'OptYear
        '
        Me.OptYear.AutoSize = True
        Me.OptYear.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptYear.Location = New System.Drawing.Point(22, 97)
        Me.OptYear.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.OptYear.Name = "OptYear"
        Me.OptYear.Size = New System.Drawing.Size(39, 29)
        Me.OptYear.TabIndex = 16
        Me.OptYear.TabStop = True
        Me.OptYear.Text = "ປີ"
        Me.OptYear.UseVisualStyleBackColor = True
        '
        'OptMonth
        '
        Me.OptMonth.AutoSize = True
        Me.OptMonth.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptMonth.Location = New System.Drawing.Point(23, 55)
        Me.OptMonth.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.OptMonth.Name = "OptMonth"
        Me.OptMonth.Size = New System.Drawing.Size(62, 29)
        Me.OptMonth.TabIndex = 4
        Me.OptMonth.TabStop = True
        Me.OptMonth.Text = "ເດືອນ"
        Me.OptMonth.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.TextBox7)
        Me.Panel1.Controls.Add(Me.CheckBox1)
        Me.Panel1.Controls.Add(Me.TextBox1)
        Me.Panel1.Controls.Add(Me.CheckBox4)
        Me.Panel1.Controls.Add(Me.TextBox3)
        Me.Panel1.Controls.Add(Me.CheckBox8)
        Me.Panel1.Controls.Add(Me.DateTimePicker1)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.DateTimePicker2)
        Me.Panel1.Controls.Add(Me.CheckBox9)
        Me.Panel1.Controls.Add(Me.DateTimePicker4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.DateTimePicker3)
        Me.Panel1.Controls.Add(Me.CheckBox11)
        Me.Panel1.Controls.Add(Me.TextBox6)
        Me.Panel1.Controls.Add(Me.TextBox8)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Location = New System.Drawing.Point(1, 471)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(31, 18)
        Me.Panel1.TabIndex = 297
        '
        'Frm_RPT_SATITE_IN
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 25.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1066, 565)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.TextBox9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txtSig4)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.txtSig3)
        Me.Controls.Add(Me.txtSig2)
        Me.Controls.Add(Me.txtSig1)
        Me.Controls.Add(Me.txtNo_id)
        Me.Controls.Add(Me.txtplace)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.TextBox5)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.ComboBox2)
        Me.Controls.Add(Me.CheckBox10)
        Me.Controls.Add(Me.CheckBox7)
        Me.Controls.Add(Me.CheckBox6)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.CheckBox5)
        Me.Controls.Add(Me.CheckBox3)
        Me.Controls.Add(Me.txtSecType)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.btnServ)
        Me.Controls.Add(Me.CndClose)
        Me.Controls.Add(Me.FG)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.GroupBox5)
        Me.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.Name = "Frm_RPT_SATITE_IN"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ເອກະສານເຂົ້າ"
        CType(Me.FG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents FG As AxVSFlex8U.AxVSFlexGrid
    Friend WithEvents CndClose As System.Windows.Forms.Button
    Friend WithEvents btnServ As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents txtSecType As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker3 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker4 As System.Windows.Forms.DateTimePicker
    Friend WithEvents CheckBox9 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox10 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox11 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtSig4 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtSig3 As System.Windows.Forms.TextBox
    Friend WithEvents txtSig2 As System.Windows.Forms.TextBox
    Friend WithEvents txtSig1 As System.Windows.Forms.TextBox
    Friend WithEvents txtNo_id As System.Windows.Forms.TextBox
    Friend WithEvents txtplace As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dpToDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dpFromDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents OptDuring As System.Windows.Forms.RadioButton
    Friend WithEvents lblToDate As System.Windows.Forms.Label
    Friend WithEvents lblFromDate As System.Windows.Forms.Label
    Friend WithEvents dpAllYear As System.Windows.Forms.DateTimePicker
    Friend WithEvents dpYear As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTmonth_from As System.Windows.Forms.DateTimePicker
    Friend WithEvents dpMonth As System.Windows.Forms.DateTimePicker
    Friend WithEvents OptYear As System.Windows.Forms.RadioButton
    Friend WithEvents OptMonth As System.Windows.Forms.RadioButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
