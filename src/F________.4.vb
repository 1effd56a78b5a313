' Lets users view, edit, import and reset entry records in the T_エントリー情報 table of an Access
' database through the エントリー情報 grid. Load reads ten columns into the shared Table, binds it to the
' grid and records the entry numbers in suuji, which cell validation uses for duplicate checks.
' Grid edits stay in Table until 閉じる is clicked; it writes each added, modified or deleted row
' with hand-built SQL and then replaces this form with the main menu. Excel取り込み and 初期化 instead
' empty the database table at once, and the import then inserts the Excel rows and reopens this
' form so that Load reads them back. All SQL runs through the shared SQL command, whose positional
' parameters パラメータ設定 fills.
Imports System.Data.OleDb

Public Class F_エントリー登録
    ''' <summary>
    ''' Shared by every handler; each one that runs SQL resets cn.ConnectionString and recreates SQL
    ''' from cn before use, so no handler relies on state another one left behind.
    ''' </summary>
    Dim Adapter As OleDbDataAdapter
    ''' <summary>
    ''' Holds the grid's bound data for the form's lifetime; its RowState values decide which
    ''' statements 閉じる sends to the database.
    ''' </summary>
    Dim Table As New DataTable
    Dim cn As New OleDbConnection   '接続部品
    Dim SQL As OleDbCommand         '実行部品
    '追加時登録番号
    Dim suuji() As Integer '配列
    Dim suujikazu As Integer

    ''' <summary>
    ''' Runs on every open of the form, including the reopen after an Excel import, so the grid
    ''' always starts from the database contents.
    ''' </summary>
    Private Sub F_エントリー登録_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath   '接続文字列
        SQL = cn.CreateCommand()                                                    'コマンド
        Adapter = New OleDbDataAdapter(SQL)                                         'アダプタ
        Dim SQLベース As New OleDbCommandBuilder(Adapter)                           'ビルダー
        ' The column order of this SELECT fixes the grid column indexes that CellEnter and the
        ' Excel copy loop depend on: 0 エントリー番号, 1 氏名, 2 フリガナ, 3 クラス区分, 4 学年, 5 所属, 6 エントリー距離, 7
        ' エントリー種目, 8 エントリータイム, 9 事由.
        SQL.CommandText = "SELECT エントリー番号,氏名,フリガナ,クラス区分,学年,所属,エントリー距離,エントリー種目,エントリータイム,事由 FROM T_エントリー情報 ORDER BY エントリー番号" 'コマンドテキスト
        Adapter.Fill(Table)                                                         'データセットにテーブル生成
        エントリー情報.DataSource = Table                                               '取得できたテーブルをグリッドに表示
        Table.Dispose()
        エントリー情報.Focus()                                                          '初期フォーカス?

        'セルデータのセンタリング処理
        エントリー情報.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        'セル幅の文字列に合わせる処理
        エントリー情報.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)

        'ソート処理の不可
        For Each column As DataGridViewColumn In エントリー情報.Columns
            ' Without sorting, grid row positions keep matching Table row positions and the
            ' load-time order that suuji relies on.
            column.SortMode = DataGridViewColumnSortMode.NotSortable
        Next

        'エントリー番号の配列作成
        suujikazu = Table.Rows.Count - 1
        ' The array grows by one slot per row. With rows numbered 3, 5 and 8, for example, suuji
        ' becomes {3,5,8} and suujikazu becomes 2.
        For i = 0 To Table.Rows.Count - 1
            ReDim Preserve suuji(i)
            suuji(i) = Table.Rows(i)("エントリー番号")
        Next i
    End Sub

    ''' <summary>
    ''' Asks for confirmation, reads Sheet1 of a chosen .xls file into the 取り込み grid, deletes every
    ''' database entry, and inserts the Excel rows. On success it reopens this form.
    ''' </summary>
    Private Sub Excel取り込み_Click(sender As Object, e As EventArgs) Handles Excel取り込み.Click
        'エントリーデータを上書き保存していいか確認
        If MessageBox.Show("エントリーデータが登録されている場合，登録データは初期化されます。よろしいですか？",
                           "エントリーデータ削除の確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then


            'データベースの初期化準備
            Dim filename As String = ""
            ' These Using variables shadow the class fields cn, SQL and Adapter only inside the
            ' block; after End Using, the names refer to the fields again.
            Using cn As New OleDbConnection
                Using SQL As New OleDbCommand
                    Using Adapter As New OleDbDataAdapter
                        Dim dlgOpen As New OpenFileDialog
                        dlgOpen.Filter = "Excelファイル(*.xls)|*.xls"
                        dlgOpen.Title = "エントリーデータを選択してください"
                        dlgOpen.RestoreDirectory =
                    True
                        If dlgOpen.ShowDialog() =
                    DialogResult.OK Then
                            'OKボタンがクリックされたとき、選択されたファイル名を取得する
                            filename = dlgOpen.FileName
                        Else
                            ' Leaving here disposes the Using objects, and the database is not
                            ' touched when the dialog is cancelled.
                            Exit Sub
                        End If


                        Dim filepath As String = filename
                        Dim sheetName As String = "Sheet1"  'シート名

                        ' HDR=YES makes the first sheet row supply the column names rather than
                        ' data, and IMEX=1 reads mixed-type columns as text.
                        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;" &
                            "Data source=" & filepath &
                            ";Extended properties=""Excel 8.0;HDR=YES;IMEX=1"""
                        SQL.Connection = cn
                        SQL.CommandText = "select * from [" & sheetName & "$]"

                        Adapter.SelectCommand = SQL

                        Dim ds As New DataSet
                        Adapter.Fill(ds, sheetName)

                        Dim data As System.Data.DataTable = ds.Tables(sheetName)
                        取り込み.DataSource = data
                    End Using
                End Using
            End Using

            'エクセルデータグリッドの開放
            取り込み.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)

            'データベースのレコード数チェック
            cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath   '接続文字列
            ' From here on the class fields are used again, now pointed at the tournament database
            ' instead of the Excel file.
            SQL = cn.CreateCommand()        'コマンド

            '＜テーブルレコード数をSELECT＞
            SQL.CommandText = "SELECT COUNT(*) FROM T_エントリー情報"       'コマンドテキスト
            Adapter = New OleDbDataAdapter(SQL)                             'アダプタ
            Dim SQLベース As New OleDbCommandBuilder(Adapter)               'ビルダー

            Dim i As Integer
            Dim count As Integer

            cn.Open()    '接続開始
            i = SQL.ExecuteScalar()     'ExecuteScalar…実行後，SELECTした単一の値を取得（件数）
            ' Deletion happens before any Excel row is inserted, so a later failure leaves the
            ' table with only the rows inserted up to that point.
            If Not i = 0 Then
                cn.Close()
                cn.Open()
                For count = 1 To i
                    SQL.CommandText = "DELETE FROM T_エントリー情報"    'エントリー情報の初期化
                    SQL.ExecuteNonQuery()
                Next
            End If

1000:       cn.Close()                  '接続終了

            'テーブルのクリア
            Table.Clear()

            'データベース更新
            For j As Integer = 0 To CType(取り込み.DataSource, DataTable).Rows.Count - 1
                ' 行追加
                Table.Rows.Add()

                ' Copies the first ten Excel columns by position, so the sheet's column order must
                ' match the SELECT order in Load. For each Excel row, the Table.Rows.Add above
                ' supplies a matching empty grid row.
                For n As Integer = 0 To 9
                    ' サンプルのため、簡略化
                    エントリー情報.Rows(j).Cells(n).Value = 取り込み.Rows(j).Cells(n).Value
                Next
            Next

            Try
                '接続情報の再設定
                cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
                SQL = cn.CreateCommand()

                Dim tbl As DataTable = CType(エントリー情報.DataSource, DataTable)
                cn.Open()
                ' Counts inserted rows. When Authentication is 2, the 31st row finds No = 31 and
                ' ends the loop, so at most 30 rows are inserted.
                Dim No As Integer = 1 '資格取得回数を示す項目No.の排他処理挿入用
                For Each r As DataRow In tbl.Rows
                    If My.Settings.Authentication = 2 And No = 31 Then '〇 情報処理試験用 〇
                        Exit For
                    Else
                        '時間変換処理
                        Dim Time As String = r("エントリータイム").ToString()  '番号格納
                        ' The time is normalised by Timehenkann and stored back in the row, so the
                        ' same value goes into the database and stays shown in the grid.
                        Time = Timehenkann(Time)    'タイム変換処理の呼び出し
                        r("エントリータイム") = Time            '書き戻し

                        '挿入処理
                        If IsDBNull(r("学年")) Then
                            ' The VALUES list fills all 57 table columns by position: four
                            ' parameters, a literal NULL for 学年, four more parameters, seven
                            ' NULLs, then 事由 as the 17th column. The parameter list must follow
                            ' exactly this order.
                            SQL.CommandText = "INSERT INTO T_エントリー情報 VALUES (?,?,?,?,NULL,?,?,?,?,NULL,NULL,NULL,NULL,NULL,NULL,NULL,?," &
                                "NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL," &
                                "NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL," &
                                "NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL," &
                                "NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL)"
                            パラメータ設定(r("エントリー番号"), r("氏名").ToString(), r("フリガナ").ToString(), r("クラス区分"), r("所属").ToString(), r("エントリー距離").ToString(), r("エントリー種目").ToString(), r("エントリータイム").ToString(), r("事由").ToString())
                        Else 'データが挿入されている場合上記処理では挿入に失敗するのでこっち
                            ' Same layout as the branch above, except that 学年 is passed as the
                            ' fifth parameter, giving ten parameters instead of nine.
                            SQL.CommandText = "INSERT INTO T_エントリー情報 VALUES (?,?,?,?,?,?,?,?,?,NULL,NULL,NULL,NULL,NULL,NULL,NULL,?," &
                                "NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL," &
                                "NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL," &
                                "NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL," &
                                "NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL)"
                            パラメータ設定(r("エントリー番号"), r("氏名").ToString(), r("フリガナ").ToString(), r("クラス区分"), r("学年"), r("所属").ToString(), r("エントリー距離").ToString(), r("エントリー種目").ToString(), r("エントリータイム").ToString(), r("事由").ToString())
                        End If
                        SQL.ExecuteNonQuery()
                        No += 1 '資格取得試験の項目No.排他処理積算
                    End If
                Next
                cn.Close()                  '接続終了
            Catch ex As Exception
                ' A failure stops the import. Rows written before it stay in the database.
                MessageBox.Show(ex.Message & vbNewLine & "Excelデータの取り込みを中断しました。データを修正後、再度取り込みを行ってください。",
                                "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Exits without reopening the form, so the grid still shows the copied Excel rows
                ' rather than what the database now holds.
                cn.Close()
                Exit Sub
            End Try
            'Excelグリッドの開放
            エントリー情報.Focus()                                                          '初期フォーカス?

            'セルデータのセンタリング処理
            エントリー情報.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            'セル幅の文字列に合わせる処理
            エントリー情報.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)

            'ソート処理の不可
            For Each column As DataGridViewColumn In エントリー情報.Columns
                column.SortMode = DataGridViewColumnSortMode.NotSortable
            Next
            '上位システム(Form)との連動
            Close()     '親フォーム非表示
            ' A new instance is embedded in the main form so that its Load reads back the rows
            ' just inserted.
            Dim F_1 As New F_エントリー登録     '新しいフォームのインスタンス生成
            F_1.TopLevel = False                        '新しいフォームにて、TopLevelプロパティにFalse設定
            F_水泳競技大会システム.Controls.Add(F_1)           '新しいフォームをメインフォームに追加
            F_1.Show()                                  '新しいフォームを表示
            F_1.BringToFront()                          '新しいフォームを最前面へ
            MessageBox.Show("Excelデータの取り込みが完了しました。",
                            "取り込み完了", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            ' Cancelling at the first prompt leaves both the database and the grid unchanged.
            MessageBox.Show("キャンセルしました。", "キャンセル", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If


    End Sub

    ''' <summary>
    ''' Handles Ctrl+V and Delete for the grid. The context-menu items reach this handler through
    ''' SendKeys.
    ''' </summary>
    Private Sub エントリー情報_KeyDown(sender As Object, e As KeyEventArgs) Handles エントリー情報.KeyDown
        'KeyDown時に貼り付けを行う
        If e.Control = True AndAlso e.KeyCode = Keys.V Then
            ' Pasting into the placeholder new row first adds a real Table row and sets the cell,
            ' then removes the row just above the edited position. This keeps the paste from
            ' leaving an extra row behind.
            If エントリー情報.CurrentRow.IsNewRow = True Then
                '行追加
                Table.Rows.Add()
                'クリップボードのテキストを指定されたセルに設定する
                エントリー情報.CurrentCell.Value = Clipboard.GetText()
                '直前に修正している行のY軸座標
                Dim yBefore As Integer = エントリー情報.CurrentCellAddress.Y
                '直前の行から見て手前の行を追加するような形で貼り付けが行われるため、貼り付けで追加された行を削除する
                エントリー情報.Rows.RemoveAt(yBefore - 1)
            Else
                'クリップボードのテキストを指定されたセルに設定する
                エントリー情報.CurrentCell.Value = Clipboard.GetText()
            End If
        End If
        'セルの削除
        If e.KeyCode = Keys.Delete Then
            ' Delete clears only the cell value to DBNull. It removes no row, and it is ignored on
            ' the placeholder row.
            If エントリー情報.CurrentRow.IsNewRow = False Then
                エントリー情報.CurrentCell.Value = DBNull.Value
            End If
        End If
    End Sub

    ''' <summary>
    ''' Checks required columns, writes all pending Table changes to the database, and then returns
    ''' to the main menu whether or not the writes succeeded.
    ''' </summary>
    Private Sub 閉じる_Click(sender As Object, e As EventArgs) Handles 閉じる.Click
        '必須入力欄チェック
        Dim i As Integer
        For i = 0 To Table.Rows.Count - 1
            Try
                ' Column 0 (エントリー番号) must be non-empty. The empty Catch skips rows that throw when
                ' read, such as rows already marked deleted.
                If Table.Rows(i)(0).ToString = "" Then
                    MessageBox.Show("入力されていない箇所（" & i + 1 & "行1列）があります。修正を行ってください。",
                                    "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            Catch ex As Exception

            End Try
        Next

        Dim j As Integer
        For j = 0 To Table.Rows.Count - 1
            Try
                ' Same check for column 3 (クラス区分). The message reports 1-based positions, so Table
                ' row 0 appears as row 1.
                If Table.Rows(j)(3).ToString = "" Then
                    MessageBox.Show("入力されていない箇所（" & j + 1 & "行4列）があります。修正を行ってください。",
                                    "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            Catch ex As Exception

            End Try
        Next

        '初期化作業
        Try
            'データベースへの接続・SQL部品の生成
            cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
            SQL = cn.CreateCommand()

            ' This is the same DataTable as Table, because Load bound Table to the grid; its
            ' RowState values record the edits made since Load.
            Dim tbl As DataTable = CType(エントリー情報.DataSource, DataTable)
            ' Each changed row is sent on its own, so a failure stops the loop and leaves earlier
            ' rows committed and later ones unsent.
            For Each r As DataRow In tbl.Rows
                Select Case r.RowState
                    Case DataRowState.Added '追加された行
                        If IsDBNull(r("学年")) Then
                            SQL.CommandText = "INSERT INTO T_エントリー情報 VALUES (?,?,?,?,NULL,?,?,?,?,NULL,NULL,NULL,NULL,NULL,NULL,NULL,?," &
                                "NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL," &
                                "NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL," &
                                "NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL," &
                                "NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL)"
                            パラメータ設定(r("エントリー番号"), r("氏名").ToString(), r("フリガナ").ToString(), r("クラス区分"), r("所属").ToString(), r("エントリー距離").ToString(), r("エントリー種目").ToString(), r("エントリータイム").ToString(), r("事由").ToString())
                        Else 'データが挿入されている場合上記処理では挿入に失敗するのでこっち
                            SQL.CommandText = "INSERT INTO T_エントリー情報 VALUES (?,?,?,?,?,?,?,?,?,NULL,NULL,NULL,NULL,NULL,NULL,NULL,?," &
                                "NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL," &
                                "NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL," &
                                "NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL," &
                                "NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL)"
                            パラメータ設定(r("エントリー番号"), r("氏名").ToString(), r("フリガナ").ToString(), r("クラス区分"), r("学年"), r("所属").ToString(), r("エントリー距離").ToString(), r("エントリー種目").ToString(), r("エントリータイム").ToString(), r("事由").ToString())
                        End If
                    Case DataRowState.Deleted '削除された行
                        SQL.CommandText = "DELETE FROM T_エントリー情報 WHERE エントリー番号 = ?"
                        パラメータ設定(r("エントリー番号", DataRowVersion.Original))
                    Case DataRowState.Modified '変更された行
                        If IsDBNull(r("学年")) Then
                            ' The WHERE clause uses the Original key, so editing a row's entry
                            ' number updates the existing record instead of missing it. For
                            ' example, if row 5 is changed to 7, the row WHERE エントリー番号 = 5 is
                            ' given 7.
                            SQL.CommandText = "UPDATE T_エントリー情報 Set エントリー番号 = ?,氏名 = ?,フリガナ = ?,クラス区分 = ?,学年 = NULL,所属 = ?,エントリー距離 = ?,エントリー種目 = ?,エントリータイム = ?,事由 = ? WHERE エントリー番号 = ?"
                            パラメータ設定(r("エントリー番号"), r("氏名").ToString(), r("フリガナ").ToString(), r("クラス区分"), r("所属").ToString(), r("エントリー距離").ToString(), r("エントリー種目").ToString(), r("エントリータイム").ToString(), r("事由").ToString(), r("エントリー番号", DataRowVersion.Original))
                        Else
                            SQL.CommandText = "UPDATE T_エントリー情報 Set エントリー番号 = ?,氏名 = ?,フリガナ = ?,クラス区分 = ?,学年 = ?,所属 = ?,エントリー距離 = ?,エントリー種目 = ?,エントリータイム = ?,事由 = ? WHERE エントリー番号 = ?"
                            パラメータ設定(r("エントリー番号"), r("氏名").ToString(), r("フリガナ").ToString(), r("クラス区分"), r("学年"), r("所属").ToString(), r("エントリー距離").ToString(), r("エントリー種目").ToString(), r("エントリータイム").ToString(), r("事由").ToString(), r("エントリー番号", DataRowVersion.Original))
                        End If
                    Case Else
                        ' Unchanged rows send no statement and never open the connection.
                        Continue For
                End Select

                ' The connection is opened and closed around each statement, so an exception
                ' leaves it open until the Catch closes it.
                cn.Open()
                SQL.ExecuteNonQuery()
                cn.Close()
            Next
        Catch ex As Exception
            ' After the message, execution still continues to Close() below, so unsent edits are
            ' lost when the form is replaced.
            MessageBox.Show(ex.Message & vbNewLine & "エラー発生後の編集内容は破棄されます。未入力のセルがないか、データの形式に誤りがないかなどを確認しながら、再度編集作業を行ってください。",
                            "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            cn.Close()
        End Try

        Close()     '親フォーム非表示
        ' Replaces this form with the main menu inside the system's main form, following the same
        ' embedding steps as the import reopen.
        Dim F_2 As New F_メインメニュー     '新しいフォームのインスタンス生成
        F_2.TopLevel = False                        '新しいフォームにて、TopLevelプロパティにFalse設定
        F_水泳競技大会システム.Controls.Add(F_2)           '新しいフォームをメインフォームに追加
        F_2.Show()                                  '新しいフォームを表示
        F_2.BringToFront()                          '新しいフォームを最前面へ
    End Sub

    ''' <summary>
    ''' Removes the grid row of the last cell in the enumeration of SelectedCells. The row at that
    ''' index afterwards is the one that moved up, and it is selected when the index is not 0.
    ''' </summary>
    Private Sub 削除ボタン_Click(sender As Object, e As EventArgs) Handles 削除ボタン.Click
        Try
            ' CurrentCellのRowのIndexと値を取得する
            Dim rowIndex As Integer
            Dim cell As DataGridViewCell
            ' When several cells are selected only one row is removed, namely the row of whichever
            ' cell is enumerated last.
            For Each cell In エントリー情報.SelectedCells
                rowIndex = cell.RowIndex
            Next

            ' IndexでRowを削除する
            エントリー情報.Rows.RemoveAt(rowIndex)
            If Not rowIndex = 0 Then
                Try
                    エントリー情報.Rows(rowIndex).Selected = True   'セルにフォーカス?
                Catch ex2 As Exception
                End Try
            End If
        Catch ex As Exception
            ' Exception処理
        End Try
    End Sub

    ''' <summary>
    ''' Rejects entry numbers used at load time or below 1, and accepts only fixed values for the
    ''' event, distance and reason columns. Setting e.Cancel keeps the focus in the cell.
    ''' </summary>
    Private Sub エントリー情報_CellValidating(sender As Object, e As DataGridViewCellValidatingEventArgs) Handles エントリー情報.CellValidating
        Dim dataGridView1 As DataGridView = DirectCast(sender, DataGridView)
        '生徒番号空白設定禁止
        If dataGridView1.Columns(e.ColumnIndex).Name = "エントリー番号" Then
            Try
                Dim i As Integer
                ' Compares against load-time numbers by row position. If suuji is {3,5,8} and 5 is
                ' typed in row index 2, then suuji(1) = 5 and 1 ≠ 2, so it is rejected; 5 typed
                ' back into row index 1 passes.
                For i = 0 To suujikazu '配列ナンバー0スタート
                    ' CInt throws on non-numeric or empty text; the empty Catch then lets the
                    ' value through this check.
                    If suuji(i) = CInt(e.FormattedValue.ToString()) And Not i = エントリー情報.CurrentCell.RowIndex Then '先に入力された値が整数値（long）なので文字列としての数値は先に型を変換しておく
                        MessageBox.Show("Form起動時に使用されているエントリー番号は入力できません。" & vbCrLf & "他の番号を入力してください。",
                                        "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        e.Cancel = True     'キャンセル False→True
                        Exit Sub
                    End If
                Next
            Catch ex As Exception

            End Try
        End If

        Select Case dataGridView1.Columns(e.ColumnIndex).Name
            Case "エントリー種目"
                ' Matching is exact and case-sensitive text, so spacing or character-width
                ' variants are rejected.
                Select Case e.FormattedValue.ToString()
                    Case "自由形", "背泳ぎ", "平泳ぎ", "バタフライ", "個人メドレー" _
                        , "フリーリレー", "メドレーリレー", "リレーのみ" '正規処理
                    Case Else '条件を適応しない場合の例外処理
                        MessageBox.Show("エントリー種目には，" & vbNewLine &
                "　自由形・背泳ぎ・平泳ぎ・バタフライ・個人メドレー" & vbNewLine &
                "　フリーリレー・メドレーリレー・リレーのみ" & vbNewLine &
                "のいずれかを入力してください。",
                "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        e.Cancel = True     'キャンセル False→True
                End Select

            Case "エントリー距離"
                Select Case e.FormattedValue.ToString()
                    Case "25m", "50m", "100m", "200m", "400m", "800m", "1500m" _
                        , "4×25m", "4×50m", "4×100m", "4×200m", "リレーのみ"
                    Case Else '条件を適応しない場合の例外処理
                        MessageBox.Show("エントリー距離には，" & vbNewLine &
                "　25m・50m・100m・200m・400m・800m・1500m" & vbNewLine &
                "　4×25m・4×50m・4×100m・4×200m・リレーのみ" & vbNewLine &
                "のいずれかを入力してください。",
                "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        e.Cancel = True     'キャンセル False→True
                End Select

            Case "事由"
                Select Case e.FormattedValue.ToString()
                    ' Besides OPEN, an empty cell and 対象外 are also accepted.
                    Case "OPEN", "", "対象外"
                    Case Else '条件を適応しない場合の例外処理
                        MessageBox.Show("事由には，" & vbNewLine &
                "　OPEN" & vbNewLine &
                "以外入力できません。",
                "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        e.Cancel = True     'キャンセル False→True
                End Select
        End Select

        'エントリー番号が1未満→エラー
        Try
            If dataGridView1.Columns(e.ColumnIndex).Name = "エントリー番号" Then
                ' CInt rounds before the comparison, so "0.4" becomes 0 and is rejected. Text that
                ' cannot be converted throws and passes this check silently.
                If CInt(e.FormattedValue.ToString()) <= 0 Then
                    MessageBox.Show("1以上の整数値を入力してください。",
                                    "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    e.Cancel = True                 'キャンセル False→True
                End If
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' After a エントリータイム cell is accepted, rewrites the current cell's value through Timehenkann.
    ''' Null cells are left as they are.
    ''' </summary>
    Private Sub エントリー情報_CellValidated(sender As Object, e As DataGridViewCellEventArgs) Handles エントリー情報.CellValidated
        Dim dataGridView1 As DataGridView = DirectCast(sender, DataGridView)
        '時間変換処理
        If Not (dataGridView1.Columns(e.ColumnIndex).Name = "エントリータイム" _
            And IsDBNull(エントリー情報.CurrentCell.Value)) Then '空欄でない場合
            If dataGridView1.Columns(e.ColumnIndex).Name = "エントリータイム" Then
                ' The current cell is read rather than the cell at e's indexes; this assumes the
                ' validated cell is still current.
                Dim Time As String = エントリー情報.CurrentCell.Value '番号格納
                Time = Timehenkann(Time)    'タイム変換処理の呼び出し
                エントリー情報.CurrentCell.Value = Time            '書き戻し
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reports grid-level conversion or commit errors with 1-based row and column numbers. Because
    ''' no other handling is done, the grid keeps its default response to the error.
    ''' </summary>
    Private Sub エントリー情報_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles エントリー情報.DataError
        'DB上でエラー発生
        If Not e.Exception Is Nothing Then

            'エラーメッセージの表示
            MessageBox.Show(
                String.Format(
                    "{0}行{1}列 のセルでエラーが発生しました。" & vbNewLine & vbNewLine & "説明: {2}",
                    e.RowIndex + 1, e.ColumnIndex + 1, e.Exception.Message),
                "エラーが発生しました", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If
    End Sub

    ''' <summary>
    ''' Uses the column order from Load's SELECT: the number, class, grade, time and reason columns
    ''' get IME disabled, and the name, reading, affiliation, distance and event columns get IME on.
    ''' </summary>
    Private Sub エントリー情報_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles エントリー情報.CellEnter
        'セルに入る時それぞれの列に合わせたIMEモードになる
        Select Case e.ColumnIndex
            Case 0, 3, 4, 8, 9
                エントリー情報.ImeMode = ImeMode.Disable
            Case 1, 2, 5, 6, 7
                エントリー情報.ImeMode = ImeMode.On
            Case Else
        End Select
    End Sub

    ''' <summary>
    ''' Deletes every database entry at once, without 閉じる, and empties the grid.
    ''' </summary>
    Private Sub 初期化_Click(sender As Object, e As EventArgs) Handles 初期化.Click
        'エントリーデータを初期化していいか確認
        If MessageBox.Show("登録データは初期化されます。よろしいですか？",
                           "エントリーデータ削除の確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            'データベースのレコード数チェック
            cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath   '接続文字列
            SQL = cn.CreateCommand()        'コマンド

            '＜テーブルレコード数をSELECT＞
            SQL.CommandText = "SELECT COUNT(*) FROM T_エントリー情報"       'コマンドテキスト
            Adapter = New OleDbDataAdapter(SQL)                             'アダプタ
            Dim SQLベース As New OleDbCommandBuilder(Adapter)               'ビルダー

            Dim i As Integer
            Dim count As Integer

            cn.Open()    '接続開始
            i = SQL.ExecuteScalar()     'ExecuteScalar…実行後，SELECTした単一の値を取得（件数）
            If Not i = 0 Then
                cn.Close()
                cn.Open()
                For count = 1 To i
                    SQL.CommandText = "DELETE FROM T_エントリー情報"    'エントリー情報の初期化
                    SQL.ExecuteNonQuery()
                Next
            End If
            cn.Close()                  '接続終了

            'テーブルのクリア
            Table.Clear()
        Else
            MessageBox.Show("キャンセルしました。", "キャンセル", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Sends the keystroke to the focused control, so the grid's own copy handles it rather than
    ''' code in this form.
    ''' </summary>
    Private Sub コピーCToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles コピーCToolStripMenuItem.Click
        'コピー
        System.Windows.Forms.SendKeys.Send("^{C}")
    End Sub

    ''' <summary>
    ''' The Ctrl+V keystroke reaches エントリー情報_KeyDown when the grid has focus, so menu pasting
    ''' follows the same new-row rules.
    ''' </summary>
    Private Sub 貼り付けPToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles 貼り付けPToolStripMenuItem.Click
        '貼り付け
        System.Windows.Forms.SendKeys.Send("^{V}")
    End Sub

    Private Sub 削除DToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles 削除DToolStripMenuItem.Click
        '削除
        System.Windows.Forms.SendKeys.Send("{Delete}")
    End Sub

    ''' <summary>
    ''' When Authentication is 2, a new row is removed once RowCount exceeds 31. RowCount includes
    ''' the placeholder new row, so this allows 30 entries plus that row.
    ''' </summary>
    Private Sub エントリー情報_UserAddedRow(sender As Object, e As DataGridViewRowEventArgs) Handles エントリー情報.UserAddedRow
        '体験版行数制限
        If My.Settings.Authentication = 2 And エントリー情報.RowCount > 31 Then
            MessageBox.Show("体験版は30件しかエントリー登録できません。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            エントリー情報.Rows.RemoveAt(エントリー情報.CurrentCell.RowIndex)
        End If
    End Sub

    'SQLパラメータの設定（記述順に ? へ割り当て）
    Private Sub パラメータ設定(ByVal ParamArray values() As Object)
        SQL.Parameters.Clear()
        For Each v As Object In values
            SQL.Parameters.AddWithValue("?", v)
        Next
    End Sub
End Class
