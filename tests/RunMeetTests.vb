Imports System.IO
Imports NPOI.HSSF.UserModel

''' <summary>
''' Seeds a six-lane 50m meet through the main menu and follows it through seeding, start times,
''' edits, 決勝 seeding, ranking, scores, records and export, reading results back from the database.
''' </summary>
Public Class RunMeetTests

    ''' <summary>
    ''' Six lanes; event 1 the 予選 and event 2 the 決勝 of 50m 自由形, both scored; entries 1 to 8, entry
    ''' 8 the fastest. Seeded by the menu's 班組.
    ''' </summary>
    Private Shared Function SeededMeet() As F_メインメニュー
        Dim menu = Meet.Setup()
        Meet.Lanes(6)
        Meet.AddEvent(1, "予選", "50m", "自由形", points:=1)
        Meet.AddEvent(2, "決勝", "50m", "自由形", points:=1)
        For i As Integer = 1 To 8
            Meet.AddEntry(i, If(i Mod 2 = 0, "A", "B"), "50m", "自由形", "   3" & (9 - i) & ".00")
        Next
        menu.班組.PerformClick()
        Return menu
    End Function

    ''' <summary>
    ''' Writes a time and reason straight to the table; the default reason is an empty string rather
    ''' than null, which keeps the row in filters such as 事由 &lt;&gt; '対象外'.
    ''' </summary>
    Private Shared Sub Goal(entry As Integer, time As String, Optional reason As String = "")
        App.Execute("UPDATE T_エントリー情報 SET ゴールタイム = '" & time & "', 事由 = '" & reason & "' WHERE エントリー番号 = " & entry)
    End Sub

    <Fact>
    Sub 班組は速い順に中央から入れ_空きレーンを埋め_最終組を3人にする()
        Ui.Run(Sub()
                   SeededMeet()
                   Assert.Equal("班組処理が終了しました。", Ui.Messages.Last())
                   ' Each "n:h/l" is entry n, or "-" for empty, in heat h, lane l. Eight swimmers
                   ' in six lanes split 5 and 3 rather than 6 and 2, each heat filling from lane 3
                   ' outward (3, 4, 2, 5, 1): heat 1 takes 8, 7, 6, 5, 4 and heat 2 takes 3, 2, 1.
                   Assert.Equal({"4:1/1", "6:1/2", "8:1/3", "7:1/4", "5:1/5", "-:1/6", "-:2/1", "1:2/2", "3:2/3", "2:2/4", "-:2/5", "-:2/6"}, Meet.Lanes("プログラムNo = 1"))
                   ' The 決勝 gets one heat of six empty lanes awaiting the 予選 results.
                   Assert.Equal({"-:1/1", "-:1/2", "-:1/3", "-:1/4", "-:1/5", "-:1/6"}, Meet.Lanes("プログラムNo = 2"))
                   Assert.Equal({"1=2", "2=1"}, App.Rows("SELECT 競技順, 組数 FROM T_競技順 ORDER BY 競技順").Rows.Cast(Of DataRow)().Select(Function(r) r(0) & "=" & r(1)).ToArray())
                   ' 通し組数 counts the heats of earlier events: 0 before event 1 and 2 before event
                   ' 2.
                   Assert.Equal({"1=0", "2=2"}, App.Rows("SELECT DISTINCT プログラムNo, 通し組数 FROM T_エントリー情報 ORDER BY プログラムNo").Rows.Cast(Of DataRow)().Select(Function(r) r(0) & "=" & r(1)).ToArray())
               End Sub)
    End Sub

    <Fact>
    Sub 班組はスイムオフを加えてもやり直せるが_ゴールタイムが入ると断り_メニューはそのまま使える()
        Ui.Run(Sub()
                   Dim menu = SeededMeet()
                   ' A swim-off added after seeding does not stop a re-seed, and event 1 keeps its
                   ' two heats of six lane rows.
                   Meet.AddEvent(3, "スイムオフ", "50m", "自由形")
                   menu.班組.PerformClick()
                   Assert.Equal("班組処理が終了しました。", Ui.Messages.Last())
                   Assert.Equal(12, Meet.Lanes("プログラムNo = 1").Length)
                   Goal(8, "   30.50")
                   menu.班組.PerformClick()
                   ' Once any goal time exists, re-seeding is refused, while other menu items
                   ' still open.
                   Assert.Equal("競技開始後に再班組はできません。", Ui.Messages.Last())
                   menu.競技開始時刻.PerformClick()
                   Assert.True(App.Shown(Of F_競技開始時刻)())
               End Sub)
    End Sub

    <Fact>
    Sub 競技開始時刻は最初の指定時刻から組数とレース時間で進み_保存される()
        Ui.Run(Sub()
                   Dim menu = Meet.Setup()
                   Meet.AddEvent(1, "タイム決勝", "50m", "自由形", heats:=2)
                   Meet.AddEvent(2, "タイム決勝", "4×200m", "フリーリレー", heats:=1)
                   Meet.AddEvent(3, "タイム決勝", "100m", "背泳ぎ", heats:=1)
                   menu.競技開始時刻.PerformClick()
                   Dim form = App.Screen(Of F_競技開始時刻)()
                   ' Only the first event gets a typed start, in row 0 column 7; 計算 fills column 8
                   ' for all.
                   Hands.Type(form.競技順2, 0, 7, "9:00")
                   form.計算.PerformClick()
                   Assert.Equal("競技開始時刻の計算が終了しました。", Ui.Messages.Last())
                   ' Event 2 starts 3 minutes after 9:00, after two 50m heats, and event 3 13
                   ' minutes later, after one 4×200m relay heat.
                   Assert.Equal({"09:00", "09:03", "09:16"}, Enumerable.Range(0, 3).Select(Function(i) CDate(form.競技順2(8, i).Value).ToString("HH:mm")).ToArray())
                   form.閉じる.PerformClick()
                   ' Substring(11, 5) picks HH:mm from text shaped like 2026-04-01 09:00:00.
                   Assert.Equal({"09:00", "09:03", "09:16"}, App.Rows("SELECT CAST(開始時刻 AS TEXT) FROM T_競技順 ORDER BY 競技順").Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0)).Substring(11, 5)).ToArray())
                   Assert.Equal("09:00", CStr(App.Rows("SELECT CAST(指定開始時刻 AS TEXT) FROM T_競技順 WHERE 競技順 = 1").Rows(0)(0)).Substring(11, 5))
               End Sub)
    End Sub

    <Fact>
    Sub データ修正はエントリーの行を変えて閉じるときに保存する()
        Ui.Run(Sub()
                   Dim menu = SeededMeet()
                   menu.データ修正.PerformClick()
                   Dim form = App.Screen(Of F_エントリー情報)()
                   ' The row is found by entry number in column 0, so no grid order is assumed.
                   Dim row As Integer = form.エントリー情報.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(0).Value) = "8").Index
                   Hands.Type(form.エントリー情報, row, 1, "鈴木")
                   ' Column 14 is the goal time; "30.1" is stored padded as "   30.10".
                   Hands.Type(form.エントリー情報, row, 14, "30.1")
                   ' Closing through Close, not a button, still saves.
                   form.Close()
                   Assert.True(App.Shown(Of F_メインメニュー)())
                   Assert.Equal("鈴木,   30.10", String.Join(",", App.Rows("SELECT 氏名, ゴールタイム FROM T_エントリー情報 WHERE エントリー番号 = 8").Rows(0).ItemArray))
               End Sub)
    End Sub

    <Fact>
    Sub 決勝班組は予選のゴールタイム順に中央から決勝へ入れる()
        Ui.Run(Sub()
                   SeededMeet()
                   For i As Integer = 1 To 8
                       ' Entry i finishes in 3i.00, so entry 1 is fastest; entry 2 is 失格.
                       Goal(i, "   3" & i & ".00", If(i = 2, "失格", ""))
                   Next
                   App.Execute("UPDATE T_エントリー情報 SET 学年 = NULL WHERE エントリー番号 > 1")
                   ' The 学年 planted on 決勝 rows is overwritten: each final row takes its 予選 entry's
                   ' 学年, 3 for entry 1 and null for the rest.
                   App.Execute("UPDATE T_エントリー情報 SET 学年 = 2 WHERE プログラムNo = 2")
                   App.Screen(Of F_メインメニュー)().決勝班組.PerformClick()
                   Dim form = App.Screen(Of F_決勝班組)()
                   form.競技リスト.Items(0).Selected = True
                   form.決勝班組.PerformClick()
                   Dim final = App.Rows("SELECT 氏名, レーン, エントリータイム, 学年 FROM T_エントリー情報 WHERE プログラムNo = 2 ORDER BY レーン")
                   ' Entry 2 is 失格 and entry 8, seventh of seven finishers, misses the six lanes;
                   ' entries 1, 3, 4, 5, 6, 7 fill lanes 3, 4, 2, 5, 1, 6, and the 予選 time becomes
                   ' the エントリータイム.
                   Assert.Equal({"選手6:1:   36.00:", "選手4:2:   34.00:", "選手1:3:   31.00:3", "選手3:4:   33.00:", "選手5:5:   35.00:", "選手7:6:   37.00:"}, final.Rows.Cast(Of DataRow)().Select(Function(r) r(0) & ":" & r(1) & ":" & r(2) & ":" & r(3)).ToArray())
               End Sub)
    End Sub

    <Fact>
    Sub 順位集計は同タイムに同じ順位と得点をつけ_事由の順位を分ける()
        Ui.Run(Sub()
                   Dim menu = SeededMeet()
                   Goal(1, "   31.00") : Goal(2, "   32.00") : Goal(3, "   32.00") : Goal(4, "   33.00")
                   ' OPEN, 失格 and 棄権 rank apart from timed swimmers whatever their time: 30.00 and
                   ' 29.00 would otherwise lead.
                   Goal(5, "   30.00", "OPEN") : Goal(6, "   29.00", "失格") : Goal(7, "", "棄権") : Goal(8, "   34.00")
                   menu.順位集計.PerformClick()
                   Dim form = App.Screen(Of F_順位集計)()
                   form.競技リスト.Items(0).Selected = True
                   form.順位集計.PerformClick()
                   Assert.Equal("順位集計処理が終了しました。", Ui.Messages.Last())
                   Dim rows = App.Rows("SELECT エントリー番号, 順位, 得点 FROM T_エントリー情報 WHERE プログラムNo = 1 AND 事由 <> '対象外' ORDER BY エントリー番号")
                   ' Entries 2 and 3 tie at 32.00 and both take place 2 with 7 points; entry 4 is
                   ' then 4th with 5 and entry 8 5th with 4, while the three reasons rank 9997,
                   ' 9998 and 9999 with no points.
                   Assert.Equal({"1:1:8", "2:2:7", "3:2:7", "4:4:5", "5:9997:0", "6:9998:0", "7:9999:0", "8:5:4"}, rows.Rows.Cast(Of DataRow)().Select(Function(r) r(0) & ":" & r(1) & ":" & r(2)).ToArray())
               End Sub)
    End Sub

    <Fact>
    Sub 得点結果は所属ごとの得点表と_区分けした総合得点を作る()
        Ui.Run(Sub()
                   Dim menu = SeededMeet()
                   ' Entries 1 to 3 move to the 決勝 with places 1 to 3 and 8, 7 and 6 points.
                   App.Execute("UPDATE T_エントリー情報 SET プログラムNo = 2 WHERE エントリー番号 <= 3")
                   For Each r In {(1, 1, 8), (2, 2, 7), (3, 3, 6)}
                       App.Execute("UPDATE T_エントリー情報 SET ゴールタイム = '   3" & r.Item1 & ".00', 順位 = " & r.Item2 & ", 得点 = " & r.Item3 & " WHERE エントリー番号 = " & r.Item1)
                   Next
                   menu.得点結果.PerformClick()
                   ' B holds entries 1 and 3: 8 + 6 = 14 points with one first and one third; A
                   ' holds entry 2: 7 points and one second.
                   Assert.Equal({"A,1,7,0,0,1,0", "B,1,14,0,1,0,1"}, App.Rows("SELECT 所属, クラス区分, 得点, リレー得点, 一位人数, 二位人数, 三位人数 FROM T_得点表 ORDER BY 所属").Rows.Cast(Of DataRow)().Select(Function(r) String.Join(",", r.ItemArray)).ToArray())
                   Dim form = App.Screen(Of F_得点結果)()
                   Dim row = Hands.NewRow(form.総合順位計算順)
                   Hands.Type(form.総合順位計算順, row, 0, "1")
                   Hands.Type(form.総合順位計算順, row, 1, "小学生の部")
                   Hands.Type(form.総合順位計算順, row, 2, "1")
                   Hands.Type(form.総合順位計算順, row, 3, "2")
                   ' A class-2 row for A, added after the table is built, lets the 計算 row combine
                   ' two classes.
                   App.Execute("INSERT INTO T_得点表 VALUES ('A', 2, 5, 0, 0, 0, 0, 1, 0, 0, 0, 0)")
                   form.印刷プレビュー.PerformClick()
                   Assert.Equal("1,小学生の部,1,2", String.Join(",", App.Rows("SELECT 計算順, 名称, 計算①, 計算② FROM T_総合順位計算順").Rows.Cast(Of DataRow)().Single().ItemArray))
                   ' 計算① 1 and 計算② 2 add classes 1 and 2: A totals 7 + 5 = 12 while B keeps 14.
                   Assert.Equal({"1,A,12,0", "1,B,14,0"}, App.Rows("SELECT 計算順, 所属, 得点, リレー得点 FROM T_総合得点集計表 ORDER BY 所属").Rows.Cast(Of DataRow)().Select(Function(r) String.Join(",", r.ItemArray)).ToArray())
                   Assert.True(App.Shown(Of F_得点結果印刷)())
               End Sub)
    End Sub

    <Fact>
    Sub 新記録更新は大会新の最速タイムを大会記録にする()
        Ui.Run(Sub()
                   Dim menu = SeededMeet()
                   App.Execute("UPDATE T_エントリー情報 SET ゴールタイム = '   30.50', 大会新 = '○' WHERE エントリー番号 = 7")
                   App.Execute("UPDATE T_エントリー情報 SET ゴールタイム = '   30.20', 大会新 = '○' WHERE エントリー番号 = 8")
                   menu.新記録更新.PerformClick()
                   ' Of two 大会新 times, 30.50 and 30.20, the faster becomes the record; event 2
                   ' with none keeps an empty record.
                   Assert.Equal("   30.20", App.Rows("SELECT 大会記録 FROM T_競技順 WHERE 競技順 = 1").Rows(0)(0))
                   Assert.Equal("", App.Rows("SELECT 大会記録 FROM T_競技順 WHERE 競技順 = 2").Rows(0)(0))
               End Sub)
    End Sub

    <Fact>
    Sub 競技結果出力はエントリー情報と得点表の2枚のシートを書く()
        Ui.Run(Sub()
                   Dim menu = SeededMeet()
                   Goal(8, "   30.20")
                   ' Opening and closing 得点結果 builds T_得点表, which the export writes as its second
                   ' sheet.
                   menu.得点結果.PerformClick()
                   App.Screen(Of F_得点結果)().閉じる.PerformClick()
                   Dim file = Path.Combine(App.Folder, "結果.xls")
                   Ui.Answers.Enqueue(file)
                   App.Screen(Of F_メインメニュー)().競技結果出力.PerformClick()
                   Assert.Equal("競技結果を出力しました。", Ui.Messages.Last())
                   Using stream As New FileStream(file, FileMode.Open, FileAccess.Read)
                       Dim book As New HSSFWorkbook(stream)
                       Dim entries = book.GetSheet("エントリー情報")
                       Assert.Equal("エントリー番号", entries.GetRow(0).GetCell(0).StringCellValue)
                       ' LastCellNum is one past the last cell index, so 55 means 55 header
                       ' columns.
                       Assert.Equal(55, entries.GetRow(0).LastCellNum)
                       ' LastRowNum is zero-based with the header at row 0, so it equals the
                       ' number of entry rows.
                       Assert.Equal(App.Rows("SELECT COUNT(*) FROM T_エントリー情報").Rows(0)(0), CLng(entries.LastRowNum))
                       ' Row 8 is expected to hold entry 8, with its goal time in column 12.
                       Assert.Equal("   30.20", entries.GetRow(8).GetCell(12).StringCellValue)
                       Assert.Equal("所属", book.GetSheet("得点表").GetRow(0).GetCell(0).StringCellValue)
                   End Using
               End Sub)
    End Sub
End Class
