<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmChngPss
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtOld = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtNew = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtConfirm = New System.Windows.Forms.TextBox()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.CndClose = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label1.Location = New System.Drawing.Point(20, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "ລະຫັດຜ່ານເກົ່າ:"
        '
        'txtOld
        '
        Me.txtOld.Location = New System.Drawing.Point(210, 18)
        Me.txtOld.Name = "txtOld"
        Me.txtOld.Size = New System.Drawing.Size(230, 33)
        Me.txtOld.TabIndex = 1
        Me.txtOld.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label2.Location = New System.Drawing.Point(20, 62)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "ລະຫັດຜ່ານໃໝ່:"
        '
        'txtNew
        '
        Me.txtNew.Location = New System.Drawing.Point(210, 58)
        Me.txtNew.Name = "txtNew"
        Me.txtNew.Size = New System.Drawing.Size(230, 33)
        Me.txtNew.TabIndex = 3
        Me.txtNew.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label3.Location = New System.Drawing.Point(20, 102)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "ຢືນຢັນລະຫັດຜ່ານໃໝ່:"
        '
        'txtConfirm
        '
        Me.txtConfirm.Location = New System.Drawing.Point(210, 98)
        Me.txtConfirm.Name = "txtConfirm"
        Me.txtConfirm.Size = New System.Drawing.Size(230, 33)
        Me.txtConfirm.TabIndex = 5
        Me.txtConfirm.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        '
        'cmdSave
        '
        Me.cmdSave.Location = New System.Drawing.Point(210, 150)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(115, 45)
        Me.cmdSave.TabIndex = 6
        Me.cmdSave.Text = "ບັນທຶກ"
        '
        'CndClose
        '
        Me.CndClose.Location = New System.Drawing.Point(330, 150)
        Me.CndClose.Name = "CndClose"
        Me.CndClose.Size = New System.Drawing.Size(110, 45)
        Me.CndClose.TabIndex = 7
        Me.CndClose.Text = "ປິດ"
        '
        'FrmChngPss
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(460, 215)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtOld)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtNew)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtConfirm)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.CndClose)
        Me.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmChngPss"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ປ່ຽນລະຫັດຜ່ານ"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtOld As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtNew As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtConfirm As System.Windows.Forms.TextBox
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents CndClose As System.Windows.Forms.Button
End Class
