''' <summary>A meet set up as the program's own screens leave it, written into the meet file beside the program.</summary>
Public Module Meet

    Sub Lanes(venue As Integer, Optional heats As Integer = 0, Optional final As Integer = 0)
        App.Execute("UPDATE T_大会情報 SET 会場レーン数 = '" & venue & "レーン', ""使用レーン数（予選）"" = '" & If(heats = 0, venue, heats) & "レーン', ""使用レーン数（タイム決勝）"" = '" & venue & "レーン', ""使用レーン数（決勝）"" = '" & If(final = 0, venue, final) & "レーン'")
    End Sub

    ''' <summary>An event as 競技順設定 saves it, with the class 1 that Setup adds.</summary>
    Sub AddEvent(no As Integer, round As String, distance As String, stroke As String, Optional heats As Integer = 0, Optional points As Integer = 0, Optional order As String = "昇順", Optional record As String = "")
        App.Execute("INSERT INTO T_競技順 (競技順, クラス番号, 予選決勝, 距離, 種目, 組数, 大会記録, 参加制限記録, 制限突破記録, 順序, 得点番号, 識別番号) VALUES (" & no & ", 1, '" & round & "', '" & distance & "', '" & stroke & "', " & heats & ", '" & record & "', '', '', '" & order & "', " & points & ", " & no & ")")
    End Sub

    ''' <summary>An entry as エントリー登録 saves it.</summary>
    Sub AddEntry(no As Integer, team As String, distance As String, stroke As String, time As String, Optional reason As String = "")
        App.Execute("INSERT INTO T_エントリー情報 (エントリー番号, 氏名, フリガナ, クラス区分, 学年, 所属, エントリー距離, エントリー種目, エントリータイム, 事由) VALUES (" & no & ", '選手" & no & "', '', 1, 3, '" & team & "', '" & distance & "', '" & stroke & "', '" & time & "', '" & reason & "')")
    End Sub

    ''' <summary>A new meet in trial mode with the class 1 (小学生) and the points table 1 (8 to 1 points), opened at its main menu.</summary>
    Function Setup() As F_メインメニュー
        Dim menu = App.OpenNewMeet()
        App.Execute("INSERT INTO T_クラス設定 VALUES (1, '小学生'); INSERT INTO T_得点設定 VALUES (1, '個人', 8, 7, 6, 5, 4, 3, 2, 1)")
        Return menu
    End Function

    ''' <summary>Rows of T_エントリー情報 as "番号:組/レーン" in the order given by the ORDER BY.</summary>
    Function Lanes(where As String) As String()
        Return App.Rows("SELECT エントリー番号, 組, レーン, 事由 FROM T_エントリー情報 WHERE " & where & " ORDER BY 組, レーン").Rows.Cast(Of DataRow)().Select(Function(r) If(CStr(r(3)) = "対象外", "-", CStr(r(0))) & ":" & CStr(r(1)) & "/" & CStr(r(2))).ToArray()
    End Function
End Module
