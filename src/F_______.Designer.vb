<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_得点結果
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_得点結果))
        Me.閉じる = New System.Windows.Forms.Button()
        Me.総合順位計算順 = New System.Windows.Forms.DataGridView()
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.コピーCToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.貼り付けPToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.削除DToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.削除ボタン = New System.Windows.Forms.Button()
        Me.印刷プレビュー = New System.Windows.Forms.Button()
        Me.説明 = New System.Windows.Forms.Label()
        CType(Me.総合順位計算順, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        '閉じる
        '
        Me.閉じる.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.閉じる.Location = New System.Drawing.Point(494, 358)
        Me.閉じる.Name = "閉じる"
        Me.閉じる.Size = New System.Drawing.Size(120, 35)
        Me.閉じる.TabIndex = 20
        Me.閉じる.Text = "閉じる"
        Me.閉じる.UseVisualStyleBackColor = True
        '
        '総合順位計算順
        '
        Me.総合順位計算順.AllowUserToResizeColumns = False
        Me.総合順位計算順.AllowUserToResizeRows = False
        Me.総合順位計算順.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.総合順位計算順.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.総合順位計算順.BackgroundColor = System.Drawing.SystemColors.Control
        Me.総合順位計算順.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.総合順位計算順.ContextMenuStrip = Me.ContextMenuStrip2
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.総合順位計算順.DefaultCellStyle = DataGridViewCellStyle1
        Me.総合順位計算順.Location = New System.Drawing.Point(12, 12)
        Me.総合順位計算順.MultiSelect = False
        Me.総合順位計算順.Name = "総合順位計算順"
        Me.総合順位計算順.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.総合順位計算順.RowTemplate.Height = 21
        Me.総合順位計算順.Size = New System.Drawing.Size(639, 311)
        Me.総合順位計算順.TabIndex = 21
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.コピーCToolStripMenuItem, Me.貼り付けPToolStripMenuItem, Me.削除DToolStripMenuItem})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(131, 70)
        '
        'コピーCToolStripMenuItem
        '
        Me.コピーCToolStripMenuItem.Name = "コピーCToolStripMenuItem"
        Me.コピーCToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.コピーCToolStripMenuItem.Text = "コピー(&C)"
        '
        '貼り付けPToolStripMenuItem
        '
        Me.貼り付けPToolStripMenuItem.Name = "貼り付けPToolStripMenuItem"
        Me.貼り付けPToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.貼り付けPToolStripMenuItem.Text = "貼り付け(&P)"
        '
        '削除DToolStripMenuItem
        '
        Me.削除DToolStripMenuItem.Name = "削除DToolStripMenuItem"
        Me.削除DToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.削除DToolStripMenuItem.Text = "削除(&D)"
        '
        '削除ボタン
        '
        Me.削除ボタン.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.削除ボタン.Location = New System.Drawing.Point(262, 358)
        Me.削除ボタン.Name = "削除ボタン"
        Me.削除ボタン.Size = New System.Drawing.Size(80, 35)
        Me.削除ボタン.TabIndex = 22
        Me.削除ボタン.Text = "行削除"
        Me.削除ボタン.UseVisualStyleBackColor = True
        '
        '印刷プレビュー
        '
        Me.印刷プレビュー.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.印刷プレビュー.Location = New System.Drawing.Point(358, 358)
        Me.印刷プレビュー.Name = "印刷プレビュー"
        Me.印刷プレビュー.Size = New System.Drawing.Size(120, 35)
        Me.印刷プレビュー.TabIndex = 23
        Me.印刷プレビュー.Text = "印刷プレビュー"
        Me.印刷プレビュー.UseVisualStyleBackColor = True
        '
        '説明
        '
        Me.説明.AutoSize = True
        Me.説明.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.説明.Location = New System.Drawing.Point(12, 326)
        Me.説明.Name = "説明"
        Me.説明.Size = New System.Drawing.Size(173, 13)
        Me.説明.TabIndex = 24
        Me.説明.Text = "*計算①は入力必須項目です。"
        '
        'F_得点結果
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(663, 454)
        Me.ControlBox = False
        Me.Controls.Add(Me.説明)
        Me.Controls.Add(Me.印刷プレビュー)
        Me.Controls.Add(Me.削除ボタン)
        Me.Controls.Add(Me.総合順位計算順)
        Me.Controls.Add(Me.閉じる)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "F_得点結果"
        Me.Text = "得点結果印刷"
        Me.TopMost = True
        CType(Me.総合順位計算順, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents 閉じる As System.Windows.Forms.Button
    Friend WithEvents 総合順位計算順 As System.Windows.Forms.DataGridView
    Friend WithEvents 削除ボタン As System.Windows.Forms.Button
    Friend WithEvents 印刷プレビュー As System.Windows.Forms.Button
    Friend WithEvents ContextMenuStrip2 As ContextMenuStrip
    Friend WithEvents コピーCToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 貼り付けPToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 削除DToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 説明 As Label
End Class
