<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_CT2000取込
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
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_CT2000取込))
        Me.ExitButton = New System.Windows.Forms.Button()
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.cmbPortName = New System.Windows.Forms.ComboBox()
        Me.ConnectButton = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Lap = New System.Windows.Forms.DataGridView()
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.コピーCToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.貼り付けPToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.削除DToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.リセット = New System.Windows.Forms.Button()
        Me.プロジェクター出力 = New System.Windows.Forms.Button()
        CType(Me.Lap, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ExitButton
        '
        Me.ExitButton.Font = New System.Drawing.Font("MS UI Gothic", 11.0!)
        Me.ExitButton.Location = New System.Drawing.Point(829, 11)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Size = New System.Drawing.Size(190, 26)
        Me.ExitButton.TabIndex = 6
        Me.ExitButton.Text = "閉じる"
        Me.ExitButton.UseVisualStyleBackColor = True
        '
        'cmbPortName
        '
        Me.cmbPortName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPortName.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.cmbPortName.FormattingEnabled = True
        Me.cmbPortName.Location = New System.Drawing.Point(145, 12)
        Me.cmbPortName.Name = "cmbPortName"
        Me.cmbPortName.Size = New System.Drawing.Size(110, 23)
        Me.cmbPortName.TabIndex = 0
        '
        'ConnectButton
        '
        Me.ConnectButton.Font = New System.Drawing.Font("MS UI Gothic", 11.0!)
        Me.ConnectButton.Location = New System.Drawing.Point(273, 11)
        Me.ConnectButton.Name = "ConnectButton"
        Me.ConnectButton.Size = New System.Drawing.Size(110, 26)
        Me.ConnectButton.TabIndex = 3
        Me.ConnectButton.Text = "接続"
        Me.ConnectButton.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 11.0!)
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(116, 15)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "シリアルポート設定"
        '
        'Lap
        '
        Me.Lap.AllowUserToAddRows = False
        Me.Lap.AllowUserToDeleteRows = False
        Me.Lap.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.Lap.BackgroundColor = System.Drawing.SystemColors.Control
        Me.Lap.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Lap.ContextMenuStrip = Me.ContextMenuStrip2
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Lap.DefaultCellStyle = DataGridViewCellStyle4
        Me.Lap.GridColor = System.Drawing.SystemColors.Control
        Me.Lap.Location = New System.Drawing.Point(15, 44)
        Me.Lap.Name = "Lap"
        Me.Lap.RowTemplate.Height = 21
        Me.Lap.Size = New System.Drawing.Size(1537, 249)
        Me.Lap.TabIndex = 20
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
        'リセット
        '
        Me.リセット.Font = New System.Drawing.Font("MS UI Gothic", 11.0!)
        Me.リセット.Location = New System.Drawing.Point(417, 11)
        Me.リセット.Name = "リセット"
        Me.リセット.Size = New System.Drawing.Size(190, 26)
        Me.リセット.TabIndex = 4
        Me.リセット.Text = "リセット"
        Me.リセット.UseVisualStyleBackColor = True
        '
        'プロジェクター出力
        '
        Me.プロジェクター出力.Font = New System.Drawing.Font("MS UI Gothic", 11.0!)
        Me.プロジェクター出力.Location = New System.Drawing.Point(623, 11)
        Me.プロジェクター出力.Name = "プロジェクター出力"
        Me.プロジェクター出力.Size = New System.Drawing.Size(190, 26)
        Me.プロジェクター出力.TabIndex = 5
        Me.プロジェクター出力.Text = "プロジェクター出力ON"
        Me.プロジェクター出力.UseVisualStyleBackColor = True
        '
        'F_CT2000取込
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(1561, 300)
        Me.Controls.Add(Me.プロジェクター出力)
        Me.Controls.Add(Me.リセット)
        Me.Controls.Add(Me.Lap)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmbPortName)
        Me.Controls.Add(Me.ConnectButton)
        Me.Controls.Add(Me.ExitButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "F_CT2000取込"
        Me.Text = "CT2000取込"
        Me.TopMost = True
        CType(Me.Lap, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ExitButton As System.Windows.Forms.Button
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents cmbPortName As System.Windows.Forms.ComboBox
    Friend WithEvents ConnectButton As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Lap As System.Windows.Forms.DataGridView
    Friend WithEvents リセット As Button
    Friend WithEvents ContextMenuStrip2 As ContextMenuStrip
    Friend WithEvents コピーCToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 貼り付けPToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 削除DToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents プロジェクター出力 As Button
End Class
