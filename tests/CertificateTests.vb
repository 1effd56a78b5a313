Imports System.IO
Imports NPOI.HSSF.UserModel

Public Class CertificateTests

    <Fact>
    Sub 賞状データ出力は選んだ競技の1位から8位をブックに書く()
        Ui.Run(Sub()
                   Dim menu = Meet.Setup()
                   Meet.Lanes(6)
                   Meet.AddEvent(1, "タイム決勝", "50m", "自由形", points:=1)
                   For i As Integer = 1 To 9
                       ' Entry i gets time "   3i.00", so entry 1 is fastest at 31.00 and entry 9
                       ' is slowest at 39.00.
                       Meet.AddEntry(i, "A", "50m", "自由形", "   3" & i & ".00")
                   Next
                   menu.賞状データ出力.PerformClick()
                   ' With no results stored yet, the output gives only this message.
                   Assert.Equal("競技結果が登録されていません。", Ui.Messages.Last())
                   menu.班組.PerformClick()
                   For i As Integer = 1 To 9
                       ' Results are written directly: entry i gets rank i, and only entry 1 gets
                       ' the 大会新 mark.
                       App.Execute("UPDATE T_エントリー情報 SET ゴールタイム = '   3" & i & ".00', 順位 = " & i & ", 大会新 = '" & If(i = 1, "○", "") & "' WHERE エントリー番号 = " & i)
                   Next
                   Dim file = Path.Combine(App.Folder, "賞状.xls")
                   Dim book As New HSSFWorkbook()
                   Dim sheet = book.CreateSheet("Sheet1")
                   ' Rows 0 to 14 of column 11 are filled with old text, so the test can show that
                   ' output overwrites or clears them (row 0 ends as ○, row 14 as empty).
                   For r As Integer = 0 To 14
                       sheet.CreateRow(r).CreateCell(11).SetCellValue("古い")
                   Next
                   Using stream As New FileStream(file, FileMode.Create)
                       book.Write(stream)
                   End Using

                   menu.賞状データ出力.PerformClick()
                   Dim form = App.Screen(Of F_賞状印刷)()
                   form.競技リスト.Items(0).Selected = True
                   form.Excel出力.PerformClick()
                   ' The path from App.Start is not this workbook, so the first output attempt
                   ' fails.
                   Assert.Equal("指定されたファイルが存在しません。", Ui.Messages.Last())
                   ' The queued answer is what the path dialog returns.
                   Ui.Answers.Enqueue(file)
                   form.パス設定.PerformClick()
                   Assert.Equal(file, form.フォルダパス.Text)
                   form.Excel出力.PerformClick()
                   Assert.Equal("賞状データを出力しました。", Ui.Messages.Last())

                   Using stream As New FileStream(file, FileMode.Open, FileAccess.Read)
                       Dim written = New HSSFWorkbook(stream).GetSheet("Sheet1")
                       Dim text = Function(r As Integer, c As Integer) If(written.GetRow(r)?.GetCell(c) Is Nothing, "", written.GetRow(r).GetCell(c).ToString())
                       ' Row 0 holds rank, class, distance, stroke, name, team and time, then four
                       ' empty columns, then the record mark in column 11.
                       Assert.Equal({"1", "小学生", "50m", "自由形", "選手1", "A", "   31.00", "", "", "", "", "○"}, Enumerable.Range(0, 12).Select(Function(c) text(0, c)).ToArray())
                       Assert.Equal("8", text(7, 0))
                       Assert.Equal("選手8", text(7, 4))
                       ' Only ranks 1 to 8 are written, so entry 9 produces no row 8.
                       Assert.Equal("", text(8, 0))
                       Assert.Equal("", text(14, 11))
                   End Using
               End Sub)
    End Sub
End Class
