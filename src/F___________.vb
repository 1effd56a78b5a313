''' <summary>
''' Lets the user choose how many top-ranked entries to print, or all of them, and stores that limit
''' in My.Settings.hikitsugisuuchi before opening the print form inside the main system form.
''' Loading resets the limit to 20. The text box and checkbox handlers keep the setting in step with
''' the input. The preview button reads the inputs once more, closes this dialog and shows
''' F_エントリーランキング印刷, which reads the setting when it loads, so the setting must be written before
''' that form is created.
''' </summary>
Public Class F_エントリーランキング
    Private Sub F_エントリーランキング_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Location = New System.Drawing.Point(600, 250)
        Me.TopMost = True

        My.Settings.hikitsugisuuchi = 20
    End Sub

    Private Sub 印刷プレビュー_Click(sender As Object, e As EventArgs) Handles 印刷プレビュー.Click

        If 全ランキングチェック.Checked Then
            順位指定.Enabled = False
            ' 9999999 serves as "no limit" because the print query keeps rows whose エントリー順位 is at
            ' most this value.
            My.Settings.hikitsugisuuchi = 9999999
        Else
            順位指定.Enabled = True
            My.Settings.hikitsugisuuchi = CInt(順位指定.Text)
        End If
        ' Close does not stop this method, so the print form is still created and shown after the
        ' dialog closes.
        Close()

        Dim Fsub_E As New F_エントリーランキング印刷
        ' A form must stop being top-level before it can be added to another form's Controls
        ' collection.
        Fsub_E.TopLevel = False
        F_水泳競技大会システム.Controls.Add(Fsub_E)
        Fsub_E.Show()
        Fsub_E.BringToFront()
    End Sub

    Private Sub 順位指定_TextChanged(sender As Object, e As EventArgs) Handles 順位指定.TextChanged

        Try
            ' This runs on every keystroke. Text that is not a number, including empty text, makes
            ' CInt throw, and the catch restores 20. Setting Text again raises this event a second
            ' time, and that pass succeeds.
            My.Settings.hikitsugisuuchi = CInt(順位指定.Text)
        Catch ex As Exception
            MessageBox.Show("1以上の整数値を入力してください。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            順位指定.Text = 20
            My.Settings.hikitsugisuuchi = 20

        End Try

    End Sub

    Private Sub 全ランキングチェック_CheckedChanged(sender As Object, e As EventArgs) Handles 全ランキングチェック.CheckedChanged
        If 全ランキングチェック.Checked Then
            順位指定.Enabled = False
            My.Settings.hikitsugisuuchi = 9999999
        Else
            順位指定.Enabled = True
            My.Settings.hikitsugisuuchi = CInt(順位指定.Text)
        End If
    End Sub

    Private Sub 順位指定_GotFocus(sender As Object, e As EventArgs) Handles 順位指定.GotFocus
        ' SelectAll is called late-bound on the Object sender, so typing replaces the whole
        ' number.
        sender.SelectAll()
    End Sub
    Private Sub 順位指定_KeyDown(sender As Object, e As KeyEventArgs) Handles 順位指定.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Pressing Enter moves focus to the next control, as Tab does.
            SendKeys.Send("{TAB}")
        End If
    End Sub
    Private Sub 順位指定_KeyPress(sender As Object, e As KeyPressEventArgs) Handles 順位指定.KeyPress
        ' Marking Enter and Escape as handled keeps the text box from processing them as input.
        If e.KeyChar = ChrW(Keys.Enter) OrElse e.KeyChar = Chr(Keys.Escape) Then
            e.Handled = True
        End If
    End Sub
End Class
