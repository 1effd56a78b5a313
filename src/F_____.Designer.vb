<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_初回認証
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_初回認証))
        Me.認証 = New System.Windows.Forms.Button()
        Me.認証コード = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.体験版 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        '認証
        '
        Me.認証.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.認証.Location = New System.Drawing.Point(231, 102)
        Me.認証.Name = "認証"
        Me.認証.Size = New System.Drawing.Size(120, 35)
        Me.認証.TabIndex = 2
        Me.認証.Text = "認証"
        Me.認証.UseVisualStyleBackColor = True
        '
        '認証コード
        '
        Me.認証コード.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.認証コード.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.認証コード.Location = New System.Drawing.Point(38, 52)
        Me.認証コード.Name = "認証コード"
        Me.認証コード.Size = New System.Drawing.Size(313, 22)
        Me.認証コード.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 11.0!)
        Me.Label1.Location = New System.Drawing.Point(26, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(186, 15)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "認証コードを入力してください。"
        '
        '体験版
        '
        Me.体験版.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.体験版.Location = New System.Drawing.Point(81, 102)
        Me.体験版.Name = "体験版"
        Me.体験版.Size = New System.Drawing.Size(120, 35)
        Me.体験版.TabIndex = 9
        Me.体験版.Text = "体験版として起動"
        Me.体験版.UseVisualStyleBackColor = True
        '
        'F_初回認証
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(407, 196)
        Me.ControlBox = False
        Me.Controls.Add(Me.体験版)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.認証コード)
        Me.Controls.Add(Me.認証)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "F_初回認証"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "初回認証"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents 認証 As Button
    Friend WithEvents 認証コード As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents 体験版 As Button
End Class
