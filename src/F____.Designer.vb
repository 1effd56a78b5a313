<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_競技順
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
        Dim DataGridViewCellStyle145 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_競技順))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.競技順番号 = New System.Windows.Forms.Label()
        Me.行追加 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.削除ボタン = New System.Windows.Forms.Button()
        Me.得点ラベル = New System.Windows.Forms.Label()
        Me.得点コンボ = New System.Windows.Forms.ComboBox()
        Me.順序ラベル = New System.Windows.Forms.Label()
        Me.順序コンボ = New System.Windows.Forms.ComboBox()
        Me.制限突破記録ラベル = New System.Windows.Forms.Label()
        Me.制限突破記録 = New System.Windows.Forms.TextBox()
        Me.参加制限記録ラベル = New System.Windows.Forms.Label()
        Me.参加制限記録 = New System.Windows.Forms.TextBox()
        Me.大会記録ラベル = New System.Windows.Forms.Label()
        Me.大会記録 = New System.Windows.Forms.TextBox()
        Me.種目ラベル = New System.Windows.Forms.Label()
        Me.種目コンボ = New System.Windows.Forms.ComboBox()
        Me.距離ラベル = New System.Windows.Forms.Label()
        Me.距離コンボ = New System.Windows.Forms.ComboBox()
        Me.クラス区分ラベル = New System.Windows.Forms.Label()
        Me.クラス番号コンボ = New System.Windows.Forms.ComboBox()
        Me.予選決勝ラベル = New System.Windows.Forms.Label()
        Me.予選決勝コンボ = New System.Windows.Forms.ComboBox()
        Me.競技順番号ラベル = New System.Windows.Forms.Label()
        Me.閉じる = New System.Windows.Forms.Button()
        Me.競技順 = New System.Windows.Forms.DataGridView()
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.コピーCToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.貼り付けPToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.削除DToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1.SuspendLayout()
        CType(Me.競技順, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.競技順番号)
        Me.Panel1.Controls.Add(Me.行追加)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.削除ボタン)
        Me.Panel1.Controls.Add(Me.得点ラベル)
        Me.Panel1.Controls.Add(Me.得点コンボ)
        Me.Panel1.Controls.Add(Me.順序ラベル)
        Me.Panel1.Controls.Add(Me.順序コンボ)
        Me.Panel1.Controls.Add(Me.制限突破記録ラベル)
        Me.Panel1.Controls.Add(Me.制限突破記録)
        Me.Panel1.Controls.Add(Me.参加制限記録ラベル)
        Me.Panel1.Controls.Add(Me.参加制限記録)
        Me.Panel1.Controls.Add(Me.大会記録ラベル)
        Me.Panel1.Controls.Add(Me.大会記録)
        Me.Panel1.Controls.Add(Me.種目ラベル)
        Me.Panel1.Controls.Add(Me.種目コンボ)
        Me.Panel1.Controls.Add(Me.距離ラベル)
        Me.Panel1.Controls.Add(Me.距離コンボ)
        Me.Panel1.Controls.Add(Me.クラス区分ラベル)
        Me.Panel1.Controls.Add(Me.クラス番号コンボ)
        Me.Panel1.Controls.Add(Me.予選決勝ラベル)
        Me.Panel1.Controls.Add(Me.予選決勝コンボ)
        Me.Panel1.Controls.Add(Me.競技順番号ラベル)
        Me.Panel1.Controls.Add(Me.閉じる)
        Me.Panel1.Location = New System.Drawing.Point(12, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(985, 150)
        Me.Panel1.TabIndex = 0
        '
        '競技順番号
        '
        Me.競技順番号.BackColor = System.Drawing.Color.LightSteelBlue
        Me.競技順番号.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.競技順番号.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.競技順番号.Location = New System.Drawing.Point(21, 46)
        Me.競技順番号.Name = "競技順番号"
        Me.競技順番号.Size = New System.Drawing.Size(43, 22)
        Me.競技順番号.TabIndex = 47
        Me.競技順番号.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '行追加
        '
        Me.行追加.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.行追加.Location = New System.Drawing.Point(648, 95)
        Me.行追加.Name = "行追加"
        Me.行追加.Size = New System.Drawing.Size(80, 35)
        Me.行追加.TabIndex = 39
        Me.行追加.Text = "行追加"
        Me.行追加.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(87, 15)
        Me.Label1.TabIndex = 41
        Me.Label1.Text = "入力フォーム"
        '
        '削除ボタン
        '
        Me.削除ボタン.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.削除ボタン.Location = New System.Drawing.Point(743, 95)
        Me.削除ボタン.Name = "削除ボタン"
        Me.削除ボタン.Size = New System.Drawing.Size(80, 35)
        Me.削除ボタン.TabIndex = 40
        Me.削除ボタン.Text = "行削除"
        Me.削除ボタン.UseVisualStyleBackColor = True
        '
        '得点ラベル
        '
        Me.得点ラベル.AutoSize = True
        Me.得点ラベル.Location = New System.Drawing.Point(837, 30)
        Me.得点ラベル.Name = "得点ラベル"
        Me.得点ラベル.Size = New System.Drawing.Size(29, 12)
        Me.得点ラベル.TabIndex = 39
        Me.得点ラベル.Text = "得点"
        '
        '得点コンボ
        '
        Me.得点コンボ.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.得点コンボ.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.得点コンボ.FormattingEnabled = True
        Me.得点コンボ.Location = New System.Drawing.Point(793, 45)
        Me.得点コンボ.Name = "得点コンボ"
        Me.得点コンボ.Size = New System.Drawing.Size(120, 23)
        Me.得点コンボ.TabIndex = 38
        '
        '順序ラベル
        '
        Me.順序ラベル.AutoSize = True
        Me.順序ラベル.Location = New System.Drawing.Point(741, 30)
        Me.順序ラベル.Name = "順序ラベル"
        Me.順序ラベル.Size = New System.Drawing.Size(29, 12)
        Me.順序ラベル.TabIndex = 37
        Me.順序ラベル.Text = "順序"
        '
        '順序コンボ
        '
        Me.順序コンボ.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.順序コンボ.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.順序コンボ.FormattingEnabled = True
        Me.順序コンボ.Location = New System.Drawing.Point(729, 45)
        Me.順序コンボ.Name = "順序コンボ"
        Me.順序コンボ.Size = New System.Drawing.Size(58, 23)
        Me.順序コンボ.TabIndex = 36
        '
        '制限突破記録ラベル
        '
        Me.制限突破記録ラベル.AutoSize = True
        Me.制限突破記録ラベル.Location = New System.Drawing.Point(646, 30)
        Me.制限突破記録ラベル.Name = "制限突破記録ラベル"
        Me.制限突破記録ラベル.Size = New System.Drawing.Size(77, 12)
        Me.制限突破記録ラベル.TabIndex = 35
        Me.制限突破記録ラベル.Text = "制限突破記録"
        '
        '制限突破記録
        '
        Me.制限突破記録.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.制限突破記録.Location = New System.Drawing.Point(647, 46)
        Me.制限突破記録.Name = "制限突破記録"
        Me.制限突破記録.Size = New System.Drawing.Size(75, 22)
        Me.制限突破記録.TabIndex = 34
        Me.制限突破記録.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '参加制限記録ラベル
        '
        Me.参加制限記録ラベル.AutoSize = True
        Me.参加制限記録ラベル.Location = New System.Drawing.Point(566, 30)
        Me.参加制限記録ラベル.Name = "参加制限記録ラベル"
        Me.参加制限記録ラベル.Size = New System.Drawing.Size(77, 12)
        Me.参加制限記録ラベル.TabIndex = 33
        Me.参加制限記録ラベル.Text = "参加制限記録"
        '
        '参加制限記録
        '
        Me.参加制限記録.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.参加制限記録.Location = New System.Drawing.Point(566, 46)
        Me.参加制限記録.Name = "参加制限記録"
        Me.参加制限記録.Size = New System.Drawing.Size(75, 22)
        Me.参加制限記録.TabIndex = 32
        Me.参加制限記録.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '大会記録ラベル
        '
        Me.大会記録ラベル.AutoSize = True
        Me.大会記録ラベル.Location = New System.Drawing.Point(496, 30)
        Me.大会記録ラベル.Name = "大会記録ラベル"
        Me.大会記録ラベル.Size = New System.Drawing.Size(53, 12)
        Me.大会記録ラベル.TabIndex = 31
        Me.大会記録ラベル.Text = "大会記録"
        '
        '大会記録
        '
        Me.大会記録.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.大会記録.Location = New System.Drawing.Point(485, 46)
        Me.大会記録.Name = "大会記録"
        Me.大会記録.Size = New System.Drawing.Size(75, 22)
        Me.大会記録.TabIndex = 30
        Me.大会記録.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '種目ラベル
        '
        Me.種目ラベル.AutoSize = True
        Me.種目ラベル.Location = New System.Drawing.Point(414, 30)
        Me.種目ラベル.Name = "種目ラベル"
        Me.種目ラベル.Size = New System.Drawing.Size(29, 12)
        Me.種目ラベル.TabIndex = 29
        Me.種目ラベル.Text = "種目"
        '
        '種目コンボ
        '
        Me.種目コンボ.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.種目コンボ.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.種目コンボ.FormattingEnabled = True
        Me.種目コンボ.Location = New System.Drawing.Point(379, 45)
        Me.種目コンボ.Name = "種目コンボ"
        Me.種目コンボ.Size = New System.Drawing.Size(100, 23)
        Me.種目コンボ.TabIndex = 28
        '
        '距離ラベル
        '
        Me.距離ラベル.AutoSize = True
        Me.距離ラベル.Location = New System.Drawing.Point(318, 30)
        Me.距離ラベル.Name = "距離ラベル"
        Me.距離ラベル.Size = New System.Drawing.Size(29, 12)
        Me.距離ラベル.TabIndex = 27
        Me.距離ラベル.Text = "距離"
        '
        '距離コンボ
        '
        Me.距離コンボ.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.距離コンボ.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.距離コンボ.FormattingEnabled = True
        Me.距離コンボ.Location = New System.Drawing.Point(292, 45)
        Me.距離コンボ.Name = "距離コンボ"
        Me.距離コンボ.Size = New System.Drawing.Size(82, 23)
        Me.距離コンボ.TabIndex = 26
        '
        'クラス区分ラベル
        '
        Me.クラス区分ラベル.AutoSize = True
        Me.クラス区分ラベル.Location = New System.Drawing.Point(200, 30)
        Me.クラス区分ラベル.Name = "クラス区分ラベル"
        Me.クラス区分ラベル.Size = New System.Drawing.Size(54, 12)
        Me.クラス区分ラベル.TabIndex = 25
        Me.クラス区分ラベル.Text = "クラス区分"
        '
        'クラス番号コンボ
        '
        Me.クラス番号コンボ.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.クラス番号コンボ.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.クラス番号コンボ.FormattingEnabled = True
        Me.クラス番号コンボ.Location = New System.Drawing.Point(167, 45)
        Me.クラス番号コンボ.Name = "クラス番号コンボ"
        Me.クラス番号コンボ.Size = New System.Drawing.Size(120, 23)
        Me.クラス番号コンボ.TabIndex = 24
        '
        '予選決勝ラベル
        '
        Me.予選決勝ラベル.AutoSize = True
        Me.予選決勝ラベル.Location = New System.Drawing.Point(84, 30)
        Me.予選決勝ラベル.Name = "予選決勝ラベル"
        Me.予選決勝ラベル.Size = New System.Drawing.Size(59, 12)
        Me.予選決勝ラベル.TabIndex = 22
        Me.予選決勝ラベル.Text = "予選・決勝"
        '
        '予選決勝コンボ
        '
        Me.予選決勝コンボ.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.予選決勝コンボ.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.予選決勝コンボ.FormattingEnabled = True
        Me.予選決勝コンボ.Location = New System.Drawing.Point(69, 45)
        Me.予選決勝コンボ.Name = "予選決勝コンボ"
        Me.予選決勝コンボ.Size = New System.Drawing.Size(93, 23)
        Me.予選決勝コンボ.TabIndex = 21
        '
        '競技順番号ラベル
        '
        Me.競技順番号ラベル.AutoSize = True
        Me.競技順番号ラベル.Location = New System.Drawing.Point(22, 30)
        Me.競技順番号ラベル.Name = "競技順番号ラベル"
        Me.競技順番号ラベル.Size = New System.Drawing.Size(41, 12)
        Me.競技順番号ラベル.TabIndex = 20
        Me.競技順番号ラベル.Text = "競技順"
        '
        '閉じる
        '
        Me.閉じる.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.閉じる.Location = New System.Drawing.Point(839, 95)
        Me.閉じる.Name = "閉じる"
        Me.閉じる.Size = New System.Drawing.Size(120, 35)
        Me.閉じる.TabIndex = 45
        Me.閉じる.Text = "閉じる"
        Me.閉じる.UseVisualStyleBackColor = True
        '
        '競技順
        '
        Me.競技順.AllowDrop = True
        Me.競技順.AllowUserToAddRows = False
        Me.競技順.AllowUserToResizeColumns = False
        Me.競技順.AllowUserToResizeRows = False
        Me.競技順.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.競技順.BackgroundColor = System.Drawing.SystemColors.Control
        Me.競技順.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        Me.競技順.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.競技順.ContextMenuStrip = Me.ContextMenuStrip2
        DataGridViewCellStyle145.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle145.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle145.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle145.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle145.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle145.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle145.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.競技順.DefaultCellStyle = DataGridViewCellStyle145
        Me.競技順.Location = New System.Drawing.Point(12, 161)
        Me.競技順.MultiSelect = False
        Me.競技順.Name = "競技順"
        Me.競技順.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.競技順.RowTemplate.Height = 21
        Me.競技順.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.競技順.Size = New System.Drawing.Size(985, 652)
        Me.競技順.TabIndex = 50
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
        'F_競技順
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(1024, 855)
        Me.ControlBox = False
        Me.Controls.Add(Me.競技順)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "F_競技順"
        Me.Text = "競技順"
        Me.TopMost = True
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.競技順, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents 競技順 As System.Windows.Forms.DataGridView
    Friend WithEvents 閉じる As System.Windows.Forms.Button
    Friend WithEvents 予選決勝ラベル As System.Windows.Forms.Label
    Friend WithEvents 予選決勝コンボ As System.Windows.Forms.ComboBox
    Friend WithEvents 競技順番号ラベル As System.Windows.Forms.Label
    Friend WithEvents クラス区分ラベル As System.Windows.Forms.Label
    Friend WithEvents クラス番号コンボ As System.Windows.Forms.ComboBox
    Friend WithEvents 距離ラベル As System.Windows.Forms.Label
    Friend WithEvents 距離コンボ As System.Windows.Forms.ComboBox
    Friend WithEvents 種目ラベル As System.Windows.Forms.Label
    Friend WithEvents 種目コンボ As System.Windows.Forms.ComboBox
    Friend WithEvents 大会記録ラベル As System.Windows.Forms.Label
    Friend WithEvents 大会記録 As System.Windows.Forms.TextBox
    Friend WithEvents 制限突破記録ラベル As System.Windows.Forms.Label
    Friend WithEvents 制限突破記録 As System.Windows.Forms.TextBox
    Friend WithEvents 参加制限記録ラベル As System.Windows.Forms.Label
    Friend WithEvents 参加制限記録 As System.Windows.Forms.TextBox
    Friend WithEvents 順序ラベル As System.Windows.Forms.Label
    Friend WithEvents 順序コンボ As System.Windows.Forms.ComboBox
    Friend WithEvents 得点ラベル As System.Windows.Forms.Label
    Friend WithEvents 得点コンボ As System.Windows.Forms.ComboBox
    Friend WithEvents 削除ボタン As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents コピーCToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 貼り付けPToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 削除DToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 行追加 As System.Windows.Forms.Button
    Friend WithEvents 競技順番号 As System.Windows.Forms.Label
End Class
