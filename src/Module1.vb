''' <summary>
''' Holds the shared database path and turns typed times into fixed-width text. A time may contain
''' at most one colon and at most one dot, and must otherwise be digits. The value is read as
''' hundredths and rebuilt as up to two leading digits, a two-digit part and the hundredths. Invalid
''' input shows a message and returns an empty string.
''' </summary>
Module Module1
    Public taikaipath As String

    Function Timehenkann(time As String) As String
        Dim d As Integer
        Dim cc As Integer
        Dim h, m, s As Long

        '文字列が空の場合の処理
        If time = "" Then
            Timehenkann = ""
            Exit Function
        End If

        '「:」のカウント
        d = InStr(d + 1, time, ":")
        Do While d > 0
            cc = cc + 1
            d = InStr(d + 1, time, ":")
        Loop
        '「:」が複数あればエラー破棄
        If cc > 1 Then GoTo 999

        time = Replace(time, " ", "")
        time = Replace(time, ":", "")

        cc = 0
        d = 0

        '「.」のカウント
        d = InStr(d + 1, time, ".")
        Do While d > 0
            cc = cc + 1
            d = InStr(d + 1, time, ".")
        Loop
        '「.」が複数あればエラー破棄
        If cc > 1 Then GoTo 999

        '数字と「.」だけを許可する（空文字、「.」だけの場合はエラー）
        If time Like "*[!0-9.]*" Or time = "" Or time Like "*[!.]*" = False Then GoTo 998

        Dim timeData1 As Long = CDbl(time) * 100

        '一部の計算をスキップして中桁を60に

        If timeData1 >= 6000 And timeData1 < 10000 Then
            timeData1 = timeData1 + 4000
        End If

        ' For "1:05.3", the colon is dropped and 105.3 becomes 10530. That gives h = 1, m = (530 -
        ' 30) / 100 = 5 and s = 30, so the result is " 1:05.30".
        h = (timeData1 - timeData1 Mod 10000) / 10000
        m = (timeData1 - h * 10000 - (timeData1 - h * 10000) Mod 100) / 100
        If m >= 60 Then GoTo 999
        s = (timeData1 / 100 - h * 100 - m) * 100

        If h <= 9 And h >= 1 Then
            time = " " & h & ":"
        ElseIf h <= 0 Then
            ' With no leading part, three spaces keep the width at eight, so "5.3" gives "
            ' 05.30".
            time = "   "
        Else
            time = h & ":"
        End If

        If m <= 9 And h >= 0 Then
            time = time & "0" & m & "."
        Else
            time = time & m & "."
        End If

        If s <= 9 And s >= 0 Then
            time = time & "0" & s
        Else
            time = time & s
        End If

        If Len(time) > 8 Then GoTo 999

        Timehenkann = time
        Exit Function

999:
        MessageBox.Show("入力されたタイムデータは間違えてます。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Timehenkann = ""
        Exit Function

998:
        MessageBox.Show("入力されたデータは間違えてます。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Timehenkann = ""
    End Function

End Module
