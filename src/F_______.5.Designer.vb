<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_基本情報設定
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
        Me.実施日ラベル = New System.Windows.Forms.Label()
        Me.大会実施初日 = New System.Windows.Forms.DateTimePicker()
        Me.大会実施最終日 = New System.Windows.Forms.DateTimePicker()
        Me.から = New System.Windows.Forms.Label()
        Me.閉じる = New System.Windows.Forms.Button()
        Me.大会名ラベル = New System.Windows.Forms.Label()
        Me.試合会場ラベル = New System.Windows.Forms.Label()
        Me.会場レーン数ラベル = New System.Windows.Forms.Label()
        Me.会場レーン数 = New System.Windows.Forms.ComboBox()
        Me.使用レーン数予選 = New System.Windows.Forms.ComboBox()
        Me.使用レーン数ラベル = New System.Windows.Forms.Label()
        Me.使用レーン数タイム決勝 = New System.Windows.Forms.ComboBox()
        Me.使用レーン数決勝 = New System.Windows.Forms.ComboBox()
        Me.予選ラベル = New System.Windows.Forms.Label()
        Me.タイム決勝ラベル = New System.Windows.Forms.Label()
        Me.決勝ラベル = New System.Windows.Forms.Label()
        Me.ゼロレーンあり = New System.Windows.Forms.RadioButton()
        Me.ゼロレーンなし = New System.Windows.Forms.RadioButton()
        Me.計時対象ラベル = New System.Windows.Forms.Label()
        Me.計時対象グループ = New System.Windows.Forms.GroupBox()
        Me.計時対象3説明ラベル = New System.Windows.Forms.Label()
        Me.計時対象3 = New System.Windows.Forms.RadioButton()
        Me.計時対象2 = New System.Windows.Forms.RadioButton()
        Me.計時対象1 = New System.Windows.Forms.RadioButton()
        Me.大会名 = New System.Windows.Forms.TextBox()
        Me.試合会場 = New System.Windows.Forms.TextBox()
        Me.計時対象グループ.SuspendLayout()
        Me.SuspendLayout()
        '
        '実施日ラベル
        '
        Me.実施日ラベル.AutoSize = True
        Me.実施日ラベル.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.実施日ラベル.Location = New System.Drawing.Point(35, 35)
        Me.実施日ラベル.Name = "実施日ラベル"
        Me.実施日ラベル.Size = New System.Drawing.Size(52, 15)
        Me.実施日ラベル.TabIndex = 0
        Me.実施日ラベル.Text = "実施日"
        '
        '大会実施初日
        '
        Me.大会実施初日.Font = New System.Drawing.Font("MS UI Gothic", 11.0!)
        Me.大会実施初日.Location = New System.Drawing.Point(140, 31)
        Me.大会実施初日.Name = "大会実施初日"
        Me.大会実施初日.Size = New System.Drawing.Size(150, 22)
        Me.大会実施初日.TabIndex = 1
        '
        '大会実施最終日
        '
        Me.大会実施最終日.Font = New System.Drawing.Font("MS UI Gothic", 11.0!)
        Me.大会実施最終日.Location = New System.Drawing.Point(342, 31)
        Me.大会実施最終日.Name = "大会実施最終日"
        Me.大会実施最終日.Size = New System.Drawing.Size(150, 22)
        Me.大会実施最終日.TabIndex = 2
        '
        'から
        '
        Me.から.AutoSize = True
        Me.から.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.から.Location = New System.Drawing.Point(305, 35)
        Me.から.Name = "から"
        Me.から.Size = New System.Drawing.Size(22, 15)
        Me.から.TabIndex = 3
        Me.から.Text = "～"
        '
        '閉じる
        '
        Me.閉じる.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.閉じる.Location = New System.Drawing.Point(402, 441)
        Me.閉じる.Name = "閉じる"
        Me.閉じる.Size = New System.Drawing.Size(120, 35)
        Me.閉じる.TabIndex = 14
        Me.閉じる.Text = "閉じる"
        Me.閉じる.UseVisualStyleBackColor = True
        '
        '大会名ラベル
        '
        Me.大会名ラベル.AutoSize = True
        Me.大会名ラベル.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.大会名ラベル.Location = New System.Drawing.Point(35, 75)
        Me.大会名ラベル.Name = "大会名ラベル"
        Me.大会名ラベル.Size = New System.Drawing.Size(52, 15)
        Me.大会名ラベル.TabIndex = 13
        Me.大会名ラベル.Text = "大会名"
        '
        '試合会場ラベル
        '
        Me.試合会場ラベル.AutoSize = True
        Me.試合会場ラベル.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.試合会場ラベル.Location = New System.Drawing.Point(35, 115)
        Me.試合会場ラベル.Name = "試合会場ラベル"
        Me.試合会場ラベル.Size = New System.Drawing.Size(67, 15)
        Me.試合会場ラベル.TabIndex = 15
        Me.試合会場ラベル.Text = "試合会場"
        '
        '会場レーン数ラベル
        '
        Me.会場レーン数ラベル.AutoSize = True
        Me.会場レーン数ラベル.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.会場レーン数ラベル.Location = New System.Drawing.Point(35, 155)
        Me.会場レーン数ラベル.Name = "会場レーン数ラベル"
        Me.会場レーン数ラベル.Size = New System.Drawing.Size(86, 15)
        Me.会場レーン数ラベル.TabIndex = 17
        Me.会場レーン数ラベル.Text = "会場レーン数"
        '
        '会場レーン数
        '
        Me.会場レーン数.BackColor = System.Drawing.SystemColors.Window
        Me.会場レーン数.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.会場レーン数.Font = New System.Drawing.Font("MS UI Gothic", 11.0!)
        Me.会場レーン数.FormattingEnabled = True
        Me.会場レーン数.Location = New System.Drawing.Point(140, 151)
        Me.会場レーン数.Name = "会場レーン数"
        Me.会場レーン数.Size = New System.Drawing.Size(82, 23)
        Me.会場レーン数.TabIndex = 5
        '
        '使用レーン数予選
        '
        Me.使用レーン数予選.BackColor = System.Drawing.SystemColors.Window
        Me.使用レーン数予選.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.使用レーン数予選.Font = New System.Drawing.Font("MS UI Gothic", 11.0!)
        Me.使用レーン数予選.FormattingEnabled = True
        Me.使用レーン数予選.Location = New System.Drawing.Point(200, 191)
        Me.使用レーン数予選.Name = "使用レーン数予選"
        Me.使用レーン数予選.Size = New System.Drawing.Size(82, 23)
        Me.使用レーン数予選.TabIndex = 8
        '
        '使用レーン数ラベル
        '
        Me.使用レーン数ラベル.AutoSize = True
        Me.使用レーン数ラベル.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.使用レーン数ラベル.Location = New System.Drawing.Point(35, 195)
        Me.使用レーン数ラベル.Name = "使用レーン数ラベル"
        Me.使用レーン数ラベル.Size = New System.Drawing.Size(86, 15)
        Me.使用レーン数ラベル.TabIndex = 19
        Me.使用レーン数ラベル.Text = "使用レーン数"
        '
        '使用レーン数タイム決勝
        '
        Me.使用レーン数タイム決勝.BackColor = System.Drawing.SystemColors.Window
        Me.使用レーン数タイム決勝.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.使用レーン数タイム決勝.Font = New System.Drawing.Font("MS UI Gothic", 11.0!)
        Me.使用レーン数タイム決勝.FormattingEnabled = True
        Me.使用レーン数タイム決勝.Location = New System.Drawing.Point(200, 224)
        Me.使用レーン数タイム決勝.Name = "使用レーン数タイム決勝"
        Me.使用レーン数タイム決勝.Size = New System.Drawing.Size(82, 23)
        Me.使用レーン数タイム決勝.TabIndex = 9
        '
        '使用レーン数決勝
        '
        Me.使用レーン数決勝.BackColor = System.Drawing.SystemColors.Window
        Me.使用レーン数決勝.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.使用レーン数決勝.Font = New System.Drawing.Font("MS UI Gothic", 11.0!)
        Me.使用レーン数決勝.FormattingEnabled = True
        Me.使用レーン数決勝.Location = New System.Drawing.Point(200, 257)
        Me.使用レーン数決勝.Name = "使用レーン数決勝"
        Me.使用レーン数決勝.Size = New System.Drawing.Size(82, 23)
        Me.使用レーン数決勝.TabIndex = 10
        '
        '予選ラベル
        '
        Me.予選ラベル.AutoSize = True
        Me.予選ラベル.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.予選ラベル.Location = New System.Drawing.Point(161, 196)
        Me.予選ラベル.Name = "予選ラベル"
        Me.予選ラベル.Size = New System.Drawing.Size(33, 13)
        Me.予選ラベル.TabIndex = 23
        Me.予選ラベル.Text = "予選"
        '
        'タイム決勝ラベル
        '
        Me.タイム決勝ラベル.AutoSize = True
        Me.タイム決勝ラベル.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.タイム決勝ラベル.Location = New System.Drawing.Point(132, 229)
        Me.タイム決勝ラベル.Name = "タイム決勝ラベル"
        Me.タイム決勝ラベル.Size = New System.Drawing.Size(62, 13)
        Me.タイム決勝ラベル.TabIndex = 24
        Me.タイム決勝ラベル.Text = "タイム決勝"
        Me.タイム決勝ラベル.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '決勝ラベル
        '
        Me.決勝ラベル.AutoSize = True
        Me.決勝ラベル.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.決勝ラベル.Location = New System.Drawing.Point(161, 262)
        Me.決勝ラベル.Name = "決勝ラベル"
        Me.決勝ラベル.Size = New System.Drawing.Size(33, 13)
        Me.決勝ラベル.TabIndex = 25
        Me.決勝ラベル.Text = "決勝"
        '
        'ゼロレーンあり
        '
        Me.ゼロレーンあり.AutoSize = True
        Me.ゼロレーンあり.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ゼロレーンあり.Location = New System.Drawing.Point(333, 153)
        Me.ゼロレーンあり.Name = "ゼロレーンあり"
        Me.ゼロレーンあり.Size = New System.Drawing.Size(88, 19)
        Me.ゼロレーンあり.TabIndex = 7
        Me.ゼロレーンあり.TabStop = True
        Me.ゼロレーンあり.Text = "0レーンあり"
        Me.ゼロレーンあり.UseVisualStyleBackColor = True
        '
        'ゼロレーンなし
        '
        Me.ゼロレーンなし.AutoSize = True
        Me.ゼロレーンなし.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ゼロレーンなし.Location = New System.Drawing.Point(236, 153)
        Me.ゼロレーンなし.Name = "ゼロレーンなし"
        Me.ゼロレーンなし.Size = New System.Drawing.Size(91, 19)
        Me.ゼロレーンなし.TabIndex = 6
        Me.ゼロレーンなし.TabStop = True
        Me.ゼロレーンなし.Text = "0レーンなし"
        Me.ゼロレーンなし.UseVisualStyleBackColor = True
        '
        '計時対象ラベル
        '
        Me.計時対象ラベル.AutoSize = True
        Me.計時対象ラベル.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.計時対象ラベル.Location = New System.Drawing.Point(35, 301)
        Me.計時対象ラベル.Name = "計時対象ラベル"
        Me.計時対象ラベル.Size = New System.Drawing.Size(67, 15)
        Me.計時対象ラベル.TabIndex = 27
        Me.計時対象ラベル.Text = "計時対象"
        '
        '計時対象グループ
        '
        Me.計時対象グループ.Controls.Add(Me.計時対象3説明ラベル)
        Me.計時対象グループ.Controls.Add(Me.計時対象3)
        Me.計時対象グループ.Controls.Add(Me.計時対象2)
        Me.計時対象グループ.Controls.Add(Me.計時対象1)
        Me.計時対象グループ.Location = New System.Drawing.Point(140, 294)
        Me.計時対象グループ.Name = "計時対象グループ"
        Me.計時対象グループ.Size = New System.Drawing.Size(351, 120)
        Me.計時対象グループ.TabIndex = 14
        Me.計時対象グループ.TabStop = False
        '
        '計時対象3説明ラベル
        '
        Me.計時対象3説明ラベル.AutoSize = True
        Me.計時対象3説明ラベル.Location = New System.Drawing.Point(13, 90)
        Me.計時対象3説明ラベル.Name = "計時対象3説明ラベル"
        Me.計時対象3説明ラベル.Size = New System.Drawing.Size(319, 12)
        Me.計時対象3説明ラベル.TabIndex = 3
        Me.計時対象3説明ラベル.Text = "(ただし，100m個人メドレ―・4×25mのリレー種目は25m毎のラップ)"
        '
        '計時対象3
        '
        Me.計時対象3.AutoSize = True
        Me.計時対象3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.計時対象3.Location = New System.Drawing.Point(15, 68)
        Me.計時対象3.Name = "計時対象3"
        Me.計時対象3.Size = New System.Drawing.Size(193, 19)
        Me.計時対象3.TabIndex = 13
        Me.計時対象3.TabStop = True
        Me.計時対象3.Text = "ゴールタイム＋50m毎のラップ"
        Me.計時対象3.UseVisualStyleBackColor = True
        '
        '計時対象2
        '
        Me.計時対象2.AutoSize = True
        Me.計時対象2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.計時対象2.Location = New System.Drawing.Point(15, 43)
        Me.計時対象2.Name = "計時対象2"
        Me.計時対象2.Size = New System.Drawing.Size(169, 19)
        Me.計時対象2.TabIndex = 12
        Me.計時対象2.TabStop = True
        Me.計時対象2.Text = "ゴールタイム＋正式時間"
        Me.計時対象2.UseVisualStyleBackColor = True
        '
        '計時対象1
        '
        Me.計時対象1.AutoSize = True
        Me.計時対象1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.計時対象1.Location = New System.Drawing.Point(15, 18)
        Me.計時対象1.Name = "計時対象1"
        Me.計時対象1.Size = New System.Drawing.Size(119, 19)
        Me.計時対象1.TabIndex = 11
        Me.計時対象1.TabStop = True
        Me.計時対象1.Text = "ゴールタイムのみ"
        Me.計時対象1.UseVisualStyleBackColor = True
        '
        '大会名
        '
        Me.大会名.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.大会名.Location = New System.Drawing.Point(140, 71)
        Me.大会名.Name = "大会名"
        Me.大会名.Size = New System.Drawing.Size(350, 22)
        Me.大会名.TabIndex = 3
        '
        '試合会場
        '
        Me.試合会場.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.試合会場.Location = New System.Drawing.Point(140, 112)
        Me.試合会場.Name = "試合会場"
        Me.試合会場.Size = New System.Drawing.Size(350, 22)
        Me.試合会場.TabIndex = 4
        '
        'F_基本情報設定
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(561, 539)
        Me.ControlBox = False
        Me.Controls.Add(Me.試合会場)
        Me.Controls.Add(Me.大会名)
        Me.Controls.Add(Me.ゼロレーンなし)
        Me.Controls.Add(Me.ゼロレーンあり)
        Me.Controls.Add(Me.計時対象グループ)
        Me.Controls.Add(Me.計時対象ラベル)
        Me.Controls.Add(Me.決勝ラベル)
        Me.Controls.Add(Me.タイム決勝ラベル)
        Me.Controls.Add(Me.予選ラベル)
        Me.Controls.Add(Me.使用レーン数決勝)
        Me.Controls.Add(Me.使用レーン数タイム決勝)
        Me.Controls.Add(Me.使用レーン数予選)
        Me.Controls.Add(Me.使用レーン数ラベル)
        Me.Controls.Add(Me.会場レーン数)
        Me.Controls.Add(Me.会場レーン数ラベル)
        Me.Controls.Add(Me.試合会場ラベル)
        Me.Controls.Add(Me.大会名ラベル)
        Me.Controls.Add(Me.閉じる)
        Me.Controls.Add(Me.から)
        Me.Controls.Add(Me.大会実施最終日)
        Me.Controls.Add(Me.大会実施初日)
        Me.Controls.Add(Me.実施日ラベル)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "F_基本情報設定"
        Me.Text = "基本情報設定"
        Me.TopMost = True
        Me.計時対象グループ.ResumeLayout(False)
        Me.計時対象グループ.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents 実施日ラベル As System.Windows.Forms.Label
    Friend WithEvents 大会実施初日 As System.Windows.Forms.DateTimePicker
    Friend WithEvents 大会実施最終日 As System.Windows.Forms.DateTimePicker
    Friend WithEvents から As System.Windows.Forms.Label
    Friend WithEvents 閉じる As System.Windows.Forms.Button
    Friend WithEvents 大会名ラベル As System.Windows.Forms.Label
    Friend WithEvents 試合会場ラベル As System.Windows.Forms.Label
    Friend WithEvents 会場レーン数ラベル As System.Windows.Forms.Label
    Friend WithEvents 会場レーン数 As System.Windows.Forms.ComboBox
    Friend WithEvents 使用レーン数予選 As System.Windows.Forms.ComboBox
    Friend WithEvents 使用レーン数ラベル As System.Windows.Forms.Label
    Friend WithEvents 使用レーン数タイム決勝 As System.Windows.Forms.ComboBox
    Friend WithEvents 使用レーン数決勝 As System.Windows.Forms.ComboBox
    Friend WithEvents 予選ラベル As System.Windows.Forms.Label
    Friend WithEvents タイム決勝ラベル As System.Windows.Forms.Label
    Friend WithEvents 決勝ラベル As System.Windows.Forms.Label
    Friend WithEvents ゼロレーンあり As System.Windows.Forms.RadioButton
    Friend WithEvents ゼロレーンなし As System.Windows.Forms.RadioButton
    Friend WithEvents 計時対象ラベル As System.Windows.Forms.Label
    Friend WithEvents 計時対象グループ As System.Windows.Forms.GroupBox
    Friend WithEvents 計時対象3 As System.Windows.Forms.RadioButton
    Friend WithEvents 計時対象2 As System.Windows.Forms.RadioButton
    Friend WithEvents 計時対象1 As System.Windows.Forms.RadioButton
    Friend WithEvents 計時対象3説明ラベル As System.Windows.Forms.Label
    Friend WithEvents 大会名 As System.Windows.Forms.TextBox
    Friend WithEvents 試合会場 As System.Windows.Forms.TextBox
End Class
