Imports Program = 水泳競技大会システム

''' <summary>
''' Fills the setting screens opened from the main menu of a fresh meet, through their grids and
''' controls, and checks what closing them or leaving a control writes to the tables.
''' </summary>
Public Class SetupTests

    <Fact>
    Sub クラス設定は打ち込んだ行を加え_名前を変え_消して保存する()
        Ui.Run(Sub()
                   Dim menu = App.OpenNewMeet()
                   menu.クラス設定.PerformClick()
                   Dim form = App.Screen(Of F_クラス設定)()
                   Dim grid = form.クラス設定
                   For Each c In {("1", "小学生"), ("2", "中学生"), ("3", "高校生")}
                       ' Each class goes into a fresh new row, number in column 0, name in column
                       ' 1.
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

    <Fact>
    Sub クラス番号はForm起動時の番号と重ねられず_負の数も断られる()
        Ui.Run(Sub()
                   App.OpenNewMeet()
                   App.Execute("INSERT INTO T_クラス設定 VALUES (1, '小学生'); INSERT INTO T_クラス設定 VALUES (2, '中学生')")
                   App.Screen(Of F_メインメニュー)().クラス設定.PerformClick()
                   Dim form = App.Screen(Of F_クラス設定)()
                   ' Row 1 holds class 2; 1 was in use when the form opened and is refused.
                   Hands.Type(form.クラス設定, 1, 0, "1")
                   Assert.StartsWith("Form起動時に使用されているクラス番号は入力できません。", Ui.Messages.Last())
                   ' Negative numbers are refused with a separate message.
                   Hands.Type(form.クラス設定, 1, 0, "-3")
                   Assert.Equal("0以上の整数値を入力してください。", Ui.Messages.Last())
                   Hands.Type(form.クラス設定, 1, 0, "5")
                   Hands.Type(form.クラス設定, 0, 1, "小学校")
                   form.閉じる.PerformClick()
                   Dim rows = App.Rows("SELECT クラス番号, クラス区分名 FROM T_クラス設定 ORDER BY クラス番号")
                   ' Class 2 became 5 while keeping its name, and class 1 was renamed in place.
                   Assert.Equal({"1 小学校", "5 中学生"}, rows.Rows.Cast(Of DataRow)().Select(Function(r) r(0) & " " & r(1)).ToArray())
               End Sub)
    End Sub

    <Fact>
    Sub クラスの行削除は閉じるで消える()
        Ui.Run(Sub()
                   App.OpenNewMeet()
                   App.Execute("INSERT INTO T_クラス設定 VALUES (1, '小学生'); INSERT INTO T_クラス設定 VALUES (2, '中学生')")
                   App.Screen(Of F_メインメニュー)().クラス設定.PerformClick()
                   Dim form = App.Screen(Of F_クラス設定)()
                   Hands.Click(form.クラス設定, 0, 1)
                   ' The delete reaches the table only when the form closes.
                   form.削除ボタン.PerformClick()
                   Ui.Messages.Clear()
                   Hands.Type(form.クラス設定, 0, 0, "5")
                   ' Row 0 now holds class 2; renumbering it to 5 and back to its own 2 raises no
                   ' message, unlike the 1 typed in the test above.
                   Hands.Type(form.クラス設定, 0, 0, "2")
                   Assert.Empty(Ui.Messages)
                   form.閉じる.PerformClick()
                   Assert.Equal(2, CInt(App.Rows("SELECT クラス番号 FROM T_クラス設定").Rows.Cast(Of DataRow)().Single()(0)))
               End Sub)
    End Sub

    <Fact>
    Sub 得点設定は得点なしの行を守り_新しい得点表を保存する()
        Ui.Run(Sub()
                   App.OpenNewMeet().得点設定.PerformClick()
                   Dim form = App.Screen(Of F_得点設定)()
                   Dim grid = form.得点設定
                   Dim row = Hands.NewRow(grid)
                   ' Pairs each value with its column: 得点番号, name, then points for places one to
                   ' eight.
                   For Each c In {"1", "個人", "8", "7", "6", "5", "4", "3", "2", "1"}.Select(Function(v, i) (v, i))
                       Hands.Type(grid, row, c.i, c.v)
                   Next
                   ' 0 is the 得点なし row's number, in use at load, so it is refused and the row
                   ' keeps 1.
                   Hands.Type(grid, row, 0, "0")
                   Assert.StartsWith("Form起動時に使用されている得点番号は入力できません。", Ui.Messages.Last())
                   ' The first row, 得点なし, cannot be deleted.
                   Hands.Click(grid, 0, 1)
                   form.削除ボタン.PerformClick()
                   Assert.Equal("1行目は削除できません。", Ui.Messages.Last())
                   form.閉じる.PerformClick()
                   Dim rows = App.Rows("SELECT * FROM T_得点設定 ORDER BY 得点番号")
                   Assert.Equal({"0,得点なし,0,0,0,0,0,0,0,0", "1,個人,8,7,6,5,4,3,2,1"}, rows.Rows.Cast(Of DataRow)().Select(Function(r) String.Join(",", r.ItemArray)).ToArray())
               End Sub)
    End Sub

    <Fact>
    Sub レース時間は時計を離れたときに保存される()
        Ui.Run(Sub()
                   App.OpenNewMeet().レース時間設定.PerformClick()
                   Dim form = App.Screen(Of F_レース時間設定)()
                   ' The first picker shows the 25m 自由形 race time, 1:00 in a new meet.
                   Assert.Equal(New TimeSpan(0, 1, 0), form.DateTimePicker1.Value.TimeOfDay)
                   form.DateTimePicker1.Focus()
                   form.DateTimePicker1.Value = form.DateTimePicker1.Value.Date.Add(New TimeSpan(0, 1, 40))
                   ' Moving focus off the picker is what saves its value.
                   form.DateTimePicker2.Focus()
                   form.閉じる.PerformClick()
                   ' A time alone is stored on the zero day of the date type, as the expected
                   ' value shows.
                   Assert.Equal(CStr(#12/30/1899 0:01:40#), App.Rows("SELECT CAST(自由形 AS TEXT) FROM T_レース時間設定 WHERE 距離 = '25m'").Rows(0)(0))
                   App.Screen(Of F_メインメニュー)().レース時間設定.PerformClick()
                   Assert.Equal(New TimeSpan(0, 1, 40), App.Screen(Of F_レース時間設定)().DateTimePicker1.Value.TimeOfDay)
               End Sub)
    End Sub

    <Fact>
    Sub 基本情報は大会名と会場とレーンと計時を保存し_メインメニューに出る()
        Ui.Run(Sub()
                   App.OpenNewMeet().基本情報設定.PerformClick()
                   Dim form = App.Screen(Of F_基本情報設定)()
                   form.大会実施初日.Value = #8/1/2026#
                   form.大会実施最終日.Value = #8/2/2026#
                   form.大会名.Text = "市民水泳大会"
                   form.試合会場.Text = "市民プール"
                   form.会場レーン数.Text = "6レーン"
                   form.使用レーン数予選.Text = "5レーン"
                   form.ゼロレーンあり.Checked = True
                   form.計時対象3.Checked = True
                   form.閉じる.PerformClick()
                   ' Column names with full-width parentheses are double-quoted.
                   Dim info As DataRow = App.Rows("SELECT 大会名, 試合会場, 会場レーン数, ""使用レーン数（予選）"", ""使用レーン数（タイム決勝）"", ゼロレーン使用, 記録ラップ FROM T_大会情報").Rows(0)
                   ' ゼロレーン使用 is stored as -1 for true, 記録ラップ takes 3 from 計時対象3, and the タイム決勝
                   ' lane count, not set here, reads 6レーン.
                   Assert.Equal("市民水泳大会,市民プール,6レーン,5レーン,6レーン,-1,3", String.Join(",", info.ItemArray))
                   Dim menu = App.Screen(Of F_メインメニュー)()
                   Assert.Equal("市民水泳大会", menu.大会名.Text)
                   Assert.Equal(CStr(#8/1/2026#), menu.大会実施初日.Text)
                   Assert.Equal(CStr(#8/2/2026#), menu.大会実施最終日.Text)
               End Sub)
    End Sub
End Class
