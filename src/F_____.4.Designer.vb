<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_得点設定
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
        components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_得点設定))
        Me.得点設定 = New System.Windows.Forms.DataGridView()
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.コピーCToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.貼り付けPToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.削除DToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.削除ボタン = New System.Windows.Forms.Button()
        Me.閉じる = New System.Windows.Forms.Button()
        Me.説明 = New System.Windows.Forms.Label()
        CType(Me.得点設定, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        '得点設定
        '
        Me.得点設定.AllowUserToResizeColumns = False
        Me.得点設定.AllowUserToResizeRows = False
        Me.得点設定.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.得点設定.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.得点設定.BackgroundColor = System.Drawing.SystemColors.Control
        Me.得点設定.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.得点設定.ContextMenuStrip = Me.ContextMenuStrip2
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.得点設定.DefaultCellStyle = DataGridViewCellStyle1
        Me.得点設定.Location = New System.Drawing.Point(12, 12)
        Me.得点設定.MultiSelect = False
        Me.得点設定.Name = "得点設定"
        Me.得点設定.ReadOnly = True
        Me.得点設定.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.得点設定.RowTemplate.Height = 21
        Me.得点設定.Size = New System.Drawing.Size(617, 319)
        Me.得点設定.TabIndex = 1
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
        Me.削除ボタン.Location = New System.Drawing.Point(383, 371)
        Me.削除ボタン.Name = "削除ボタン"
        Me.削除ボタン.Size = New System.Drawing.Size(80, 35)
        Me.削除ボタン.TabIndex = 18
        Me.削除ボタン.Text = "行削除"
        Me.削除ボタン.UseVisualStyleBackColor = True
        '
        '閉じる
        '
        Me.閉じる.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.閉じる.Location = New System.Drawing.Point(485, 371)
        Me.閉じる.Name = "閉じる"
        Me.閉じる.Size = New System.Drawing.Size(120, 35)
        Me.閉じる.TabIndex = 19
        Me.閉じる.Text = "閉じる"
        Me.閉じる.UseVisualStyleBackColor = True
        '
        '説明
        '
        Me.説明.AutoSize = True
        Me.説明.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.説明.Location = New System.Drawing.Point(12, 334)
        Me.説明.Name = "説明"
        Me.説明.Size = New System.Drawing.Size(479, 13)
        Me.説明.TabIndex = 20
        Me.説明.Text = "*1行目（得点なし）は編集できません。得点を登録する場合は，2行目から編集してください。"
        '
        'F_得点設定
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(658, 471)
        Me.ControlBox = False
        Me.Controls.Add(Me.説明)
        Me.Controls.Add(Me.削除ボタン)
        Me.Controls.Add(Me.閉じる)
        Me.Controls.Add(Me.得点設定)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "F_得点設定"
        Me.Text = "得点設定"
        Me.TopMost = True
        CType(Me.得点設定, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents 得点設定 As Windows.Forms.DataGridView
    Friend WithEvents 削除ボタン As Windows.Forms.Button
    Friend WithEvents 閉じる As Windows.Forms.Button
    Friend WithEvents 説明 As Windows.Forms.Label
    Friend WithEvents ContextMenuStrip2 As Windows.Forms.ContextMenuStrip
    Friend WithEvents コピーCToolStripMenuItem As Windows.Forms.ToolStripMenuItem
    Friend WithEvents 貼り付けPToolStripMenuItem As Windows.Forms.ToolStripMenuItem
    Friend WithEvents 削除DToolStripMenuItem As Windows.Forms.ToolStripMenuItem
End Class
