<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class F_大会選択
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_大会選択))
        Me.大会リスト = New System.Windows.Forms.ListBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.新規大会作成 = New System.Windows.Forms.Button()
        Me.大会選択 = New System.Windows.Forms.Button()
        Me.パス設定 = New System.Windows.Forms.Button()
        Me.終了 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.フォルダパス = New System.Windows.Forms.TextBox()
        Me.大会削除 = New System.Windows.Forms.Button()
        Me.マニュアル表示 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        '大会リスト
        '
        Me.大会リスト.Font = New System.Drawing.Font("MS UI Gothic", 11.0!)
        Me.大会リスト.FormattingEnabled = True
        Me.大会リスト.ItemHeight = 15
        Me.大会リスト.Location = New System.Drawing.Point(47, 168)
        Me.大会リスト.Name = "大会リスト"
        Me.大会リスト.Size = New System.Drawing.Size(685, 424)
        Me.大会リスト.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(43, 150)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(119, 15)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "大会ファイルリスト"
        '
        '新規大会作成
        '
        Me.新規大会作成.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.新規大会作成.Location = New System.Drawing.Point(47, 83)
        Me.新規大会作成.Name = "新規大会作成"
        Me.新規大会作成.Size = New System.Drawing.Size(120, 35)
        Me.新規大会作成.TabIndex = 2
        Me.新規大会作成.Text = "新規大会作成"
        Me.新規大会作成.UseVisualStyleBackColor = True
        '
        '大会選択
        '
        Me.大会選択.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.大会選択.Location = New System.Drawing.Point(188, 83)
        Me.大会選択.Name = "大会選択"
        Me.大会選択.Size = New System.Drawing.Size(120, 35)
        Me.大会選択.TabIndex = 3
        Me.大会選択.Text = "大会選択"
        Me.大会選択.UseVisualStyleBackColor = True
        '
        'パス設定
        '
        Me.パス設定.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.パス設定.Location = New System.Drawing.Point(330, 83)
        Me.パス設定.Name = "パス設定"
        Me.パス設定.Size = New System.Drawing.Size(120, 35)
        Me.パス設定.TabIndex = 4
        Me.パス設定.Text = "パス設定"
        Me.パス設定.UseVisualStyleBackColor = True
        '
        '終了
        '
        Me.終了.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.終了.Location = New System.Drawing.Point(612, 623)
        Me.終了.Name = "終了"
        Me.終了.Size = New System.Drawing.Size(120, 35)
        Me.終了.TabIndex = 5
        Me.終了.Text = "終了"
        Me.終了.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(43, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(79, 15)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "フォルダパス"
        '
        'フォルダパス
        '
        Me.フォルダパス.BackColor = System.Drawing.SystemColors.Window
        Me.フォルダパス.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.フォルダパス.Location = New System.Drawing.Point(47, 37)
        Me.フォルダパス.Name = "フォルダパス"
        Me.フォルダパス.ReadOnly = True
        Me.フォルダパス.Size = New System.Drawing.Size(685, 22)
        Me.フォルダパス.TabIndex = 7
        '
        '大会削除
        '
        Me.大会削除.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.大会削除.Location = New System.Drawing.Point(471, 83)
        Me.大会削除.Name = "大会削除"
        Me.大会削除.Size = New System.Drawing.Size(120, 35)
        Me.大会削除.TabIndex = 8
        Me.大会削除.Text = "大会削除"
        Me.大会削除.UseVisualStyleBackColor = True
        '
        'マニュアル表示
        '
        Me.マニュアル表示.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.マニュアル表示.Location = New System.Drawing.Point(612, 83)
        Me.マニュアル表示.Name = "マニュアル表示"
        Me.マニュアル表示.Size = New System.Drawing.Size(120, 35)
        Me.マニュアル表示.TabIndex = 38
        Me.マニュアル表示.Text = "マニュアル表示"
        Me.マニュアル表示.UseVisualStyleBackColor = True
        '
        'F_大会選択
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(793, 720)
        Me.ControlBox = False
        Me.Controls.Add(Me.マニュアル表示)
        Me.Controls.Add(Me.大会削除)
        Me.Controls.Add(Me.フォルダパス)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.終了)
        Me.Controls.Add(Me.パス設定)
        Me.Controls.Add(Me.大会選択)
        Me.Controls.Add(Me.新規大会作成)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.大会リスト)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "F_大会選択"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "大会選択"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents 大会リスト As ListBox
    Friend WithEvents Label1 As Label
    Friend WithEvents 新規大会作成 As Button
    Friend WithEvents 大会選択 As Button
    Friend WithEvents パス設定 As Button
    Friend WithEvents 終了 As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents フォルダパス As TextBox
    Friend WithEvents 大会削除 As Button
    Friend WithEvents マニュアル表示 As Button
End Class
