Partial Public Class F_結果入力

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.組数字 = New System.Windows.Forms.Label()
        Me.最初組 = New System.Windows.Forms.Button()
        Me.前組 = New System.Windows.Forms.Button()
        Me.最終組 = New System.Windows.Forms.Button()
        Me.次組 = New System.Windows.Forms.Button()
        Me.組ラベル = New System.Windows.Forms.Label()
        Me.競技リスト = New System.Windows.Forms.ListView()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.大会新ラベル = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.参加制限記録ラベル = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.制限突破記録ラベル = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.一泳大会新ラベル = New System.Windows.Forms.Label()
        Me.取込フォーム起動 = New System.Windows.Forms.Button()
        Me.CT2000取込 = New System.Windows.Forms.Button()
        Me.リロード = New System.Windows.Forms.Button()
        Me.組追加 = New System.Windows.Forms.Button()
        Me.閉じる = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.スタートリスト = New Microsoft.VisualBasic.PowerPacks.DataRepeater()
        Me.エントリー番号2 = New System.Windows.Forms.Label()
        Me.組2 = New System.Windows.Forms.TextBox()
        Me.レーン2 = New System.Windows.Forms.TextBox()
        Me.氏名2 = New System.Windows.Forms.TextBox()
        Me.学年2 = New System.Windows.Forms.TextBox()
        Me.所属2 = New System.Windows.Forms.TextBox()
        Me.エントリータイム2 = New System.Windows.Forms.Label()
        Me.ゴールタイム2 = New System.Windows.Forms.TextBox()
        Me.事由2 = New System.Windows.Forms.ComboBox()
        Me.ゴールタイム大会新2 = New System.Windows.Forms.TextBox()
        Me.制限突破2 = New System.Windows.Forms.TextBox()
        Me.途中正式時間2 = New System.Windows.Forms.TextBox()
        Me.一泳大会新2 = New System.Windows.Forms.TextBox()
        Me.第1泳者2 = New System.Windows.Forms.TextBox()
        Me.第2泳者2 = New System.Windows.Forms.TextBox()
        Me.第3泳者2 = New System.Windows.Forms.TextBox()
        Me.第4泳者2 = New System.Windows.Forms.TextBox()
        Me.Lap = New System.Windows.Forms.DataGridView()
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.コピーCToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.貼り付けPToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.削除DToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.途中Lap情報 = New System.Windows.Forms.Label()
        Me.ゴールタイムLap情報 = New System.Windows.Forms.Label()
        Me.一泳タイムLap情報 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.ゴールタイム = New System.Windows.Forms.Label()
        Me.途中正式時間 = New System.Windows.Forms.TextBox()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.スタートリスト.ItemTemplate.SuspendLayout()
        Me.スタートリスト.SuspendLayout()
        CType(Me.Lap, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.組数字)
        Me.GroupBox1.Controls.Add(Me.最初組)
        Me.GroupBox1.Controls.Add(Me.前組)
        Me.GroupBox1.Controls.Add(Me.最終組)
        Me.GroupBox1.Controls.Add(Me.次組)
        Me.GroupBox1.Controls.Add(Me.組ラベル)
        Me.GroupBox1.Controls.Add(Me.競技リスト)
        Me.GroupBox1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(510, 189)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "競技リスト"
        '
        '組数字
        '
        Me.組数字.BackColor = System.Drawing.SystemColors.Window
        Me.組数字.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.組数字.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.組数字.Location = New System.Drawing.Point(217, 113)
        Me.組数字.Name = "組数字"
        Me.組数字.Size = New System.Drawing.Size(42, 22)
        Me.組数字.Text = "1"
        Me.組数字.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '最初組
        '
        Me.最初組.Enabled = False
        Me.最初組.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.最初組.Location = New System.Drawing.Point(125, 147)
        Me.最初組.Name = "最初組"
        Me.最初組.Size = New System.Drawing.Size(55, 23)
        Me.最初組.TabIndex = 3
        Me.最初組.Text = "◀◀"
        Me.最初組.UseVisualStyleBackColor = True
        '
        '前組
        '
        Me.前組.Enabled = False
        Me.前組.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.前組.Location = New System.Drawing.Point(186, 147)
        Me.前組.Name = "前組"
        Me.前組.Size = New System.Drawing.Size(55, 23)
        Me.前組.TabIndex = 4
        Me.前組.Text = "◀"
        Me.前組.UseVisualStyleBackColor = True
        '
        '次組
        '
        Me.次組.Enabled = False
        Me.次組.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.次組.Location = New System.Drawing.Point(247, 147)
        Me.次組.Name = "次組"
        Me.次組.Size = New System.Drawing.Size(55, 23)
        Me.次組.TabIndex = 5
        Me.次組.Text = "▶"
        Me.次組.UseVisualStyleBackColor = True
        '
        '最終組
        '
        Me.最終組.Enabled = False
        Me.最終組.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.最終組.Location = New System.Drawing.Point(308, 147)
        Me.最終組.Name = "最終組"
        Me.最終組.Size = New System.Drawing.Size(55, 23)
        Me.最終組.TabIndex = 6
        Me.最終組.Text = "▶▶"
        Me.最終組.UseVisualStyleBackColor = True
        '
        '組ラベル
        '
        Me.組ラベル.AutoSize = True
        Me.組ラベル.Location = New System.Drawing.Point(263, 117)
        Me.組ラベル.Name = "組ラベル"
        Me.組ラベル.Text = "組"
        '
        '競技リスト
        '
        Me.競技リスト.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.競技リスト.FullRowSelect = True
        Me.競技リスト.HideSelection = False
        Me.競技リスト.Location = New System.Drawing.Point(21, 27)
        Me.競技リスト.MultiSelect = False
        Me.競技リスト.Name = "競技リスト"
        Me.競技リスト.Size = New System.Drawing.Size(469, 72)
        Me.競技リスト.TabIndex = 2
        Me.競技リスト.UseCompatibleStateImageBehavior = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.大会新ラベル)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.参加制限記録ラベル)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.制限突破記録ラベル)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.一泳大会新ラベル)
        Me.GroupBox2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold)
        Me.GroupBox2.Location = New System.Drawing.Point(528, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(300, 189)
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "記録"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Label15.Location = New System.Drawing.Point(16, 34)
        Me.Label15.Name = "Label15"
        Me.Label15.Text = "大会記録"
        '
        '大会新ラベル
        '
        Me.大会新ラベル.BackColor = System.Drawing.SystemColors.Window
        Me.大会新ラベル.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.大会新ラベル.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.大会新ラベル.Location = New System.Drawing.Point(150, 30)
        Me.大会新ラベル.Name = "大会新ラベル"
        Me.大会新ラベル.Size = New System.Drawing.Size(120, 24)
        Me.大会新ラベル.Text = ""
        Me.大会新ラベル.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Label22.Location = New System.Drawing.Point(16, 70)
        Me.Label22.Name = "Label22"
        Me.Label22.Text = "参加制限記録"
        '
        '参加制限記録ラベル
        '
        Me.参加制限記録ラベル.BackColor = System.Drawing.SystemColors.Window
        Me.参加制限記録ラベル.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.参加制限記録ラベル.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.参加制限記録ラベル.Location = New System.Drawing.Point(150, 66)
        Me.参加制限記録ラベル.Name = "参加制限記録ラベル"
        Me.参加制限記録ラベル.Size = New System.Drawing.Size(120, 24)
        Me.参加制限記録ラベル.Text = ""
        Me.参加制限記録ラベル.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Label20.Location = New System.Drawing.Point(16, 106)
        Me.Label20.Name = "Label20"
        Me.Label20.Text = "制限突破記録"
        '
        '制限突破記録ラベル
        '
        Me.制限突破記録ラベル.BackColor = System.Drawing.SystemColors.Window
        Me.制限突破記録ラベル.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.制限突破記録ラベル.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.制限突破記録ラベル.Location = New System.Drawing.Point(150, 102)
        Me.制限突破記録ラベル.Name = "制限突破記録ラベル"
        Me.制限突破記録ラベル.Size = New System.Drawing.Size(120, 24)
        Me.制限突破記録ラベル.Text = ""
        Me.制限突破記録ラベル.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Label16.Location = New System.Drawing.Point(16, 142)
        Me.Label16.Name = "Label16"
        Me.Label16.Text = "一泳大会記録"
        Me.Label16.Visible = False
        '
        '一泳大会新ラベル
        '
        Me.一泳大会新ラベル.BackColor = System.Drawing.SystemColors.Window
        Me.一泳大会新ラベル.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.一泳大会新ラベル.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.一泳大会新ラベル.Location = New System.Drawing.Point(150, 138)
        Me.一泳大会新ラベル.Name = "一泳大会新ラベル"
        Me.一泳大会新ラベル.Size = New System.Drawing.Size(120, 24)
        Me.一泳大会新ラベル.Text = ""
        Me.一泳大会新ラベル.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.一泳大会新ラベル.Visible = False
        '
        '取込フォーム起動
        '
        Me.取込フォーム起動.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.取込フォーム起動.Location = New System.Drawing.Point(845, 12)
        Me.取込フォーム起動.Name = "取込フォーム起動"
        Me.取込フォーム起動.Size = New System.Drawing.Size(140, 32)
        Me.取込フォーム起動.TabIndex = 10
        Me.取込フォーム起動.Text = "取込フォーム起動"
        Me.取込フォーム起動.UseVisualStyleBackColor = True
        '
        'CT2000取込
        '
        Me.CT2000取込.Enabled = False
        Me.CT2000取込.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.CT2000取込.Location = New System.Drawing.Point(845, 52)
        Me.CT2000取込.Name = "CT2000取込"
        Me.CT2000取込.Size = New System.Drawing.Size(140, 32)
        Me.CT2000取込.TabIndex = 11
        Me.CT2000取込.Text = "CT2000取込"
        Me.CT2000取込.UseVisualStyleBackColor = True
        '
        'リロード
        '
        Me.リロード.Enabled = False
        Me.リロード.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.リロード.Location = New System.Drawing.Point(845, 92)
        Me.リロード.Name = "リロード"
        Me.リロード.Size = New System.Drawing.Size(140, 32)
        Me.リロード.TabIndex = 12
        Me.リロード.Text = "リロード"
        Me.リロード.UseVisualStyleBackColor = True
        '
        '組追加
        '
        Me.組追加.Enabled = False
        Me.組追加.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.組追加.Location = New System.Drawing.Point(845, 132)
        Me.組追加.Name = "組追加"
        Me.組追加.Size = New System.Drawing.Size(140, 32)
        Me.組追加.TabIndex = 13
        Me.組追加.Text = "組追加"
        Me.組追加.UseVisualStyleBackColor = True
        '
        '閉じる
        '
        Me.閉じる.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.閉じる.Location = New System.Drawing.Point(845, 172)
        Me.閉じる.Name = "閉じる"
        Me.閉じる.Size = New System.Drawing.Size(140, 32)
        Me.閉じる.TabIndex = 14
        Me.閉じる.Text = "閉じる"
        Me.閉じる.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(17, 210)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "番号"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(57, 210)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "組"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(87, 210)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "レーン"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(162, 210)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "氏　　名"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(247, 210)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "学年"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(312, 210)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "所　属"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(397, 210)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "エントリー"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(477, 210)
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "ゴール"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(557, 210)
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "事由"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(609, 210)
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "大会新"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(640, 210)
        Me.Label14.Name = "Label14"
        Me.Label14.Text = "制限突破"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(687, 210)
        Me.Label12.Name = "Label12"
        Me.Label12.Text = "途中正式"
        Me.Label12.Visible = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(749, 210)
        Me.Label13.Name = "Label13"
        Me.Label13.Text = "一泳新"
        Me.Label13.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(812, 210)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "第1泳者"
        Me.Label8.Visible = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(915, 210)
        Me.Label18.Name = "Label18"
        Me.Label18.Text = "第2泳者"
        Me.Label18.Visible = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(1018, 210)
        Me.Label19.Name = "Label19"
        Me.Label19.Text = "第3泳者"
        Me.Label19.Visible = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(1121, 210)
        Me.Label21.Name = "Label21"
        Me.Label21.Text = "第4泳者"
        Me.Label21.Visible = False
        '
        'スタートリスト
        '
        Me.スタートリスト.AllowUserToAddItems = False
        Me.スタートリスト.AllowUserToDeleteItems = False
        Me.スタートリスト.BackColor = System.Drawing.SystemColors.Control
        Me.スタートリスト.ItemHeaderVisible = False
        '
        'スタートリスト.ItemTemplate
        '
        Me.スタートリスト.ItemTemplate.BackColor = System.Drawing.SystemColors.Control
        Me.スタートリスト.ItemTemplate.Controls.Add(Me.エントリー番号2)
        Me.スタートリスト.ItemTemplate.Controls.Add(Me.組2)
        Me.スタートリスト.ItemTemplate.Controls.Add(Me.レーン2)
        Me.スタートリスト.ItemTemplate.Controls.Add(Me.氏名2)
        Me.スタートリスト.ItemTemplate.Controls.Add(Me.学年2)
        Me.スタートリスト.ItemTemplate.Controls.Add(Me.所属2)
        Me.スタートリスト.ItemTemplate.Controls.Add(Me.エントリータイム2)
        Me.スタートリスト.ItemTemplate.Controls.Add(Me.ゴールタイム2)
        Me.スタートリスト.ItemTemplate.Controls.Add(Me.事由2)
        Me.スタートリスト.ItemTemplate.Controls.Add(Me.ゴールタイム大会新2)
        Me.スタートリスト.ItemTemplate.Controls.Add(Me.制限突破2)
        Me.スタートリスト.ItemTemplate.Controls.Add(Me.途中正式時間2)
        Me.スタートリスト.ItemTemplate.Controls.Add(Me.一泳大会新2)
        Me.スタートリスト.ItemTemplate.Controls.Add(Me.第1泳者2)
        Me.スタートリスト.ItemTemplate.Controls.Add(Me.第2泳者2)
        Me.スタートリスト.ItemTemplate.Controls.Add(Me.第3泳者2)
        Me.スタートリスト.ItemTemplate.Controls.Add(Me.第4泳者2)
        Me.スタートリスト.ItemTemplate.Margin = New System.Windows.Forms.Padding(0)
        Me.スタートリスト.ItemTemplate.Size = New System.Drawing.Size(1185, 28)
        Me.スタートリスト.Location = New System.Drawing.Point(12, 228)
        Me.スタートリスト.Margin = New System.Windows.Forms.Padding(0)
        Me.スタートリスト.Name = "スタートリスト"
        Me.スタートリスト.Size = New System.Drawing.Size(1193, 300)
        Me.スタートリスト.TabIndex = 20
        Me.スタートリスト.Text = "DataRepeater1"
        '
        'エントリー番号2
        '
        Me.エントリー番号2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.エントリー番号2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.エントリー番号2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.エントリー番号2.Location = New System.Drawing.Point(1, 0)
        Me.エントリー番号2.Name = "エントリー番号2"
        Me.エントリー番号2.Size = New System.Drawing.Size(36, 22)
        Me.エントリー番号2.TabIndex = 1
        Me.エントリー番号2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '組2
        '
        Me.組2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.組2.Location = New System.Drawing.Point(40, 0)
        Me.組2.Name = "組2"
        Me.組2.Size = New System.Drawing.Size(30, 22)
        Me.組2.TabIndex = 2
        '
        'レーン2
        '
        Me.レーン2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.レーン2.Location = New System.Drawing.Point(73, 0)
        Me.レーン2.Name = "レーン2"
        Me.レーン2.Size = New System.Drawing.Size(36, 22)
        Me.レーン2.TabIndex = 3
        '
        '氏名2
        '
        Me.氏名2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.氏名2.Location = New System.Drawing.Point(112, 0)
        Me.氏名2.Name = "氏名2"
        Me.氏名2.Size = New System.Drawing.Size(120, 22)
        Me.氏名2.TabIndex = 4
        '
        '学年2
        '
        Me.学年2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.学年2.Location = New System.Drawing.Point(235, 0)
        Me.学年2.Name = "学年2"
        Me.学年2.Size = New System.Drawing.Size(30, 22)
        Me.学年2.TabIndex = 5
        '
        '所属2
        '
        Me.所属2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.所属2.Location = New System.Drawing.Point(268, 0)
        Me.所属2.Name = "所属2"
        Me.所属2.Size = New System.Drawing.Size(110, 22)
        Me.所属2.TabIndex = 6
        '
        'エントリータイム2
        '
        Me.エントリータイム2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.エントリータイム2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.エントリータイム2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.エントリータイム2.Location = New System.Drawing.Point(381, 0)
        Me.エントリータイム2.Name = "エントリータイム2"
        Me.エントリータイム2.Size = New System.Drawing.Size(70, 22)
        Me.エントリータイム2.TabIndex = 7
        Me.エントリータイム2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ゴールタイム2
        '
        Me.ゴールタイム2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.ゴールタイム2.ReadOnly = True
        Me.ゴールタイム2.Location = New System.Drawing.Point(454, 0)
        Me.ゴールタイム2.Name = "ゴールタイム2"
        Me.ゴールタイム2.Size = New System.Drawing.Size(70, 22)
        Me.ゴールタイム2.TabIndex = 8
        '
        '事由2
        '
        Me.事由2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.事由2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.事由2.Location = New System.Drawing.Point(527, 0)
        Me.事由2.Name = "事由2"
        Me.事由2.Size = New System.Drawing.Size(70, 22)
        Me.事由2.TabIndex = 9
        '
        'ゴールタイム大会新2
        '
        Me.ゴールタイム大会新2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.ゴールタイム大会新2.ReadOnly = True
        Me.ゴールタイム大会新2.Location = New System.Drawing.Point(600, 0)
        Me.ゴールタイム大会新2.Name = "ゴールタイム大会新2"
        Me.ゴールタイム大会新2.Size = New System.Drawing.Size(30, 22)
        Me.ゴールタイム大会新2.TabIndex = 10
        '
        '制限突破2
        '
        Me.制限突破2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.制限突破2.ReadOnly = True
        Me.制限突破2.Location = New System.Drawing.Point(633, 0)
        Me.制限突破2.Name = "制限突破2"
        Me.制限突破2.Size = New System.Drawing.Size(30, 22)
        Me.制限突破2.TabIndex = 11
        '
        '途中正式時間2
        '
        Me.途中正式時間2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.途中正式時間2.ReadOnly = True
        Me.途中正式時間2.Location = New System.Drawing.Point(666, 0)
        Me.途中正式時間2.Name = "途中正式時間2"
        Me.途中正式時間2.Size = New System.Drawing.Size(70, 22)
        Me.途中正式時間2.TabIndex = 12
        '
        '一泳大会新2
        '
        Me.一泳大会新2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.一泳大会新2.ReadOnly = True
        Me.一泳大会新2.Location = New System.Drawing.Point(739, 0)
        Me.一泳大会新2.Name = "一泳大会新2"
        Me.一泳大会新2.Size = New System.Drawing.Size(30, 22)
        Me.一泳大会新2.TabIndex = 13
        '
        '第1泳者2
        '
        Me.第1泳者2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.第1泳者2.Location = New System.Drawing.Point(772, 0)
        Me.第1泳者2.Name = "第1泳者2"
        Me.第1泳者2.Size = New System.Drawing.Size(100, 22)
        Me.第1泳者2.TabIndex = 14
        '
        '第2泳者2
        '
        Me.第2泳者2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.第2泳者2.Location = New System.Drawing.Point(875, 0)
        Me.第2泳者2.Name = "第2泳者2"
        Me.第2泳者2.Size = New System.Drawing.Size(100, 22)
        Me.第2泳者2.TabIndex = 15
        '
        '第3泳者2
        '
        Me.第3泳者2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.第3泳者2.Location = New System.Drawing.Point(978, 0)
        Me.第3泳者2.Name = "第3泳者2"
        Me.第3泳者2.Size = New System.Drawing.Size(100, 22)
        Me.第3泳者2.TabIndex = 16
        '
        '第4泳者2
        '
        Me.第4泳者2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.第4泳者2.Location = New System.Drawing.Point(1081, 0)
        Me.第4泳者2.Name = "第4泳者2"
        Me.第4泳者2.Size = New System.Drawing.Size(100, 22)
        Me.第4泳者2.TabIndex = 17
        '
        'Lap
        '
        Me.Lap.AllowUserToAddRows = False
        Me.Lap.AllowUserToDeleteRows = False
        Me.Lap.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.Lap.ColumnHeadersHeight = 22
        Me.Lap.ContextMenuStrip = Me.ContextMenuStrip2
        Me.Lap.Location = New System.Drawing.Point(1210, 206)
        Me.Lap.Name = "Lap"
        Me.Lap.RowHeadersVisible = False
        Me.Lap.Size = New System.Drawing.Size(680, 322)
        Me.Lap.TabIndex = 21
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.コピーCToolStripMenuItem, Me.貼り付けPToolStripMenuItem, Me.削除DToolStripMenuItem})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        '
        'コピーCToolStripMenuItem
        '
        Me.コピーCToolStripMenuItem.Name = "コピーCToolStripMenuItem"
        Me.コピーCToolStripMenuItem.Text = "コピー(&C)"
        '
        '貼り付けPToolStripMenuItem
        '
        Me.貼り付けPToolStripMenuItem.Name = "貼り付けPToolStripMenuItem"
        Me.貼り付けPToolStripMenuItem.Text = "貼り付け(&P)"
        '
        '削除DToolStripMenuItem
        '
        Me.削除DToolStripMenuItem.Name = "削除DToolStripMenuItem"
        Me.削除DToolStripMenuItem.Text = "削除(&D)"
        '
        '途中Lap情報
        '
        Me.途中Lap情報.Name = "途中Lap情報"
        Me.途中Lap情報.Text = "0000000000000000000000000000000"
        Me.途中Lap情報.Visible = False
        '
        'ゴールタイムLap情報
        '
        Me.ゴールタイムLap情報.Name = "ゴールタイムLap情報"
        Me.ゴールタイムLap情報.Text = "0"
        Me.ゴールタイムLap情報.Visible = False
        '
        '一泳タイムLap情報
        '
        Me.一泳タイムLap情報.Name = "一泳タイムLap情報"
        Me.一泳タイムLap情報.Text = ""
        Me.一泳タイムLap情報.Visible = False
        '
        'Label17
        '
        Me.Label17.Name = "Label17"
        Me.Label17.Text = ""
        Me.Label17.Visible = False
        '
        'ゴールタイム
        '
        Me.ゴールタイム.Name = "ゴールタイム"
        Me.ゴールタイム.Text = ""
        Me.ゴールタイム.Visible = False
        '
        '途中正式時間
        '
        Me.途中正式時間.Name = "途中正式時間"
        Me.途中正式時間.Text = ""
        Me.途中正式時間.Visible = False
        '
        'F_結果入力
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(1900, 540)
        Me.ControlBox = False
        Me.Controls.Add(Me.途中正式時間)
        Me.Controls.Add(Me.ゴールタイム)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.一泳タイムLap情報)
        Me.Controls.Add(Me.ゴールタイムLap情報)
        Me.Controls.Add(Me.途中Lap情報)
        Me.Controls.Add(Me.Lap)
        Me.Controls.Add(Me.スタートリスト)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.閉じる)
        Me.Controls.Add(Me.組追加)
        Me.Controls.Add(Me.リロード)
        Me.Controls.Add(Me.CT2000取込)
        Me.Controls.Add(Me.取込フォーム起動)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "F_結果入力"
        Me.Text = "結果入力"
        Me.TopMost = True
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.スタートリスト.ItemTemplate.ResumeLayout(False)
        Me.スタートリスト.ItemTemplate.PerformLayout()
        Me.スタートリスト.ResumeLayout(False)
        CType(Me.Lap, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
