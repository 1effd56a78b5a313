<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_プロジェクター出力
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_プロジェクター出力))
        Me.Lane1 = New System.Windows.Forms.Label()
        Me.Count1 = New System.Windows.Forms.Label()
        Me.Time1 = New System.Windows.Forms.Label()
        Me.Time2 = New System.Windows.Forms.Label()
        Me.Count2 = New System.Windows.Forms.Label()
        Me.Lane2 = New System.Windows.Forms.Label()
        Me.Time3 = New System.Windows.Forms.Label()
        Me.Count3 = New System.Windows.Forms.Label()
        Me.Lane3 = New System.Windows.Forms.Label()
        Me.Time4 = New System.Windows.Forms.Label()
        Me.Count4 = New System.Windows.Forms.Label()
        Me.Lane4 = New System.Windows.Forms.Label()
        Me.Time5 = New System.Windows.Forms.Label()
        Me.Count5 = New System.Windows.Forms.Label()
        Me.Lane5 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Time10 = New System.Windows.Forms.Label()
        Me.Count10 = New System.Windows.Forms.Label()
        Me.Lane10 = New System.Windows.Forms.Label()
        Me.Time9 = New System.Windows.Forms.Label()
        Me.Count9 = New System.Windows.Forms.Label()
        Me.Lane9 = New System.Windows.Forms.Label()
        Me.Time8 = New System.Windows.Forms.Label()
        Me.Count8 = New System.Windows.Forms.Label()
        Me.Lane8 = New System.Windows.Forms.Label()
        Me.Time7 = New System.Windows.Forms.Label()
        Me.Count7 = New System.Windows.Forms.Label()
        Me.Lane7 = New System.Windows.Forms.Label()
        Me.Time6 = New System.Windows.Forms.Label()
        Me.Count6 = New System.Windows.Forms.Label()
        Me.Lane6 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Lane1
        '
        Me.Lane1.Font = New System.Drawing.Font("MS UI Gothic", 120.0!)
        Me.Lane1.ForeColor = System.Drawing.Color.Aqua
        Me.Lane1.Location = New System.Drawing.Point(-21, 116)
        Me.Lane1.Name = "Lane1"
        Me.Lane1.Size = New System.Drawing.Size(245, 161)
        Me.Lane1.TabIndex = 35
        Me.Lane1.Text = "1"
        Me.Lane1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Count1
        '
        Me.Count1.Font = New System.Drawing.Font("MS UI Gothic", 120.0!)
        Me.Count1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Count1.Location = New System.Drawing.Point(173, 116)
        Me.Count1.Margin = New System.Windows.Forms.Padding(0)
        Me.Count1.Name = "Count1"
        Me.Count1.Size = New System.Drawing.Size(228, 160)
        Me.Count1.TabIndex = 37
        Me.Count1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Time1
        '
        Me.Time1.Font = New System.Drawing.Font("MS UI Gothic", 120.0!)
        Me.Time1.ForeColor = System.Drawing.Color.White
        Me.Time1.Location = New System.Drawing.Point(358, 116)
        Me.Time1.Margin = New System.Windows.Forms.Padding(0)
        Me.Time1.Name = "Time1"
        Me.Time1.Size = New System.Drawing.Size(614, 160)
        Me.Time1.TabIndex = 38
        Me.Time1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Time2
        '
        Me.Time2.Font = New System.Drawing.Font("MS UI Gothic", 120.0!)
        Me.Time2.ForeColor = System.Drawing.Color.White
        Me.Time2.Location = New System.Drawing.Point(358, 289)
        Me.Time2.Margin = New System.Windows.Forms.Padding(0)
        Me.Time2.Name = "Time2"
        Me.Time2.Size = New System.Drawing.Size(614, 160)
        Me.Time2.TabIndex = 41
        Me.Time2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Count2
        '
        Me.Count2.Font = New System.Drawing.Font("MS UI Gothic", 120.0!)
        Me.Count2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Count2.Location = New System.Drawing.Point(173, 289)
        Me.Count2.Margin = New System.Windows.Forms.Padding(0)
        Me.Count2.Name = "Count2"
        Me.Count2.Size = New System.Drawing.Size(228, 160)
        Me.Count2.TabIndex = 40
        Me.Count2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Lane2
        '
        Me.Lane2.Font = New System.Drawing.Font("MS UI Gothic", 120.0!)
        Me.Lane2.ForeColor = System.Drawing.Color.Aqua
        Me.Lane2.Location = New System.Drawing.Point(-21, 289)
        Me.Lane2.Name = "Lane2"
        Me.Lane2.Size = New System.Drawing.Size(245, 161)
        Me.Lane2.TabIndex = 39
        Me.Lane2.Text = "2"
        Me.Lane2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Time3
        '
        Me.Time3.Font = New System.Drawing.Font("MS UI Gothic", 120.0!)
        Me.Time3.ForeColor = System.Drawing.Color.White
        Me.Time3.Location = New System.Drawing.Point(358, 462)
        Me.Time3.Margin = New System.Windows.Forms.Padding(0)
        Me.Time3.Name = "Time3"
        Me.Time3.Size = New System.Drawing.Size(614, 160)
        Me.Time3.TabIndex = 44
        Me.Time3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Count3
        '
        Me.Count3.Font = New System.Drawing.Font("MS UI Gothic", 120.0!)
        Me.Count3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Count3.Location = New System.Drawing.Point(173, 462)
        Me.Count3.Margin = New System.Windows.Forms.Padding(0)
        Me.Count3.Name = "Count3"
        Me.Count3.Size = New System.Drawing.Size(228, 160)
        Me.Count3.TabIndex = 43
        Me.Count3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Lane3
        '
        Me.Lane3.Font = New System.Drawing.Font("MS UI Gothic", 120.0!)
        Me.Lane3.ForeColor = System.Drawing.Color.Aqua
        Me.Lane3.Location = New System.Drawing.Point(-21, 462)
        Me.Lane3.Name = "Lane3"
        Me.Lane3.Size = New System.Drawing.Size(245, 161)
        Me.Lane3.TabIndex = 42
        Me.Lane3.Text = "3"
        Me.Lane3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Time4
        '
        Me.Time4.Font = New System.Drawing.Font("MS UI Gothic", 120.0!)
        Me.Time4.ForeColor = System.Drawing.Color.White
        Me.Time4.Location = New System.Drawing.Point(358, 635)
        Me.Time4.Margin = New System.Windows.Forms.Padding(0)
        Me.Time4.Name = "Time4"
        Me.Time4.Size = New System.Drawing.Size(614, 160)
        Me.Time4.TabIndex = 47
        Me.Time4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Count4
        '
        Me.Count4.Font = New System.Drawing.Font("MS UI Gothic", 120.0!)
        Me.Count4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Count4.Location = New System.Drawing.Point(173, 635)
        Me.Count4.Margin = New System.Windows.Forms.Padding(0)
        Me.Count4.Name = "Count4"
        Me.Count4.Size = New System.Drawing.Size(228, 160)
        Me.Count4.TabIndex = 46
        Me.Count4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Lane4
        '
        Me.Lane4.Font = New System.Drawing.Font("MS UI Gothic", 120.0!)
        Me.Lane4.ForeColor = System.Drawing.Color.Aqua
        Me.Lane4.Location = New System.Drawing.Point(-21, 635)
        Me.Lane4.Name = "Lane4"
        Me.Lane4.Size = New System.Drawing.Size(245, 161)
        Me.Lane4.TabIndex = 45
        Me.Lane4.Text = "4"
        Me.Lane4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Time5
        '
        Me.Time5.Font = New System.Drawing.Font("MS UI Gothic", 120.0!)
        Me.Time5.ForeColor = System.Drawing.Color.White
        Me.Time5.Location = New System.Drawing.Point(358, 810)
        Me.Time5.Margin = New System.Windows.Forms.Padding(0)
        Me.Time5.Name = "Time5"
        Me.Time5.Size = New System.Drawing.Size(614, 160)
        Me.Time5.TabIndex = 50
        Me.Time5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Count5
        '
        Me.Count5.Font = New System.Drawing.Font("MS UI Gothic", 120.0!)
        Me.Count5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Count5.Location = New System.Drawing.Point(173, 810)
        Me.Count5.Margin = New System.Windows.Forms.Padding(0)
        Me.Count5.Name = "Count5"
        Me.Count5.Size = New System.Drawing.Size(228, 160)
        Me.Count5.TabIndex = 49
        Me.Count5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Lane5
        '
        Me.Lane5.Font = New System.Drawing.Font("MS UI Gothic", 120.0!)
        Me.Lane5.ForeColor = System.Drawing.Color.Aqua
        Me.Lane5.Location = New System.Drawing.Point(-21, 810)
        Me.Lane5.Name = "Lane5"
        Me.Lane5.Size = New System.Drawing.Size(245, 161)
        Me.Lane5.TabIndex = 48
        Me.Lane5.Text = "5"
        Me.Lane5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("MS UI Gothic", 50.0!)
        Me.Label15.ForeColor = System.Drawing.Color.Aqua
        Me.Label15.Location = New System.Drawing.Point(12, 35)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(167, 64)
        Me.Label15.TabIndex = 51
        Me.Label15.Text = "Lane"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("MS UI Gothic", 42.0!)
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(177, 43)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(213, 64)
        Me.Label16.TabIndex = 52
        Me.Label16.Text = "Counter"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("MS UI Gothic", 50.0!)
        Me.Label17.ForeColor = System.Drawing.Color.White
        Me.Label17.Location = New System.Drawing.Point(373, 35)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(184, 64)
        Me.Label17.TabIndex = 53
        Me.Label17.Text = "Time"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("MS UI Gothic", 50.0!)
        Me.Label18.ForeColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(1330, 35)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(184, 64)
        Me.Label18.TabIndex = 71
        Me.Label18.Text = "Time"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("MS UI Gothic", 50.0!)
        Me.Label20.ForeColor = System.Drawing.Color.Aqua
        Me.Label20.Location = New System.Drawing.Point(969, 35)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(167, 64)
        Me.Label20.TabIndex = 69
        Me.Label20.Text = "Lane"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Time10
        '
        Me.Time10.Font = New System.Drawing.Font("MS UI Gothic", 120.0!)
        Me.Time10.ForeColor = System.Drawing.Color.White
        Me.Time10.Location = New System.Drawing.Point(1315, 810)
        Me.Time10.Margin = New System.Windows.Forms.Padding(0)
        Me.Time10.Name = "Time10"
        Me.Time10.Size = New System.Drawing.Size(614, 160)
        Me.Time10.TabIndex = 68
        Me.Time10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Count10
        '
        Me.Count10.Font = New System.Drawing.Font("MS UI Gothic", 120.0!)
        Me.Count10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Count10.Location = New System.Drawing.Point(1130, 810)
        Me.Count10.Margin = New System.Windows.Forms.Padding(0)
        Me.Count10.Name = "Count10"
        Me.Count10.Size = New System.Drawing.Size(228, 160)
        Me.Count10.TabIndex = 67
        Me.Count10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Lane10
        '
        Me.Lane10.Font = New System.Drawing.Font("MS UI Gothic", 120.0!)
        Me.Lane10.ForeColor = System.Drawing.Color.Aqua
        Me.Lane10.Location = New System.Drawing.Point(936, 810)
        Me.Lane10.Name = "Lane10"
        Me.Lane10.Size = New System.Drawing.Size(245, 161)
        Me.Lane10.TabIndex = 66
        Me.Lane10.Text = "10"
        Me.Lane10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Time9
        '
        Me.Time9.Font = New System.Drawing.Font("MS UI Gothic", 120.0!)
        Me.Time9.ForeColor = System.Drawing.Color.White
        Me.Time9.Location = New System.Drawing.Point(1315, 635)
        Me.Time9.Margin = New System.Windows.Forms.Padding(0)
        Me.Time9.Name = "Time9"
        Me.Time9.Size = New System.Drawing.Size(614, 160)
        Me.Time9.TabIndex = 65
        Me.Time9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Count9
        '
        Me.Count9.Font = New System.Drawing.Font("MS UI Gothic", 120.0!)
        Me.Count9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Count9.Location = New System.Drawing.Point(1130, 635)
        Me.Count9.Margin = New System.Windows.Forms.Padding(0)
        Me.Count9.Name = "Count9"
        Me.Count9.Size = New System.Drawing.Size(228, 160)
        Me.Count9.TabIndex = 64
        Me.Count9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Lane9
        '
        Me.Lane9.Font = New System.Drawing.Font("MS UI Gothic", 120.0!)
        Me.Lane9.ForeColor = System.Drawing.Color.Aqua
        Me.Lane9.Location = New System.Drawing.Point(936, 635)
        Me.Lane9.Name = "Lane9"
        Me.Lane9.Size = New System.Drawing.Size(245, 161)
        Me.Lane9.TabIndex = 63
        Me.Lane9.Text = "9"
        Me.Lane9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Time8
        '
        Me.Time8.Font = New System.Drawing.Font("MS UI Gothic", 120.0!)
        Me.Time8.ForeColor = System.Drawing.Color.White
        Me.Time8.Location = New System.Drawing.Point(1315, 462)
        Me.Time8.Margin = New System.Windows.Forms.Padding(0)
        Me.Time8.Name = "Time8"
        Me.Time8.Size = New System.Drawing.Size(614, 160)
        Me.Time8.TabIndex = 62
        Me.Time8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Count8
        '
        Me.Count8.Font = New System.Drawing.Font("MS UI Gothic", 120.0!)
        Me.Count8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Count8.Location = New System.Drawing.Point(1130, 462)
        Me.Count8.Margin = New System.Windows.Forms.Padding(0)
        Me.Count8.Name = "Count8"
        Me.Count8.Size = New System.Drawing.Size(228, 160)
        Me.Count8.TabIndex = 61
        Me.Count8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Lane8
        '
        Me.Lane8.Font = New System.Drawing.Font("MS UI Gothic", 120.0!)
        Me.Lane8.ForeColor = System.Drawing.Color.Aqua
        Me.Lane8.Location = New System.Drawing.Point(936, 462)
        Me.Lane8.Name = "Lane8"
        Me.Lane8.Size = New System.Drawing.Size(245, 161)
        Me.Lane8.TabIndex = 60
        Me.Lane8.Text = "8"
        Me.Lane8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Time7
        '
        Me.Time7.Font = New System.Drawing.Font("MS UI Gothic", 120.0!)
        Me.Time7.ForeColor = System.Drawing.Color.White
        Me.Time7.Location = New System.Drawing.Point(1315, 289)
        Me.Time7.Margin = New System.Windows.Forms.Padding(0)
        Me.Time7.Name = "Time7"
        Me.Time7.Size = New System.Drawing.Size(614, 160)
        Me.Time7.TabIndex = 59
        Me.Time7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Count7
        '
        Me.Count7.Font = New System.Drawing.Font("MS UI Gothic", 120.0!)
        Me.Count7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Count7.Location = New System.Drawing.Point(1130, 289)
        Me.Count7.Margin = New System.Windows.Forms.Padding(0)
        Me.Count7.Name = "Count7"
        Me.Count7.Size = New System.Drawing.Size(228, 160)
        Me.Count7.TabIndex = 58
        Me.Count7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Lane7
        '
        Me.Lane7.Font = New System.Drawing.Font("MS UI Gothic", 120.0!)
        Me.Lane7.ForeColor = System.Drawing.Color.Aqua
        Me.Lane7.Location = New System.Drawing.Point(936, 289)
        Me.Lane7.Name = "Lane7"
        Me.Lane7.Size = New System.Drawing.Size(245, 161)
        Me.Lane7.TabIndex = 57
        Me.Lane7.Text = "7"
        Me.Lane7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Time6
        '
        Me.Time6.Font = New System.Drawing.Font("MS UI Gothic", 120.0!)
        Me.Time6.ForeColor = System.Drawing.Color.White
        Me.Time6.Location = New System.Drawing.Point(1315, 116)
        Me.Time6.Margin = New System.Windows.Forms.Padding(0)
        Me.Time6.Name = "Time6"
        Me.Time6.Size = New System.Drawing.Size(614, 160)
        Me.Time6.TabIndex = 56
        Me.Time6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Count6
        '
        Me.Count6.Font = New System.Drawing.Font("MS UI Gothic", 120.0!)
        Me.Count6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Count6.Location = New System.Drawing.Point(1130, 116)
        Me.Count6.Margin = New System.Windows.Forms.Padding(0)
        Me.Count6.Name = "Count6"
        Me.Count6.Size = New System.Drawing.Size(228, 160)
        Me.Count6.TabIndex = 55
        Me.Count6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Lane6
        '
        Me.Lane6.Font = New System.Drawing.Font("MS UI Gothic", 120.0!)
        Me.Lane6.ForeColor = System.Drawing.Color.Aqua
        Me.Lane6.Location = New System.Drawing.Point(936, 116)
        Me.Lane6.Name = "Lane6"
        Me.Lane6.Size = New System.Drawing.Size(245, 161)
        Me.Lane6.TabIndex = 54
        Me.Lane6.Text = "6"
        Me.Lane6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 42.0!)
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(1133, 43)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(213, 64)
        Me.Label1.TabIndex = 72
        Me.Label1.Text = "Counter"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'F_プロジェクター出力
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.InfoText
        Me.ClientSize = New System.Drawing.Size(1904, 1041)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Time10)
        Me.Controls.Add(Me.Count10)
        Me.Controls.Add(Me.Lane10)
        Me.Controls.Add(Me.Time9)
        Me.Controls.Add(Me.Count9)
        Me.Controls.Add(Me.Lane9)
        Me.Controls.Add(Me.Time8)
        Me.Controls.Add(Me.Count8)
        Me.Controls.Add(Me.Lane8)
        Me.Controls.Add(Me.Time7)
        Me.Controls.Add(Me.Count7)
        Me.Controls.Add(Me.Lane7)
        Me.Controls.Add(Me.Time6)
        Me.Controls.Add(Me.Count6)
        Me.Controls.Add(Me.Lane6)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Time5)
        Me.Controls.Add(Me.Count5)
        Me.Controls.Add(Me.Lane5)
        Me.Controls.Add(Me.Time4)
        Me.Controls.Add(Me.Count4)
        Me.Controls.Add(Me.Lane4)
        Me.Controls.Add(Me.Time3)
        Me.Controls.Add(Me.Count3)
        Me.Controls.Add(Me.Lane3)
        Me.Controls.Add(Me.Time2)
        Me.Controls.Add(Me.Count2)
        Me.Controls.Add(Me.Lane2)
        Me.Controls.Add(Me.Time1)
        Me.Controls.Add(Me.Count1)
        Me.Controls.Add(Me.Lane1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "F_プロジェクター出力"
        Me.Text = "プロジェクター出力"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Lane1 As Label
    Friend WithEvents Count1 As Label
    Friend WithEvents Time1 As Label
    Friend WithEvents Time2 As Label
    Friend WithEvents Count2 As Label
    Friend WithEvents Lane2 As Label
    Friend WithEvents Time3 As Label
    Friend WithEvents Count3 As Label
    Friend WithEvents Lane3 As Label
    Friend WithEvents Time4 As Label
    Friend WithEvents Count4 As Label
    Friend WithEvents Lane4 As Label
    Friend WithEvents Time5 As Label
    Friend WithEvents Count5 As Label
    Friend WithEvents Lane5 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents Time10 As Label
    Friend WithEvents Count10 As Label
    Friend WithEvents Lane10 As Label
    Friend WithEvents Time9 As Label
    Friend WithEvents Count9 As Label
    Friend WithEvents Lane9 As Label
    Friend WithEvents Time8 As Label
    Friend WithEvents Count8 As Label
    Friend WithEvents Lane8 As Label
    Friend WithEvents Time7 As Label
    Friend WithEvents Count7 As Label
    Friend WithEvents Lane7 As Label
    Friend WithEvents Time6 As Label
    Friend WithEvents Count6 As Label
    Friend WithEvents Lane6 As Label
    Friend WithEvents Label1 As Label
End Class
