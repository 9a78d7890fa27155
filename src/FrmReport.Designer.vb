<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmReport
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
        Me.components = New System.ComponentModel.Container()
        Dim ReportDataSource1 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.BindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.SyreRenDataSet = New SyreRen.SyreRenDataSet()
        Me.AP_SignBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.AP_SignTableAdapter = New SyreRen.SyreRenDataSetTableAdapters.AP_SignTableAdapter()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SyreRenDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AP_SignBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ReportViewer1
        '
        Me.ReportViewer1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        ReportDataSource1.Name = "SyreRenDataSet_AP_Sign"
        ReportDataSource1.Value = Me.AP_SignBindingSource
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource1)
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "SyreRen.Report1.rdlc"
        Me.ReportViewer1.Location = New System.Drawing.Point(12, 12)
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.ReportViewer1.Size = New System.Drawing.Size(660, 373)
        Me.ReportViewer1.TabIndex = 0
        '
        'BindingSource1
        '
        Me.BindingSource1.DataSource = Me.SyreRenDataSet
        Me.BindingSource1.Position = 0
        '
        'SyreRenDataSet
        '
        Me.SyreRenDataSet.DataSetName = "SyreRenDataSet"
        Me.SyreRenDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'AP_SignBindingSource
        '
        Me.AP_SignBindingSource.DataMember = "AP_Sign"
        Me.AP_SignBindingSource.DataSource = Me.SyreRenDataSet
        '
        'AP_SignTableAdapter
        '
        Me.AP_SignTableAdapter.ClearBeforeFill = True
        '
        'FrmReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(684, 397)
        Me.Controls.Add(Me.ReportViewer1)
        Me.Name = "FrmReport"
        Me.Text = "FrmReport"
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SyreRenDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AP_SignBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents AP_SignBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents SyreRenDataSet As SyreRen.SyreRenDataSet
    Friend WithEvents BindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents AP_SignTableAdapter As SyreRen.SyreRenDataSetTableAdapters.AP_SignTableAdapter
End Class
