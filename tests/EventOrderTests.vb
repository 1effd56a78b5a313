Imports Program = 水泳競技大会システム

Public Class EventOrderTests

    ''' <summary>
    ''' Opens a new meet with classes 1 and 2 and points table 1, named 個人, at the event order
    ''' screen.
    ''' </summary>
    Private Shared Function OpenEventOrder() As F_競技順
        App.OpenNewMeet()
        App.Execute("INSERT INTO T_クラス設定 VALUES (1, '小学生'); INSERT INTO T_クラス設定 VALUES (2, '中学生'); INSERT INTO T_得点設定 VALUES (1, '個人', 8, 7, 6, 5, 4, 3, 2, 1)")
        App.Screen(Of F_メインメニュー)().競技順設定.PerformClick()
        Return App.Screen(Of F_競技順)()
    End Function

    ''' <summary>Picks an item of a drop-down list as a user does, the list opened and closed again.</summary>
    Private Shared Sub Pick(combo As ComboBox, text As String)
        ' The selection is made between opening and closing the list, so the screen sees the same
        ' events as for a user's pick; FindStringExact gives -1 for text not in the list, which
        ' clears the selection.
        combo.DroppedDown = True
        combo.SelectedIndex = combo.FindStringExact(text)
        combo.DroppedDown = False
    End Sub

    <Fact>
    Sub 競技を加え_パネルで変え_記録を入れて保存する()
        Ui.Run(Sub()
                   Dim form = OpenEventOrder()
                   form.行追加.PerformClick()
                   form.行追加.PerformClick()
                   ' Clicking the second row binds the edit panel to it.
                   Hands.Click(form.競技順, 1, 0)
                   Pick(form.予選決勝コンボ, "決勝")
                   Pick(form.クラス番号コンボ, "中学生")
                   Pick(form.距離コンボ, "100m")
                   Pick(form.種目コンボ, "背泳ぎ")
                   Pick(form.得点コンボ, "個人")
                   ' Focus moves to each box before its text is set, and then on to the next,
                   ' because formatting happens when a box loses focus.
                   form.大会記録.Focus()
                   form.大会記録.Text = "1:05.3"
                   form.参加制限記録.Focus()
                   ' Plain seconds are turned into minutes: 130 becomes " 1:30.00" and 70.5
                   ' becomes " 1:10.50".
                   form.参加制限記録.Text = "130"
                   form.制限突破記録.Focus()
                   form.制限突破記録.Text = "70.5"
                   form.大会記録.Focus()
                   Assert.Equal(" 1:05.30", form.大会記録.Text)
                   form.閉じる.PerformClick()
                   Assert.True(App.Shown(Of F_メインメニュー)())
                   Dim rows = App.Rows("SELECT 競技順, クラス番号, 予選決勝, 距離, 種目, 組数, 大会記録, 参加制限記録, 制限突破記録, 順序, 得点番号, 識別番号 FROM T_競技順 ORDER BY 競技順")
                   ' The untouched first row keeps the defaults (class 1, 予選, 25m, 自由形, 昇順, no
                   ' points table); 識別番号 follows the order in which rows were added, and 個人 is
                   ' saved as points number 1.
                   Assert.Equal({"1,1,予選,25m,自由形,0,,,,昇順,0,1", "2,2,決勝,100m,背泳ぎ,0, 1:05.30, 1:30.00, 1:10.50,昇順,1,2"}, rows.Rows.Cast(Of DataRow)().Select(Function(r) String.Join(",", r.ItemArray)).ToArray())
               End Sub)
    End Sub

    <Fact>
    Sub 番号を付け替え_消した競技は連番を確かめてから保存する()
        Ui.Run(Sub()
                   App.OpenNewMeet()
                   App.Execute("INSERT INTO T_クラス設定 VALUES (1, '小学生');" &
                               "INSERT INTO T_競技順 VALUES (1, 1, '予選', '25m', '自由形', 0, NULL, NULL, NULL, '', '', '', '昇順', 0, 1);" &
                               "INSERT INTO T_競技順 VALUES (2, 1, '予選', '50m', '自由形', 0, NULL, NULL, NULL, '', '', '', '昇順', 0, 2);" &
                               "INSERT INTO T_競技順 VALUES (3, 1, '予選', '25m', '平泳ぎ', 0, NULL, NULL, NULL, '', '', '', '昇順', 0, 3)")
                   App.Screen(Of F_メインメニュー)().競技順設定.PerformClick()
                   Dim form = App.Screen(Of F_競技順)()
                   ' An event order of 0 is refused with a message.
                   Hands.Type(form.競技順, 2, 0, "0")
                   Assert.Equal("1以上の整数値を入力してください。", Ui.Messages.Last())
                   Hands.Click(form.競技順, 0, 0)
                   ' Deleting event 1 leaves orders 2 and 3, so closing is refused until they run
                   ' from 1.
                   form.削除ボタン.PerformClick()
                   form.閉じる.PerformClick()
                   Assert.Equal("競技順は1から始まる連番を入力する必要があります。修正を行ってください。", Ui.Messages.Last())
                   ' Row 0 (50m) becomes 2 and row 1 (平泳ぎ) becomes 1, and each event keeps its
                   ' 識別番号 when saved.
                   Hands.Type(form.競技順, 0, 0, "2")
                   Hands.Type(form.競技順, 1, 0, "1")
                   form.閉じる.PerformClick()
                   Dim rows = App.Rows("SELECT 競技順, 距離, 種目, 識別番号 FROM T_競技順 ORDER BY 競技順")
                   Assert.Equal({"1,25m,平泳ぎ,3", "2,50m,自由形,2"}, rows.Rows.Cast(Of DataRow)().Select(Function(r) String.Join(",", r.ItemArray)).ToArray())
               End Sub)
    End Sub
End Class
