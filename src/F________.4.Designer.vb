<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_エントリー登録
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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_エントリー登録))
        Me.閉じる = New System.Windows.Forms.Button()
        Me.Excel取り込み = New System.Windows.Forms.Button()
        Me.エントリー情報 = New System.Windows.Forms.DataGridView()
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.コピーCToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.貼り付けPToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.削除DToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.取り込み = New System.Windows.Forms.DataGridView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.削除ボタン = New System.Windows.Forms.Button()
        Me.初期化 = New System.Windows.Forms.Button()
        CType(Me.エントリー情報, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip2.SuspendLayout()
        CType(Me.取り込み, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '閉じる
        '
        Me.閉じる.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.閉じる.Location = New System.Drawing.Point(853, 666)
        Me.閉じる.Name = "閉じる"
        Me.閉じる.Size = New System.Drawing.Size(120, 35)
        Me.閉じる.TabIndex = 4
        Me.閉じる.Text = "閉じる"
        Me.閉じる.UseVisualStyleBackColor = True
        '
        'Excel取り込み
        '
        Me.Excel取り込み.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.Excel取り込み.Location = New System.Drawing.Point(433, 666)
        Me.Excel取り込み.Name = "Excel取り込み"
        Me.Excel取り込み.Size = New System.Drawing.Size(160, 35)
        Me.Excel取り込み.TabIndex = 1
        Me.Excel取り込み.Text = "初期化 ⇒ Excel取込"
        Me.Excel取り込み.UseVisualStyleBackColor = True
        '
        'エントリー情報
        '
        Me.エントリー情報.AllowUserToResizeColumns = False
        Me.エントリー情報.AllowUserToResizeRows = False
        Me.エントリー情報.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.エントリー情報.BackgroundColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.エントリー情報.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.エントリー情報.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.エントリー情報.ContextMenuStrip = Me.ContextMenuStrip2
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.エントリー情報.DefaultCellStyle = DataGridViewCellStyle2
        Me.エントリー情報.Location = New System.Drawing.Point(15, 29)
        Me.エントリー情報.MultiSelect = False
        Me.エントリー情報.Name = "エントリー情報"
        DataGridViewCellStyle3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.エントリー情報.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.エントリー情報.RowTemplate.Height = 21
        Me.エントリー情報.Size = New System.Drawing.Size(993, 610)
        Me.エントリー情報.TabIndex = 0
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
        '取り込み
        '
        Me.取り込み.BackgroundColor = System.Drawing.SystemColors.Control
        Me.取り込み.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.取り込み.GridColor = System.Drawing.SystemColors.ControlDarkDark
        Me.取り込み.Location = New System.Drawing.Point(477, 305)
        Me.取り込み.Name = "取り込み"
        Me.取り込み.RowTemplate.Height = 21
        Me.取り込み.Size = New System.Drawing.Size(10, 10)
        Me.取り込み.TabIndex = 18
        Me.取り込み.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(139, 15)
        Me.Label1.TabIndex = 19
        Me.Label1.Text = "登録されているデータ"
        '
        '削除ボタン
        '
        Me.削除ボタン.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.削除ボタン.Location = New System.Drawing.Point(755, 666)
        Me.削除ボタン.Name = "削除ボタン"
        Me.削除ボタン.Size = New System.Drawing.Size(80, 35)
        Me.削除ボタン.TabIndex = 3
        Me.削除ボタン.Text = "行削除"
        Me.削除ボタン.UseVisualStyleBackColor = True
        '
        '初期化
        '
        Me.初期化.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.初期化.Location = New System.Drawing.Point(655, 666)
        Me.初期化.Name = "初期化"
        Me.初期化.Size = New System.Drawing.Size(80, 35)
        Me.初期化.TabIndex = 2
        Me.初期化.Text = "初期化"
        Me.初期化.UseVisualStyleBackColor = True
        '
        'F_エントリー登録
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(1032, 759)
        Me.ControlBox = False
        Me.Controls.Add(Me.初期化)
        Me.Controls.Add(Me.削除ボタン)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.エントリー情報)
        Me.Controls.Add(Me.取り込み)
        Me.Controls.Add(Me.Excel取り込み)
        Me.Controls.Add(Me.閉じる)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "F_エントリー登録"
        Me.Text = "エントリー登録"
        Me.TopMost = True
        CType(Me.エントリー情報, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip2.ResumeLayout(False)
        CType(Me.取り込み, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents 閉じる As System.Windows.Forms.Button
    Friend WithEvents Excel取り込み As System.Windows.Forms.Button
    Friend WithEvents エントリー情報 As System.Windows.Forms.DataGridView
    Friend WithEvents 取り込み As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents 削除ボタン As System.Windows.Forms.Button
    Friend WithEvents 初期化 As System.Windows.Forms.Button
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents コピーCToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 貼り付けPToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 削除DToolStripMenuItem As ToolStripMenuItem
End Class
