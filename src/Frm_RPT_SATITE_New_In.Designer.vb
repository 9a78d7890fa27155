<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_RPT_SATITE_New_In

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.CndClose = New System.Windows.Forms.Button
        Me.btnPrint = New System.Windows.Forms.Button
        Me.btnServ = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.OptDuring = New System.Windows.Forms.RadioButton
        Me.dpFromDate = New System.Windows.Forms.DateTimePicker
        Me.dpToDate = New System.Windows.Forms.DateTimePicker
        Me.OptMonth = New System.Windows.Forms.RadioButton
        Me.dpMonth = New System.Windows.Forms.DateTimePicker
        Me.DTmonth_from = New System.Windows.Forms.DateTimePicker
        Me.dpYear = New System.Windows.Forms.DateTimePicker
        Me.lblFromDate = New System.Windows.Forms.Label
        Me.OptYear = New System.Windows.Forms.RadioButton
        Me.dpAllYear = New System.Windows.Forms.DateTimePicker
        Me.lblToDate = New System.Windows.Forms.Label
        Me.OptGrp = New System.Windows.Forms.RadioButton
        Me.DateTimePicker5 = New System.Windows.Forms.DateTimePicker
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.TextBox2 = New System.Windows.Forms.ComboBox
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.TextBox5 = New System.Windows.Forms.ComboBox
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.TextBox4 = New System.Windows.Forms.ComboBox
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.txtNo_id = New System.Windows.Forms.TextBox
        Me.txtSig1 = New System.Windows.Forms.TextBox
        Me.txtSig2 = New System.Windows.Forms.TextBox
        Me.txtSig3 = New System.Windows.Forms.TextBox
        Me.txtSig4 = New System.Windows.Forms.TextBox
        Me.txtplace = New System.Windows.Forms.TextBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.CheckBox6 = New System.Windows.Forms.CheckBox
        Me.CheckBox7 = New System.Windows.Forms.CheckBox
        Me.CheckBox8 = New System.Windows.Forms.CheckBox
        Me.CheckBox9 = New System.Windows.Forms.CheckBox
        Me.CheckBox10 = New System.Windows.Forms.CheckBox
        Me.CheckBox11 = New System.Windows.Forms.CheckBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.txtSecType = New System.Windows.Forms.ComboBox
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker
        Me.DateTimePicker3 = New System.Windows.Forms.DateTimePicker
        Me.DateTimePicker4 = New System.Windows.Forms.DateTimePicker
        Me.FG = New AxVSFlex8U.AxVSFlexGrid
        Me.SuspendLayout()
        Me.CndClose.Location = New System.Drawing.Point(12, 12)
        Me.CndClose.Size = New System.Drawing.Size(90, 36)
        Me.CndClose.Text = "ປິດ"
        Me.Controls.Add(Me.CndClose)
        Me.btnPrint.Location = New System.Drawing.Point(110, 12)
        Me.btnPrint.Size = New System.Drawing.Size(140, 36)
        Me.btnPrint.Text = "ພິມລາຍງານ"
        Me.Controls.Add(Me.btnPrint)
        Me.btnServ.Location = New System.Drawing.Point(258, 12)
        Me.btnServ.Size = New System.Drawing.Size(120, 36)
        Me.btnServ.Text = "ຄົ້ນຫາ"
        Me.btnServ.Visible = False
        Me.Controls.Add(Me.btnServ)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 56)
        Me.GroupBox1.Size = New System.Drawing.Size(520, 160)
        Me.GroupBox1.Text = "ໄລຍະ"
        Me.Controls.Add(Me.GroupBox1)
        Me.OptDuring.Location = New System.Drawing.Point(10, 22)
        Me.OptDuring.Size = New System.Drawing.Size(100, 24)
        Me.OptDuring.Text = "ແຕ່ວັນທີ່"
        Me.GroupBox1.Controls.Add(Me.OptDuring)
        Me.dpFromDate.Location = New System.Drawing.Point(120, 20)
        Me.dpFromDate.Size = New System.Drawing.Size(120, 24)
        Me.dpFromDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dpFromDate.CustomFormat = "dd/MM/yyyy"
        Me.GroupBox1.Controls.Add(Me.dpFromDate)
        Me.dpToDate.Location = New System.Drawing.Point(250, 20)
        Me.dpToDate.Size = New System.Drawing.Size(120, 24)
        Me.dpToDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dpToDate.CustomFormat = "dd/MM/yyyy"
        Me.GroupBox1.Controls.Add(Me.dpToDate)
        Me.OptMonth.Location = New System.Drawing.Point(10, 56)
        Me.OptMonth.Size = New System.Drawing.Size(100, 24)
        Me.OptMonth.Text = "ເດືອນ"
        Me.GroupBox1.Controls.Add(Me.OptMonth)
        Me.dpMonth.Location = New System.Drawing.Point(120, 54)
        Me.dpMonth.Size = New System.Drawing.Size(60, 24)
        Me.dpMonth.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dpMonth.CustomFormat = "MM"
        Me.dpMonth.ShowUpDown = True
        Me.GroupBox1.Controls.Add(Me.dpMonth)
        Me.DTmonth_from.Location = New System.Drawing.Point(186, 54)
        Me.DTmonth_from.Size = New System.Drawing.Size(60, 24)
        Me.DTmonth_from.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTmonth_from.CustomFormat = "MM"
        Me.DTmonth_from.ShowUpDown = True
        Me.GroupBox1.Controls.Add(Me.DTmonth_from)
        Me.dpYear.Location = New System.Drawing.Point(252, 54)
        Me.dpYear.Size = New System.Drawing.Size(80, 24)
        Me.dpYear.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dpYear.CustomFormat = "yyyy"
        Me.dpYear.ShowUpDown = True
        Me.GroupBox1.Controls.Add(Me.dpYear)
        Me.lblFromDate.Location = New System.Drawing.Point(380, 56)
        Me.lblFromDate.Size = New System.Drawing.Size(120, 24)
        Me.GroupBox1.Controls.Add(Me.lblFromDate)
        Me.OptYear.Location = New System.Drawing.Point(10, 90)
        Me.OptYear.Size = New System.Drawing.Size(100, 24)
        Me.OptYear.Text = "ປີ"
        Me.GroupBox1.Controls.Add(Me.OptYear)
        Me.dpAllYear.Location = New System.Drawing.Point(120, 88)
        Me.dpAllYear.Size = New System.Drawing.Size(80, 24)
        Me.dpAllYear.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dpAllYear.CustomFormat = "yyyy"
        Me.dpAllYear.ShowUpDown = True
        Me.GroupBox1.Controls.Add(Me.dpAllYear)
        Me.lblToDate.Location = New System.Drawing.Point(380, 90)
        Me.lblToDate.Size = New System.Drawing.Size(120, 24)
        Me.GroupBox1.Controls.Add(Me.lblToDate)
        Me.OptGrp.Location = New System.Drawing.Point(10, 124)
        Me.OptGrp.Size = New System.Drawing.Size(100, 24)
        Me.OptGrp.Text = "ປະຈຳງວດ ປີ"
        Me.GroupBox1.Controls.Add(Me.OptGrp)
        Me.DateTimePicker5.Location = New System.Drawing.Point(120, 122)
        Me.DateTimePicker5.Size = New System.Drawing.Size(80, 24)
        Me.DateTimePicker5.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker5.CustomFormat = "yyyy"
        Me.DateTimePicker5.ShowUpDown = True
        Me.GroupBox1.Controls.Add(Me.DateTimePicker5)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 224)
        Me.GroupBox2.Size = New System.Drawing.Size(520, 130)
        Me.GroupBox2.Text = "ຕາມ"
        Me.Controls.Add(Me.GroupBox2)
        Me.RadioButton1.Location = New System.Drawing.Point(10, 22)
        Me.RadioButton1.Size = New System.Drawing.Size(140, 24)
        Me.RadioButton1.Text = "ອົງກອນຜູ່ແຕ່ງ"
        Me.GroupBox2.Controls.Add(Me.RadioButton1)
        Me.TextBox2.Location = New System.Drawing.Point(160, 20)
        Me.TextBox2.Size = New System.Drawing.Size(340, 24)
        Me.GroupBox2.Controls.Add(Me.TextBox2)
        Me.RadioButton2.Location = New System.Drawing.Point(10, 58)
        Me.RadioButton2.Size = New System.Drawing.Size(140, 24)
        Me.RadioButton2.Text = "ຊື່ເອກະສານ"
        Me.GroupBox2.Controls.Add(Me.RadioButton2)
        Me.TextBox5.Location = New System.Drawing.Point(160, 56)
        Me.TextBox5.Size = New System.Drawing.Size(340, 24)
        Me.GroupBox2.Controls.Add(Me.TextBox5)
        Me.RadioButton3.Location = New System.Drawing.Point(10, 94)
        Me.RadioButton3.Size = New System.Drawing.Size(140, 24)
        Me.RadioButton3.Text = "ບ່ອນນຳສົ່ງ"
        Me.GroupBox2.Controls.Add(Me.RadioButton3)
        Me.TextBox4.Location = New System.Drawing.Point(160, 92)
        Me.TextBox4.Size = New System.Drawing.Size(340, 24)
        Me.GroupBox2.Controls.Add(Me.TextBox4)
        Me.TextBox9.Location = New System.Drawing.Point(560, 60)
        Me.TextBox9.Size = New System.Drawing.Size(400, 24)
        Me.TextBox9.Text = "ລາຍງານສະຖິຕິເອກະສານເຂົ້າ"
        Me.Controls.Add(Me.TextBox9)
        Me.txtNo_id.Location = New System.Drawing.Point(560, 92)
        Me.txtNo_id.Size = New System.Drawing.Size(400, 24)
        Me.Controls.Add(Me.txtNo_id)
        Me.txtSig1.Location = New System.Drawing.Point(560, 124)
        Me.txtSig1.Size = New System.Drawing.Size(400, 24)
        Me.Controls.Add(Me.txtSig1)
        Me.txtSig2.Location = New System.Drawing.Point(560, 156)
        Me.txtSig2.Size = New System.Drawing.Size(400, 24)
        Me.Controls.Add(Me.txtSig2)
        Me.txtSig3.Location = New System.Drawing.Point(560, 188)
        Me.txtSig3.Size = New System.Drawing.Size(400, 24)
        Me.Controls.Add(Me.txtSig3)
        Me.txtSig4.Location = New System.Drawing.Point(560, 220)
        Me.txtSig4.Size = New System.Drawing.Size(400, 24)
        Me.Controls.Add(Me.txtSig4)
        Me.txtplace.Location = New System.Drawing.Point(560, 252)
        Me.txtplace.Size = New System.Drawing.Size(400, 24)
        Me.Controls.Add(Me.txtplace)
        Me.Panel1.Location = New System.Drawing.Point(560, 290)
        Me.Panel1.Size = New System.Drawing.Size(400, 60)
        Me.Panel1.Visible = False
        Me.Controls.Add(Me.Panel1)
        Me.Panel1.Controls.Add(Me.CheckBox1)
        Me.Panel1.Controls.Add(Me.CheckBox2)
        Me.Panel1.Controls.Add(Me.CheckBox3)
        Me.Panel1.Controls.Add(Me.CheckBox4)
        Me.Panel1.Controls.Add(Me.CheckBox5)
        Me.Panel1.Controls.Add(Me.CheckBox6)
        Me.Panel1.Controls.Add(Me.CheckBox7)
        Me.Panel1.Controls.Add(Me.CheckBox8)
        Me.Panel1.Controls.Add(Me.CheckBox9)
        Me.Panel1.Controls.Add(Me.CheckBox10)
        Me.Panel1.Controls.Add(Me.CheckBox11)
        Me.Panel1.Controls.Add(Me.TextBox1)
        Me.Panel1.Controls.Add(Me.TextBox3)
        Me.Panel1.Controls.Add(Me.TextBox6)
        Me.Panel1.Controls.Add(Me.TextBox7)
        Me.Panel1.Controls.Add(Me.TextBox8)
        Me.txtSecType.Items.AddRange(New Object() {"ທຳມະດາ", "ດ່ວນ", "ດ່ວນທີ່ສຸດ"})
        Me.Panel1.Controls.Add(Me.txtSecType)
        Me.ComboBox1.Items.AddRange(New Object() {"  ", "ລັບ", "ລັບທີສຸດ", "ລັບສະເພາະ"})
        Me.Panel1.Controls.Add(Me.ComboBox1)
        Me.ComboBox2.Items.AddRange(New Object() {"ຍັງບໍ່ທັນໄດ້ແກ້ໄຂ", "ແກ້ໄຂແລ້ວ"})
        Me.Panel1.Controls.Add(Me.ComboBox2)
        Me.Panel1.Controls.Add(Me.DateTimePicker1)
        Me.Panel1.Controls.Add(Me.DateTimePicker2)
        Me.Panel1.Controls.Add(Me.DateTimePicker3)
        Me.Panel1.Controls.Add(Me.DateTimePicker4)
        Me.FG.Location = New System.Drawing.Point(12, 362)
        Me.FG.Size = New System.Drawing.Size(948, 190)
        Me.FG.Visible = False
        Me.Controls.Add(Me.FG)
        Me.RadioButton1.Checked = True
        Me.OptDuring.Checked = True
        Me.ClientSize = New System.Drawing.Size(972, 564)
        Me.Name = "Frm_RPT_SATITE_New_In"
        Me.Text = "ລາຍງານສະຖິຕິເອກະສານເຂົ້າ"
        AddHandler Me.Load, AddressOf Frm_RPT_SATITE_New_In_Load
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents CndClose As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents btnServ As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
