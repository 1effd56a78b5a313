<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_メインメニュー
    Inherits System.Windows.Forms.Form

    'Form は Dispose をオーバーライドしてコンポーネントの一覧をクリーンアップします。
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_メインメニュー))
        Me.大会名 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.新記録更新 = New System.Windows.Forms.Button()
        Me.競技結果出力 = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.印刷 = New System.Windows.Forms.Label()
        Me.発生新記録 = New System.Windows.Forms.Button()
        Me.制限突破者一覧 = New System.Windows.Forms.Button()
        Me.賞状データ出力 = New System.Windows.Forms.Button()
        Me.得点結果 = New System.Windows.Forms.Button()
        Me.競技結果 = New System.Windows.Forms.Button()
        Me.プログラム = New System.Windows.Forms.Button()
        Me.エントリーランキング = New System.Windows.Forms.Button()
        Me.招集用紙 = New System.Windows.Forms.Button()
        Me.競技順印刷 = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.順位集計 = New System.Windows.Forms.Button()
        Me.データ修正 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.決勝班組 = New System.Windows.Forms.Button()
        Me.リレーオーダー = New System.Windows.Forms.Button()
        Me.結果入力 = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.競技前処理 = New System.Windows.Forms.Label()
        Me.競技開始時刻 = New System.Windows.Forms.Button()
        Me.班組 = New System.Windows.Forms.Button()
        Me.エントリー登録 = New System.Windows.Forms.Button()
        Me.閉じる = New System.Windows.Forms.Button()
        Me.大会設定 = New System.Windows.Forms.GroupBox()
        Me.基本情報設定 = New System.Windows.Forms.Button()
        Me.大会設定ラベル = New System.Windows.Forms.Label()
        Me.競技順設定 = New System.Windows.Forms.Button()
        Me.レース時間設定 = New System.Windows.Forms.Button()
        Me.得点設定 = New System.Windows.Forms.Button()
        Me.クラス設定 = New System.Windows.Forms.Button()
        Me.から = New System.Windows.Forms.Label()
        Me.大会実施最終日 = New System.Windows.Forms.Label()
        Me.大会実施初日 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.マニュアル表示 = New System.Windows.Forms.Button()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.大会設定.SuspendLayout()
        Me.SuspendLayout()
        '
        '大会名
        '
        Me.大会名.BackColor = System.Drawing.Color.Aqua
        Me.大会名.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.大会名.Font = New System.Drawing.Font("メイリオ", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.大会名.Location = New System.Drawing.Point(57, 71)
        Me.大会名.Name = "大会名"
        Me.大会名.Size = New System.Drawing.Size(1025, 38)
        Me.大会名.TabIndex = 34
        Me.大会名.Text = "大会名"
        Me.大会名.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label2)
        Me.GroupBox5.Controls.Add(Me.新記録更新)
        Me.GroupBox5.Controls.Add(Me.競技結果出力)
        Me.GroupBox5.Location = New System.Drawing.Point(942, 131)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(160, 141)
        Me.GroupBox5.TabIndex = 33
        Me.GroupBox5.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(34, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(87, 15)
        Me.Label2.TabIndex = 36
        Me.Label2.Text = "競技後処理"
        '
        '新記録更新
        '
        Me.新記録更新.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.新記録更新.Location = New System.Drawing.Point(20, 80)
        Me.新記録更新.Name = "新記録更新"
        Me.新記録更新.Size = New System.Drawing.Size(120, 35)
        Me.新記録更新.TabIndex = 22
        Me.新記録更新.Text = "新記録更新"
        Me.新記録更新.UseVisualStyleBackColor = True
        '
        '競技結果出力
        '
        Me.競技結果出力.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.競技結果出力.Location = New System.Drawing.Point(20, 30)
        Me.競技結果出力.Name = "競技結果出力"
        Me.競技結果出力.Size = New System.Drawing.Size(120, 35)
        Me.競技結果出力.TabIndex = 21
        Me.競技結果出力.Text = "競技結果出力"
        Me.競技結果出力.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.印刷)
        Me.GroupBox4.Controls.Add(Me.発生新記録)
        Me.GroupBox4.Controls.Add(Me.制限突破者一覧)
        Me.GroupBox4.Controls.Add(Me.賞状データ出力)
        Me.GroupBox4.Controls.Add(Me.得点結果)
        Me.GroupBox4.Controls.Add(Me.競技結果)
        Me.GroupBox4.Controls.Add(Me.プログラム)
        Me.GroupBox4.Controls.Add(Me.エントリーランキング)
        Me.GroupBox4.Controls.Add(Me.招集用紙)
        Me.GroupBox4.Controls.Add(Me.競技順印刷)
        Me.GroupBox4.Location = New System.Drawing.Point(607, 131)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(305, 290)
        Me.GroupBox4.TabIndex = 32
        Me.GroupBox4.TabStop = False
        '
        '印刷
        '
        Me.印刷.AutoSize = True
        Me.印刷.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.印刷.Location = New System.Drawing.Point(129, 0)
        Me.印刷.Name = "印刷"
        Me.印刷.Size = New System.Drawing.Size(39, 15)
        Me.印刷.TabIndex = 36
        Me.印刷.Text = "印刷"
        '
        '発生新記録
        '
        Me.発生新記録.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.発生新記録.Location = New System.Drawing.Point(160, 180)
        Me.発生新記録.Name = "発生新記録"
        Me.発生新記録.Size = New System.Drawing.Size(120, 35)
        Me.発生新記録.TabIndex = 19
        Me.発生新記録.Text = "発生新記録一覧"
        Me.発生新記録.UseVisualStyleBackColor = True
        '
        '制限突破者一覧
        '
        Me.制限突破者一覧.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.制限突破者一覧.Location = New System.Drawing.Point(160, 230)
        Me.制限突破者一覧.Name = "制限突破者一覧"
        Me.制限突破者一覧.Size = New System.Drawing.Size(120, 35)
        Me.制限突破者一覧.TabIndex = 20
        Me.制限突破者一覧.Text = "制限突破者一覧"
        Me.制限突破者一覧.UseVisualStyleBackColor = True
        '
        '賞状データ出力
        '
        Me.賞状データ出力.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.賞状データ出力.Location = New System.Drawing.Point(160, 130)
        Me.賞状データ出力.Name = "賞状データ出力"
        Me.賞状データ出力.Size = New System.Drawing.Size(120, 35)
        Me.賞状データ出力.TabIndex = 18
        Me.賞状データ出力.Text = "賞状データ出力"
        Me.賞状データ出力.UseVisualStyleBackColor = True
        '
        '得点結果
        '
        Me.得点結果.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.得点結果.Location = New System.Drawing.Point(160, 80)
        Me.得点結果.Name = "得点結果"
        Me.得点結果.Size = New System.Drawing.Size(120, 35)
        Me.得点結果.TabIndex = 17
        Me.得点結果.Text = "得点結果"
        Me.得点結果.UseVisualStyleBackColor = True
        '
        '競技結果
        '
        Me.競技結果.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.競技結果.Location = New System.Drawing.Point(160, 30)
        Me.競技結果.Name = "競技結果"
        Me.競技結果.Size = New System.Drawing.Size(120, 35)
        Me.競技結果.TabIndex = 16
        Me.競技結果.Text = "競技結果"
        Me.競技結果.UseVisualStyleBackColor = True
        '
        'プログラム
        '
        Me.プログラム.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.プログラム.Location = New System.Drawing.Point(20, 180)
        Me.プログラム.Name = "プログラム"
        Me.プログラム.Size = New System.Drawing.Size(120, 35)
        Me.プログラム.TabIndex = 15
        Me.プログラム.Text = "プログラム"
        Me.プログラム.UseVisualStyleBackColor = True
        '
        'エントリーランキング
        '
        Me.エントリーランキング.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.エントリーランキング.Location = New System.Drawing.Point(20, 130)
        Me.エントリーランキング.Name = "エントリーランキング"
        Me.エントリーランキング.Size = New System.Drawing.Size(120, 35)
        Me.エントリーランキング.TabIndex = 14
        Me.エントリーランキング.Text = "エントリーランキング"
        Me.エントリーランキング.UseVisualStyleBackColor = True
        '
        '招集用紙
        '
        Me.招集用紙.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.招集用紙.Location = New System.Drawing.Point(20, 80)
        Me.招集用紙.Name = "招集用紙"
        Me.招集用紙.Size = New System.Drawing.Size(120, 35)
        Me.招集用紙.TabIndex = 13
        Me.招集用紙.Text = "招集用紙"
        Me.招集用紙.UseVisualStyleBackColor = True
        '
        '競技順印刷
        '
        Me.競技順印刷.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.競技順印刷.Location = New System.Drawing.Point(20, 30)
        Me.競技順印刷.Name = "競技順印刷"
        Me.競技順印刷.Size = New System.Drawing.Size(120, 35)
        Me.競技順印刷.TabIndex = 12
        Me.競技順印刷.Text = "競技順"
        Me.競技順印刷.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.順位集計)
        Me.GroupBox3.Controls.Add(Me.データ修正)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.決勝班組)
        Me.GroupBox3.Controls.Add(Me.リレーオーダー)
        Me.GroupBox3.Controls.Add(Me.結果入力)
        Me.GroupBox3.Location = New System.Drawing.Point(417, 131)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(160, 290)
        Me.GroupBox3.TabIndex = 31
        Me.GroupBox3.TabStop = False
        '
        '順位集計
        '
        Me.順位集計.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.順位集計.Location = New System.Drawing.Point(20, 130)
        Me.順位集計.Name = "順位集計"
        Me.順位集計.Size = New System.Drawing.Size(120, 35)
        Me.順位集計.TabIndex = 11
        Me.順位集計.Text = "順位集計"
        Me.順位集計.UseVisualStyleBackColor = True
        '
        'データ修正
        '
        Me.データ修正.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.データ修正.Location = New System.Drawing.Point(20, 230)
        Me.データ修正.Name = "データ修正"
        Me.データ修正.Size = New System.Drawing.Size(120, 35)
        Me.データ修正.TabIndex = 13
        Me.データ修正.Text = "データ修正"
        Me.データ修正.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(34, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(87, 15)
        Me.Label1.TabIndex = 27
        Me.Label1.Text = "競技中処理"
        '
        '決勝班組
        '
        Me.決勝班組.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.決勝班組.Location = New System.Drawing.Point(20, 180)
        Me.決勝班組.Name = "決勝班組"
        Me.決勝班組.Size = New System.Drawing.Size(120, 35)
        Me.決勝班組.TabIndex = 12
        Me.決勝班組.Text = "決勝班組"
        Me.決勝班組.UseVisualStyleBackColor = True
        '
        'リレーオーダー
        '
        Me.リレーオーダー.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.リレーオーダー.Location = New System.Drawing.Point(20, 80)
        Me.リレーオーダー.Name = "リレーオーダー"
        Me.リレーオーダー.Size = New System.Drawing.Size(120, 35)
        Me.リレーオーダー.TabIndex = 10
        Me.リレーオーダー.Text = "リレーオーダー"
        Me.リレーオーダー.UseVisualStyleBackColor = True
        '
        '結果入力
        '
        Me.結果入力.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.結果入力.Location = New System.Drawing.Point(20, 30)
        Me.結果入力.Name = "結果入力"
        Me.結果入力.Size = New System.Drawing.Size(120, 35)
        Me.結果入力.TabIndex = 9
        Me.結果入力.Text = "結果入力"
        Me.結果入力.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.競技前処理)
        Me.GroupBox2.Controls.Add(Me.競技開始時刻)
        Me.GroupBox2.Controls.Add(Me.班組)
        Me.GroupBox2.Controls.Add(Me.エントリー登録)
        Me.GroupBox2.Location = New System.Drawing.Point(227, 131)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(160, 187)
        Me.GroupBox2.TabIndex = 30
        Me.GroupBox2.TabStop = False
        '
        '競技前処理
        '
        Me.競技前処理.AutoSize = True
        Me.競技前処理.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.競技前処理.Location = New System.Drawing.Point(36, 0)
        Me.競技前処理.Name = "競技前処理"
        Me.競技前処理.Size = New System.Drawing.Size(87, 15)
        Me.競技前処理.TabIndex = 26
        Me.競技前処理.Text = "競技前処理"
        '
        '競技開始時刻
        '
        Me.競技開始時刻.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.競技開始時刻.Location = New System.Drawing.Point(20, 130)
        Me.競技開始時刻.Name = "競技開始時刻"
        Me.競技開始時刻.Size = New System.Drawing.Size(120, 35)
        Me.競技開始時刻.TabIndex = 8
        Me.競技開始時刻.Text = "競技開始時刻"
        Me.競技開始時刻.UseVisualStyleBackColor = True
        '
        '班組
        '
        Me.班組.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.班組.Location = New System.Drawing.Point(20, 80)
        Me.班組.Name = "班組"
        Me.班組.Size = New System.Drawing.Size(120, 35)
        Me.班組.TabIndex = 7
        Me.班組.Text = "班組"
        Me.班組.UseVisualStyleBackColor = True
        '
        'エントリー登録
        '
        Me.エントリー登録.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.エントリー登録.Location = New System.Drawing.Point(20, 30)
        Me.エントリー登録.Name = "エントリー登録"
        Me.エントリー登録.Size = New System.Drawing.Size(120, 35)
        Me.エントリー登録.TabIndex = 6
        Me.エントリー登録.Text = "エントリー登録"
        Me.エントリー登録.UseVisualStyleBackColor = True
        '
        '閉じる
        '
        Me.閉じる.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.閉じる.Location = New System.Drawing.Point(958, 392)
        Me.閉じる.Name = "閉じる"
        Me.閉じる.Size = New System.Drawing.Size(120, 35)
        Me.閉じる.TabIndex = 35
        Me.閉じる.Text = "閉じる"
        Me.閉じる.UseVisualStyleBackColor = True
        '
        '大会設定
        '
        Me.大会設定.Controls.Add(Me.基本情報設定)
        Me.大会設定.Controls.Add(Me.大会設定ラベル)
        Me.大会設定.Controls.Add(Me.競技順設定)
        Me.大会設定.Controls.Add(Me.レース時間設定)
        Me.大会設定.Controls.Add(Me.得点設定)
        Me.大会設定.Controls.Add(Me.クラス設定)
        Me.大会設定.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.大会設定.Location = New System.Drawing.Point(37, 131)
        Me.大会設定.Name = "大会設定"
        Me.大会設定.Size = New System.Drawing.Size(160, 290)
        Me.大会設定.TabIndex = 26
        Me.大会設定.TabStop = False
        '
        '基本情報設定
        '
        Me.基本情報設定.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.基本情報設定.Location = New System.Drawing.Point(20, 30)
        Me.基本情報設定.Name = "基本情報設定"
        Me.基本情報設定.Size = New System.Drawing.Size(120, 35)
        Me.基本情報設定.TabIndex = 1
        Me.基本情報設定.Text = "基本情報"
        Me.基本情報設定.UseVisualStyleBackColor = True
        '
        '大会設定ラベル
        '
        Me.大会設定ラベル.AutoSize = True
        Me.大会設定ラベル.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.大会設定ラベル.Location = New System.Drawing.Point(45, 0)
        Me.大会設定ラベル.Name = "大会設定ラベル"
        Me.大会設定ラベル.Size = New System.Drawing.Size(71, 15)
        Me.大会設定ラベル.TabIndex = 21
        Me.大会設定ラベル.Text = "大会設定"
        '
        '競技順設定
        '
        Me.競技順設定.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.競技順設定.Location = New System.Drawing.Point(20, 180)
        Me.競技順設定.Name = "競技順設定"
        Me.競技順設定.Size = New System.Drawing.Size(120, 35)
        Me.競技順設定.TabIndex = 4
        Me.競技順設定.Text = "競技順"
        Me.競技順設定.UseVisualStyleBackColor = True
        '
        'レース時間設定
        '
        Me.レース時間設定.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.レース時間設定.Location = New System.Drawing.Point(20, 230)
        Me.レース時間設定.Name = "レース時間設定"
        Me.レース時間設定.Size = New System.Drawing.Size(120, 35)
        Me.レース時間設定.TabIndex = 5
        Me.レース時間設定.Text = "レース時間"
        Me.レース時間設定.UseVisualStyleBackColor = True
        '
        '得点設定
        '
        Me.得点設定.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.得点設定.Location = New System.Drawing.Point(20, 130)
        Me.得点設定.Name = "得点設定"
        Me.得点設定.Size = New System.Drawing.Size(120, 35)
        Me.得点設定.TabIndex = 3
        Me.得点設定.Text = "得点設定"
        Me.得点設定.UseVisualStyleBackColor = True
        '
        'クラス設定
        '
        Me.クラス設定.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.クラス設定.Location = New System.Drawing.Point(20, 80)
        Me.クラス設定.Name = "クラス設定"
        Me.クラス設定.Size = New System.Drawing.Size(120, 35)
        Me.クラス設定.TabIndex = 2
        Me.クラス設定.Text = "クラス設定"
        Me.クラス設定.UseVisualStyleBackColor = True
        '
        'から
        '
        Me.から.AutoSize = True
        Me.から.Font = New System.Drawing.Font("メイリオ", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.から.Location = New System.Drawing.Point(163, 26)
        Me.から.Name = "から"
        Me.から.Size = New System.Drawing.Size(35, 31)
        Me.から.TabIndex = 29
        Me.から.Text = "～"
        '
        '大会実施最終日
        '
        Me.大会実施最終日.AutoSize = True
        Me.大会実施最終日.Font = New System.Drawing.Font("メイリオ", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.大会実施最終日.Location = New System.Drawing.Point(201, 26)
        Me.大会実施最終日.Name = "大会実施最終日"
        Me.大会実施最終日.Size = New System.Drawing.Size(161, 31)
        Me.大会実施最終日.TabIndex = 28
        Me.大会実施最終日.Text = "大会実施最終日"
        '
        '大会実施初日
        '
        Me.大会実施初日.AutoSize = True
        Me.大会実施初日.Font = New System.Drawing.Font("メイリオ", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.大会実施初日.Location = New System.Drawing.Point(27, 26)
        Me.大会実施初日.Name = "大会実施初日"
        Me.大会実施初日.Size = New System.Drawing.Size(140, 31)
        Me.大会実施初日.TabIndex = 27
        Me.大会実施初日.Text = "大会実施初日"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 27.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label3.Location = New System.Drawing.Point(951, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(131, 37)
        Me.Label3.TabIndex = 36
        Me.Label3.Text = "体験版"
        Me.Label3.Visible = False
        '
        'マニュアル表示
        '
        Me.マニュアル表示.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.マニュアル表示.Location = New System.Drawing.Point(958, 340)
        Me.マニュアル表示.Name = "マニュアル表示"
        Me.マニュアル表示.Size = New System.Drawing.Size(120, 35)
        Me.マニュアル表示.TabIndex = 37
        Me.マニュアル表示.Text = "マニュアル表示"
        Me.マニュアル表示.UseVisualStyleBackColor = True
        '
        'F_メインメニュー
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(1139, 503)
        Me.ControlBox = False
        Me.Controls.Add(Me.マニュアル表示)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.大会名)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.閉じる)
        Me.Controls.Add(Me.大会設定)
        Me.Controls.Add(Me.から)
        Me.Controls.Add(Me.大会実施最終日)
        Me.Controls.Add(Me.大会実施初日)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "F_メインメニュー"
        Me.Text = "メインメニュー"
        Me.TopMost = True
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.大会設定.ResumeLayout(False)
        Me.大会設定.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents 大会名 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents 新記録更新 As System.Windows.Forms.Button
    Friend WithEvents 競技結果出力 As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents 発生新記録 As System.Windows.Forms.Button
    Friend WithEvents 制限突破者一覧 As System.Windows.Forms.Button
    Friend WithEvents 賞状データ出力 As System.Windows.Forms.Button
    Friend WithEvents 得点結果 As System.Windows.Forms.Button
    Friend WithEvents 競技結果 As System.Windows.Forms.Button
    Friend WithEvents プログラム As System.Windows.Forms.Button
    Friend WithEvents エントリーランキング As System.Windows.Forms.Button
    Friend WithEvents 招集用紙 As System.Windows.Forms.Button
    Friend WithEvents 競技順印刷 As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents データ修正 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents 決勝班組 As System.Windows.Forms.Button
    Friend WithEvents リレーオーダー As System.Windows.Forms.Button
    Friend WithEvents 結果入力 As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents 競技前処理 As System.Windows.Forms.Label
    Friend WithEvents 競技開始時刻 As System.Windows.Forms.Button
    Friend WithEvents 班組 As System.Windows.Forms.Button
    Friend WithEvents エントリー登録 As System.Windows.Forms.Button
    Friend WithEvents 閉じる As System.Windows.Forms.Button
    Friend WithEvents 大会設定 As System.Windows.Forms.GroupBox
    Friend WithEvents 基本情報設定 As System.Windows.Forms.Button
    Friend WithEvents 大会設定ラベル As System.Windows.Forms.Label
    Friend WithEvents 競技順設定 As System.Windows.Forms.Button
    Friend WithEvents レース時間設定 As System.Windows.Forms.Button
    Friend WithEvents 得点設定 As System.Windows.Forms.Button
    Friend WithEvents クラス設定 As System.Windows.Forms.Button
    Friend WithEvents から As System.Windows.Forms.Label
    Friend WithEvents 大会実施最終日 As System.Windows.Forms.Label
    Friend WithEvents 大会実施初日 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents 印刷 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents 順位集計 As System.Windows.Forms.Button
    Friend WithEvents マニュアル表示 As System.Windows.Forms.Button
End Class
