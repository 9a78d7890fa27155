<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_DoCument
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
        Me.txtDcm_Id = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtDcm_Nm = New System.Windows.Forms.TextBox()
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
        Me.btnAdd.Location = New System.Drawing.Point(64, 12)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(117, 54)
        Me.btnAdd.TabIndex = 1
        Me.btnAdd.Text = "ເພີ່ມ"
        '
        'cmdSave
        '
        Me.cmdSave.Location = New System.Drawing.Point(183, 12)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(117, 54)
        Me.cmdSave.TabIndex = 2
        Me.cmdSave.Text = "ບັນທຶກ"
        '
        'btnDel
        '
        Me.btnDel.Location = New System.Drawing.Point(302, 12)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(117, 54)
        Me.btnDel.TabIndex = 3
        Me.btnDel.Text = "ລຶບ"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Phetsarath OT", 24.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label2.Location = New System.Drawing.Point(430, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "ລາຍການເອກະສານ"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(110, 77)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "ລະຫັດ:"
        '
        'txtDcm_Id
        '
        Me.txtDcm_Id.Location = New System.Drawing.Point(181, 71)
        Me.txtDcm_Id.Name = "txtDcm_Id"
        Me.txtDcm_Id.ReadOnly = True
        Me.txtDcm_Id.Size = New System.Drawing.Size(237, 35)
        Me.txtDcm_Id.TabIndex = 4
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(60, 113)
        Me.Label16.Name = "Label16"
        Me.Label16.Text = "ຊື່ເອກະສານ:"
        '
        'txtDcm_Nm
        '
        Me.txtDcm_Nm.Location = New System.Drawing.Point(181, 110)
        Me.txtDcm_Nm.Name = "txtDcm_Nm"
        Me.txtDcm_Nm.Size = New System.Drawing.Size(729, 35)
        Me.txtDcm_Nm.TabIndex = 5
        '
        'FG
        '
        Me.FG.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FG.Location = New System.Drawing.Point(12, 153)
        Me.FG.Name = "FG"
        Me.FG.Size = New System.Drawing.Size(919, 358)
        Me.FG.TabIndex = 6
        '
        'Frm_DoCument
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 25.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(943, 523)
        Me.Controls.Add(Me.FG)
        Me.Controls.Add(Me.txtDcm_Nm)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.txtDcm_Id)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnDel)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.CndClose)
        Me.Font = New System.Drawing.Font("Phetsarath OT", 12.0!)
        Me.Name = "Frm_DoCument"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ລາຍການເອກະສານ"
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
    Friend WithEvents txtDcm_Id As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtDcm_Nm As System.Windows.Forms.TextBox
    Friend WithEvents FG As AxVSFlex8U.AxVSFlexGrid
End Class
