''' <summary>
''' Shows a maximized main window after a short pause, clears ct2000, then embeds one of two child
''' forms depending on whether the saved Authentication flag equals 1.
''' </summary>
Public Class F_水泳競技大会システム
    Private Sub F_水泳競技大会システム_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        System.Threading.Thread.Sleep(2500)
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.WindowState = FormWindowState.Maximized
        My.Settings.ct2000 = 0
        ' 「Authentication」を、１:初回認証済　１以外:未認証として判定します。
        If My.Settings.Authentication = 1 Then  ' 初回認証済を判定
            Dim FORM5 As New F_大会選択
            ' TopLevel must be False before the form is added to Controls, because WinForms
            ' rejects a top-level form as a child control.
            FORM5.TopLevel = False
            Me.Controls.Add(FORM5)
            FORM5.Show()
            FORM5.BringToFront()
        Else
            Dim FORM17 As New F_初回認証
            FORM17.TopLevel = False
            Me.Controls.Add(FORM17)
            FORM17.Show()
            FORM17.BringToFront()
        End If
    End Sub

    Private Sub F_水泳競技大会システム_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        ' Clears ct2000 on close, matching the reset done on load.
        My.Settings.ct2000 = 0
    End Sub
End Class
