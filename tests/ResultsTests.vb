''' <summary>
''' Opens the 結果入力 screen on a seeded meet whose event 1 has records, types times into its Lap grid,
''' moves between heats and checks what is written to T_エントリー情報, along with the 組追加 button and the
''' relay order screen. OpenResults builds the meet and seeds it through the menu before opening the
''' screen, and Row reads back one entry's time, reason and both record marks as one comma-joined
''' line. The relay test builds its own meet, since it needs relay teams and 所属 searches.
''' </summary>
Public Class ResultsTests

    ''' <summary>The seeded meet of RunMeetTests with records on event 1 (大会記録 31.00, 制限突破記録 33.00, 参加制限記録 45.00), opened at 結果入力.</summary>
    Friend Shared Function OpenResults() As F_結果入力
        Dim menu = Meet.Setup()
        Meet.Lanes(6)
        Meet.AddEvent(1, "予選", "50m", "自由形", points:=1, record:="   31.00")
        Meet.AddEvent(2, "決勝", "50m", "自由形", points:=1)
        ' 33.00 decides the 制限突破 mark and 45.00 the 参加制限記録 prompt; both apply to event 1 only.
        App.Execute("UPDATE T_競技順 SET 制限突破記録 = '   33.00', 参加制限記録 = '   45.00' WHERE 競技順 = 1")
        For i As Integer = 1 To 8
            Meet.AddEntry(i, If(i Mod 2 = 0, "A", "B"), "50m", "自由形", "   3" & (9 - i) & ".00")
        Next
        menu.班組.PerformClick()
        menu.結果入力.PerformClick()
        Return App.Screen(Of F_結果入力)()
    End Function

    Private Shared Function Row(entry As Integer) As String
        ' Null fields come out empty, so an entry with only a reason reads ",OPEN,,".
        Return String.Join(",", App.Rows("SELECT ゴールタイム, 事由, 大会新, 制限突破 FROM T_エントリー情報 WHERE エントリー番号 = " & entry).Rows(0).ItemArray)
    End Function

    <Fact>
    Sub 結果入力は組ごとにゴールタイムと事由を入れ_記録の印をつけて保存する()
        Ui.Run(Sub()
                   Dim form = OpenResults()
                   ' Six items, one per lane; item 2 is lane 3, which seeding gave entry 8 in heat
                   ' 1.
                   Assert.Equal(6, form.スタートリスト.Controls.Count)
                   Assert.Equal("選手8", form.スタートリスト.Controls(2).Controls("氏名2").Text)
                   Assert.True(form.次組.Enabled)
                   ' Row 2 of the Lap grid is lane 3 and column 58 takes the goal time; "30.5" is
                   ' padded to "   30.50" and, being under the 31.00 大会記録, marked ○.
                   Hands.Type(form.Lap, 2, 58, "30.5")
                   Assert.Equal("   30.50", form.スタートリスト.Controls(2).Controls("ゴールタイム2").Text)
                   Assert.Equal("○", form.スタートリスト.Controls(2).Controls("ゴールタイム大会新2").Text)
                   ' Lane 1 holds entry 4; 35.00 is over 33.00, so it gets no mark.
                   Hands.Type(form.Lap, 0, 58, "35")
                   form.スタートリスト.CurrentItemIndex = 1
                   CType(form.スタートリスト.CurrentItem.Controls("事由2"), ComboBox).SelectedItem = "OPEN"
                   form.スタートリスト.CurrentItemIndex = 0
                   form.スタートリスト.CurrentItem.Controls("学年2").Text = "4"
                   ' Moving on saves heat 1, and with only two heats there is none after heat 2,
                   ' so 次組 turns off.
                   form.次組.PerformClick()
                   Assert.Equal("2", form.組数字.Text)
                   Assert.False(form.次組.Enabled)
                   Assert.True(form.前組.Enabled)
                   Assert.Equal("選手3", form.スタートリスト.Controls(2).Controls("氏名2").Text)
                   ' 30.50 is under both 31.00 and 33.00, so entry 8 gets both marks; entry 6 in
                   ' lane 2 kept only its OPEN reason.
                   Assert.Equal("   30.50,,○,○", Row(8))
                   Assert.Equal("   35.00,,,", Row(4))
                   Assert.Equal(",OPEN,,", Row(6))
                   Assert.Equal(4, CInt(App.Rows("SELECT 学年 FROM T_エントリー情報 WHERE エントリー番号 = 4").Rows(0)(0)))
                   form.前組.PerformClick()
                   Assert.Equal("   30.50", form.スタートリスト.Controls(2).Controls("ゴールタイム2").Text)
                   Assert.Equal("OPEN", form.スタートリスト.Controls(1).Controls("事由2").Text)
                   ' 最終組 jumps to heat 2 and 最初組 back to heat 1.
                   form.最終組.PerformClick()
                   Assert.Equal("2", form.組数字.Text)
                   form.最初組.PerformClick()
                   Assert.Equal("1", form.組数字.Text)
                   form.閉じる.PerformClick()
                   Assert.True(App.Shown(Of F_メインメニュー)())
               End Sub)
    End Sub

    <Fact>
    Sub 短く打った制限内のタイムは変換して聞かずに入れ_参加制限記録を超えるタイムはオープン参加にするか聞く()
        Ui.Run(Sub()
                   Dim form = OpenResults()
                   Ui.Messages.Clear()
                   ' 33.5 is short for 33.50, within 45.00, so it goes in with no prompt.
                   Hands.Type(form.Lap, 2, 58, "33.5")
                   Assert.Empty(Ui.Messages)
                   Assert.Equal("   33.50", form.スタートリスト.Controls(2).Controls("ゴールタイム2").Text)
                   ' 46.0 exceeds 45.00; the single prompt, accepted with nothing queued, sets the
                   ' lane-1 swimmer to OPEN.
                   Hands.Type(form.Lap, 0, 58, "46.0")
                   Assert.Contains("参加制限記録をオーバー", Ui.Messages.Single())
                   Assert.Equal("OPEN", form.スタートリスト.Controls(0).Controls("事由2").Text)
               End Sub)
    End Sub

    <Fact>
    Sub 結果入力の表は行を離れると保存する()
        Ui.Run(Sub()
                   Dim form = OpenResults()
                   ' With no heat change or close, the time is already in the table once typing
                   ' leaves the row.
                   Hands.Type(form.Lap, 2, 58, "30.5")
                   Assert.Equal("   30.50,,○,○", Row(8))
               End Sub)
    End Sub

    <Fact>
    Sub 組追加は会場のレーン数だけ対象外の組を最後に足す()
        Ui.Run(Sub()
                   Dim form = OpenResults()
                   form.組追加.PerformClick()
                   ' Each "-:3/n" is an empty lane of the new heat 3, one per venue lane, and 組数
                   ' follows to 3.
                   Assert.Equal({"-:3/1", "-:3/2", "-:3/3", "-:3/4", "-:3/5", "-:3/6"}, Meet.Lanes("プログラムNo = 1 AND 組 = 3"))
                   Assert.Equal(3, CInt(App.Rows("SELECT 組数 FROM T_競技順 WHERE 競技順 = 1").Rows(0)(0)))
                   Assert.True(App.Shown(Of F_結果入力)())
               End Sub)
    End Sub

    <Fact>
    Sub リレーオーダーは選手を探して泳者を入れ_事由とともに保存する()
        Ui.Run(Sub()
                   Dim menu = Meet.Setup()
                   Meet.Lanes(6)
                   Meet.AddEvent(1, "タイム決勝", "50m", "自由形")
                   Meet.AddEvent(2, "タイム決勝", "4×50m", "フリーリレー")
                   For i As Integer = 1 To 4
                       Meet.AddEntry(i, "A", "50m", "自由形", "   3" & i & ".00")
                   Next
                   Meet.AddEntry(5, "B", "50m", "自由形", "   35.00")
                   Meet.AddEntry(6, "A", "4×50m", "フリーリレー", " 2:10.00")
                   Meet.AddEntry(7, "B", "4×50m", "フリーリレー", " 2:20.00")
                   menu.班組.PerformClick()
                   menu.リレーオーダー.PerformClick()
                   Dim form = App.Screen(Of F_リレーオーダー)()
                   ' The first listed event is the relay, whose start list holds teams 6 and 7.
                   form.競技リスト.Items(0).Selected = True
                   ' Finds the start-list item whose エントリー番号 text matches, giving the index for
                   ' CurrentItemIndex.
                   Dim team = Function(entry As String) form.スタートリスト.Controls.Cast(Of Control)().ToList().FindIndex(Function(i) i.Controls("エントリー番号").Text = entry)
                   form.スタートリスト.CurrentItemIndex = team("6")
                   form.所属検索.Text = "A"
                   form.検索.PerformClick()
                   ' Searching 所属 A lists entries 1 to 4; entry 5 belongs to B.
                   Assert.Equal({"選手1", "選手2", "選手3", "選手4"}, form.選手検索リスト.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(1).Text).OrderBy(Function(n) n).ToArray())
                   For Each swimmer In {"選手3", "選手1"}
                       form.選手検索リスト.Items.Cast(Of ListViewItem)().First(Function(i) i.SubItems(1).Text = swimmer).Selected = True
                       ' The double-clicks fill swimmer slots in order, so 選手3 then 選手1 become
                       ' first and second swimmer.
                       Hands.DoubleClick(form.選手検索リスト)
                   Next
                   form.スタートリスト.CurrentItem.Controls("第３泳者").Text = "選手2"
                   form.スタートリスト.CurrentItemIndex = team("7")
                   CType(form.スタートリスト.CurrentItem.Controls("事由2"), ComboBox).SelectedItem = "棄権"
                   form.閉じる.PerformClick()
                   ' Closing saves: team 6 has no reason, swimmers 3, 1 and 2, and an empty
                   ' fourth.
                   Assert.Equal(",選手3,選手1,選手2,", String.Join(",", App.Rows("SELECT 事由, 第一泳者, 第二泳者, 第三泳者, 第四泳者 FROM T_エントリー情報 WHERE エントリー番号 = 6").Rows(0).ItemArray))
                   Assert.Equal("棄権", App.Rows("SELECT 事由 FROM T_エントリー情報 WHERE エントリー番号 = 7").Rows(0)(0))
               End Sub)
    End Sub
End Class
