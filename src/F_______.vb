Imports System.Data.OleDb
Public Class F_得点結果
    ''' <summary>
    ''' Created in Load over the shared command, together with a command builder. 印刷プレビュー_Click
    ''' later calls Update on it to write grid edits back to T_総合順位計算順.
    ''' </summary>
    Dim Adapter As OleDbDataAdapter
    ''' <summary>
    ''' Filled once in Load and bound to the grid as its DataSource. KeyDown adds a blank row to it
    ''' when pasting into the grid's new row.
    ''' </summary>
    Dim Table As New DataTable
    ''' <summary>
    ''' A single connection shared by every handler. Each handler sets its ConnectionString from
    ''' taikaipath before creating a command on it.
    ''' </summary>
    Dim cn As New OleDbConnection
    Dim SQL As OleDbCommand
    ''' <summary>
    ''' suuji holds the 計算順 values present when the form loaded, in grid order. suujikazu is its
    ''' last index, so it is -1 when the table was empty, and the loops in CellValidating then run
    ''' zero times.
    ''' </summary>
    Dim suuji() As Integer
    Dim suujikazu As Integer
    ''' <summary>
    ''' Builds the connection, command, adapter and builder, fills Table sorted by 計算順, and binds it
    ''' to the grid. It then snapshots the 計算順 values so CellValidating can refuse reusing them.
    ''' </summary>
    Private Sub F_得点結果印刷_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim Builder As OleDbCommandBuilder
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath

        SQL = cn.CreateCommand()
        Adapter = New OleDbDataAdapter(SQL)
        ' The command builder derives INSERT, UPDATE and DELETE statements from the adapter's
        ' select command. Because it reads that command when Update runs, setting CommandText on
        ' the next line is still in time.
        Builder = New OleDbCommandBuilder(Adapter)
        SQL.CommandText = "SELECT * FROM T_総合順位計算順 ORDER BY 計算順"
        ' Fill opens the closed connection itself and closes it again afterwards, so no explicit
        ' Open is needed here.
        Adapter.Fill(Table)
        総合順位計算順.DataSource = Table
        Table.Dispose()
        総合順位計算順.Focus()
        総合順位計算順.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Dim datagridcolumn As DataGridViewColumn 'DataGridViewの列の名前をぜんぶnot sortableにする
        For Each datagridcolumn In 総合順位計算順.Columns
            datagridcolumn.SortMode = DataGridViewColumnSortMode.NotSortable
        Next

        ' With 3 loaded rows this gives 2, so loops written as 0 To suujikazu visit indices 0, 1
        ' and 2.
        suujikazu = Table.Rows.Count - 1
        '入力されている計算順を配列に列挙
        For i = 0 To Table.Rows.Count - 1
            ' The array grows by one per row, so suuji(i) is the 計算順 of grid row i as loaded.
            ReDim Preserve suuji(i)
            suuji(i) = Table.Rows(i)("計算順")
        Next
    End Sub
    ''' <summary>
    ''' Checks that the first three columns of every row are filled, then writes each added, deleted
    ''' or modified row back with its own statement, and finally closes this form and shows the main
    ''' menu.
    ''' </summary>
    Private Sub 閉じる_Click(sender As Object, e As EventArgs) Handles 閉じる.Click
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
        ' SQL now refers to a fresh command on cn; Adapter keeps the select command it was given
        ' in Load.
        SQL = cn.CreateCommand()
        Dim editTable As DataTable = CType(総合順位計算順.DataSource, DataTable) 'Adapterの値をtableに代入
        ' Scans columns 0 to 2 of every row. For example, an empty value in the second row's third
        ' column reports "2行3列" (i + 1, j + 1) and aborts the save. Reading a deleted row's values
        ' throws, and the empty Catch lets such rows pass.
        For i = 0 To editTable.Rows.Count - 1
            For j = 0 To 2
                Try
                    If editTable.Rows(i)(j).ToString = "" Then
                        MessageBox.Show("入力されていない箇所（" & i + 1 & "行" & j + 1 & "列）があります。修正を行ってください。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                Catch ex As Exception
                End Try
            Next
        Next
        ' One Try covers all rows. If a statement fails, rows already executed stay written, the
        ' remaining rows are not written, and the form still closes after the message.
        Try
            For Each row As DataRow In editTable.Rows
                Select Case row.RowState
                    ' The If chain picks the statement by finding the first column from which all
                    ' later 計算 columns are DBNull. For example, with ①, ② and ③ filled and ④ to ⑨
                    ' DBNull, the third branch inserts 計算順, ?, ①, ②, ③ and six NULLs. This works
                    ' only if filled columns have no gap, which KeyDown and CellEndEdit enforce.
                    Case DataRowState.Added
                        '追加した行
                        If IsDBNull(row("計算②")) And IsDBNull(row("計算③")) And IsDBNull(row("計算④")) And IsDBNull(row("計算⑤")) And IsDBNull(row("計算⑥")) And IsDBNull(row("計算⑦")) And IsDBNull(row("計算⑧")) And IsDBNull(row("計算⑨")) Then
                            ' VALUES is positional and always supplies eleven values: 計算順, the ?
                            ' placeholder for 名称, then 計算① to ⑨. The placeholder is bound below
                            ' from the row's 名称.
                            SQL.CommandText = "INSERT INTO T_総合順位計算順 VALUES (" & row("計算順") & ",?," & row("計算①") & ",NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL)"
                        ElseIf IsDBNull(row("計算③")) And IsDBNull(row("計算④")) And IsDBNull(row("計算⑤")) And IsDBNull(row("計算⑥")) And IsDBNull(row("計算⑦")) And IsDBNull(row("計算⑧")) And IsDBNull(row("計算⑨")) Then
                            SQL.CommandText = "INSERT INTO T_総合順位計算順 VALUES (" & row("計算順") & ",?," & row("計算①") & "," & row("計算②") & ",NULL,NULL,NULL,NULL,NULL,NULL,NULL)"
                        ElseIf IsDBNull(row("計算④")) And IsDBNull(row("計算⑤")) And IsDBNull(row("計算⑥")) And IsDBNull(row("計算⑦")) And IsDBNull(row("計算⑧")) And IsDBNull(row("計算⑨")) Then
                            SQL.CommandText = "INSERT INTO T_総合順位計算順 VALUES (" & row("計算順") & ",?," & row("計算①") & "," & row("計算②") & "," & row("計算③") & ",NULL,NULL,NULL,NULL,NULL,NULL)"
                        ElseIf IsDBNull(row("計算⑤")) And IsDBNull(row("計算⑥")) And IsDBNull(row("計算⑦")) And IsDBNull(row("計算⑧")) And IsDBNull(row("計算⑨")) Then
                            SQL.CommandText = "INSERT INTO T_総合順位計算順 VALUES (" & row("計算順") & ",?," & row("計算①") & "," & row("計算②") & "," & row("計算③") & "," & row("計算④") & ",NULL,NULL,NULL,NULL,NULL)"
                        ElseIf IsDBNull(row("計算⑥")) And IsDBNull(row("計算⑦")) And IsDBNull(row("計算⑧")) And IsDBNull(row("計算⑨")) Then
                            SQL.CommandText = "INSERT INTO T_総合順位計算順 VALUES (" & row("計算順") & ",?," & row("計算①") & "," & row("計算②") & "," & row("計算③") & "," & row("計算④") & "," & row("計算⑤") & ",NULL,NULL,NULL,NULL)"
                        ElseIf IsDBNull(row("計算⑦")) And IsDBNull(row("計算⑧")) And IsDBNull(row("計算⑨")) Then
                            SQL.CommandText = "INSERT INTO T_総合順位計算順 VALUES (" & row("計算順") & ",?," & row("計算①") & "," & row("計算②") & "," & row("計算③") & "," & row("計算④") & "," & row("計算⑤") & "," & row("計算⑥") & ",NULL,NULL,NULL)"
                        ElseIf IsDBNull(row("計算⑧")) And IsDBNull(row("計算⑨")) Then
                            SQL.CommandText = "INSERT INTO T_総合順位計算順 VALUES (" & row("計算順") & ",?," & row("計算①") & "," & row("計算②") & "," & row("計算③") & "," & row("計算④") & "," & row("計算⑤") & "," & row("計算⑥") & "," & row("計算⑦") & ",NULL,NULL)"
                        ElseIf IsDBNull(row("計算⑨")) Then
                            SQL.CommandText = "INSERT INTO T_総合順位計算順 VALUES (" & row("計算順") & ",?," & row("計算①") & "," & row("計算②") & "," & row("計算③") & "," & row("計算④") & "," & row("計算⑤") & "," & row("計算⑥") & "," & row("計算⑦") & "," & row("計算⑧") & ",NULL)"
                        Else
                            SQL.CommandText = "INSERT INTO T_総合順位計算順 VALUES (" & row("計算順") & ",?," & row("計算①") & "," & row("計算②") & "," & row("計算③") & "," & row("計算④") & "," & row("計算⑤") & "," & row("計算⑥") & "," & row("計算⑦") & "," & row("計算⑧") & "," & row("計算⑨") & ")"
                        End If
                    ' A deleted row's current values can no longer be read, so the key comes from
                    ' its Original version.
                    Case DataRowState.Deleted
                        '行を削除
                        SQL.CommandText = "DELETE FROM T_総合順位計算順 WHERE 計算順 = " & row("計算順", DataRowVersion.Original)
                    ' The WHERE clause uses the Original 計算順, so a row whose 計算順 was edited still
                    ' finds its stored record while SET writes the new number. Columns after the
                    ' last filled one are set to NULL explicitly, so a value cleared in the grid
                    ' is cleared in the table.
                    Case DataRowState.Modified
                        '行を更新
                        If IsDBNull(row("計算②")) And IsDBNull(row("計算③")) And IsDBNull(row("計算④")) And IsDBNull(row("計算⑤")) And IsDBNull(row("計算⑥")) And IsDBNull(row("計算⑦")) And IsDBNull(row("計算⑧")) And IsDBNull(row("計算⑨")) Then
                            SQL.CommandText = "UPDATE T_総合順位計算順 Set 計算順 = " & row("計算順") & ",名称 = ?,計算① = " & row("計算①") & ",計算② = NULL,計算③ = NULL,計算④ = NULL,計算⑤ = NULL,計算⑥ = NULL,計算⑦ = NULL,計算⑧ = NULL,計算⑨ = NULL WHERE 計算順 = " & row("計算順", DataRowVersion.Original)
                        ElseIf IsDBNull(row("計算③")) And IsDBNull(row("計算④")) And IsDBNull(row("計算⑤")) And IsDBNull(row("計算⑥")) And IsDBNull(row("計算⑦")) And IsDBNull(row("計算⑧")) And IsDBNull(row("計算⑨")) Then
                            SQL.CommandText = "UPDATE T_総合順位計算順 Set 計算順 = " & row("計算順") & ",名称 = ?,計算① = " & row("計算①") & ",計算② = " & row("計算②") & ",計算③ = NULL,計算④ = NULL,計算⑤ = NULL,計算⑥ = NULL,計算⑦ = NULL,計算⑧ = NULL,計算⑨ = NULL WHERE 計算順 = " & row("計算順", DataRowVersion.Original)
                        ElseIf IsDBNull(row("計算④")) And IsDBNull(row("計算⑤")) And IsDBNull(row("計算⑥")) And IsDBNull(row("計算⑦")) And IsDBNull(row("計算⑧")) And IsDBNull(row("計算⑨")) Then
                            SQL.CommandText = "UPDATE T_総合順位計算順 Set 計算順 = " & row("計算順") & ",名称 = ?,計算① = " & row("計算①") & ",計算② = " & row("計算②") & ",計算③ = " & row("計算③") & ",計算④ = NULL,計算⑤ = NULL,計算⑥ = NULL,計算⑦ = NULL,計算⑧ = NULL,計算⑨ = NULL WHERE 計算順 = " & row("計算順", DataRowVersion.Original)
                        ElseIf IsDBNull(row("計算⑤")) And IsDBNull(row("計算⑥")) And IsDBNull(row("計算⑦")) And IsDBNull(row("計算⑧")) And IsDBNull(row("計算⑨")) Then
                            SQL.CommandText = "UPDATE T_総合順位計算順 Set 計算順 = " & row("計算順") & ",名称 = ?,計算① = " & row("計算①") & ",計算② = " & row("計算②") & ",計算③ = " & row("計算③") & ",計算④ = " & row("計算④") & ",計算⑤ = NULL,計算⑥ = NULL,計算⑦ = NULL,計算⑧ = NULL,計算⑨ = NULL WHERE 計算順 = " & row("計算順", DataRowVersion.Original)
                        ElseIf IsDBNull(row("計算⑥")) And IsDBNull(row("計算⑦")) And IsDBNull(row("計算⑧")) And IsDBNull(row("計算⑨")) Then
                            SQL.CommandText = "UPDATE T_総合順位計算順 Set 計算順 = " & row("計算順") & ",名称 = ?,計算① = " & row("計算①") & ",計算② = " & row("計算②") & ",計算③ = " & row("計算③") & ",計算④ = " & row("計算④") & ",計算⑤ = " & row("計算⑤") & ",計算⑥ = NULL,計算⑦ = NULL,計算⑧ = NULL,計算⑨ = NULL WHERE 計算順 = " & row("計算順", DataRowVersion.Original)
                        ElseIf IsDBNull(row("計算⑦")) And IsDBNull(row("計算⑧")) And IsDBNull(row("計算⑨")) Then
                            SQL.CommandText = "UPDATE T_総合順位計算順 Set 計算順 = " & row("計算順") & ",名称 = ?,計算① = " & row("計算①") & ",計算② = " & row("計算②") & ",計算③ = " & row("計算③") & ",計算④ = " & row("計算④") & ",計算⑤ = " & row("計算⑤") & ",計算⑥ = " & row("計算⑥") & ",計算⑦ = NULL,計算⑧ = NULL,計算⑨ = NULL WHERE 計算順 = " & row("計算順", DataRowVersion.Original)
                        ElseIf IsDBNull(row("計算⑧")) And IsDBNull(row("計算⑨")) Then
                            SQL.CommandText = "UPDATE T_総合順位計算順 Set 計算順 = " & row("計算順") & ",名称 = ?,計算① = " & row("計算①") & ",計算② = " & row("計算②") & ",計算③ = " & row("計算③") & ",計算④ = " & row("計算④") & ",計算⑤ = " & row("計算⑤") & ",計算⑥ = " & row("計算⑥") & ",計算⑦ = " & row("計算⑦") & ",計算⑧ = NULL,計算⑨ = NULL WHERE 計算順 = " & row("計算順", DataRowVersion.Original)
                        ElseIf IsDBNull(row("計算⑨")) Then
                            SQL.CommandText = "UPDATE T_総合順位計算順 Set 計算順 = " & row("計算順") & ",名称 = ?,計算① = " & row("計算①") & ",計算② = " & row("計算②") & ",計算③ = " & row("計算③") & ",計算④ = " & row("計算④") & ",計算⑤ = " & row("計算⑤") & ",計算⑥ = " & row("計算⑥") & ",計算⑦ = " & row("計算⑦") & ",計算⑧ = " & row("計算⑧") & ",計算⑨ = NULL WHERE 計算順 = " & row("計算順", DataRowVersion.Original)
                        Else
                            SQL.CommandText = "UPDATE T_総合順位計算順 Set 計算順 = " & row("計算順") & ",名称 = ?,計算① = " & row("計算①") & ",計算② = " & row("計算②") & ",計算③ = " & row("計算③") & ",計算④ = " & row("計算④") & ",計算⑤ = " & row("計算⑤") & ",計算⑥ = " & row("計算⑥") & ",計算⑦ = " & row("計算⑦") & ",計算⑧ = " & row("計算⑧") & ",計算⑨ = " & row("計算⑨") & " WHERE 計算順 = " & row("計算順", DataRowVersion.Original)
                        End If
                    Case Else
                        '変更なし
                        Continue For
                End Select
                ' Parameters are cleared for each row. OleDb binds ? placeholders by position, so
                ' the name "@名称" is only a label.
                SQL.Parameters.Clear()
                ' The DELETE text has no placeholder, and reading 名称 from a deleted row would
                ' throw, so no parameter is added for it.
                If row.RowState <> DataRowState.Deleted Then
                    SQL.Parameters.AddWithValue("@名称", row("名称"))
                End If
                ' The connection is opened and closed around each statement. If ExecuteNonQuery
                ' throws, the Catch closes it.
                cn.Open()
                SQL.ExecuteNonQuery()
                cn.Close()
            Next
        Catch ex As Exception
            ' After this message the loop has stopped, so rows after the failing one are never
            ' written before the form closes.
            MessageBox.Show(ex.Message & vbCrLf & "エラーが発生後の編集内容は破棄されます。未入力のセルがないか、データの形式に誤りがないかなどを確認しながら、再度編集作業を行ってください。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            cn.Close()
        End Try
        ' The form closes whether or not saving succeeded. The new menu is hosted as a child
        ' control of F_水泳競技大会システム, which requires TopLevel = False.
        Me.Close()
        Dim F_メインメニュー As New F_メインメニュー
        F_メインメニュー.TopLevel = False
        F_水泳競技大会システム.Controls.Add(F_メインメニュー)
        F_メインメニュー.Show()
        F_メインメニュー.BringToFront()
    End Sub

    ''' <summary>
    ''' Removes the grid row holding the selected cell. For a bound row, this deletes the underlying
    ''' DataRow, so a row loaded from the table becomes Deleted and 閉じる_Click issues a DELETE for
    ''' it, while an added row simply disappears.
    ''' </summary>
    Private Sub 削除ボタン_Click(sender As Object, e As EventArgs) Handles 削除ボタン.Click
        Dim selectrow As Integer
        '選択しているセルの「行のインデックス」を取得
        Try
            ' With several cells selected, selectrow ends as the row of the last cell enumerated.
            ' With none selected it stays 0, so the first row is removed.
            For Each cel As DataGridViewCell In 総合順位計算順.SelectedCells
                selectrow = cel.RowIndex
            Next

            総合順位計算順.Rows.RemoveAt(selectrow)
            ' After removal, the row that moved up into the same index is selected. If the removed
            ' row was last, that index can be out of range, and the inner Catch ignores the error.
            If selectrow <> 0 Then
                Try
                    総合順位計算順.Rows(selectrow).Selected = True
                Catch ex As Exception
                End Try
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Saves the grid through Adapter, reads every 計算順 setting, and for each one totals T_得点表 per
    ''' 所属 over its listed クラス区分 values. The totals replace the contents of T_総合得点集計表, after which
    ''' the print form opens.
    ''' </summary>
    Private Sub 印刷プレビュー_Click(sender As Object, e As EventArgs) Handles 印刷プレビュー.Click
        ' Update uses the builder's generated commands and opens cn itself, so it runs before the
        ' explicit Open below.
        Adapter.Update(総合順位計算順.DataSource)
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
        SQL = cn.CreateCommand()
        SQL.CommandText = "Select * FROM T_総合順位計算順 ORDER BY 計算順"
        cn.Open()
        Try
        Dim Reader As OleDbDataReader = SQL.ExecuteReader()
        ' These arrays are used from index 1, so j counts settings rows starting at 1 and ends at
        ' the row count plus one.
        Dim stmpnum(0) As Integer
        Dim stmp(0) As String
        Dim i As Integer
        Dim j As Integer
        '計算①〜計算⑨用の配列をすべてローカル変数とする
        Dim ktmp1(0) As Integer
        Dim ktmp2(0) As Integer
        Dim ktmp3(0) As Integer
        Dim ktmp4(0) As Integer
        Dim ktmp5(0) As Integer
        Dim ktmp6(0) As Integer
        Dim ktmp7(0) As Integer
        Dim ktmp8(0) As Integer
        Dim ktmp9(0) As Integer
        Dim keisu(0) As Integer
        ' count2 counts the filled 計算 columns of the current row. It starts at 1 because ① is
        ' always read. For example, with ①, ② and ③ filled, keisu(j) becomes 3. It is reset to 1
        ' after each row.
        Dim count2 As Integer = 1
        j = 1
        While Reader.Read() = True
            ReDim Preserve stmpnum(j)
            ReDim Preserve stmp(j)
            ReDim Preserve ktmp1(j)
            ReDim Preserve ktmp2(j)
            ReDim Preserve ktmp3(j)
            ReDim Preserve ktmp4(j)
            ReDim Preserve ktmp5(j)
            ReDim Preserve ktmp6(j)
            ReDim Preserve ktmp7(j)
            ReDim Preserve ktmp8(j)
            ReDim Preserve ktmp9(j)
            ReDim Preserve keisu(j)

            stmpnum(j) = Reader("計算順")
            ' ① is read without a DBNull test, and assigning DBNull to an Integer throws.
            ktmp1(j) = Reader("計算①")
            If IsDBNull(Reader("計算②")) = False Then
                count2 += 1
                ktmp2(j) = Reader("計算②")
            End If
            If IsDBNull(Reader("計算③")) = False Then
                count2 += 1
                ktmp3(j) = Reader("計算③")
            End If
            If IsDBNull(Reader("計算④")) = False Then
                count2 += 1
                ktmp4(j) = Reader("計算④")
            End If
            If IsDBNull(Reader("計算⑤")) = False Then
                count2 += 1
                ktmp5(j) = Reader("計算⑤")
            End If
            If IsDBNull(Reader("計算⑥")) = False Then
                count2 += 1
                ktmp6(j) = Reader("計算⑥")
            End If
            If IsDBNull(Reader("計算⑦")) = False Then
                count2 += 1
                ktmp7(j) = Reader("計算⑦")
            End If
            If IsDBNull(Reader("計算⑧")) = False Then
                count2 += 1
                ktmp8(j) = Reader("計算⑧")
            End If
            If IsDBNull(Reader("計算⑨")) = False Then
                count2 += 1
                ktmp9(j) = Reader("計算⑨")
            End If
            ' keisu counts filled columns rather than recording their positions, so it matches
            ' ktmp1..ktmp(n) only when the filled columns run from ① without a gap.
            keisu(j) = count2
            j = j + 1
            count2 = 1

        End While
        ' The reader is closed before the same command and connection run further statements,
        ' because an open reader blocks them.
        Reader.Close()
        ' Per-team accumulators for one 計算順 group, used from index 1. Index 0 serves only as the
        ' comparison slot for the first reader row.
        Dim dantai(0) As String
        Dim yobi(0) As Integer
        Dim ryoliteki(0) As Integer
        Dim ryolirere(0) As Integer
        Dim ichini(0) As Integer
        Dim niini(0) As Integer
        Dim sanini(0) As Integer
        Dim yonini(0) As Integer
        Dim goini(0) As Integer
        Dim rokuini(0) As Integer
        Dim nanaini(0) As Integer
        Dim hachini(0) As Integer
        ' The summary table is emptied first, so it afterwards holds only the results for the
        ' current settings.
        SQL.CommandText = "DELETE FROM T_総合得点集計表"
        SQL.ExecuteNonQuery()

        ' One pass per settings row, in 計算順 order.
        For count = 1 To j - 1
            ' keisu sets the length of the class list. For example, keisu 3 with ① = 1, ② = 2 and
            ' ③ = 5 selects "クラス区分 IN(1,2,5)". Case 1 uses = on a single value, which has the same
            ' effect.
            Select Case keisu(count)
                Case 1
                    SQL.CommandText = "SELECT * FROM T_得点表 WHERE クラス区分=" & ktmp1(count) & " ORDER BY 所属"
                    Reader = SQL.ExecuteReader()
                Case 2
                    SQL.CommandText = "SELECT * FROM T_得点表 WHERE クラス区分 IN(" & ktmp1(count) & "," & ktmp2(count) & ") ORDER BY 所属"
                    Reader = SQL.ExecuteReader()
                Case 3
                    SQL.CommandText = "SELECT * FROM T_得点表 WHERE クラス区分 IN(" & ktmp1(count) & "," & ktmp2(count) & "," & ktmp3(count) & ") ORDER BY 所属"
                    Reader = SQL.ExecuteReader()
                Case 4
                    SQL.CommandText = "SELECT * FROM T_得点表 WHERE クラス区分 IN(" & ktmp1(count) & "," & ktmp2(count) & "," & ktmp3(count) & "," & ktmp4(count) & ") ORDER BY 所属"
                    Reader = SQL.ExecuteReader()
                Case 5
                    SQL.CommandText = "SELECT * FROM T_得点表 WHERE クラス区分 IN(" & ktmp1(count) & "," & ktmp2(count) & "," & ktmp3(count) & "," & ktmp4(count) & "," & ktmp5(count) & ") ORDER BY 所属"
                    Reader = SQL.ExecuteReader()
                Case 6
                    SQL.CommandText = "SELECT * FROM T_得点表 WHERE クラス区分 IN(" & ktmp1(count) & "," & ktmp2(count) & "," & ktmp3(count) & "," & ktmp4(count) & "," & ktmp5(count) & "," & ktmp6(count) & ") ORDER BY 所属"
                    Reader = SQL.ExecuteReader()
                Case 7
                    SQL.CommandText = "SELECT * FROM T_得点表 WHERE クラス区分 IN(" & ktmp1(count) & "," & ktmp2(count) & "," & ktmp3(count) & "," & ktmp4(count) & "," & ktmp5(count) & "," & ktmp6(count) & "," & ktmp7(count) & ") ORDER BY 所属"
                    Reader = SQL.ExecuteReader()
                Case 8
                    SQL.CommandText = "SELECT * FROM T_得点表 WHERE クラス区分 IN(" & ktmp1(count) & "," & ktmp2(count) & "," & ktmp3(count) & "," & ktmp4(count) & "," & ktmp5(count) & "," & ktmp6(count) & "," & ktmp7(count) & "," & ktmp8(count) & ") ORDER BY 所属"
                    Reader = SQL.ExecuteReader()
                Case 9
                    SQL.CommandText = "SELECT * FROM T_得点表 WHERE クラス区分 IN(" & ktmp1(count) & "," & ktmp2(count) & "," & ktmp3(count) & "," & ktmp4(count) & "," & ktmp5(count) & "," & ktmp6(count) & "," & ktmp7(count) & "," & ktmp8(count) & "," & ktmp9(count) & ") ORDER BY 所属"
                    Reader = SQL.ExecuteReader()
            End Select
            ' i is the next free team slot. It restarts at 1 for each group, while the arrays keep
            ' their earlier length.
            i = 1
            While Reader.Read() = True
                ReDim Preserve dantai(i)
                ReDim Preserve yobi(i)
                ReDim Preserve ryoliteki(i)
                ReDim Preserve ryolirere(i)
                ReDim Preserve ichini(i)
                ReDim Preserve niini(i)
                ReDim Preserve sanini(i)
                ReDim Preserve yonini(i)
                ReDim Preserve goini(i)
                ReDim Preserve rokuini(i)
                ReDim Preserve nanaini(i)
                ReDim Preserve hachini(i)

                ' Totals merge only when a row's 所属 equals the previous row's, so a team's rows
                ' must arrive next to each other, as ORDER BY 所属 brings them.
                If dantai(i - 1) = Reader("所属") Then
                    ryoliteki(i - 1) += Reader("得点")
                    ryolirere(i - 1) += Reader("リレー得点")
                    ichini(i - 1) += Reader("一位人数")
                    niini(i - 1) += Reader("二位人数")
                    sanini(i - 1) += Reader("三位人数")
                    yonini(i - 1) += Reader("四位人数")
                    goini(i - 1) += Reader("五位人数")
                    rokuini(i - 1) += Reader("六位人数")
                    nanaini(i - 1) += Reader("七位人数")
                    hachini(i - 1) += Reader("八位人数")
                Else
                    ' For reader rows whose 所属 values are A, A, B: the first A opens slot 1 and i
                    ' becomes 2, the second A adds into slot 1, and B opens slot 2 with i becoming
                    ' 3.
                    dantai(i) = Reader("所属")
                    ' The slot is either newly allocated or was zeroed by the previous group's
                    ' insert loop, so += acts as an assignment here.
                    ryoliteki(i) += Reader("得点")
                    ryolirere(i) += Reader("リレー得点")
                    ichini(i) += Reader("一位人数")
                    niini(i) += Reader("二位人数")
                    sanini(i) += Reader("三位人数")
                    yonini(i) += Reader("四位人数")
                    goini(i) += Reader("五位人数")
                    rokuini(i) += Reader("六位人数")
                    nanaini(i) += Reader("七位人数")
                    hachini(i) += Reader("八位人数")
                    i += 1
                End If
            End While
            Reader.Close()
            ' i - 1 is the number of teams found. count2 is reused as the loop variable, and
            ' stmpnum(count) tags every summary row with the group's 計算順.
            For count2 = 1 To i - 1
                SQL.CommandText = "INSERT INTO T_総合得点集計表 VALUES (" & stmpnum(count) & ",?," & ryoliteki(count2) & "," & ryolirere(count2) & "," & ichini(count2) & "," & niini(count2) & "," & sanini(count2) & "," & yonini(count2) & "," & goini(count2) & "," & rokuini(count2) & "," & nanaini(count2) & "," & hachini(count2) & ")"
                SQL.Parameters.Clear()
                SQL.Parameters.AddWithValue("@所属", dantai(count2))
                SQL.ExecuteNonQuery()
                SQL.Parameters.Clear()
                ' Resetting the used slots keeps the next group's totals from starting at old
                ' values or matching an old 所属.
                dantai(count2) = ""
                ryoliteki(count2) = 0
                ryolirere(count2) = 0
                ichini(count2) = 0
                niini(count2) = 0
                sanini(count2) = 0
                yonini(count2) = 0
                goini(count2) = 0
                rokuini(count2) = 0
                nanaini(count2) = 0
                hachini(count2) = 0
            Next
            ' Slot 0 is the comparison value for the next group's first reader row. It is never
            ' inserted, because the insert loop starts at 1.
            dantai(0) = "        "
        Next count
        Finally
            cn.Close()
        End Try
        '得点結果印刷へ
        Dim F_得点結果印刷 As New F_得点結果印刷
        ' The print form is hosted inside F_水泳競技大会システム as a child control.
        F_得点結果印刷.TopLevel = False
        F_水泳競技大会システム.Controls.Add(F_得点結果印刷)
        F_得点結果印刷.Show()
        F_得点結果印刷.BringToFront()
        F_得点結果印刷.Activate()
    End Sub

    ''' <summary>
    ''' Reports the 1-based row and column of a cell whose value could not be converted or
    ''' committed. Handling this event replaces the grid's default error dialog.
    ''' </summary>
    Private Sub 総合順位計算順_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles 総合順位計算順.DataError
        If Not e.Exception Is Nothing Then
            MessageBox.Show(String.Format("{0}行{1}列 のセルでエラーが発生しました。" & vbCrLf & vbCrLf & "説明: {2}", e.RowIndex + 1, e.ColumnIndex + 1, e.Exception.Message), "エラーが発生しました", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Paste and Delete are handled only when the current row is not the first grid row.
    ''' </summary>
    Private Sub 総合順位計算順_KeyDown(sender As Object, e As KeyEventArgs) Handles 総合順位計算順.KeyDown
        If 総合順位計算順.CurrentCell.RowIndex <> 0 Then
            If e.Control And e.KeyCode = Keys.V Then
                If 総合順位計算順.CurrentRow.IsNewRow Then
                    ' A blank DataRow is added to Table before the paste. The row just above the
                    ' current cell is then removed again, as the existing comments describe.
                    Table.Rows.Add()
                    総合順位計算順.CurrentCell.Value = Clipboard.GetText() 'また1行に戻ってしまう為、貼り付ける
                    Dim li As Integer = 総合順位計算順.CurrentCellAddress.Y
                    総合順位計算順.Rows.RemoveAt(li - 1) '行追加を戻す
                Else
                    総合順位計算順.CurrentCell.Value = Clipboard.GetText() 'また1行に戻ってしまう為、貼り付ける
                End If
            End If
            ' Delete clears the value to DBNull rather than removing the row, so the row is saved
            ' with that column empty. A 計算 column is cleared only once the ones after it are, so
            ' the filled ones keep no gap.
            If e.KeyCode = Keys.Delete AndAlso 総合順位計算順.CurrentRow.IsNewRow = False Then
                ' Columns 2 to 9 can be cleared only when the column to their right is already
                ' DBNull. For example, clearing column 4 while column 5 holds a value shows the
                ' message. Columns 0, 1 and 10 are always cleared.
                If 総合順位計算順.CurrentCell.ColumnIndex > 1 AndAlso 総合順位計算順.CurrentCell.ColumnIndex < 10 AndAlso Not IsDBNull(総合順位計算順.CurrentRow.Cells(総合順位計算順.CurrentCell.ColumnIndex + 1).Value) Then
                    MessageBox.Show("後ろの計算から順番に削除を行ってください。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    総合順位計算順.CurrentCell.Value = DBNull.Value
                End If
            End If

        End If
    End Sub


    ''' <summary>
    ''' Skips the new row and unedited cells. For 計算順, it refuses any load-time number except the
    ''' one at the same row index. For example, with suuji = {1,2,3}, typing 2 in row 0 is refused
    ''' while typing 1 there is accepted.
    ''' </summary>
    Private Sub 総合順位計算順_CellValidating(sender As Object, e As DataGridViewCellValidatingEventArgs) Handles 総合順位計算順.CellValidating
        Dim dgv As DataGridView = DirectCast(sender, DataGridView)
        If e.RowIndex = dgv.NewRowIndex Then
            Return
        End If
        If dgv.IsCurrentCellDirty Then
            If dgv.Columns(e.ColumnIndex).Name = "計算順" Then
                Dim sujimsg As String = ""
                ' Builds the list of load-time numbers, separated by full-width commas, for the
                ' message.
                For ij = 0 To suujikazu
                    sujimsg = sujimsg & suuji(ij).ToString() & "，"
                Next
                Try
                    For i = 0 To suujikazu
                        ' Non-numeric text makes CInt throw. The empty Catch lets it through, and
                        ' DataError reports it when the value is committed.
                        If suuji(i) = CInt(e.FormattedValue.ToString) And i <> 総合順位計算順.CurrentCell.RowIndex Then
                            MessageBox.Show("Form起動時に使用されている計算順は入力できません。" & vbCrLf & "下記の番号以外を入力してください。" & vbCrLf & vbCrLf & sujimsg, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            e.Cancel = True
                            Exit Sub
                        End If
                    Next
                Catch ex As Exception
                End Try
            End If
            Try
                ' Runs for every edited cell but acts only on 計算順. For example, "0" or "-3" is
                ' refused, while text that is not an integer throws in CInt and passes here.
                If dgv.Columns(e.ColumnIndex).Name = "計算順" AndAlso CInt(e.FormattedValue.ToString) < 1 Then
                    MessageBox.Show("1以上の整数値を入力してください。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    e.Cancel = True
                End If
            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' Column 1 turns the IME on. Columns 0 and 2 to 10 disable it, so numbers go in directly. Any
    ''' other column keeps the previous mode.
    ''' </summary>
    Private Sub 総合順位計算順_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles 総合順位計算順.CellEnter
        Select Case e.ColumnIndex
            Case 0
                総合順位計算順.ImeMode = ImeMode.Disable
            Case 1
                総合順位計算順.ImeMode = ImeMode.On
            Case 2
                総合順位計算順.ImeMode = ImeMode.Disable
            Case 3
                総合順位計算順.ImeMode = ImeMode.Disable
            Case 4
                総合順位計算順.ImeMode = ImeMode.Disable
            Case 5
                総合順位計算順.ImeMode = ImeMode.Disable
            Case 6
                総合順位計算順.ImeMode = ImeMode.Disable
            Case 7
                総合順位計算順.ImeMode = ImeMode.Disable
            Case 8
                総合順位計算順.ImeMode = ImeMode.Disable
            Case 9
                総合順位計算順.ImeMode = ImeMode.Disable
            Case 10
                総合順位計算順.ImeMode = ImeMode.Disable
        End Select
    End Sub


    ''' <summary>
    ''' The context menu items send keystrokes to the focused control, so paste and delete go
    ''' through the same KeyDown checks as the keyboard.
    ''' </summary>
    Private Sub コピーCToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles コピーCToolStripMenuItem.Click
        SendKeys.Send("^{C}")
    End Sub

    Private Sub 貼り付けPToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles 貼り付けPToolStripMenuItem.Click
        SendKeys.Send("^{V}")
    End Sub
    Private Sub 削除DToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles 削除DToolStripMenuItem.Click
        SendKeys.Send("{Delete}")
    End Sub


    ''' <summary>
    ''' For columns 3 to 10, if the cell to the left is DBNull, the edited value is reset to DBNull.
    ''' For example, typing in column 5 while column 4 is empty is undone. This keeps 計算 values
    ''' filled from ① without gaps, as 閉じる_Click's branches and the keisu count require.
    ''' </summary>
    Private Sub 総合順位計算順_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles 総合順位計算順.CellEndEdit
        If 総合順位計算順.CurrentCell.ColumnIndex > 2 And 総合順位計算順.CurrentCell.ColumnIndex < 11 Then
            If IsDBNull(総合順位計算順.Rows(総合順位計算順.CurrentCell.RowIndex).Cells(総合順位計算順.CurrentCell.ColumnIndex - 1).Value) Then
                MessageBox.Show("計算①から順番に入力を行ってください。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                総合順位計算順.Rows(総合順位計算順.CurrentCell.RowIndex).Cells(総合順位計算順.CurrentCell.ColumnIndex).Value = DBNull.Value
            End If
        End If
    End Sub
End Class
