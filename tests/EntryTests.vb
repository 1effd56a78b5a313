Imports System.IO
Imports NPOI.HSSF.UserModel

Public Class EntryTests

    ''' <summary>
    ''' Makes a new meet with class 1, optionally inserts the given number of entries straight into
    ''' the table, then opens the entry screen.
    ''' </summary>
    Private Shared Function OpenEntries(Optional entries As Integer = 0) As F_エントリー登録
        App.OpenNewMeet()
        App.Execute("INSERT INTO T_クラス設定 VALUES (1, '小学生')")
        For i As Integer = 1 To entries
            App.Execute("INSERT INTO T_エントリー情報 (エントリー番号, 氏名, クラス区分, 所属, エントリー距離, エントリー種目) VALUES (" & i & ", '選手" & i & "', 1, 'A', '50m', '自由形')")
        Next
        App.Screen(Of F_メインメニュー)().エントリー登録.PerformClick()
        Return App.Screen(Of F_エントリー登録)()
    End Function

    Private Shared Sub TypeRow(grid As MonoForms.DataGridView, ParamArray values() As String)
        ' Only non-empty values are typed, so an empty string leaves its cell as it is.
        Dim row As Integer = Hands.NewRow(grid)
        For c As Integer = 0 To values.Length - 1
            If values(c) <> "" Then Hands.Type(grid, row, c, values(c))
        Next
    End Sub

    ''' <summary>An .xls workbook with the sheet Sheet1: a header row, then the rows given.</summary>
    Private Shared Function Workbook(rows As IEnumerable(Of Object())) As String
        ' Each call overwrites entries.xls in the test folder, so a second workbook replaces the
        ' first.
        Dim book As New HSSFWorkbook()
        Dim sheet = book.CreateSheet("Sheet1")
        Dim header = sheet.CreateRow(0)
        For Each h In {"エントリー番号", "氏名", "フリガナ", "クラス区分", "学年", "所属", "エントリー距離", "エントリー種目", "エントリータイム", "事由"}.Select(Function(v, i) (v, i))
            header.CreateCell(h.i).SetCellValue(h.v)
        Next
        Dim r As Integer = 1
        For Each values In rows
            Dim line = sheet.CreateRow(r)
            For c As Integer = 0 To values.Length - 1
                ' Strings become text cells and Integers become numeric cells (NPOI stores numbers
                ' as Double); Nothing or a missing trailing value leaves no cell at all.
                If TypeOf values(c) Is String Then line.CreateCell(c).SetCellValue(CStr(values(c)))
                If TypeOf values(c) Is Integer Then line.CreateCell(c).SetCellValue(CDbl(values(c)))
            Next
            r += 1
        Next
        Dim file As String = Path.Combine(App.Folder, "entries.xls")
        Using stream As New FileStream(file, FileMode.Create)
            book.Write(stream)
        End Using
        Return file
    End Function

    <Fact>
    Sub 打ち込んだエントリーはタイムをそろえて保存され_決まった種目しか入らない_消した学年は消える()
        Ui.Run(Sub()
                   Dim form = OpenEntries()
                   Dim grid = form.エントリー情報
                   ' Times are stored as eight-character text: "35.2" becomes "   35.20" and
                   ' "1:30" becomes " 1:30.00".
                   TypeRow(grid, "1", "山田太郎", "ヤマダタロウ", "1", "5", "A小", "50m", "自由形", "35.2", "")
                   TypeRow(grid, "2", "佐藤花子", "サトウハナコ", "1", "", "B小", "100m", "背泳ぎ", "1:30", "OPEN")
                   ' An unknown stroke is refused with a message, and the row keeps 背泳ぎ, as the
                   ' saved rows show.
                   Hands.Type(grid, 1, 7, "犬かき")
                   Assert.StartsWith("エントリー種目には，", Ui.Messages.Last())
                   form.閉じる.PerformClick()
                   Dim rows = App.Rows("SELECT エントリー番号, 氏名, フリガナ, クラス区分, 学年, 所属, エントリー距離, エントリー種目, エントリータイム, 事由 FROM T_エントリー情報 ORDER BY エントリー番号")
                   ' The empty grade of entry 2 comes back as "" because DBNull joins as an empty
                   ' string.
                   Assert.Equal({"1,山田太郎,ヤマダタロウ,1,5,A小,50m,自由形,   35.20,", "2,佐藤花子,サトウハナコ,1,,B小,100m,背泳ぎ, 1:30.00,OPEN"}, rows.Rows.Cast(Of DataRow)().Select(Function(r) String.Join(",", r.ItemArray)).ToArray())

                   App.Screen(Of F_メインメニュー)().エントリー登録.PerformClick()
                   form = App.Screen(Of F_エントリー登録)()
                   ' Deleting the grade cell and then clicking another row commits the edit, so
                   ' closing saves NULL for entry 1's grade.
                   Hands.Click(form.エントリー情報, 0, 4)
                   Hands.Press(form.エントリー情報, Keys.Delete)
                   Hands.Click(form.エントリー情報, 1, 4)
                   form.閉じる.PerformClick()
                   Assert.True(IsDBNull(App.Rows("SELECT 学年 FROM T_エントリー情報 WHERE エントリー番号 = 1").Rows(0)(0)))
               End Sub)
    End Sub

    <Fact>
    Sub Excelの取り込みは表を入れ替え_タイムのない行も入り_入らない行は知らせる()
        Ui.Run(Sub()
                   Dim form = OpenEntries(2)
                   ' The second row stops after the stroke and has Nothing for grade, so it has no
                   ' time, reason or grade cells; it still imports, with those fields empty.
                   Dim file = Workbook({New Object() {1, "山田太郎", "ヤマダタロウ", 1, 5, "A小", "50m", "自由形", "35.2"},
                                        New Object() {2, "鈴木一郎", "スズキイチロウ", 1, Nothing, "B小", "リレーのみ", "リレーのみ"},
                                        New Object() {3, "佐藤花子", "サトウハナコ", 1, 6, "A小", "100m", "背泳ぎ", "1:30.5", "OPEN"}})
                   ' Queued answers are used in order: Yes for the replace confirmation, then the
                   ' file for the dialog.
                   Ui.Answers.Enqueue(DialogResult.Yes)
                   Ui.Answers.Enqueue(file)
                   form.Excel取り込み.PerformClick()
                   Assert.Equal("Excelデータの取り込みが完了しました。", Ui.Messages.Last())
                   Dim rows = App.Rows("SELECT エントリー番号, 氏名, 学年, エントリー距離, エントリータイム, 事由 FROM T_エントリー情報 ORDER BY エントリー番号")
                   ' The import replaces the table, so the two entries made by OpenEntries are
                   ' gone; "1:30.5" becomes " 1:30.50".
                   Assert.Equal({"1,山田太郎,5,50m,   35.20,", "2,鈴木一郎,,リレーのみ,,", "3,佐藤花子,6,100m, 1:30.50,OPEN"}, rows.Rows.Cast(Of DataRow)().Select(Function(r) String.Join(",", r.ItemArray)).ToArray())
                   ' The grid reloads to the three imported rows; the new-row placeholder is not
                   ' counted.
                   Assert.Equal(3, App.Screen(Of F_エントリー登録)().エントリー情報.Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow))

                   ' Entry number 1 appears twice, which stops the import with a message.
                   file = Workbook({New Object() {1, "山田太郎", "ヤマダタロウ", 1, 5, "A小", "50m", "自由形", "35.2"},
                                    New Object() {1, "鈴木一郎", "スズキイチロウ", 1, 4, "B小", "50m", "自由形", "36.0"}})
                   Ui.Answers.Enqueue(DialogResult.Yes)
                   Ui.Answers.Enqueue(file)
                   App.Screen(Of F_エントリー登録)().Excel取り込み.PerformClick()
                   Assert.Contains("Excelデータの取り込みを中断しました。", Ui.Messages.Last())
               End Sub)
    End Sub

    <Fact>
    Sub 体験版は打ち込みも取り込みも30件まで()
        Ui.Run(Sub()
                   Dim form = OpenEntries(30)
                   ' A 31st row is refused in trial mode, and closing still leaves 30 rows.
                   TypeRow(form.エントリー情報, "31")
                   Assert.Equal("体験版は30件しかエントリー登録できません。", Ui.Messages.Last())
                   form.閉じる.PerformClick()
                   ' COUNT(*) comes back as a 64-bit integer, hence 30L.
                   Assert.Equal(30L, App.Rows("SELECT COUNT(*) FROM T_エントリー情報").Rows(0)(0))

                   App.Screen(Of F_メインメニュー)().エントリー登録.PerformClick()
                   ' Of 32 workbook rows, only entries 1 to 30 are kept, as the maximum number
                   ' shows.
                   Dim file = Workbook(Enumerable.Range(1, 32).Select(Function(i) New Object() {i, "選手" & i, "", 1, 3, "A", "50m", "自由形", "40.0"}))
                   Ui.Answers.Enqueue(DialogResult.Yes)
                   Ui.Answers.Enqueue(file)
                   App.Screen(Of F_エントリー登録)().Excel取り込み.PerformClick()
                   Assert.Equal(30L, App.Rows("SELECT COUNT(*) FROM T_エントリー情報").Rows(0)(0))
                   Assert.Equal(30L, App.Rows("SELECT MAX(エントリー番号) FROM T_エントリー情報").Rows(0)(0))
               End Sub)
    End Sub
End Class
