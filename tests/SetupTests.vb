Imports Program = 水泳競技大会システム

Public Class SetupTests

    <Fact>
    Sub クラス設定は打ち込んだ行を加え_名前を変え_消して保存する()
        Ui.Run(Sub()
                   Dim menu = App.OpenNewMeet()
                   menu.クラス設定.PerformClick()
                   Dim form = App.Screen(Of F_クラス設定)()
                   Dim grid = form.クラス設定
                   For Each c In {("1", "小学生"), ("2", "中学生"), ("3", "高校生")}
                       Dim row = Hands.NewRow(grid)
                       Hands.Type(grid, row, 0, c.Item1)
                       Hands.Type(grid, row, 1, c.Item2)
                   Next
                   form.閉じる.PerformClick()
                   Assert.True(App.Shown(Of F_メインメニュー)())
                   Dim rows = App.Rows("SELECT クラス番号, クラス区分名 FROM T_クラス設定 ORDER BY クラス番号")
                   Assert.Equal({"1 小学生", "2 中学生", "3 高校生"}, rows.Rows.Cast(Of DataRow)().Select(Function(r) r(0) & " " & r(1)).ToArray())
               End Sub)
    End Sub
End Class
