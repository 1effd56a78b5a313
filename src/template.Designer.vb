<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class template
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        components = New ComponentModel.Container()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(template))
        BackgroundWorker1 = New ComponentModel.BackgroundWorker()
        BackgroundWorker_import = New ComponentModel.BackgroundWorker()
        BindingSource_タッチコール = New BindingSource(components)
        TimerWork = New Timer(components)
        template_timer = New Timer(components)
        image = New PictureBox()
        StatusStrip_footer = New StatusStrip()
        ToolStripStatusLabel_text = New ToolStripStatusLabel()
        ToolStripStatusLabel_hr = New ToolStripStatusLabel()
        ToolStripStatusLabel_min = New ToolStripStatusLabel()
        ToolStripStatusLabel_csv = New ToolStripStatusLabel()
        ToolStripStatusLabel_space = New ToolStripStatusLabel()
        BindingSource_総合成績 = New BindingSource(components)
        OpenFileDialog1 = New OpenFileDialog()
        FolderBrowserDialog1 = New FolderBrowserDialog()
        ComboBox_トーナメント選択 = New ComboBox()
        CType(image, ComponentModel.ISupportInitialize).BeginInit()
        StatusStrip_footer.SuspendLayout()
        CType(BindingSource_総合成績, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' BackgroundWorker1
        ' 
        ' 
        ' BackgroundWorker_import
        ' 
        ' 
        ' TimerWork
        ' 
        '
        '
        'template_timer
        '
        '
        ' image
        ' 
        image.BorderStyle = BorderStyle.FixedSingle
        image.Image = CType(resources.GetObject("image.Image"), Image)
        image.InitialImage = CType(resources.GetObject("image.InitialImage"), Image)
        image.Location = New Point(0, 0)
        image.Name = "image"
        image.Size = New Size(32, 32)
        image.SizeMode = PictureBoxSizeMode.AutoSize
        image.TabIndex = 199
        image.TabStop = False
        ' 
        ' StatusStrip_footer
        ' 
        StatusStrip_footer.Dock = DockStyle.Bottom
        StatusStrip_footer.Items.AddRange(New ToolStripItem() {ToolStripStatusLabel_text, ToolStripStatusLabel_hr, ToolStripStatusLabel_min, ToolStripStatusLabel_csv, ToolStripStatusLabel_space})
        StatusStrip_footer.Location = New Point(0, 328)
        StatusStrip_footer.Name = "StatusStrip_footer"
        StatusStrip_footer.Size = New Size(944, 23)
        StatusStrip_footer.SizingGrip = False
        StatusStrip_footer.TabIndex = 200
        StatusStrip_footer.Text = "StatusStrip1"
        ' 
        ' ToolStripStatusLabel_text
        ' 
        ToolStripStatusLabel_text.Name = "ToolStripStatusLabel_text"
        ToolStripStatusLabel_text.Size = New Size(166, 18)
        ToolStripStatusLabel_text.Text = "大会設定ファイルは選択されていません。"
        ' 
        ' ToolStripStatusLabel_hr
        ' 
        ToolStripStatusLabel_hr.Name = "ToolStripStatusLabel_hr"
        ToolStripStatusLabel_hr.Size = New Size(545, 18)
        ToolStripStatusLabel_hr.Spring = True
        ' 
        ' ToolStripStatusLabel_min
        ' 
        ToolStripStatusLabel_min.Name = "ToolStripStatusLabel_min"
        ToolStripStatusLabel_min.Size = New Size(12, 18)
        ToolStripStatusLabel_min.Text = ":"
        ToolStripStatusLabel_min.ToolTipText = "テスト用"
        ' 
        ' ToolStripStatusLabel_csv
        ' 
        ToolStripStatusLabel_csv.Name = "ToolStripStatusLabel_csv"
        ToolStripStatusLabel_csv.Size = New Size(166, 18)
        ToolStripStatusLabel_csv.Text = "大会設定ファイルは選択されていません。"
        ' 
        ' ToolStripStatusLabel_space
        ' 
        ToolStripStatusLabel_space.Name = "ToolStripStatusLabel_space"
        ToolStripStatusLabel_space.Size = New Size(30, 18)
        ToolStripStatusLabel_space.Text = "           "
        ' 
        ' ComboBox_トーナメント選択
        ' 
        ComboBox_トーナメント選択.DropDownStyle = ComboBoxStyle.DropDownList
        ComboBox_トーナメント選択.Location = New Point(50, 4)
        ComboBox_トーナメント選択.Name = "ComboBox_トーナメント選択"
        ComboBox_トーナメント選択.Size = New Size(400, 33)
        ComboBox_トーナメント選択.TabIndex = 1
        ' 
        ' OpenFileDialog1
        ' 
        OpenFileDialog1.FileName = "OpenFileDialog1"
        OpenFileDialog1.Title = "テンプレートファイルの選択"
        ' 
        ' template
        ' 
        AutoScaleDimensions = New SizeF(13F, 25F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(944, 351)
        Controls.Add(StatusStrip_footer)
        Controls.Add(image)
        Controls.Add(ComboBox_トーナメント選択)
        Icon = CType(resources.GetObject("$this.Icon"), Icon)
        Name = "template"
        Text = "スイスホカタ法による総合成績集計"
        CType(image, ComponentModel.ISupportInitialize).EndInit()
        StatusStrip_footer.ResumeLayout(False)
        StatusStrip_footer.PerformLayout()
        CType(BindingSource_総合成績, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
        PerformLayout()

    End Sub

    Friend WithEvents BackgroundWorker1 As ComponentModel.BackgroundWorker
    Friend WithEvents BackgroundWorker_import As ComponentModel.BackgroundWorker
    Friend WithEvents BindingSource_タッチコール As BindingSource
    Friend WithEvents TimerWork As Timer
    Friend WithEvents template_timer As Timer
    Friend WithEvents image As PictureBox
    Friend WithEvents StatusStrip_footer As StatusStrip
    Friend WithEvents ToolStripStatusLabel_hr As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel_min As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel_text As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel_space As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel_csv As ToolStripStatusLabel
    Friend WithEvents BindingSource_総合成績 As BindingSource
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents FolderBrowserDialog1 As FolderBrowserDialog
    Friend WithEvents ComboBox_トーナメント選択 As ComboBox
End Class
