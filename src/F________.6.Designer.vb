<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_リレーオーダー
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_リレーオーダー))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.組数字 = New System.Windows.Forms.Label()
        Me.最初組 = New System.Windows.Forms.Button()
        Me.前組 = New System.Windows.Forms.Button()
        Me.最終組 = New System.Windows.Forms.Button()
        Me.次組 = New System.Windows.Forms.Button()
        Me.組ラベル = New System.Windows.Forms.Label()
        Me.競技リスト = New System.Windows.Forms.ListView()
        Me.スタートリスト = New Microsoft.VisualBasic.PowerPacks.DataRepeater()
        Me.事由2 = New System.Windows.Forms.ComboBox()
        Me.所属 = New System.Windows.Forms.Label()
        Me.氏名 = New System.Windows.Forms.Label()
        Me.レーン = New System.Windows.Forms.Label()
        Me.第４泳者 = New System.Windows.Forms.TextBox()
        Me.第３泳者 = New System.Windows.Forms.TextBox()
        Me.第２泳者 = New System.Windows.Forms.TextBox()
        Me.第１泳者 = New System.Windows.Forms.TextBox()
        Me.エントリー番号 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.閉じる = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.クラス区分検索 = New System.Windows.Forms.RichTextBox()
        Me.所属検索 = New System.Windows.Forms.RichTextBox()
        Me.検索 = New System.Windows.Forms.Button()
        Me.選手検索リスト = New System.Windows.Forms.ListView()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.エントリー情報 = New System.Windows.Forms.DataGridView()
        Me.GroupBox1.SuspendLayout()
        Me.スタートリスト.ItemTemplate.SuspendLayout()
        Me.スタートリスト.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.エントリー情報, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.GroupBox1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(510, 189)
        Me.GroupBox1.TabIndex = 29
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
        Me.組数字.TabIndex = 49
        Me.組数字.Text = "1"
        Me.組数字.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '最初組
        '
        Me.最初組.Enabled = False
        Me.最初組.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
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
        Me.前組.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.前組.Location = New System.Drawing.Point(186, 147)
        Me.前組.Name = "前組"
        Me.前組.Size = New System.Drawing.Size(55, 23)
        Me.前組.TabIndex = 4
        Me.前組.Text = "◀"
        Me.前組.UseVisualStyleBackColor = True
        '
        '最終組
        '
        Me.最終組.Enabled = False
        Me.最終組.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.最終組.Location = New System.Drawing.Point(308, 147)
        Me.最終組.Name = "最終組"
        Me.最終組.Size = New System.Drawing.Size(55, 23)
        Me.最終組.TabIndex = 6
        Me.最終組.Text = "▶▶"
        Me.最終組.UseVisualStyleBackColor = True
        '
        '次組
        '
        Me.次組.Enabled = False
        Me.次組.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.次組.Location = New System.Drawing.Point(247, 147)
        Me.次組.Name = "次組"
        Me.次組.Size = New System.Drawing.Size(55, 23)
        Me.次組.TabIndex = 5
        Me.次組.Text = "▶"
        Me.次組.UseVisualStyleBackColor = True
        '
        '組ラベル
        '
        Me.組ラベル.AutoSize = True
        Me.組ラベル.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.組ラベル.Location = New System.Drawing.Point(263, 117)
        Me.組ラベル.Name = "組ラベル"
        Me.組ラベル.Size = New System.Drawing.Size(23, 15)
        Me.組ラベル.TabIndex = 28
        Me.組ラベル.Text = "組"
        '
        '競技リスト
        '
        Me.競技リスト.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.競技リスト.FullRowSelect = True
        Me.競技リスト.HideSelection = False
        Me.競技リスト.Location = New System.Drawing.Point(21, 27)
        Me.競技リスト.MultiSelect = False
        Me.競技リスト.Name = "競技リスト"
        Me.競技リスト.Size = New System.Drawing.Size(469, 72)
        Me.競技リスト.TabIndex = 1
        Me.競技リスト.UseCompatibleStateImageBehavior = False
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
        Me.スタートリスト.ItemTemplate.Controls.Add(Me.事由2)
        Me.スタートリスト.ItemTemplate.Controls.Add(Me.所属)
        Me.スタートリスト.ItemTemplate.Controls.Add(Me.氏名)
        Me.スタートリスト.ItemTemplate.Controls.Add(Me.レーン)
        Me.スタートリスト.ItemTemplate.Controls.Add(Me.第４泳者)
        Me.スタートリスト.ItemTemplate.Controls.Add(Me.第３泳者)
        Me.スタートリスト.ItemTemplate.Controls.Add(Me.第２泳者)
        Me.スタートリスト.ItemTemplate.Controls.Add(Me.第１泳者)
        Me.スタートリスト.ItemTemplate.Controls.Add(Me.エントリー番号)
        Me.スタートリスト.ItemTemplate.Margin = New System.Windows.Forms.Padding(0)
        Me.スタートリスト.ItemTemplate.Size = New System.Drawing.Size(878, 28)
        Me.スタートリスト.Location = New System.Drawing.Point(20, 233)
        Me.スタートリスト.Margin = New System.Windows.Forms.Padding(0)
        Me.スタートリスト.Name = "スタートリスト"
        Me.スタートリスト.Size = New System.Drawing.Size(886, 288)
        Me.スタートリスト.TabIndex = 50
        Me.スタートリスト.Text = "DataRepeater1"
        '
        '事由2
        '
        Me.事由2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.事由2.Font = New System.Drawing.Font("MS UI Gothic", 10.5!)
        Me.事由2.FormattingEnabled = True
        Me.事由2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.事由2.Location = New System.Drawing.Point(322, 0)
        Me.事由2.Name = "事由2"
        Me.事由2.Size = New System.Drawing.Size(70, 22)
        Me.事由2.TabIndex = 53
        '
        '所属
        '
        Me.所属.BackColor = System.Drawing.Color.LightSteelBlue
        Me.所属.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.所属.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.所属.Location = New System.Drawing.Point(215, 0)
        Me.所属.Name = "所属"
        Me.所属.Size = New System.Drawing.Size(100, 22)
        Me.所属.TabIndex = 52
        Me.所属.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '氏名
        '
        Me.氏名.BackColor = System.Drawing.Color.LightSteelBlue
        Me.氏名.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.氏名.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.氏名.Location = New System.Drawing.Point(89, 0)
        Me.氏名.Name = "氏名"
        Me.氏名.Size = New System.Drawing.Size(120, 22)
        Me.氏名.TabIndex = 51
        Me.氏名.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'レーン
        '
        Me.レーン.BackColor = System.Drawing.Color.LightSteelBlue
        Me.レーン.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.レーン.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.レーン.Location = New System.Drawing.Point(43, 0)
        Me.レーン.Name = "レーン"
        Me.レーン.Size = New System.Drawing.Size(40, 22)
        Me.レーン.TabIndex = 50
        Me.レーン.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '第４泳者
        '
        Me.第４泳者.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.第４泳者.Location = New System.Drawing.Point(745, 0)
        Me.第４泳者.Name = "第４泳者"
        Me.第４泳者.Size = New System.Drawing.Size(110, 22)
        Me.第４泳者.TabIndex = 31
        Me.第４泳者.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '第３泳者
        '
        Me.第３泳者.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.第３泳者.Location = New System.Drawing.Point(629, 0)
        Me.第３泳者.Name = "第３泳者"
        Me.第３泳者.Size = New System.Drawing.Size(110, 22)
        Me.第３泳者.TabIndex = 30
        Me.第３泳者.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '第２泳者
        '
        Me.第２泳者.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.第２泳者.Location = New System.Drawing.Point(513, 1)
        Me.第２泳者.Name = "第２泳者"
        Me.第２泳者.Size = New System.Drawing.Size(110, 22)
        Me.第２泳者.TabIndex = 29
        Me.第２泳者.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '第１泳者
        '
        Me.第１泳者.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.第１泳者.Location = New System.Drawing.Point(397, 1)
        Me.第１泳者.Name = "第１泳者"
        Me.第１泳者.Size = New System.Drawing.Size(110, 22)
        Me.第１泳者.TabIndex = 18
        Me.第１泳者.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'エントリー番号
        '
        Me.エントリー番号.BackColor = System.Drawing.Color.LightSteelBlue
        Me.エントリー番号.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.エントリー番号.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.エントリー番号.Location = New System.Drawing.Point(1, 0)
        Me.エントリー番号.Name = "エントリー番号"
        Me.エントリー番号.Size = New System.Drawing.Size(36, 22)
        Me.エントリー番号.TabIndex = 10
        Me.エントリー番号.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(431, 216)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(49, 12)
        Me.Label13.TabIndex = 56
        Me.Label13.Text = "第１泳者"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(354, 216)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(29, 12)
        Me.Label9.TabIndex = 53
        Me.Label9.Text = "事由"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(250, 216)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(37, 12)
        Me.Label5.TabIndex = 49
        Me.Label5.Text = "所　属"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(124, 216)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(58, 12)
        Me.Label4.TabIndex = 48
        Me.Label4.Text = "チ ー ム 名"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(71, 216)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(36, 12)
        Me.Label3.TabIndex = 47
        Me.Label3.Text = "レーン"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(31, 216)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 12)
        Me.Label1.TabIndex = 45
        Me.Label1.Text = "番号"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(548, 216)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(49, 12)
        Me.Label2.TabIndex = 57
        Me.Label2.Text = "第２泳者"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(664, 216)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(49, 12)
        Me.Label6.TabIndex = 58
        Me.Label6.Text = "第３泳者"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(778, 216)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(49, 12)
        Me.Label7.TabIndex = 59
        Me.Label7.Text = "第４泳者"
        '
        '閉じる
        '
        Me.閉じる.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.閉じる.Location = New System.Drawing.Point(761, 550)
        Me.閉じる.Name = "閉じる"
        Me.閉じる.Size = New System.Drawing.Size(120, 35)
        Me.閉じる.TabIndex = 60
        Me.閉じる.Text = "閉じる"
        Me.閉じる.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.クラス区分検索)
        Me.GroupBox2.Controls.Add(Me.所属検索)
        Me.GroupBox2.Controls.Add(Me.検索)
        Me.GroupBox2.Controls.Add(Me.選手検索リスト)
        Me.GroupBox2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(528, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(394, 188)
        Me.GroupBox2.TabIndex = 40
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "選手検索"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(15, 63)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(80, 12)
        Me.Label11.TabIndex = 65
        Me.Label11.Text = "*所属名を入力"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(18, 113)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(93, 12)
        Me.Label10.TabIndex = 64
        Me.Label10.Text = "*クラス番号を入力"
        '
        'クラス区分検索
        '
        Me.クラス区分検索.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.クラス区分検索.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.クラス区分検索.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.クラス区分検索.Location = New System.Drawing.Point(17, 88)
        Me.クラス区分検索.Multiline = False
        Me.クラス区分検索.Name = "クラス区分検索"
        Me.クラス区分検索.Size = New System.Drawing.Size(98, 22)
        Me.クラス区分検索.TabIndex = 42
        Me.クラス区分検索.Text = ""
        '
        '所属検索
        '
        Me.所属検索.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.所属検索.Location = New System.Drawing.Point(17, 38)
        Me.所属検索.Multiline = False
        Me.所属検索.Name = "所属検索"
        Me.所属検索.Size = New System.Drawing.Size(100, 22)
        Me.所属検索.TabIndex = 41
        Me.所属検索.Text = ""
        '
        '検索
        '
        Me.検索.Enabled = False
        Me.検索.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.検索.Location = New System.Drawing.Point(19, 142)
        Me.検索.Name = "検索"
        Me.検索.Size = New System.Drawing.Size(98, 35)
        Me.検索.TabIndex = 43
        Me.検索.Text = "検索"
        Me.検索.UseVisualStyleBackColor = True
        '
        '選手検索リスト
        '
        Me.選手検索リスト.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.選手検索リスト.FullRowSelect = True
        Me.選手検索リスト.HideSelection = False
        Me.選手検索リスト.Location = New System.Drawing.Point(136, 19)
        Me.選手検索リスト.MultiSelect = False
        Me.選手検索リスト.Name = "選手検索リスト"
        Me.選手検索リスト.Size = New System.Drawing.Size(242, 157)
        Me.選手検索リスト.TabIndex = 44
        Me.選手検索リスト.UseCompatibleStateImageBehavior = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(25, 536)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(491, 12)
        Me.Label8.TabIndex = 62
        Me.Label8.Text = "*リレーオーダーを入力したいチームの所属名をクリックすると，そのチームの選手を検索することができます。"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(25, 552)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(518, 12)
        Me.Label12.TabIndex = 63
        Me.Label12.Text = " 検索した選手をダブルクリックすることで，アクティブになっているレーンのリレーオーダーを入力す" & _
        "ることができます。"
        '
        'エントリー情報
        '
        Me.エントリー情報.AllowUserToAddRows = False
        Me.エントリー情報.AllowUserToDeleteRows = False
        Me.エントリー情報.BackgroundColor = System.Drawing.SystemColors.Control
        Me.エントリー情報.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.エントリー情報.DefaultCellStyle = DataGridViewCellStyle1
        Me.エントリー情報.GridColor = System.Drawing.SystemColors.Control
        Me.エントリー情報.Location = New System.Drawing.Point(545, 536)
        Me.エントリー情報.MultiSelect = False
        Me.エントリー情報.Name = "エントリー情報"
        Me.エントリー情報.RowTemplate.Height = 21
        Me.エントリー情報.Size = New System.Drawing.Size(190, 82)
        Me.エントリー情報.TabIndex = 64
        Me.エントリー情報.Visible = False
        '
        'F_リレーオーダー
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(948, 643)
        Me.ControlBox = False
        Me.Controls.Add(Me.エントリー情報)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.閉じる)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.スタートリスト)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "F_リレーオーダー"
        Me.Text = "リレーオーダー"
        Me.TopMost = True
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.スタートリスト.ItemTemplate.ResumeLayout(False)
        Me.スタートリスト.ItemTemplate.PerformLayout()
        Me.スタートリスト.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.エントリー情報, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents 組数字 As System.Windows.Forms.Label
    Friend WithEvents 最初組 As System.Windows.Forms.Button
    Friend WithEvents 前組 As System.Windows.Forms.Button
    Friend WithEvents 最終組 As System.Windows.Forms.Button
    Friend WithEvents 次組 As System.Windows.Forms.Button
    Friend WithEvents 組ラベル As System.Windows.Forms.Label
    Friend WithEvents 競技リスト As System.Windows.Forms.ListView
    Friend WithEvents スタートリスト As Microsoft.VisualBasic.PowerPacks.DataRepeater
    Friend WithEvents 第１泳者 As System.Windows.Forms.TextBox
    Friend WithEvents エントリー番号 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents 第４泳者 As System.Windows.Forms.TextBox
    Friend WithEvents 第３泳者 As System.Windows.Forms.TextBox
    Friend WithEvents 第２泳者 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents 閉じる As System.Windows.Forms.Button
    Friend WithEvents レーン As System.Windows.Forms.Label
    Friend WithEvents 所属 As System.Windows.Forms.Label
    Friend WithEvents 氏名 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents 選手検索リスト As System.Windows.Forms.ListView
    Friend WithEvents 検索 As System.Windows.Forms.Button
    Friend WithEvents 所属検索 As System.Windows.Forms.RichTextBox
    Friend WithEvents クラス区分検索 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents エントリー情報 As System.Windows.Forms.DataGridView
    Friend WithEvents 事由2 As System.Windows.Forms.ComboBox
End Class
