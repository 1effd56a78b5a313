<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_競技開始時刻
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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_競技開始時刻))
        Me.閉じる = New System.Windows.Forms.Button()
        Me.競技順2 = New System.Windows.Forms.DataGridView()
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.コピーCToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.貼り付けPToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.削除DToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.計算 = New System.Windows.Forms.Button()
        CType(Me.競技順2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        '閉じる
        '
        Me.閉じる.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.閉じる.Location = New System.Drawing.Point(648, 723)
        Me.閉じる.Name = "閉じる"
        Me.閉じる.Size = New System.Drawing.Size(120, 35)
        Me.閉じる.TabIndex = 26
        Me.閉じる.Text = "閉じる"
        Me.閉じる.UseVisualStyleBackColor = True
        '
        '競技順2
        '
        Me.競技順2.AllowDrop = True
        Me.競技順2.AllowUserToAddRows = False
        Me.競技順2.AllowUserToResizeColumns = False
        Me.競技順2.AllowUserToResizeRows = False
        Me.競技順2.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.競技順2.BackgroundColor = System.Drawing.SystemColors.Control
        Me.競技順2.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        Me.競技順2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.競技順2.ContextMenuStrip = Me.ContextMenuStrip2
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.競技順2.DefaultCellStyle = DataGridViewCellStyle2
        Me.競技順2.Location = New System.Drawing.Point(12, 12)
        Me.競技順2.MultiSelect = False
        Me.競技順2.Name = "競技順2"
        Me.競技順2.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.競技順2.RowTemplate.Height = 21
        Me.競技順2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.競技順2.Size = New System.Drawing.Size(777, 696)
        Me.競技順2.TabIndex = 51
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
        '計算
        '
        Me.計算.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.計算.Location = New System.Drawing.Point(509, 723)
        Me.計算.Name = "計算"
        Me.計算.Size = New System.Drawing.Size(120, 35)
        Me.計算.TabIndex = 52
        Me.計算.Text = "計算"
        Me.計算.UseVisualStyleBackColor = True
        '
        'F_競技開始時刻
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(823, 816)
        Me.ControlBox = False
        Me.Controls.Add(Me.計算)
        Me.Controls.Add(Me.競技順2)
        Me.Controls.Add(Me.閉じる)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "F_競技開始時刻"
        Me.Text = "競技開始時刻"
        Me.TopMost = True
        CType(Me.競技順2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents 閉じる As Button
    Friend WithEvents 競技順2 As DataGridView
    Friend WithEvents 計算 As Button
    Friend WithEvents ContextMenuStrip2 As ContextMenuStrip
    Friend WithEvents コピーCToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 貼り付けPToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 削除DToolStripMenuItem As ToolStripMenuItem
End Class
