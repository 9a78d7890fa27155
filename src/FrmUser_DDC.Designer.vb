<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmUser_DDC
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.CndClose = New System.Windows.Forms.Button()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.btnDel = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtUserID = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtUserName = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmbPermiss = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cmbDeprt = New System.Windows.Forms.ComboBox()
        Me.chkAdd = New System.Windows.Forms.CheckBox()
        Me.chkEdt = New System.Windows.Forms.CheckBox()
        Me.chkDel = New System.Windows.Forms.CheckBox()
        Me.FG = New AxVSFlex8U.AxVSFlexGrid()
        CType(Me.FG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CndClose
        '
        Me.CndClose.Location = New System.Drawing.Point(5, 12)
        Me.CndClose.Name = "CndClose"
        Me.CndClose.Size = New System.Drawing.Size(55, 54)
        Me.CndClose.TabIndex = 0
        Me.CndClose.Text = "ປິດ"
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(64, 14)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(117, 54)
        Me.btnAdd.TabIndex = 1
        Me.btnAdd.Text = "ເພີ່ມ"
        '
        'cmdSave
        '
        Me.cmdSave.Location = New System.Drawing.Point(183, 14)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(117, 54)
        Me.cmdSave.TabIndex = 2
        Me.cmdSave.Text = "ບັນທຶກ"
        '
        'btnDel
        '
        Me.btnDel.Location = New System.Drawing.Point(301, 14)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(117, 54)
        Me.btnDel.TabIndex = 3
        Me.btnDel.Text = "ລຶບ"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label2.Location = New System.Drawing.Point(543, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "ຂໍ້ມູນຜູ່ໃຊ້"
        Me.Label2.Font = New System.Drawing.Font("Phetsarath OT", 20.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label1.Location = New System.Drawing.Point(20, 84)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "ລະຫັດ:"
        '
        'txtUserID
        '
        Me.txtUserID.Location = New System.Drawing.Point(130, 80)
        Me.txtUserID.Name = "txtUserID"
        Me.txtUserID.Size = New System.Drawing.Size(150, 33)
        Me.txtUserID.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label3.Location = New System.Drawing.Point(300, 84)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "ຊື່ຜູ່ໃຊ້:"
        '
        'txtUserName
        '
        Me.txtUserName.Location = New System.Drawing.Point(400, 80)
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.Size = New System.Drawing.Size(300, 33)
        Me.txtUserName.TabIndex = 8
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label4.Location = New System.Drawing.Point(20, 124)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "ລະຫັດຜ່ານ:"
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(130, 120)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.Size = New System.Drawing.Size(150, 33)
        Me.txtPassword.TabIndex = 10
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label5.Location = New System.Drawing.Point(300, 124)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "ສະຖານະ:"
        '
        'cmbPermiss
        '
        Me.cmbPermiss.Location = New System.Drawing.Point(400, 120)
        Me.cmbPermiss.Name = "cmbPermiss"
        Me.cmbPermiss.Size = New System.Drawing.Size(150, 33)
        Me.cmbPermiss.TabIndex = 12
        Me.cmbPermiss.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPermiss.Items.AddRange(New Object() {"Admin", "User"})
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label6.Location = New System.Drawing.Point(570, 124)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "ພະແນກ:"
        '
        'cmbDeprt
        '
        Me.cmbDeprt.Location = New System.Drawing.Point(650, 120)
        Me.cmbDeprt.Name = "cmbDeprt"
        Me.cmbDeprt.Size = New System.Drawing.Size(270, 33)
        Me.cmbDeprt.TabIndex = 14
        Me.cmbDeprt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'chkAdd
        '
        Me.chkAdd.Location = New System.Drawing.Point(130, 160)
        Me.chkAdd.Name = "chkAdd"
        Me.chkAdd.Size = New System.Drawing.Size(100, 30)
        Me.chkAdd.TabIndex = 15
        Me.chkAdd.Text = "ເພີ່ມ"
        '
        'chkEdt
        '
        Me.chkEdt.Location = New System.Drawing.Point(240, 160)
        Me.chkEdt.Name = "chkEdt"
        Me.chkEdt.Size = New System.Drawing.Size(100, 30)
        Me.chkEdt.TabIndex = 16
        Me.chkEdt.Text = "ແກ້ໄຂ"
        '
        'chkDel
        '
        Me.chkDel.Location = New System.Drawing.Point(350, 160)
        Me.chkDel.Name = "chkDel"
        Me.chkDel.Size = New System.Drawing.Size(100, 30)
        Me.chkDel.TabIndex = 17
        Me.chkDel.Text = "ລຶບ"
        '
        'FG
        '
        Me.FG.Location = New System.Drawing.Point(12, 200)
        Me.FG.Name = "FG"
        Me.FG.Size = New System.Drawing.Size(919, 350)
        Me.FG.TabIndex = 18
        Me.FG.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        'FrmUser_DDC
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(943, 560)
        Me.Controls.Add(Me.CndClose)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.btnDel)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtUserID)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtUserName)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtPassword)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cmbPermiss)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.cmbDeprt)
        Me.Controls.Add(Me.chkAdd)
        Me.Controls.Add(Me.chkEdt)
        Me.Controls.Add(Me.chkDel)
        Me.Controls.Add(Me.FG)
        Me.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "FrmUser_DDC"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ຂໍ້ມູນຜູ່ໃຊ້"
        CType(Me.FG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CndClose As System.Windows.Forms.Button
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtUserID As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtUserName As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmbPermiss As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cmbDeprt As System.Windows.Forms.ComboBox
    Friend WithEvents chkAdd As System.Windows.Forms.CheckBox
    Friend WithEvents chkEdt As System.Windows.Forms.CheckBox
    Friend WithEvents chkDel As System.Windows.Forms.CheckBox
    Friend WithEvents FG As AxVSFlex8U.AxVSFlexGrid
End Class
