<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPreview
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.CryViewer1 = New CrystalDecisions.Windows.Forms.CrystalReportViewer
        Me.SuspendLayout()
        '
        'CryViewer1
        '
        Me.CryViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CryViewer1.Location = New System.Drawing.Point(0, 0)
        Me.CryViewer1.Name = "CryViewer1"
        Me.CryViewer1.Size = New System.Drawing.Size(884, 561)
        Me.CryViewer1.TabIndex = 0
        '
        'FrmPreview
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(884, 561)
        Me.Controls.Add(Me.CryViewer1)
        Me.Name = "FrmPreview"
        Me.Text = "ລາຍງານ"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CryViewer1 As CrystalDecisions.Windows.Forms.CrystalReportViewer
End Class
