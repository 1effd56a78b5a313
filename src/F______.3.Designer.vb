<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_クラス設定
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_クラス設定))
        クラス設定 = New System.Windows.Forms.DataGridView()
        ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        コピーCToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        貼り付けPToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        削除DToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        閉じる = New System.Windows.Forms.Button()
        削除ボタン = New System.Windows.Forms.Button()
        切り取りToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        コピーToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        削除ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        CType(クラス設定, System.ComponentModel.ISupportInitialize).BeginInit()
        ContextMenuStrip2.SuspendLayout()
        SuspendLayout()
        ' 
        ' クラス設定
        ' 
        クラス設定.AllowUserToResizeColumns = False
        クラス設定.AllowUserToResizeRows = False
        クラス設定.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        クラス設定.BackgroundColor = System.Drawing.SystemColors.Control
        クラス設定.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        クラス設定.ContextMenuStrip = ContextMenuStrip2
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 11.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(128))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        クラス設定.DefaultCellStyle = DataGridViewCellStyle1
        クラス設定.Location = New System.Drawing.Point(12, 12)
        クラス設定.MultiSelect = False
        クラス設定.Name = "クラス設定"
        クラス設定.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        クラス設定.RowTemplate.Height = 21
        クラス設定.Size = New System.Drawing.Size(311, 427)
        クラス設定.TabIndex = 0
        ' 
        ' ContextMenuStrip2
        ' 
        ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {コピーCToolStripMenuItem, 貼り付けPToolStripMenuItem, 削除DToolStripMenuItem})
        ContextMenuStrip2.Name = "ContextMenuStrip2"
        ContextMenuStrip2.Size = New System.Drawing.Size(131, 70)
        ' 
        ' コピーCToolStripMenuItem
        ' 
        コピーCToolStripMenuItem.Name = "コピーCToolStripMenuItem"
        コピーCToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        コピーCToolStripMenuItem.Text = "コピー(&C)"
        ' 
        ' 貼り付けPToolStripMenuItem
        ' 
        貼り付けPToolStripMenuItem.Name = "貼り付けPToolStripMenuItem"
        貼り付けPToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        貼り付けPToolStripMenuItem.Text = "貼り付け(&P)"
        ' 
        ' 削除DToolStripMenuItem
        ' 
        削除DToolStripMenuItem.Name = "削除DToolStripMenuItem"
        削除DToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        削除DToolStripMenuItem.Text = "削除(&D)"
        ' 
        ' 閉じる
        ' 
        閉じる.Font = New System.Drawing.Font("MS UI Gothic", 10F)
        閉じる.Location = New System.Drawing.Point(184, 469)
        閉じる.Name = "閉じる"
        閉じる.Size = New System.Drawing.Size(120, 35)
        閉じる.TabIndex = 17
        閉じる.Text = "閉じる"
        閉じる.UseVisualStyleBackColor = True
        ' 
        ' 削除ボタン
        ' 
        削除ボタン.Font = New System.Drawing.Font("MS UI Gothic", 10F)
        削除ボタン.Location = New System.Drawing.Point(82, 469)
        削除ボタン.Name = "削除ボタン"
        削除ボタン.Size = New System.Drawing.Size(80, 35)
        削除ボタン.TabIndex = 16
        削除ボタン.Text = "行削除"
        削除ボタン.UseVisualStyleBackColor = True
        ' 
        ' 切り取りToolStripMenuItem
        ' 
        切り取りToolStripMenuItem.Name = "切り取りToolStripMenuItem"
        切り取りToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        切り取りToolStripMenuItem.Text = "切り取り(&T)"
        ' 
        ' コピーToolStripMenuItem
        ' 
        コピーToolStripMenuItem.Name = "コピーToolStripMenuItem"
        コピーToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        コピーToolStripMenuItem.Text = "コピー(&C)"
        ' 
        ' 削除ToolStripMenuItem
        ' 
        削除ToolStripMenuItem.Name = "削除ToolStripMenuItem"
        削除ToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        削除ToolStripMenuItem.Text = "削除(&D)"
        ' 
        ' ToolStripMenuItem1
        ' 
        ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        ToolStripMenuItem1.Size = New System.Drawing.Size(180, 22)
        ToolStripMenuItem1.Text = "切り取り(&T)"
        ' 
        ' ToolStripMenuItem2
        ' 
        ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        ToolStripMenuItem2.Size = New System.Drawing.Size(180, 22)
        ToolStripMenuItem2.Text = "コピー(&C)"
        ' 
        ' ToolStripMenuItem3
        ' 
        ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        ToolStripMenuItem3.Size = New System.Drawing.Size(180, 22)
        ToolStripMenuItem3.Text = "削除(&D)"
        ' 
        ' F_クラス設定
        ' 
        AutoScaleDimensions = New System.Drawing.SizeF(96F, 96F)
        AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        ClientSize = New System.Drawing.Size(348, 558)
        ControlBox = False
        Controls.Add(削除ボタン)
        Controls.Add(閉じる)
        Controls.Add(クラス設定)
        FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Name = "F_クラス設定"
        Text = "クラス設定"
        TopMost = True
        CType(クラス設定, System.ComponentModel.ISupportInitialize).EndInit()
        ContextMenuStrip2.ResumeLayout(False)
        ResumeLayout(False)
    End Sub

    Friend WithEvents クラス設定 As System.Windows.Forms.DataGridView
    Friend WithEvents 閉じる As System.Windows.Forms.Button
    Friend WithEvents 削除ボタン As System.Windows.Forms.Button
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents コピーYToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 貼り付けToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 切り取りToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents コピーToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 削除ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents コピーCToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 貼り付けPToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 削除DToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
