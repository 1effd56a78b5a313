<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_順位集計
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_順位集計))
        Me.競技リスト = New System.Windows.Forms.ListView()
        Me.閉じる = New System.Windows.Forms.Button()
        Me.順位集計 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        '競技リスト
        '
        Me.競技リスト.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.競技リスト.FullRowSelect = True
        Me.競技リスト.HideSelection = False
        Me.競技リスト.Location = New System.Drawing.Point(12, 12)
        Me.競技リスト.Name = "競技リスト"
        Me.競技リスト.Size = New System.Drawing.Size(469, 411)
        Me.競技リスト.TabIndex = 21
        Me.競技リスト.UseCompatibleStateImageBehavior = False
        '
        '閉じる
        '
        Me.閉じる.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.閉じる.Location = New System.Drawing.Point(348, 453)
        Me.閉じる.Name = "閉じる"
        Me.閉じる.Size = New System.Drawing.Size(120, 35)
        Me.閉じる.TabIndex = 22
        Me.閉じる.Text = "閉じる"
        Me.閉じる.UseVisualStyleBackColor = True
        '
        '順位集計
        '
        Me.順位集計.Enabled = False
        Me.順位集計.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.順位集計.Location = New System.Drawing.Point(206, 453)
        Me.順位集計.Name = "順位集計"
        Me.順位集計.Size = New System.Drawing.Size(120, 35)
        Me.順位集計.TabIndex = 26
        Me.順位集計.Text = "順位集計"
        Me.順位集計.UseVisualStyleBackColor = True
        '
        'F_順位集計
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(500, 516)
        Me.ControlBox = False
        Me.Controls.Add(Me.順位集計)
        Me.Controls.Add(Me.閉じる)
        Me.Controls.Add(Me.競技リスト)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "F_順位集計"
        Me.Text = "順位集計"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents 競技リスト As ListView
    Friend WithEvents 閉じる As Button
    Friend WithEvents 順位集計 As Button
End Class
