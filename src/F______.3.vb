''' <summary>
''' Loads the class settings table from the Jet database at taikaipath into a DataTable that is
''' bound to the クラス設定 grid, and keeps the class numbers present at load in suuji. Cell validation
''' rejects negative class numbers and any number that was loaded, except a row's own original
''' number. On closing, the first two columns of every row are checked for blanks. Then each row's
''' RowState is turned into one INSERT, DELETE or UPDATE, run one at a time, and a new main menu
''' form is hosted inside F_水泳競技大会システム.
''' </summary>
Public Class F_クラス設定
    Dim Adapter As System.Data.OleDb.OleDbDataAdapter
    Dim Table As New DataTable
    Dim cn As New OleDb.OleDbConnection
    Dim SQL As System.Data.OleDb.OleDbCommand
    '変数を格納
    Dim cellrow As Integer
    Dim cellcolumn As Integer
    ''' <summary>
    ''' Holds the class numbers as loaded. suujikazu is the last valid index, so it is -1 when the
    ''' table is empty and the loops from 0 To suujikazu then do nothing.
    ''' </summary>
    Dim suuji() As Integer
    Dim suujikazu As Integer

    Private Sub クラス設定_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'クラス設定テーブルを選択して表示
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
        SQL = cn.CreateCommand
        'アダプターの設定
        Adapter = New OleDb.OleDbDataAdapter(SQL)
        '更新SQL自動生成アダプタの設定
        Dim CommandBuilder As New OleDb.OleDbCommandBuilder(Adapter)
        SQL.CommandText = "SELECT * FROM T_クラス設定 ORDER BY クラス番号"
        'テーブル作成
        Adapter.Fill(Table)
        クラス設定.DataSource = Table
        Table.Dispose()
        '最初にフォーカスをDataGridViewに設定
        クラス設定.Focus()
        クラス設定.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        '項目の設定
        Dim itemCol As DataGridViewColumn
        ' Sorting is switched off so that grid row order keeps matching the load order of suuji.
        For Each itemCol In クラス設定.Columns
            'Columnsのソートモードを並べ替え不可にする
            itemCol.SortMode = DataGridViewColumnSortMode.NotSortable
        Next itemCol
        ' For example, with 3 loaded rows suujikazu is 2, and indices 0 to 2 cover every row.
        suujikazu = Table.Rows.Count - 1
        For i = 0 To Table.Rows.Count - 1
            ' Grows the array by one slot per row while keeping the values already stored.
            ReDim Preserve suuji(i)
            suuji(i) = Table.Rows(i).Item("クラス番号")
        Next
    End Sub


    Private Sub 閉じる_Click(sender As Object, e As EventArgs) Handles 閉じる.Click
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
        SQL = cn.CreateCommand
        ' This is the table filled at load, so each row's RowState records the edits made since
        ' Fill.
        Dim dt As DataTable = クラス設定.DataSource
        For i = 0 To dt.Rows.Count - 1
            Dim intCnt As Integer = 0
            ' Only columns 0 and 1 are checked. The first blank stops the save before any SQL
            ' runs, and a blank at row 3, column 2 is reported as 3行2列. Reading a deleted row's
            ' value throws, and the empty Catch skips it.
            For intCnt = 0 To 1
                Try
                    If dt.Rows(i)(intCnt).ToString = "" Then
                        MessageBox.Show("入力されていない箇所（" & i + 1 & "行" & intCnt + 1 & "列）があります。修正を行ってください。",
                                        "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                Catch ex As Exception

                End Try
            Next
        Next
        '各レコードについて行状態で分岐する
        'rowは各行のDataRow
        Try
            For Each row As DataRow In dt.Rows
                ' The single command object is reused for every row, so parameters from the
                ' previous row must be cleared.
                SQL.Parameters.Clear()
                Select Case row.RowState
                    Case DataRowState.Added     '行追加の場合
                        'Insert SQLを発行
                        SQL.CommandText = "INSERT INTO T_クラス設定 VALUES (?,?)"
                        SQL.Parameters.AddWithValue("@クラス番号", row("クラス番号"))
                        SQL.Parameters.AddWithValue("@クラス区分名", row("クラス区分名"))
                    Case DataRowState.Deleted   '行削除の場合
                        'Originalの値にはDBからFillした値が入っているので、取得できる
                        SQL.CommandText = "DELETE FROM T_クラス設定 WHERE クラス番号 = ?"
                        SQL.Parameters.AddWithValue("@元クラス番号", row("クラス番号", DataRowVersion.Original))
                    Case DataRowState.Modified  '行更新の場合
                        ' The WHERE clause uses the original number, so a row whose class number
                        ' was changed still finds its stored record.
                        SQL.CommandText = "UPDATE T_クラス設定 Set クラス番号 = ?,クラス区分名 = ? WHERE クラス番号 = ?"
                        SQL.Parameters.AddWithValue("@クラス番号", row("クラス番号"))
                        SQL.Parameters.AddWithValue("@クラス区分名", row("クラス区分名"))
                        SQL.Parameters.AddWithValue("@元クラス番号", row("クラス番号", DataRowVersion.Original))
                    ' Unchanged rows open no connection and run no SQL.
                    Case Else
                        Continue For
                End Select
                ' Each statement opens and closes the connection on its own with no transaction,
                ' so rows written before a failure stay written.
                cn.Open()
                SQL.ExecuteNonQuery()            '上で作成したSQLを実行
                cn.Close()
            Next
        Catch ex As Exception
            ' An exception ends the loop, so rows after the failing one are not sent, and the form
            ' still closes below.
            MessageBox.Show(ex.Message & vbCrLf & "エラー発生後の編集内容は破棄されます。未入力のセルがないか、データの形式に誤りがないかなどを確認しながら、再度編集作業を行ってください。",
                            "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            cn.Close()
        End Try
        Me.Close()        'フォームを閉じる
        Dim f_mainmenu As New F_メインメニュー()
        ' TopLevel must be False before a form can be added to another control's Controls
        ' collection.
        f_mainmenu.TopLevel = False
        F_水泳競技大会システム.Controls.Add(f_mainmenu)
        f_mainmenu.Show()
        f_mainmenu.BringToFront()
    End Sub

    Private Sub 削除ボタン_Click(sender As Object, e As EventArgs) Handles 削除ボタン.Click
        Try
            Dim RowNo As Integer = -1
            ' RowNo ends as the row of the last cell in the enumeration. If nothing is selected it
            ' stays -1, RemoveAt throws, and the outer Catch returns.
            For Each cell As DataGridViewCell In クラス設定.SelectedCells
                RowNo = cell.RowIndex
            Next
            クラス設定.Rows.RemoveAt(RowNo)
            ' After removal the next row moves up to index RowNo, so that row is selected. If no
            ' row is left there, the inner Catch ignores the error.
            If RowNo <> 0 Then
                Try
                    クラス設定.Rows.Item(RowNo).Selected = True
                Catch ex As Exception
                End Try
            End If
        Catch ex As Exception
            Return
        End Try
    End Sub

    Private Sub クラス設定_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles クラス設定.DataError
        If e.Exception IsNot Nothing Then
            ' Indices are shown one-based, matching the blank-cell message in 閉じる_Click.
            MessageBox.Show(String.Format("{0}行{1}列 のセルでエラーが発生しました。" & vbCrLf & vbCrLf & "説明: {2}", _
                                           e.RowIndex + 1, e.ColumnIndex + 1, e.Exception.Message), _
                          "エラーが発生しました", _
                          MessageBoxButtons.OK, _
                          MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub クラス設定_KeyDown(sender As Object, e As KeyEventArgs) Handles クラス設定.KeyDown
        If e.Control = True And e.KeyCode = Keys.V Then
            If クラス設定.CurrentRow.IsNewRow Then
                ' When the cursor is on the placeholder row, a row is first added to the bound
                ' table so the pasted text has a real row. The row above the current cell is then
                ' removed.
                Table.Rows.Add()
                クラス設定.CurrentCell.Value = Clipboard.GetText()
                Dim psn = クラス設定.CurrentCellAddress.Y
                クラス設定.Rows.RemoveAt(psn - 1)
            Else
                クラス設定.CurrentCell.Value = Clipboard.GetText()
            End If
        End If
        ' On an existing row, Delete stores DBNull. Its ToString is an empty string, so the close
        ' check reports that cell as blank.
        If e.KeyCode = Keys.Delete Then
            If クラス設定.CurrentRow.IsNewRow Then
            Else
                クラス設定.CurrentCell.Value = DBNull.Value
            End If
        End If

    End Sub

    Private Sub クラス設定_CellValidating(sender As Object, e As DataGridViewCellValidatingEventArgs) Handles クラス設定.CellValidating
        Dim dgv As DataGridView = CType(sender, DataGridView)
        ' Only edited cells in existing rows are checked, and the placeholder row is skipped.
        If e.RowIndex <> dgv.NewRowIndex AndAlso dgv.IsCurrentCellDirty Then
            If dgv.Columns(e.ColumnIndex).Name = "クラス番号" Then
                Dim suujiitiran As String = ""
                ' Builds the list shown in the message, such as "1，2，5，".
                For i = 0 To suujikazu
                    suujiitiran = suujiitiran & suuji(i).ToString & "，"
                Next
                Try
                    Dim row As DataRow = CType(dgv.Rows(e.RowIndex).DataBoundItem, DataRowView).Row
                    For i = 0 To suujikazu
                        ' If 1, 2 and 5 were loaded, changing the row that was originally 2 to 5
                        ' is rejected, while entering 2 again is allowed. New rows have no
                        ' Original version, so every loaded number is rejected for them.
                        ' Non-numeric text makes CInt throw, and the empty Catch lets the value
                        ' through.
                        If suuji(i) = CInt(e.FormattedValue.ToString) And Not (row.HasVersion(DataRowVersion.Original) AndAlso suuji(i) = row("クラス番号", DataRowVersion.Original)) Then
                            MessageBox.Show("Form起動時に使用されているクラス番号は入力できません。" & vbCrLf & "下記の番号以外を入力してください。" & vbCrLf & vbCrLf & suujiitiran, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            e.Cancel = True
                            Exit Sub
                        End If
                    Next
                Catch ex As Exception
                End Try
            End If
            Try
                ' And evaluates both sides, so CInt also runs for the name column. Text there
                ' throws, and the cell is accepted.
                If dgv.Columns(e.ColumnIndex).Name = "クラス番号" And CInt(e.FormattedValue.ToString) < 0 Then
                    MessageBox.Show("0以上の整数値を入力してください。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    e.Cancel = True
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub
    Private Sub クラス設定_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles クラス設定.CellEnter

        ' The IME is switched off for the number column and on for the name column.
        Select Case e.ColumnIndex

            Case 0    '0列目（番号）の場合
                クラス設定.ImeMode = ImeMode.Disable
            Case 1    '1列目（名称）の場合
                クラス設定.ImeMode = ImeMode.On
        End Select
    End Sub


    Private Sub コピーCToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles コピーCToolStripMenuItem.Click
        ' SendKeys sends the keystroke to the focused control. A paste or delete sent this way
        ' reaches the grid's KeyDown handler above.
        SendKeys.Send("^{C}")
    End Sub
    Private Sub 貼り付けPToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles 貼り付けPToolStripMenuItem.Click
        SendKeys.Send("^{V}")
    End Sub
    Private Sub 削除DToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles 削除DToolStripMenuItem.Click
        SendKeys.Send("{Delete}")
    End Sub
End Class
