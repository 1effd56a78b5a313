' Saves result edits made in the Lap grid back to the Jet database at taikaipath, and adds paste,
' delete and IME handling to that grid. When a row is validated, every grid row must have 組 and
' レーン, and then each modified DataTable row is written to T_エントリー情報 with positional OleDb
' parameters. Ctrl+V pastes tab-separated clipboard text from the top-left selected cell, and
' Delete clears the selected cells; both skip read-only cells. Text boxes in the スタートリスト items
' copy their text into the current grid row, so those edits are saved the same way. The shared cn
' and SQL objects are reused for every statement.
Imports System.Data.OleDb

Partial Public Class F_結果入力
    Inherits System.Windows.Forms.Form

    'クラス共通変数定義

    Private Sub Lap_RowValidated(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Lap.RowValidated
        ' The connection string is reset on every validation, so each save uses the current
        ' taikaipath.
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" + taikaipath
        SQL = cn.CreateCommand

        'データ更新
        Dim dt As DataTable = Lap.DataSource

        '結果データの確定（データソースへの伝播）
        Lap.EndEdit()

        '組、レーンの未入力チェック
        For i = 0 To dt.Rows.Count - 1

            ' Every row is checked, not only edited ones, and DBNull.ToString gives "". One blank
            ' 組 stops the whole save before anything is written. The message counts rows from 1,
            ' so i = 2 is reported as row 3.
            If dt.Rows(i).Item("組").ToString = "" Then
                MessageBox.Show("組が入力されていない箇所（" & i + 1 & "行）があります。修正を行ってください。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

        Next

        ' This check runs only after every row has passed the 組 check.
        For i = 0 To dt.Rows.Count - 1

            If dt.Rows(i).Item("レーン").ToString = "" Then
                MessageBox.Show("レーンが入力されていない箇所（" & i + 1 & "行）があります。修正を行ってください。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

        Next

        '登録処理
        Try
            ' Only Modified rows are written. Added and Deleted rows fall through the Select Case.
            ' AcceptChanges is not called here, so a row stays Modified and is sent again on each
            ' later validation.
            For Each dr As DataRow In dt.Rows
                Select Case dr.RowState
                    Case DataRowState.Modified
                        ' The two statements differ only in 学年. OleDb placeholders are matched by
                        ' position, so the null branch writes NULL literally and has 42
                        ' placeholders instead of 43. The parameter count must match whichever
                        ' statement was chosen.
                        If IsDBNull(dr.Item("学年")) = True Then
                            SQL.CommandText = "UPDATE T_エントリー情報 Set 氏名 = ?,学年 = NULL " & ",所属 = ?,組 = ?,レーン = ?," &
                                "ゴールタイム = ?,途中正式時間 = ?,事由 = ?,大会新 = ?,一泳大会新 = ?,制限突破 = ?," &
                                "Lap25m = ?,Lap50m = ?,Lap75m = ?,Lap100m = ?,Lap150m = ?,Lap200m = ?,Lap250m = ?,Lap300m = ?," &
                                "Lap350m = ?,Lap400m = ?,Lap450m = ?,Lap500m = ?,Lap550m = ?,Lap600m = ?,Lap650m = ?,Lap700m = ?," &
                                "Lap750m = ?,Lap800m = ?,Lap850m = ?,Lap900m = ?,Lap950m = ?,Lap1000m = ?,Lap1050m = ?,Lap1100m = ?," &
                                "Lap1150m = ?,Lap1200m = ?,Lap1250m = ?,Lap1300m = ?,Lap1350m = ?,Lap1400m = ?,Lap1450m = ?" &
                                " WHERE エントリー番号 = ?"

                        Else
                            SQL.CommandText = "UPDATE T_エントリー情報 Set 氏名 = ?,学年 = ?,所属 = ?,組 = ?,レーン = ?," &
                                "ゴールタイム = ?,途中正式時間 = ?,事由 = ?,大会新 = ?,一泳大会新 = ?,制限突破 = ?," &
                                "Lap25m = ?,Lap50m = ?,Lap75m = ?,Lap100m = ?,Lap150m = ?,Lap200m = ?,Lap250m = ?,Lap300m = ?," &
                                "Lap350m = ?,Lap400m = ?,Lap450m = ?,Lap500m = ?,Lap550m = ?,Lap600m = ?,Lap650m = ?,Lap700m = ?," &
                                "Lap750m = ?,Lap800m = ?,Lap850m = ?,Lap900m = ?,Lap950m = ?,Lap1000m = ?,Lap1050m = ?,Lap1100m = ?," &
                                "Lap1150m = ?,Lap1200m = ?,Lap1250m = ?,Lap1300m = ?,Lap1350m = ?,Lap1400m = ?,Lap1450m = ?" &
                                " WHERE エントリー番号 = ?"

                        End If

                        'パラメータ設定（SQL文の?の順序どおり）
                        SQL.Parameters.Clear()
                        ' ToString turns a DBNull name into an empty string, so 氏名 is never
                        ' written as NULL.
                        SQL.Parameters.AddWithValue("@氏名", dr.Item("氏名").ToString)
                        ' 学年 is added only in the non-null case, which keeps the parameter list
                        ' aligned with the statement chosen above.
                        If Not IsDBNull(dr.Item("学年")) Then
                            SQL.Parameters.AddWithValue("@学年", dr.Item("学年"))
                        End If
                        SQL.Parameters.AddWithValue("@所属", dr.Item("所属").ToString)
                        SQL.Parameters.AddWithValue("@組", dr.Item("組"))
                        SQL.Parameters.AddWithValue("@レーン", dr.Item("レーン"))
                        ' This array must follow the SET clause order exactly: 6 result fields,
                        ' then 31 laps. Each value is sent as a string, so an empty cell becomes
                        ' "".
                        For Each 列名 As String In New String() {"ゴールタイム", "途中正式時間", "事由", "大会新", "一泳大会新", "制限突破",
                                                                  "Lap25m", "Lap50m", "Lap75m", "Lap100m", "Lap150m", "Lap200m", "Lap250m", "Lap300m",
                                                                  "Lap350m", "Lap400m", "Lap450m", "Lap500m", "Lap550m", "Lap600m", "Lap650m", "Lap700m",
                                                                  "Lap750m", "Lap800m", "Lap850m", "Lap900m", "Lap950m", "Lap1000m", "Lap1050m", "Lap1100m",
                                                                  "Lap1150m", "Lap1200m", "Lap1250m", "Lap1300m", "Lap1350m", "Lap1400m", "Lap1450m"}
                            SQL.Parameters.AddWithValue("@" & 列名, dr.Item(列名).ToString)
                        Next
                        ' The Original version is used so the WHERE clause still finds the stored
                        ' row even if エントリー番号 was edited in the grid.
                        SQL.Parameters.AddWithValue("@エントリー番号", dr.Item("エントリー番号", DataRowVersion.Original))

                        ' The connection is opened and closed for each row. If one row fails, rows
                        ' already written stay in the database.
                        cn.Open()
                        SQL.ExecuteNonQuery()
                        cn.Close()
                End Select
            Next

        Catch ex As Exception
            ' The message tells the user that edits made after the error are discarded.
            MessageBox.Show(ex.Message & vbCrLf & "エラー発生後の編集内容は破棄されます。未入力のセルがないか、データの形式に誤りがないかなどを確認しながら、再度編集作業を行ってください。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            'SQL文終了
            cn.Close()

        End Try
    End Sub

    Private Sub Lap_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Lap.CellEnter

        'カレントセルの位置
        Dim ColumnIndex As Integer = e.ColumnIndex

        ' Columns 14 and 27 onward get IME disabled for direct entry. All other columns leave the
        ' IME as the user set it.
        Select Case ColumnIndex
            Case 14
                'IME OFF
                Lap.ImeMode = ImeMode.Disable
            Case Is >= 27
                'IME OFF
                Lap.ImeMode = ImeMode.Disable
            Case Else
                'IME 制御なし
                Lap.ImeMode = ImeMode.NoControl
        End Select

    End Sub

    Private Sub Lap_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Lap.KeyDown
        ' Ctrl+V is consumed only when the clipboard holds text; otherwise the grid's default
        ' handling runs.
        If e.Control AndAlso e.KeyCode = Keys.V Then
            If Clipboard.ContainsText() Then
                ' クリップボードに貼り付け可能なデータがある時だけ貼り付け
                Call PasteClipboardToDataGridView()
                e.Handled = True
            End If
        ElseIf e.KeyCode = Keys.Delete Then
            ' Delete is always consumed, even when every selected cell is read-only.
            Call DeleteSelectedCellsValue()
            e.Handled = True
        End If
    End Sub

    Private Sub PasteClipboardToDataGridView()

        'データを貼り付ける基点セル
        Dim baseCell As DataGridViewCell
        ' If no cell is selected, there is no base point and nothing is pasted.
        If Lap.SelectedCells.Count > 0 Then
            baseCell = Lap.SelectedCells(0)
        Else
            Exit Sub
        End If

        '選択範囲の左上のセルを基点とする
        For Each selectedCell As DataGridViewCell In Lap.SelectedCells
            ' SelectedCells is not in position order, so this picks the top row first and then the
            ' leftmost cell in that row. For cells (row 3, col 5) and (row 2, col 8), the base is
            ' (2, 8).
            If selectedCell.RowIndex < baseCell.RowIndex OrElse (selectedCell.RowIndex = baseCell.RowIndex AndAlso selectedCell.ColumnIndex < baseCell.ColumnIndex) Then
                baseCell = selectedCell
            End If
        Next

        '基点セルのカラムインデックス/行インデックス
        '境界入力チェックをするので別に取り出しておく
        Dim columnIndex = baseCell.ColumnIndex
        Dim rowIndex = baseCell.RowIndex

        'クリップボードから読み込んだデータ
        Dim clipboardLines = Clipboard.GetText().Replace(vbCrLf, vbLf).Replace(vbCr, vbLf).Split(vbLf)

        '行ループ
        Lap.SuspendLayout()
        For i As Integer = 0 To clipboardLines.Length - 1
            '末尾の空行は無視
            If i = clipboardLines.Length - 1 AndAlso String.IsNullOrEmpty(clipboardLines(i)) Then
                Continue For
            End If

            '行ループ中のビューの行インデックス
            Dim viewRowIndex = rowIndex + i

            'DataGridViewの行数を超える場合は終了
            If viewRowIndex >= Lap.RowCount Then
                ' Lines past the last row are dropped; no rows are added. Pasting 5 lines at row 8
                ' of a 10-row grid fills rows 8 and 9 only.
                Exit For
            End If

            'クリップボードのデータをTAB区切りでパース
            Dim clipboardColumns = clipboardLines(i).Split(vbTab)

            '列ループ
            For j As Integer = 0 To clipboardColumns.Length - 1
                '列ループ中のビューのカラムインデックス
                Dim viewColumnIndex = columnIndex + j

                'DataGridViewの列数を超える場合は終了
                If viewColumnIndex >= Lap.ColumnCount Then
                    ' Clipboard columns past the last grid column are dropped in the same way.
                    Exit For
                End If

                '操作対象のセル
                Dim cell = Lap.Rows(viewRowIndex).Cells(viewColumnIndex)

                '読み取り専用でない場合だけ書き込みを行う
                If Not cell.ReadOnly Then
                    ' Values are assigned as strings, and the grid converts them to the column
                    ' types.
                    cell.Value = clipboardColumns(j)
                End If
            Next ' j
        Next ' i
        Lap.ResumeLayout()

    End Sub

    Private Sub DeleteSelectedCellsValue()

        If Lap.SelectedCells.Count = 0 Then
            Exit Sub
        End If

        Lap.SuspendLayout()
        For Each cell As DataGridViewCell In Lap.SelectedCells
            If cell.ReadOnly Then
                Continue For
            End If

            ' Read-only cells are skipped, and cleared cells are set to Nothing.
            cell.Value = Nothing
        Next
        Lap.ResumeLayout()

    End Sub

    Private Sub 組2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles 組2.TextChanged

        ' The control is looked up by name in the current repeater item rather than through
        ' sender. Empty text becomes DBNull, so the 組 check blocks the save and 学年 takes the NULL
        ' branch.
        If CType(スタートリスト.CurrentItem, Control).Controls("組2").Text = "" Then
            Lap.CurrentRow.Cells("組").Value = DBNull.Value

        Else
            Lap.CurrentRow.Cells("組").Value = CType(スタートリスト.CurrentItem, Control).Controls("組2").Text
        End If

    End Sub

    Private Sub 学年2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles 学年2.TextChanged
        If CType(スタートリスト.CurrentItem, Control).Controls("学年2").Text = "" Then
            Lap.CurrentRow.Cells("学年").Value = DBNull.Value

        Else
            Lap.CurrentRow.Cells("学年").Value = CType(スタートリスト.CurrentItem, Control).Controls("学年2").Text
        End If
    End Sub

    Private Sub レーン2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles レーン2.TextChanged
        If CType(スタートリスト.CurrentItem, Control).Controls("レーン2").Text = "" Then
            Lap.CurrentRow.Cells("レーン").Value = DBNull.Value

        Else
            Lap.CurrentRow.Cells("レーン").Value = CType(スタートリスト.CurrentItem, Control).Controls("レーン2").Text
        End If
    End Sub

    Private Sub 氏名2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles 氏名2.TextChanged
        ' 氏名 and 所属 are copied even when empty, so they are stored as "" rather than DBNull.
        Lap.CurrentRow.Cells("氏名").Value = CType(スタートリスト.CurrentItem, Control).Controls("氏名2").Text
    End Sub

    Private Sub 所属2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles 所属2.TextChanged
        Lap.CurrentRow.Cells("所属").Value = CType(スタートリスト.CurrentItem, Control).Controls("所属2").Text
    End Sub

End Class
