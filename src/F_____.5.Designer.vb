<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_賞状印刷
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_賞状印刷))
        Me.競技リスト = New System.Windows.Forms.ListView()
        Me.閉じる = New System.Windows.Forms.Button()
        Me.Excel出力 = New System.Windows.Forms.Button()
        Me.フォルダパス = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.パス設定 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        '競技リスト
        '
        Me.競技リスト.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.競技リスト.FullRowSelect = True
        Me.競技リスト.HideSelection = False
        Me.競技リスト.Location = New System.Drawing.Point(12, 130)
        Me.競技リスト.MultiSelect = False
        Me.競技リスト.Name = "競技リスト"
        Me.競技リスト.Size = New System.Drawing.Size(479, 397)
        Me.競技リスト.TabIndex = 2
        Me.競技リスト.UseCompatibleStateImageBehavior = False
        '
        '閉じる
        '
        Me.閉じる.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.閉じる.Location = New System.Drawing.Point(363, 550)
        Me.閉じる.Name = "閉じる"
        Me.閉じる.Size = New System.Drawing.Size(120, 35)
        Me.閉じる.TabIndex = 19
        Me.閉じる.Text = "閉じる"
        Me.閉じる.UseVisualStyleBackColor = True
        '
        'Excel出力
        '
        Me.Excel出力.Enabled = False
        Me.Excel出力.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.Excel出力.Location = New System.Drawing.Point(220, 550)
        Me.Excel出力.Name = "Excel出力"
        Me.Excel出力.Size = New System.Drawing.Size(120, 35)
        Me.Excel出力.TabIndex = 20
        Me.Excel出力.Text = "Excel出力"
        Me.Excel出力.UseVisualStyleBackColor = True
        '
        'フォルダパス
        '
        Me.フォルダパス.BackColor = System.Drawing.SystemColors.Window
        Me.フォルダパス.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.フォルダパス.Location = New System.Drawing.Point(15, 38)
        Me.フォルダパス.Name = "フォルダパス"
        Me.フォルダパス.ReadOnly = True
        Me.フォルダパス.Size = New System.Drawing.Size(476, 22)
        Me.フォルダパス.TabIndex = 22
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(149, 15)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "出力Excelファイルパス"
        '
        'パス設定
        '
        Me.パス設定.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.パス設定.Location = New System.Drawing.Point(363, 72)
        Me.パス設定.Name = "パス設定"
        Me.パス設定.Size = New System.Drawing.Size(120, 35)
        Me.パス設定.TabIndex = 23
        Me.パス設定.Text = "パス設定"
        Me.パス設定.UseVisualStyleBackColor = True
        '
        'F_賞状印刷
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(532, 653)
        Me.ControlBox = False
        Me.Controls.Add(Me.パス設定)
        Me.Controls.Add(Me.フォルダパス)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Excel出力)
        Me.Controls.Add(Me.閉じる)
        Me.Controls.Add(Me.競技リスト)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "F_賞状印刷"
        Me.Text = "賞状印刷"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents 競技リスト As System.Windows.Forms.ListView
    Friend WithEvents 閉じる As System.Windows.Forms.Button
    Friend WithEvents Excel出力 As System.Windows.Forms.Button
    Friend WithEvents フォルダパス As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents パス設定 As System.Windows.Forms.Button
End Class
