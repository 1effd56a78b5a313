<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class F_エントリーランキング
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_エントリーランキング))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.順位指定 = New System.Windows.Forms.TextBox()
        Me.全ランキングチェック = New System.Windows.Forms.CheckBox()
        Me.印刷プレビュー = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(23, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(177, 15)
        Me.Label1.TabIndex = 19
        Me.Label1.Text = "エントリーランキング順位指定"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(260, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(45, 15)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "位まで"
        '
        '順位指定
        '
        Me.順位指定.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.順位指定.Location = New System.Drawing.Point(206, 27)
        Me.順位指定.Name = "順位指定"
        Me.順位指定.Size = New System.Drawing.Size(48, 22)
        Me.順位指定.TabIndex = 1
        Me.順位指定.Text = "20"
        Me.順位指定.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '全ランキングチェック
        '
        Me.全ランキングチェック.AutoSize = True
        Me.全ランキングチェック.Font = New System.Drawing.Font("MS UI Gothic", 11.0!)
        Me.全ランキングチェック.Location = New System.Drawing.Point(206, 59)
        Me.全ランキングチェック.Name = "全ランキングチェック"
        Me.全ランキングチェック.Size = New System.Drawing.Size(97, 19)
        Me.全ランキングチェック.TabIndex = 3
        Me.全ランキングチェック.Text = "全ランキング"
        Me.全ランキングチェック.UseVisualStyleBackColor = True
        '
        '印刷プレビュー
        '
        Me.印刷プレビュー.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.印刷プレビュー.Location = New System.Drawing.Point(196, 96)
        Me.印刷プレビュー.Name = "印刷プレビュー"
        Me.印刷プレビュー.Size = New System.Drawing.Size(120, 35)
        Me.印刷プレビュー.TabIndex = 2
        Me.印刷プレビュー.Text = "印刷プレビュー"
        Me.印刷プレビュー.UseVisualStyleBackColor = True
        '
        'F_エントリーランキング
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(334, 153)
        Me.Controls.Add(Me.印刷プレビュー)
        Me.Controls.Add(Me.全ランキングチェック)
        Me.Controls.Add(Me.順位指定)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "F_エントリーランキング"
        Me.Text = "エントリーランキング印刷"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents 順位指定 As TextBox
    Friend WithEvents 全ランキングチェック As CheckBox
    Friend WithEvents 印刷プレビュー As Button
End Class
