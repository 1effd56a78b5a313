Imports Microsoft.Reporting.WinForms

''' <summary>
''' Builds one seeded meet with results, opens each print screen from the main menu and reads what
''' its viewer shows through Shows.
''' </summary>
Public Class ReportTests

    ''' <summary>What the viewer shows: the layout's title, then one line per table row, its cells joined by "|".</summary>
    Private Shared Function Shows(viewer As ReportViewer) As String()
        ' The first child of the viewer holds the rendered page; labels and grids are read in the
        ' order they sit among its controls.
        Dim page As Control = viewer.Controls(0)
        Dim lines As New List(Of String)
        For Each item As Control In page.Controls
            If TypeOf item Is MonoForms.Label Then lines.Add(item.Text)
            If TypeOf item Is MonoForms.DataGridView Then
                Dim grid = CType(item, MonoForms.DataGridView)
                ' Each grid row becomes one line, cells in column order; an empty cell adds
                ' nothing between its two bars.
                lines.AddRange(grid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) String.Join("|", r.Cells.Cast(Of DataGridViewCell)().Select(Function(c) CStr(c.Value)))))
            End If
        Next
        Return lines.ToArray()
    End Function

    ''' <summary>Holds Shift down on the display, as a user does while clicking a print button.</summary>
    Private Shared Sub Shift(down As Boolean)
        ' xdotool presses or releases Shift on the display, and the 200 ms wait lets the change
        ' reach the program before the next click.
        MonoForms.Process.Start("xdotool", If(down, "keydown", "keyup") & " shift").WaitForExit()
        Ui.Wait(200)
    End Sub

    ''' <summary>A seeded meet with results: event 1 the 予選 of 50m 自由形 (8 swimmers, 6 lanes), event 2 its 決勝.</summary>
    Private Shared Function MeetWithResults() As F_メインメニュー
        Dim menu = Meet.Setup()
        Meet.Lanes(6)
        Meet.AddEvent(1, "予選", "50m", "自由形", points:=1, record:="   31.00")
        Meet.AddEvent(2, "決勝", "50m", "自由形", points:=1)
        For i As Integer = 1 To 8
            ' Entry i gets 3(9-i).00, so entry 8 is fastest at 31.00 and entry 1 slowest at 38.00;
            ' even entries belong to A, odd ones to B.
            Meet.AddEntry(i, If(i Mod 2 = 0, "A", "B"), "50m", "自由形", "   3" & (9 - i) & ".00")
        Next
        menu.班組.PerformClick()
        ' 30.50 beats the 31.00 大会記録 of event 1, so entry 8 carries both marks; entry 1 below gets
        ' the limit mark only.
        App.Execute("UPDATE T_エントリー情報 SET ゴールタイム = '   30.50', 順位 = 1, 得点 = 8, 大会新 = '○', 制限突破 = '○' WHERE エントリー番号 = 8")
        App.Execute("UPDATE T_エントリー情報 SET ゴールタイム = '   32.00', 順位 = 2, 得点 = 7, 制限突破 = '○' WHERE エントリー番号 = 1")
        Return menu
    End Function

    <Fact>
    Sub 競技順はすべての競技を並べる()
        Ui.Run(Sub()
                   Dim menu = MeetWithResults()
                   menu.競技順印刷.PerformClick()
                   Dim lines = Shows(App.Screen(Of F_競技順印刷)().ReportViewer1)
                   Assert.Equal("競技順", lines(0))
                   ' The first field is the event number, and the 2 in the middle is the heat
                   ' count seeding gave eight swimmers in six lanes.
                   Assert.StartsWith("1|", lines(1))
                   Assert.Contains("|小学生|予選|50m|自由形|2|   31.00|", lines(1))
                   Assert.StartsWith("2|", lines(2))
                   ' Title plus one line per event: two events give three lines.
                   Assert.Equal(3, lines.Length)
               End Sub)
    End Sub

    <Fact>
    Sub プログラムと招集用紙は会場のレーン数で選び_シフトでカナになる()
        Ui.Run(Sub()
                   Dim menu = MeetWithResults()
                   menu.プログラム.PerformClick()
                   Dim lines = Shows(App.Screen(Of F_プログラム印刷)().ReportViewer1)
                   Assert.Equal("プログラム（6レーン）", lines(0))
                   ' One line per row of the entry table, empty lanes included, under the title
                   ' line.
                   Assert.Equal(1 + App.Rows("SELECT * FROM T_エントリー情報").Rows.Count, lines.Length)
                   ' Heat 1 lane 1 holds entry 4, so the first line names 選手4.
                   Assert.Contains("|選手4|", lines(1))
                   App.Screen(Of F_プログラム印刷)().Close()
                   App.Execute("UPDATE T_エントリー情報 SET フリガナ = 'センシュヨン' WHERE エントリー番号 = 4")
                   ' Shift is released in Finally so a failing click cannot leave it held for
                   ' later tests.
                   Shift(True)
                   Try
                       menu.プログラム.PerformClick()
                   Finally
                       Shift(False)
                   End Try
                   lines = Shows(App.Screen(Of F_プログラム印刷)().ReportViewer1)
                   Assert.Equal("プログラム（6レーン・カナ）", lines(0))
                   ' Held Shift switches to the kana layout, which prints フリガナ in place of the
                   ' name.
                   Assert.Contains("|センシュヨン|", lines(1))
                   menu.招集用紙.PerformClick()
                   lines = Shows(App.Screen(Of F_招集用紙印刷)().ReportViewer1)
                   Assert.Equal("招集用紙（6レーン）", lines(0))
                   Assert.Equal(1 + App.Rows("SELECT * FROM T_エントリー情報").Rows.Count, lines.Length)
               End Sub)
    End Sub

    <Fact>
    Sub エントリーランキングは順位を書いてから指定の順位まで示す()
        Ui.Run(Sub()
                   Dim menu = MeetWithResults()
                   menu.エントリーランキング.PerformClick()
                   ' Opening the ranking writes エントリー順位 by entry time: entries 8, 7 and 6 at
                   ' 31.00, 32.00 and 33.00 become 1, 2 and 3.
                   Assert.Equal({1, 2, 3}, App.Rows("SELECT エントリー順位 FROM T_エントリー情報 WHERE エントリー番号 IN (8, 7, 6) ORDER BY エントリー番号 DESC").Rows.Cast(Of DataRow)().Select(Function(r) CInt(r(0))).ToArray())
                   Dim dialog = App.Screen(Of F_エントリーランキング)()
                   dialog.順位指定.Text = "2"
                   dialog.印刷プレビュー.PerformClick()
                   Dim lines = Shows(App.Screen(Of F_エントリーランキング印刷)().ReportViewer1)
                   Assert.Equal("エントリーランキング", lines(0))
                   ' A limit of 2 keeps ranks 1 and 2, so two lines follow the title.
                   Assert.Equal(2, lines.Length - 1)
                   Assert.Contains("|1|選手8|", lines(1))
                   menu.エントリーランキング.PerformClick()
                   App.Screen(Of F_エントリーランキング)().全ランキングチェック.Checked = True
                   App.Screen(Of F_エントリーランキング)().印刷プレビュー.PerformClick()
                   ' The all-ranks box lists all eight entries; the empty lanes do not appear.
                   Assert.Equal(8, Shows(App.Screen(Of F_エントリーランキング印刷)().ReportViewer1).Length - 1)
               End Sub)
    End Sub

    <Fact>
    Sub 競技結果は記録ラップの設定でレイアウトを選ぶ()
        Ui.Run(Sub()
                   Dim menu = MeetWithResults()
                   menu.競技結果.PerformClick()
                   Dim lines = Shows(App.Screen(Of F_競技結果印刷)().ReportViewer1)
                   Assert.Equal("競技結果（ゴールタイム・正式時間）", lines(0))
                   Assert.Contains(lines, Function(l) l.Contains("|1|選手8|") AndAlso l.Contains("|   30.50|"))
                   ' 記録ラップ 3, the value SetupTests saves for 計時対象3, selects the per-50m lap
                   ' layout.
                   App.Execute("UPDATE T_大会情報 SET 記録ラップ = 3")
                   menu.競技結果.PerformClick()
                   Assert.Equal("競技結果（50m毎のラップ）", Shows(App.Screen(Of F_競技結果印刷)().ReportViewer1)(0))
               End Sub)
    End Sub

    <Fact>
    Sub 得点結果の印刷プレビューは区分ごとの所属の得点を示す()
        Ui.Run(Sub()
                   Dim menu = MeetWithResults()
                   ' Entries 8 and 1 move to event 2, the 決勝, and a 計算順 row gathers class 1 under
                   ' 小学生の部.
                   App.Execute("UPDATE T_エントリー情報 SET プログラムNo = 2 WHERE エントリー番号 IN (1, 8); INSERT INTO T_総合順位計算順 (計算順, 名称, 計算①) VALUES (1, '小学生の部', 1)")
                   menu.得点結果.PerformClick()
                   App.Screen(Of F_得点結果)().印刷プレビュー.PerformClick()
                   ' A gets entry 8's 8 points and one first place, B entry 1's 7 points and one
                   ' second place; each line is name, 所属, points, relay points, then place counts.
                   Assert.Equal({"得点結果", "小学生の部|A|8|0|1|0|0|0|0|0|0|0", "小学生の部|B|7|0|0|1|0|0|0|0|0|0"}, Shows(App.Screen(Of F_得点結果印刷)().ReportViewer1))
               End Sub)
    End Sub

    <Fact>
    Sub 制限突破者一覧はタイム順_シフトで所属順_発生新記録一覧は大会新を示す()
        Ui.Run(Sub()
                   Dim menu = MeetWithResults()
                   ' Moving entry 8 to 所属 C puts it after entry 1, of B, in 所属 order, while it
                   ' still leads on time.
                   App.Execute("UPDATE T_エントリー情報 SET 所属 = 'C' WHERE エントリー番号 = 8")
                   menu.制限突破者一覧.PerformClick()
                   Dim lines = Shows(App.Screen(Of F_制限突破者一覧)().ReportViewer1)
                   Assert.Equal("制限突破者一覧", lines(0))
                   Assert.Contains("|選手8|", lines(1))
                   Assert.Contains("|選手1|", lines(2))
                   App.Screen(Of F_制限突破者一覧)().Close()
                   Shift(True)
                   Try
                       menu.制限突破者一覧.PerformClick()
                   Finally
                       Shift(False)
                   End Try
                   lines = Shows(App.Screen(Of F_制限突破者一覧)().ReportViewer1)
                   Assert.Contains("|選手8|", lines(2))
                   Assert.Contains("|選手1|", lines(1))
                   menu.発生新記録.PerformClick()
                   lines = Shows(App.Screen(Of F_発生新記録)().ReportViewer1)
                   Assert.Equal("発生新記録一覧", lines(0))
                   ' Only entry 8 carries 大会新, so one line follows the title.
                   Assert.Equal(2, lines.Length)
                   Assert.Contains("|選手8|", lines(1))
               End Sub)
    End Sub
End Class
