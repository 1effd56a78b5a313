Imports Program = 水泳競技大会システム

Public Class StartTests
    ''' <summary>
    ''' The program's shared default settings instance, read back here to check what a button click
    ''' stored.
    ''' </summary>
    Private ReadOnly settings As Program.My.MySettings = Program.My.MySettings.Default

    <Fact>
    Sub 新しい利用者には主画面の中に認証画面が出て_体験版で大会選択に進む()
        Ui.Run(Sub()
                   Dim main = App.Start()
                   Dim auth = App.Screen(Of F_初回認証)()
                   ' The authentication screen is hosted inside the main form as a child control,
                   ' not opened as a separate window.
                   Assert.Same(main, auth.Parent)
                   Assert.True(auth.Visible)
                   auth.体験版.PerformClick()
                   ' Choosing the trial stores 2 in Authentication, while the wrong-code test
                   ' expects it to stay 0.
                   Assert.Equal(2, settings.Authentication)
                   ' The trial notice is the latest message box, which Ui answers with its first
                   ' button.
                   Assert.Contains("30件まで", Ui.Messages.Last())
                   Assert.True(App.Shown(Of F_大会選択)())
                   Assert.False(App.Shown(Of F_初回認証)())
               End Sub)
    End Sub

    <Fact>
    Sub 違う認証コードは断られ_設定は変わらない()
        Ui.Run(Sub()
                   App.Start()
                   Dim auth = App.Screen(Of F_初回認証)()
                   auth.認証コード.Text = "ABCDEFG"
                   auth.認証.PerformClick()
                   Assert.Equal("認証コードが正しくありません。", Ui.Messages.Last())
                   Assert.Equal(0, settings.Authentication)
                   Assert.True(App.Shown(Of F_初回認証)())
                   Assert.False(App.Shown(Of F_大会選択)())
               End Sub)
    End Sub
End Class
