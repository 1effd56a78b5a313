''' <summary>
''' Records a first-use choice in My.Settings.Authentication, 1 when the typed code matches the
''' fixed string and 2 for the trial, then closes itself and opens F_大会選択 as a child inside
''' F_水泳競技大会システム.
''' </summary>
Public Class F_初回認証
    Private Sub 認証_Click(sender As Object, e As EventArgs) Handles 認証.Click
        If 認証コード.Text = "3Rc4aEH94eM25" Then
            My.Settings.Authentication = 1
            MessageBox.Show("認証しました。", "認証", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
            ' TopLevel must be False or adding the form to the host's Controls collection throws.
            Dim F_mainForm As New F_大会選択
            F_mainForm.TopLevel = False
            F_水泳競技大会システム.Controls.Add(F_mainForm)
            F_mainForm.Show()
            F_mainForm.BringToFront()
        Else
            MessageBox.Show("認証コードが正しくありません。", "認証エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub F_初回認証_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' E.g. a 1920-wide screen and 600-wide form give x = (1920-600)/2 = 660, with y fixed at
        ' 100.
        Me.Location = New Point((Screen.PrimaryScreen.Bounds.Width - Me.Width) / 2, 100)
    End Sub

    Private Sub 体験版_Click(sender As Object, e As EventArgs) Handles 体験版.Click
        My.Settings.Authentication = 2
        MessageBox.Show("体験版はエントリーの登録件数に制限があります（30件まで）。", "説明", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.Close()
        Dim F_mainForm As New F_大会選択
        F_mainForm.TopLevel = False
        F_水泳競技大会システム.Controls.Add(F_mainForm)
        F_mainForm.Show()
        F_mainForm.BringToFront()
    End Sub
End Class
