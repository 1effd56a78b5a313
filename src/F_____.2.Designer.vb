<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_決勝班組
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_決勝班組))
        Me.閉じる = New System.Windows.Forms.Button()
        Me.競技リスト = New System.Windows.Forms.ListView()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.競技リスト２ = New System.Windows.Forms.ListView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.決勝スタートリスト = New System.Windows.Forms.DataGridView()
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.コピーCToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.貼り付けPToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.削除DToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.決勝班組 = New System.Windows.Forms.Button()
        Me.削除ボタン = New System.Windows.Forms.Button()
        CType(Me.決勝スタートリスト, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        '閉じる
        '
        Me.閉じる.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.閉じる.Location = New System.Drawing.Point(379, 690)
        Me.閉じる.Name = "閉じる"
        Me.閉じる.Size = New System.Drawing.Size(120, 35)
        Me.閉じる.TabIndex = 18
        Me.閉じる.Text = "閉じる"
        Me.閉じる.UseVisualStyleBackColor = True
        '
        '競技リスト
        '
        Me.競技リスト.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.競技リスト.FullRowSelect = True
        Me.競技リスト.HideSelection = False
        Me.競技リスト.Location = New System.Drawing.Point(30, 33)
        Me.競技リスト.MultiSelect = False
        Me.競技リスト.Name = "競技リスト"
        Me.競技リスト.Size = New System.Drawing.Size(469, 95)
        Me.競技リスト.TabIndex = 19
        Me.競技リスト.UseCompatibleStateImageBehavior = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(27, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 15)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "予選"
        '
        '競技リスト２
        '
        Me.競技リスト２.Enabled = False
        Me.競技リスト２.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.競技リスト２.FullRowSelect = True
        Me.競技リスト２.HideSelection = False
        Me.競技リスト２.Location = New System.Drawing.Point(30, 163)
        Me.競技リスト２.MultiSelect = False
        Me.競技リスト２.Name = "競技リスト２"
        Me.競技リスト２.Size = New System.Drawing.Size(469, 95)
        Me.競技リスト２.TabIndex = 21
        Me.競技リスト２.UseCompatibleStateImageBehavior = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(27, 145)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 15)
        Me.Label1.TabIndex = 22
        Me.Label1.Text = "決勝"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("ＭＳ ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(252, 131)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(29, 29)
        Me.Label3.TabIndex = 23
        Me.Label3.Text = "⇓"
        '
        '決勝スタートリスト
        '
        Me.決勝スタートリスト.AllowUserToAddRows = False
        Me.決勝スタートリスト.AllowUserToDeleteRows = False
        Me.決勝スタートリスト.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.決勝スタートリスト.BackgroundColor = System.Drawing.SystemColors.Control
        Me.決勝スタートリスト.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.決勝スタートリスト.ContextMenuStrip = Me.ContextMenuStrip2
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.決勝スタートリスト.DefaultCellStyle = DataGridViewCellStyle1
        Me.決勝スタートリスト.GridColor = System.Drawing.SystemColors.Control
        Me.決勝スタートリスト.Location = New System.Drawing.Point(12, 343)
        Me.決勝スタートリスト.Name = "決勝スタートリスト"
        Me.決勝スタートリスト.RowTemplate.Height = 21
        Me.決勝スタートリスト.Size = New System.Drawing.Size(520, 318)
        Me.決勝スタートリスト.TabIndex = 24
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
        '決勝班組
        '
        Me.決勝班組.Enabled = False
        Me.決勝班組.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.決勝班組.Location = New System.Drawing.Point(379, 275)
        Me.決勝班組.Name = "決勝班組"
        Me.決勝班組.Size = New System.Drawing.Size(120, 35)
        Me.決勝班組.TabIndex = 25
        Me.決勝班組.Text = "決勝班組"
        Me.決勝班組.UseVisualStyleBackColor = True
        '
        '削除ボタン
        '
        Me.削除ボタン.Enabled = False
        Me.削除ボタン.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.削除ボタン.Location = New System.Drawing.Point(269, 690)
        Me.削除ボタン.Name = "削除ボタン"
        Me.削除ボタン.Size = New System.Drawing.Size(80, 35)
        Me.削除ボタン.TabIndex = 26
        Me.削除ボタン.Text = "行削除"
        Me.削除ボタン.UseVisualStyleBackColor = True
        '
        'F_決勝班組
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(560, 786)
        Me.ControlBox = False
        Me.Controls.Add(Me.削除ボタン)
        Me.Controls.Add(Me.決勝班組)
        Me.Controls.Add(Me.決勝スタートリスト)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.競技リスト２)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.競技リスト)
        Me.Controls.Add(Me.閉じる)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "F_決勝班組"
        Me.Text = "決勝班組"
        Me.TopMost = True
        CType(Me.決勝スタートリスト, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents 閉じる As Button
    Friend WithEvents 競技リスト As ListView
    Friend WithEvents Label2 As Label
    Friend WithEvents 競技リスト２ As ListView
    Friend WithEvents Label1 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents 決勝スタートリスト As DataGridView
    Friend WithEvents 決勝班組 As Button
    Friend WithEvents 削除ボタン As Button
    Friend WithEvents ContextMenuStrip2 As ContextMenuStrip
    Friend WithEvents コピーCToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 貼り付けPToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 削除DToolStripMenuItem As ToolStripMenuItem
End Class
