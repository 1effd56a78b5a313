<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_競技順印刷
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ReportDataSource1 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_競技順印刷))
        Me.Q_競技順BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.templateDataSet = New 水泳競技大会システム.templateDataSet()
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.Q_競技順TableAdapter = New 水泳競技大会システム.templateDataSetTableAdapters.Q_競技順TableAdapter()
        CType(Me.Q_競技順BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.templateDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Q_競技順BindingSource
        '
        Me.Q_競技順BindingSource.DataMember = "Q_競技順"
        Me.Q_競技順BindingSource.DataSource = Me.templateDataSet
        '
        'templateDataSet
        '
        Me.templateDataSet.DataSetName = "templateDataSet"
        Me.templateDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ReportViewer1
        '
        Me.ReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        ReportDataSource1.Name = "DataSet1"
        ReportDataSource1.Value = Me.Q_競技順BindingSource
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource1)
        Me.ReportViewer1.LocalReport.DisplayName = "競技順"
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "水泳競技大会システム.競技順.rdlc"
        Me.ReportViewer1.Location = New System.Drawing.Point(0, 0)
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.ReportViewer1.ServerReport.BearerToken = Nothing
        Me.ReportViewer1.Size = New System.Drawing.Size(884, 861)
        Me.ReportViewer1.TabIndex = 0
        '
        'Q_競技順TableAdapter
        '
        Me.Q_競技順TableAdapter.ClearBeforeFill = True
        '
        'F_競技順印刷
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(884, 861)
        Me.Controls.Add(Me.ReportViewer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "F_競技順印刷"
        Me.Text = "競技順印刷"
        Me.TopMost = True
        CType(Me.Q_競技順BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.templateDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents Q_競技順BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents templateDataSet As 水泳競技大会システム.templateDataSet
    Friend WithEvents Q_競技順TableAdapter As 水泳競技大会システム.templateDataSetTableAdapters.Q_競技順TableAdapter
End Class
