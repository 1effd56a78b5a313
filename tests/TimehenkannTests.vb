Imports Program = 水泳競技大会システム

Public Class TimehenkannTests

    ''' <summary>
    ''' Every result is right-aligned to eight characters, and an empty input stays empty. Both
    ''' 105.32 and 65.32 come out as 1:05.32, and 30.5 is padded to 30.50.
    ''' </summary>
    <Theory>
    <InlineData("1:05.32", " 1:05.32")>
    <InlineData("105.32", " 1:05.32")>
    <InlineData("30.5", "   30.50")>
    <InlineData(" 1:05.32", " 1:05.32")>
    <InlineData("65.32", " 1:05.32")>
    <InlineData("12:00.00", "12:00.00")>
    <InlineData("", "")>
    Sub 時間は8文字の形にそろう(input As String, expected As String)
        Ui.Run(Sub() Assert.Equal(expected, Program.Module1.Timehenkann(input)))
    End Sub

    <Theory>
    <InlineData("1:2:3", "入力されたタイムデータは間違えてます。")>
    <InlineData("1.2.3", "入力されたタイムデータは間違えてます。")>
    <InlineData("10000.00", "入力されたタイムデータは間違えてます。")>
    <InlineData("1:75.00", "入力されたタイムデータは間違えてます。")>
    <InlineData("1分5秒", "入力されたデータは間違えてます。")>
    <InlineData(".", "入力されたデータは間違えてます。")>
    Sub 形にならない入力は知らせて空を返す(input As String, message As String)
        Ui.Run(Sub()
                   ' Cleared first so that Single checks this one call showed exactly one message
                   ' box.
                   Ui.Messages.Clear()
                   Assert.Equal("", Program.Module1.Timehenkann(input))
                   Assert.Equal(message, Ui.Messages.Single())
               End Sub)
    End Sub
End Class
