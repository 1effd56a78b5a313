<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class F_レース時間設定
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_レース時間設定))
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker3 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker4 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker5 = New System.Windows.Forms.DateTimePicker()
        Me.lbl25m = New System.Windows.Forms.Label()
        Me.lbl50m = New System.Windows.Forms.Label()
        Me.lbl100m = New System.Windows.Forms.Label()
        Me.lbl200m = New System.Windows.Forms.Label()
        Me.lbl400m = New System.Windows.Forms.Label()
        Me.DateTimePicker6 = New System.Windows.Forms.DateTimePicker()
        Me.lbl800m = New System.Windows.Forms.Label()
        Me.DateTimePicker7 = New System.Windows.Forms.DateTimePicker()
        Me.lbl1500m = New System.Windows.Forms.Label()
        Me.lbl800m2 = New System.Windows.Forms.Label()
        Me.lbl400m2 = New System.Windows.Forms.Label()
        Me.lbl200m2 = New System.Windows.Forms.Label()
        Me.lbl100m2 = New System.Windows.Forms.Label()
        Me.自由形ラベル = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DateTimePicker11 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker10 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker9 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker14 = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DateTimePicker18 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker16 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker20 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker17 = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DateTimePicker23 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker12 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker8 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker27 = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.DateTimePicker24 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker19 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker13 = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.DateTimePicker28 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker25 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker21 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker29 = New System.Windows.Forms.DateTimePicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.DateTimePicker26 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker22 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker15 = New System.Windows.Forms.DateTimePicker()
        Me.閉じる = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.CustomFormat = "mm:ss"
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker1.Location = New System.Drawing.Point(181, 65)
        Me.DateTimePicker1.Margin = New System.Windows.Forms.Padding(4)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.DateTimePicker1.ShowUpDown = True
        Me.DateTimePicker1.Size = New System.Drawing.Size(60, 22)
        Me.DateTimePicker1.TabIndex = 1
        Me.DateTimePicker1.Value = New Date(2000, 1, 1, 0, 0, 0, 0)
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.CustomFormat = "mm:ss"
        Me.DateTimePicker2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker2.Location = New System.Drawing.Point(271, 65)
        Me.DateTimePicker2.Margin = New System.Windows.Forms.Padding(4)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.DateTimePicker2.ShowUpDown = True
        Me.DateTimePicker2.Size = New System.Drawing.Size(60, 22)
        Me.DateTimePicker2.TabIndex = 2
        Me.DateTimePicker2.Value = New Date(2000, 1, 1, 0, 0, 0, 0)
        '
        'DateTimePicker3
        '
        Me.DateTimePicker3.CustomFormat = "mm:ss"
        Me.DateTimePicker3.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker3.Location = New System.Drawing.Point(361, 65)
        Me.DateTimePicker3.Margin = New System.Windows.Forms.Padding(4)
        Me.DateTimePicker3.Name = "DateTimePicker3"
        Me.DateTimePicker3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.DateTimePicker3.ShowUpDown = True
        Me.DateTimePicker3.Size = New System.Drawing.Size(60, 22)
        Me.DateTimePicker3.TabIndex = 3
        Me.DateTimePicker3.Value = New Date(2000, 1, 1, 0, 0, 0, 0)
        '
        'DateTimePicker4
        '
        Me.DateTimePicker4.CustomFormat = "mm:ss"
        Me.DateTimePicker4.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker4.Location = New System.Drawing.Point(451, 65)
        Me.DateTimePicker4.Margin = New System.Windows.Forms.Padding(4)
        Me.DateTimePicker4.Name = "DateTimePicker4"
        Me.DateTimePicker4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.DateTimePicker4.ShowUpDown = True
        Me.DateTimePicker4.Size = New System.Drawing.Size(60, 22)
        Me.DateTimePicker4.TabIndex = 4
        Me.DateTimePicker4.Value = New Date(2000, 1, 1, 0, 0, 0, 0)
        '
        'DateTimePicker5
        '
        Me.DateTimePicker5.CustomFormat = "mm:ss"
        Me.DateTimePicker5.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker5.Location = New System.Drawing.Point(181, 95)
        Me.DateTimePicker5.Margin = New System.Windows.Forms.Padding(4)
        Me.DateTimePicker5.Name = "DateTimePicker5"
        Me.DateTimePicker5.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.DateTimePicker5.ShowUpDown = True
        Me.DateTimePicker5.Size = New System.Drawing.Size(60, 22)
        Me.DateTimePicker5.TabIndex = 5
        Me.DateTimePicker5.Value = New Date(2000, 1, 1, 0, 0, 0, 0)
        '
        'lbl25m
        '
        Me.lbl25m.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl25m.Location = New System.Drawing.Point(27, 65)
        Me.lbl25m.Name = "lbl25m"
        Me.lbl25m.Size = New System.Drawing.Size(54, 22)
        Me.lbl25m.TabIndex = 26
        Me.lbl25m.Text = "25m"
        Me.lbl25m.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl50m
        '
        Me.lbl50m.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl50m.Location = New System.Drawing.Point(27, 95)
        Me.lbl50m.Name = "lbl50m"
        Me.lbl50m.Size = New System.Drawing.Size(54, 22)
        Me.lbl50m.TabIndex = 27
        Me.lbl50m.Text = "50m"
        Me.lbl50m.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl100m
        '
        Me.lbl100m.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl100m.Location = New System.Drawing.Point(27, 125)
        Me.lbl100m.Name = "lbl100m"
        Me.lbl100m.Size = New System.Drawing.Size(54, 22)
        Me.lbl100m.TabIndex = 28
        Me.lbl100m.Text = "100m"
        Me.lbl100m.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl200m
        '
        Me.lbl200m.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl200m.Location = New System.Drawing.Point(27, 155)
        Me.lbl200m.Name = "lbl200m"
        Me.lbl200m.Size = New System.Drawing.Size(54, 22)
        Me.lbl200m.TabIndex = 29
        Me.lbl200m.Text = "200m"
        Me.lbl200m.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl400m
        '
        Me.lbl400m.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl400m.Location = New System.Drawing.Point(27, 185)
        Me.lbl400m.Name = "lbl400m"
        Me.lbl400m.Size = New System.Drawing.Size(54, 22)
        Me.lbl400m.TabIndex = 30
        Me.lbl400m.Text = "400m"
        Me.lbl400m.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DateTimePicker6
        '
        Me.DateTimePicker6.CustomFormat = "mm:ss"
        Me.DateTimePicker6.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker6.Location = New System.Drawing.Point(271, 95)
        Me.DateTimePicker6.Margin = New System.Windows.Forms.Padding(4)
        Me.DateTimePicker6.Name = "DateTimePicker6"
        Me.DateTimePicker6.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.DateTimePicker6.ShowUpDown = True
        Me.DateTimePicker6.Size = New System.Drawing.Size(60, 22)
        Me.DateTimePicker6.TabIndex = 6
        Me.DateTimePicker6.Value = New Date(2000, 1, 1, 0, 0, 0, 0)
        '
        'lbl800m
        '
        Me.lbl800m.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl800m.Location = New System.Drawing.Point(27, 217)
        Me.lbl800m.Name = "lbl800m"
        Me.lbl800m.Size = New System.Drawing.Size(54, 22)
        Me.lbl800m.TabIndex = 32
        Me.lbl800m.Text = "800m"
        Me.lbl800m.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DateTimePicker7
        '
        Me.DateTimePicker7.CustomFormat = "mm:ss"
        Me.DateTimePicker7.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker7.Location = New System.Drawing.Point(361, 95)
        Me.DateTimePicker7.Margin = New System.Windows.Forms.Padding(4)
        Me.DateTimePicker7.Name = "DateTimePicker7"
        Me.DateTimePicker7.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.DateTimePicker7.ShowUpDown = True
        Me.DateTimePicker7.Size = New System.Drawing.Size(60, 22)
        Me.DateTimePicker7.TabIndex = 7
        Me.DateTimePicker7.Value = New Date(2000, 1, 1, 0, 0, 0, 0)
        '
        'lbl1500m
        '
        Me.lbl1500m.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl1500m.Location = New System.Drawing.Point(12, 247)
        Me.lbl1500m.Name = "lbl1500m"
        Me.lbl1500m.Size = New System.Drawing.Size(69, 22)
        Me.lbl1500m.TabIndex = 34
        Me.lbl1500m.Text = "1500m"
        Me.lbl1500m.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl800m2
        '
        Me.lbl800m2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl800m2.Location = New System.Drawing.Point(87, 217)
        Me.lbl800m2.Name = "lbl800m2"
        Me.lbl800m2.Size = New System.Drawing.Size(84, 22)
        Me.lbl800m2.TabIndex = 40
        Me.lbl800m2.Text = "(4×200m)"
        Me.lbl800m2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl400m2
        '
        Me.lbl400m2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl400m2.Location = New System.Drawing.Point(87, 185)
        Me.lbl400m2.Name = "lbl400m2"
        Me.lbl400m2.Size = New System.Drawing.Size(84, 22)
        Me.lbl400m2.TabIndex = 39
        Me.lbl400m2.Text = "(4×100m)"
        Me.lbl400m2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl200m2
        '
        Me.lbl200m2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl200m2.Location = New System.Drawing.Point(87, 155)
        Me.lbl200m2.Name = "lbl200m2"
        Me.lbl200m2.Size = New System.Drawing.Size(84, 22)
        Me.lbl200m2.TabIndex = 38
        Me.lbl200m2.Text = "(4×50m)"
        Me.lbl200m2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl100m2
        '
        Me.lbl100m2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl100m2.Location = New System.Drawing.Point(87, 127)
        Me.lbl100m2.Name = "lbl100m2"
        Me.lbl100m2.Size = New System.Drawing.Size(84, 22)
        Me.lbl100m2.TabIndex = 37
        Me.lbl100m2.Text = "(4×25m)"
        Me.lbl100m2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '自由形ラベル
        '
        Me.自由形ラベル.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.自由形ラベル.Location = New System.Drawing.Point(178, 39)
        Me.自由形ラベル.Name = "自由形ラベル"
        Me.自由形ラベル.Size = New System.Drawing.Size(66, 22)
        Me.自由形ラベル.TabIndex = 41
        Me.自由形ラベル.Text = "自由形"
        Me.自由形ラベル.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(268, 39)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(66, 22)
        Me.Label1.TabIndex = 49
        Me.Label1.Text = "背泳ぎ"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DateTimePicker11
        '
        Me.DateTimePicker11.CustomFormat = "mm:ss"
        Me.DateTimePicker11.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker11.Location = New System.Drawing.Point(361, 125)
        Me.DateTimePicker11.Margin = New System.Windows.Forms.Padding(4)
        Me.DateTimePicker11.Name = "DateTimePicker11"
        Me.DateTimePicker11.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.DateTimePicker11.ShowUpDown = True
        Me.DateTimePicker11.Size = New System.Drawing.Size(60, 22)
        Me.DateTimePicker11.TabIndex = 11
        Me.DateTimePicker11.Value = New Date(2000, 1, 1, 0, 0, 0, 0)
        '
        'DateTimePicker10
        '
        Me.DateTimePicker10.CustomFormat = "mm:ss"
        Me.DateTimePicker10.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker10.Location = New System.Drawing.Point(271, 125)
        Me.DateTimePicker10.Margin = New System.Windows.Forms.Padding(4)
        Me.DateTimePicker10.Name = "DateTimePicker10"
        Me.DateTimePicker10.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.DateTimePicker10.ShowUpDown = True
        Me.DateTimePicker10.Size = New System.Drawing.Size(60, 22)
        Me.DateTimePicker10.TabIndex = 10
        Me.DateTimePicker10.Value = New Date(2000, 1, 1, 0, 0, 0, 0)
        '
        'DateTimePicker9
        '
        Me.DateTimePicker9.CustomFormat = "mm:ss"
        Me.DateTimePicker9.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker9.Location = New System.Drawing.Point(181, 125)
        Me.DateTimePicker9.Margin = New System.Windows.Forms.Padding(4)
        Me.DateTimePicker9.Name = "DateTimePicker9"
        Me.DateTimePicker9.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.DateTimePicker9.ShowUpDown = True
        Me.DateTimePicker9.Size = New System.Drawing.Size(60, 22)
        Me.DateTimePicker9.TabIndex = 9
        Me.DateTimePicker9.Value = New Date(2000, 1, 1, 0, 0, 0, 0)
        '
        'DateTimePicker14
        '
        Me.DateTimePicker14.CustomFormat = "mm:ss"
        Me.DateTimePicker14.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker14.Location = New System.Drawing.Point(627, 125)
        Me.DateTimePicker14.Margin = New System.Windows.Forms.Padding(4)
        Me.DateTimePicker14.Name = "DateTimePicker14"
        Me.DateTimePicker14.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.DateTimePicker14.ShowUpDown = True
        Me.DateTimePicker14.Size = New System.Drawing.Size(60, 22)
        Me.DateTimePicker14.TabIndex = 14
        Me.DateTimePicker14.Value = New Date(2000, 1, 1, 0, 0, 0, 0)
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(358, 39)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(66, 22)
        Me.Label2.TabIndex = 57
        Me.Label2.Text = "平泳ぎ"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DateTimePicker18
        '
        Me.DateTimePicker18.CustomFormat = "mm:ss"
        Me.DateTimePicker18.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker18.Location = New System.Drawing.Point(361, 155)
        Me.DateTimePicker18.Margin = New System.Windows.Forms.Padding(4)
        Me.DateTimePicker18.Name = "DateTimePicker18"
        Me.DateTimePicker18.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.DateTimePicker18.ShowUpDown = True
        Me.DateTimePicker18.Size = New System.Drawing.Size(60, 22)
        Me.DateTimePicker18.TabIndex = 18
        Me.DateTimePicker18.Value = New Date(2000, 1, 1, 0, 0, 0, 0)
        '
        'DateTimePicker16
        '
        Me.DateTimePicker16.CustomFormat = "mm:ss"
        Me.DateTimePicker16.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker16.Location = New System.Drawing.Point(181, 155)
        Me.DateTimePicker16.Margin = New System.Windows.Forms.Padding(4)
        Me.DateTimePicker16.Name = "DateTimePicker16"
        Me.DateTimePicker16.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.DateTimePicker16.ShowUpDown = True
        Me.DateTimePicker16.Size = New System.Drawing.Size(60, 22)
        Me.DateTimePicker16.TabIndex = 16
        Me.DateTimePicker16.Value = New Date(2000, 1, 1, 0, 0, 0, 0)
        '
        'DateTimePicker20
        '
        Me.DateTimePicker20.CustomFormat = "mm:ss"
        Me.DateTimePicker20.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker20.Location = New System.Drawing.Point(537, 155)
        Me.DateTimePicker20.Margin = New System.Windows.Forms.Padding(4)
        Me.DateTimePicker20.Name = "DateTimePicker20"
        Me.DateTimePicker20.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.DateTimePicker20.ShowUpDown = True
        Me.DateTimePicker20.Size = New System.Drawing.Size(60, 22)
        Me.DateTimePicker20.TabIndex = 20
        Me.DateTimePicker20.Value = New Date(2000, 1, 1, 0, 0, 0, 0)
        '
        'DateTimePicker17
        '
        Me.DateTimePicker17.CustomFormat = "mm:ss"
        Me.DateTimePicker17.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker17.Location = New System.Drawing.Point(271, 155)
        Me.DateTimePicker17.Margin = New System.Windows.Forms.Padding(4)
        Me.DateTimePicker17.Name = "DateTimePicker17"
        Me.DateTimePicker17.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.DateTimePicker17.ShowUpDown = True
        Me.DateTimePicker17.Size = New System.Drawing.Size(60, 22)
        Me.DateTimePicker17.TabIndex = 17
        Me.DateTimePicker17.Value = New Date(2000, 1, 1, 0, 0, 0, 0)
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(449, 39)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(66, 22)
        Me.Label3.TabIndex = 65
        Me.Label3.Text = "バタフライ"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DateTimePicker23
        '
        Me.DateTimePicker23.CustomFormat = "mm:ss"
        Me.DateTimePicker23.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker23.Location = New System.Drawing.Point(181, 185)
        Me.DateTimePicker23.Margin = New System.Windows.Forms.Padding(4)
        Me.DateTimePicker23.Name = "DateTimePicker23"
        Me.DateTimePicker23.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.DateTimePicker23.ShowUpDown = True
        Me.DateTimePicker23.Size = New System.Drawing.Size(60, 22)
        Me.DateTimePicker23.TabIndex = 23
        Me.DateTimePicker23.Value = New Date(2000, 1, 1, 0, 0, 0, 0)
        '
        'DateTimePicker12
        '
        Me.DateTimePicker12.CustomFormat = "mm:ss"
        Me.DateTimePicker12.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker12.Location = New System.Drawing.Point(451, 125)
        Me.DateTimePicker12.Margin = New System.Windows.Forms.Padding(4)
        Me.DateTimePicker12.Name = "DateTimePicker12"
        Me.DateTimePicker12.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.DateTimePicker12.ShowUpDown = True
        Me.DateTimePicker12.Size = New System.Drawing.Size(60, 22)
        Me.DateTimePicker12.TabIndex = 12
        Me.DateTimePicker12.Value = New Date(2000, 1, 1, 0, 0, 0, 0)
        '
        'DateTimePicker8
        '
        Me.DateTimePicker8.CustomFormat = "mm:ss"
        Me.DateTimePicker8.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker8.Location = New System.Drawing.Point(451, 95)
        Me.DateTimePicker8.Margin = New System.Windows.Forms.Padding(4)
        Me.DateTimePicker8.Name = "DateTimePicker8"
        Me.DateTimePicker8.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.DateTimePicker8.ShowUpDown = True
        Me.DateTimePicker8.Size = New System.Drawing.Size(60, 22)
        Me.DateTimePicker8.TabIndex = 8
        Me.DateTimePicker8.Value = New Date(2000, 1, 1, 0, 0, 0, 0)
        '
        'DateTimePicker27
        '
        Me.DateTimePicker27.CustomFormat = "mm:ss"
        Me.DateTimePicker27.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker27.Location = New System.Drawing.Point(181, 215)
        Me.DateTimePicker27.Margin = New System.Windows.Forms.Padding(4)
        Me.DateTimePicker27.Name = "DateTimePicker27"
        Me.DateTimePicker27.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.DateTimePicker27.ShowUpDown = True
        Me.DateTimePicker27.Size = New System.Drawing.Size(60, 22)
        Me.DateTimePicker27.TabIndex = 27
        Me.DateTimePicker27.Value = New Date(2000, 1, 1, 0, 0, 0, 0)
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(524, 39)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(96, 22)
        Me.Label4.TabIndex = 73
        Me.Label4.Text = "個人メドレー"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DateTimePicker24
        '
        Me.DateTimePicker24.CustomFormat = "mm:ss"
        Me.DateTimePicker24.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker24.Location = New System.Drawing.Point(537, 185)
        Me.DateTimePicker24.Margin = New System.Windows.Forms.Padding(4)
        Me.DateTimePicker24.Name = "DateTimePicker24"
        Me.DateTimePicker24.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.DateTimePicker24.ShowUpDown = True
        Me.DateTimePicker24.Size = New System.Drawing.Size(60, 22)
        Me.DateTimePicker24.TabIndex = 24
        Me.DateTimePicker24.Value = New Date(2000, 1, 1, 0, 0, 0, 0)
        '
        'DateTimePicker19
        '
        Me.DateTimePicker19.CustomFormat = "mm:ss"
        Me.DateTimePicker19.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker19.Location = New System.Drawing.Point(451, 155)
        Me.DateTimePicker19.Margin = New System.Windows.Forms.Padding(4)
        Me.DateTimePicker19.Name = "DateTimePicker19"
        Me.DateTimePicker19.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.DateTimePicker19.ShowUpDown = True
        Me.DateTimePicker19.Size = New System.Drawing.Size(60, 22)
        Me.DateTimePicker19.TabIndex = 19
        Me.DateTimePicker19.Value = New Date(2000, 1, 1, 0, 0, 0, 0)
        '
        'DateTimePicker13
        '
        Me.DateTimePicker13.CustomFormat = "mm:ss"
        Me.DateTimePicker13.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker13.Location = New System.Drawing.Point(537, 125)
        Me.DateTimePicker13.Margin = New System.Windows.Forms.Padding(4)
        Me.DateTimePicker13.Name = "DateTimePicker13"
        Me.DateTimePicker13.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.DateTimePicker13.ShowUpDown = True
        Me.DateTimePicker13.Size = New System.Drawing.Size(60, 22)
        Me.DateTimePicker13.TabIndex = 13
        Me.DateTimePicker13.Value = New Date(2000, 1, 1, 0, 0, 0, 0)
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(620, 39)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(86, 22)
        Me.Label5.TabIndex = 81
        Me.Label5.Text = "フリーリレー"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DateTimePicker28
        '
        Me.DateTimePicker28.CustomFormat = "mm:ss"
        Me.DateTimePicker28.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker28.Location = New System.Drawing.Point(627, 215)
        Me.DateTimePicker28.Margin = New System.Windows.Forms.Padding(4)
        Me.DateTimePicker28.Name = "DateTimePicker28"
        Me.DateTimePicker28.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.DateTimePicker28.ShowUpDown = True
        Me.DateTimePicker28.Size = New System.Drawing.Size(60, 22)
        Me.DateTimePicker28.TabIndex = 28
        Me.DateTimePicker28.Value = New Date(2000, 1, 1, 0, 0, 0, 0)
        '
        'DateTimePicker25
        '
        Me.DateTimePicker25.CustomFormat = "mm:ss"
        Me.DateTimePicker25.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker25.Location = New System.Drawing.Point(627, 185)
        Me.DateTimePicker25.Margin = New System.Windows.Forms.Padding(4)
        Me.DateTimePicker25.Name = "DateTimePicker25"
        Me.DateTimePicker25.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.DateTimePicker25.ShowUpDown = True
        Me.DateTimePicker25.Size = New System.Drawing.Size(60, 22)
        Me.DateTimePicker25.TabIndex = 25
        Me.DateTimePicker25.Value = New Date(2000, 1, 1, 0, 0, 0, 0)
        '
        'DateTimePicker21
        '
        Me.DateTimePicker21.CustomFormat = "mm:ss"
        Me.DateTimePicker21.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker21.Location = New System.Drawing.Point(627, 155)
        Me.DateTimePicker21.Margin = New System.Windows.Forms.Padding(4)
        Me.DateTimePicker21.Name = "DateTimePicker21"
        Me.DateTimePicker21.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.DateTimePicker21.ShowUpDown = True
        Me.DateTimePicker21.Size = New System.Drawing.Size(60, 22)
        Me.DateTimePicker21.TabIndex = 21
        Me.DateTimePicker21.Value = New Date(2000, 1, 1, 0, 0, 0, 0)
        '
        'DateTimePicker29
        '
        Me.DateTimePicker29.CustomFormat = "mm:ss"
        Me.DateTimePicker29.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker29.Location = New System.Drawing.Point(181, 245)
        Me.DateTimePicker29.Margin = New System.Windows.Forms.Padding(4)
        Me.DateTimePicker29.Name = "DateTimePicker29"
        Me.DateTimePicker29.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.DateTimePicker29.ShowUpDown = True
        Me.DateTimePicker29.Size = New System.Drawing.Size(60, 22)
        Me.DateTimePicker29.TabIndex = 29
        Me.DateTimePicker29.Value = New Date(2000, 1, 1, 0, 0, 0, 0)
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(705, 39)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(96, 22)
        Me.Label6.TabIndex = 89
        Me.Label6.Text = "メドレーリレー"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DateTimePicker26
        '
        Me.DateTimePicker26.CustomFormat = "mm:ss"
        Me.DateTimePicker26.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker26.Location = New System.Drawing.Point(717, 185)
        Me.DateTimePicker26.Margin = New System.Windows.Forms.Padding(4)
        Me.DateTimePicker26.Name = "DateTimePicker26"
        Me.DateTimePicker26.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.DateTimePicker26.ShowUpDown = True
        Me.DateTimePicker26.Size = New System.Drawing.Size(60, 22)
        Me.DateTimePicker26.TabIndex = 26
        Me.DateTimePicker26.Value = New Date(2000, 1, 1, 0, 0, 0, 0)
        '
        'DateTimePicker22
        '
        Me.DateTimePicker22.CustomFormat = "mm:ss"
        Me.DateTimePicker22.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker22.Location = New System.Drawing.Point(717, 155)
        Me.DateTimePicker22.Margin = New System.Windows.Forms.Padding(4)
        Me.DateTimePicker22.Name = "DateTimePicker22"
        Me.DateTimePicker22.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.DateTimePicker22.ShowUpDown = True
        Me.DateTimePicker22.Size = New System.Drawing.Size(60, 22)
        Me.DateTimePicker22.TabIndex = 22
        Me.DateTimePicker22.Value = New Date(2000, 1, 1, 0, 0, 0, 0)
        '
        'DateTimePicker15
        '
        Me.DateTimePicker15.CustomFormat = "mm:ss"
        Me.DateTimePicker15.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker15.Location = New System.Drawing.Point(717, 125)
        Me.DateTimePicker15.Margin = New System.Windows.Forms.Padding(4)
        Me.DateTimePicker15.Name = "DateTimePicker15"
        Me.DateTimePicker15.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.DateTimePicker15.ShowUpDown = True
        Me.DateTimePicker15.Size = New System.Drawing.Size(60, 22)
        Me.DateTimePicker15.TabIndex = 15
        Me.DateTimePicker15.Value = New Date(2000, 1, 1, 0, 0, 0, 0)
        '
        '閉じる
        '
        Me.閉じる.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.閉じる.Location = New System.Drawing.Point(681, 279)
        Me.閉じる.Name = "閉じる"
        Me.閉じる.Size = New System.Drawing.Size(120, 35)
        Me.閉じる.TabIndex = 90
        Me.閉じる.Text = "閉じる"
        Me.閉じる.UseVisualStyleBackColor = True
        '
        'F_レース時間設定
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(854, 366)
        Me.ControlBox = False
        Me.Controls.Add(Me.閉じる)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.DateTimePicker26)
        Me.Controls.Add(Me.DateTimePicker22)
        Me.Controls.Add(Me.DateTimePicker15)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.DateTimePicker28)
        Me.Controls.Add(Me.DateTimePicker25)
        Me.Controls.Add(Me.DateTimePicker21)
        Me.Controls.Add(Me.DateTimePicker29)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.DateTimePicker24)
        Me.Controls.Add(Me.DateTimePicker19)
        Me.Controls.Add(Me.DateTimePicker13)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.DateTimePicker23)
        Me.Controls.Add(Me.DateTimePicker12)
        Me.Controls.Add(Me.DateTimePicker8)
        Me.Controls.Add(Me.DateTimePicker27)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DateTimePicker18)
        Me.Controls.Add(Me.DateTimePicker16)
        Me.Controls.Add(Me.DateTimePicker20)
        Me.Controls.Add(Me.DateTimePicker17)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DateTimePicker11)
        Me.Controls.Add(Me.DateTimePicker10)
        Me.Controls.Add(Me.DateTimePicker9)
        Me.Controls.Add(Me.DateTimePicker14)
        Me.Controls.Add(Me.自由形ラベル)
        Me.Controls.Add(Me.lbl800m2)
        Me.Controls.Add(Me.lbl400m2)
        Me.Controls.Add(Me.lbl200m2)
        Me.Controls.Add(Me.lbl100m2)
        Me.Controls.Add(Me.lbl1500m)
        Me.Controls.Add(Me.DateTimePicker7)
        Me.Controls.Add(Me.lbl800m)
        Me.Controls.Add(Me.DateTimePicker6)
        Me.Controls.Add(Me.lbl400m)
        Me.Controls.Add(Me.lbl200m)
        Me.Controls.Add(Me.lbl100m)
        Me.Controls.Add(Me.lbl50m)
        Me.Controls.Add(Me.lbl25m)
        Me.Controls.Add(Me.DateTimePicker5)
        Me.Controls.Add(Me.DateTimePicker4)
        Me.Controls.Add(Me.DateTimePicker3)
        Me.Controls.Add(Me.DateTimePicker2)
        Me.Controls.Add(Me.DateTimePicker1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "F_レース時間設定"
        Me.Text = "レース時間"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DateTimePicker1 As DateTimePicker
    Friend WithEvents DateTimePicker2 As DateTimePicker
    Friend WithEvents DateTimePicker3 As DateTimePicker
    Friend WithEvents DateTimePicker4 As DateTimePicker
    Friend WithEvents DateTimePicker5 As DateTimePicker
    Friend WithEvents lbl25m As Label
    Friend WithEvents lbl50m As Label
    Friend WithEvents lbl100m As Label
    Friend WithEvents lbl200m As Label
    Friend WithEvents lbl400m As Label
    Friend WithEvents DateTimePicker6 As DateTimePicker
    Friend WithEvents lbl800m As Label
    Friend WithEvents DateTimePicker7 As DateTimePicker
    Friend WithEvents lbl1500m As Label
    Friend WithEvents lbl800m2 As Label
    Friend WithEvents lbl400m2 As Label
    Friend WithEvents lbl200m2 As Label
    Friend WithEvents lbl100m2 As Label
    Friend WithEvents 自由形ラベル As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents DateTimePicker11 As DateTimePicker
    Friend WithEvents DateTimePicker10 As DateTimePicker
    Friend WithEvents DateTimePicker9 As DateTimePicker
    Friend WithEvents DateTimePicker14 As DateTimePicker
    Friend WithEvents Label2 As Label
    Friend WithEvents DateTimePicker18 As DateTimePicker
    Friend WithEvents DateTimePicker16 As DateTimePicker
    Friend WithEvents DateTimePicker20 As DateTimePicker
    Friend WithEvents DateTimePicker17 As DateTimePicker
    Friend WithEvents Label3 As Label
    Friend WithEvents DateTimePicker23 As DateTimePicker
    Friend WithEvents DateTimePicker12 As DateTimePicker
    Friend WithEvents DateTimePicker8 As DateTimePicker
    Friend WithEvents DateTimePicker27 As DateTimePicker
    Friend WithEvents Label4 As Label
    Friend WithEvents DateTimePicker24 As DateTimePicker
    Friend WithEvents DateTimePicker19 As DateTimePicker
    Friend WithEvents DateTimePicker13 As DateTimePicker
    Friend WithEvents Label5 As Label
    Friend WithEvents DateTimePicker28 As DateTimePicker
    Friend WithEvents DateTimePicker25 As DateTimePicker
    Friend WithEvents DateTimePicker21 As DateTimePicker
    Friend WithEvents DateTimePicker29 As DateTimePicker
    Friend WithEvents Label6 As Label
    Friend WithEvents DateTimePicker26 As DateTimePicker
    Friend WithEvents DateTimePicker22 As DateTimePicker
    Friend WithEvents DateTimePicker15 As DateTimePicker
    Friend WithEvents 閉じる As Button
End Class
