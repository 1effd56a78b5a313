' Edits the T_得点設定 scoring table in the database at taikaipath through a grid, and writes the
' changes back when the 閉じる button is clicked. Load fills a DataTable, binds it to the grid and
' records the 得点番号 values present at that moment; CellValidating later uses them to refuse
' duplicates. The first grid row is fixed: it cannot be deleted, and it is read-only whenever it
' is selected. Edits stay in the bound DataTable until 閉じる_Click reads each row's state and runs
' one INSERT, UPDATE or DELETE per changed row. It then replaces this form with the main menu.
Option Explicit On

Public Class F_得点設定
    Dim Adapter As System.Data.OleDb.OleDbDataAdapter
    Dim cn As New System.Data.OleDb.OleDbConnection
    ''' <summary>
    ''' Filled in Load and bound to the grid, so grid edits change its rows; KeyDown also adds rows
    ''' to it directly.
    ''' </summary>
    Dim Table As New DataTable

    Dim SQL As System.Data.OleDb.OleDbCommand

    ''' <summary>
    ''' 得点番号 of each row at load time, indexed by the row's position at load; CellValidating
    ''' compares new numbers against it.
    ''' </summary>
    Dim suuji() As Integer

    ''' <summary>
    ''' Last index of suuji, or -1 when the table loaded empty, in which case the validating loops
    ''' run zero times.
    ''' </summary>
    Dim suujikazu As Integer

    Private Sub F_得点設定_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        'OleDbCommandオブジェクトを生成する準備
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" + taikaipath
        ' The adapter keeps this command object, so setting its CommandText before Fill is enough.
        SQL = cn.CreateCommand()
        'データベースからデータを取得
        Adapter = New System.Data.OleDb.OleDbDataAdapter(SQL)
        Dim bu As New System.Data.OleDb.OleDbCommandBuilder(Adapter)
        SQL.CommandText = "SELECT * FROM T_得点設定 ORDER BY 得点番号"
        Adapter.Fill(Table)
        得点設定.DataSource = Table
        Table.Dispose()

        ' The grid indexer takes column first, so the cursor starts on column 0 of the second row,
        ' because the first row is read-only.
        Dim j As Integer
        j = 1
        Dim i As Integer
        i = 0
        得点設定.CurrentCell = 得点設定(i, j)
        得点設定.Rows(1).Selected = True
        得点設定.Focus()

        '見出しセルの文字列を中央寄せにする(今までのバージョンで対応)
        得点設定.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        '各列のソート禁止(今までのバージョンで対応)
        For Each c As DataGridViewColumn In 得点設定.Columns
            c.SortMode = DataGridViewColumnSortMode.NotSortable
        Next

        suujikazu = Table.Rows.Count - 1
        For Kazu As Integer = 0 To Table.Rows.Count - 1
            ReDim Preserve suuji(Kazu)
            suuji(Kazu) = CInt(Table.Rows(Kazu).Item("得点番号"))
        Next

    End Sub

    Private Sub 閉じる_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 閉じる.Click

        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" + taikaipath
        SQL = cn.CreateCommand()

        ' This is the Table bound in Load, so each row's RowState reflects what was done in the
        ' grid.
        Dim dt As DataTable = 得点設定.DataSource

        'セルが全て入力されているか，事前確認
        For m = 0 To dt.Rows.Count - 1
            ' Only the ten columns 0 to 9 are checked, and a DBNull cell reads as "" here. Reading
            ' a deleted row throws, and the empty Catch lets the check skip it.
            For n = 0 To 9
                Try
                    If (dt.Rows(m).Item(n).ToString = "") Then
                        MessageBox.Show("入力されていない箇所（" & m + 1 & "行" & n + 1 & "列）があります。修正を行ってください。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return
                    End If
                Catch ex As Exception
                End Try
            Next
        Next

        ' OLE DB binds "?" placeholders by position, so this order must match both the INSERT
        ' column order of the table and the UPDATE's SET list.
        Dim columns() As String = {"得点番号", "得点名称", "一位", "二位", "三位", "四位", "五位", "六位", "七位", "八位"}

        '実際の書き込みは(ROW)ごとに列指定
        Try
            For Each row As System.Data.DataRow In dt.Rows
                ' One command is reused for every row, so the previous row's parameters must be
                ' cleared first.
                SQL.Parameters.Clear()
                Select Case row.RowState
                    Case System.Data.DataRowState.Added
                        SQL.CommandText = "INSERT INTO T_得点設定 VALUES (?,?,?,?,?,?,?,?,?,?)"
                        For Each col As String In columns
                            SQL.Parameters.AddWithValue("?", row(col))
                        Next
                    Case System.Data.DataRowState.Deleted
                        SQL.CommandText = "DELETE FROM T_得点設定 WHERE 得点番号 = ?"
                        ' A deleted row's values can only be read through its Original version.
                        SQL.Parameters.AddWithValue("?", row("得点番号", System.Data.DataRowVersion.Original))
                    Case System.Data.DataRowState.Modified
                        SQL.CommandText = "UPDATE T_得点設定 Set 得点番号 = ?,得点名称 = ?,一位 = ?,二位 = ?,三位 = ?,四位 = ?,五位 = ?,六位 = ?,七位 = ?,八位 = ? WHERE 得点番号 = ?"
                        For Each col As String In columns
                            SQL.Parameters.AddWithValue("?", row(col))
                        Next
                        ' The WHERE clause uses the key as loaded, so a renumbered row is still
                        ' found; for example, changing 3 to 7 runs UPDATE ... WHERE 得点番号 = 3.
                        SQL.Parameters.AddWithValue("?", row("得点番号", System.Data.DataRowVersion.Original))
                    Case Else
                        Continue For
                End Select

                ' The connection is opened and closed around each single statement.
                cn.Open()
                SQL.ExecuteNonQuery()
                cn.Close()
            Next
        Catch ex As Exception
            ' Rows processed before the failing one are already written; the loop stops at the
            ' failure, and the form still closes below.
            MessageBox.Show(ex.Message & vbCrLf & "エラー発生後の編集内容は破棄されます。未入力のセルがないか、データの形式に誤りがないかなどを確認しながら、再度編集作業を行ってください。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            cn.Close()
        End Try

        Me.Close()

        Dim f As F_メインメニュー = New F_メインメニュー
        ' The menu is embedded as a child control of F_水泳競技大会システム instead of opening as its own
        ' window.
        f.TopLevel = False
        F_水泳競技大会システム.Controls.Add(f)
        f.Show()
        f.BringToFront()
    End Sub

    Private Sub 削除ボタン_Click(sender As Object, e As EventArgs) Handles 削除ボタン.Click
        Dim moongnya As Integer
        Try
            ' Takes the row of the last cell the enumeration yields; with nothing selected it
            ' stays 0, which leads to the first-row message.
            For Each c As DataGridViewCell In 得点設定.SelectedCells
                moongnya = c.RowIndex
            Next
            If moongnya = 0 Then
                MessageBox.Show("1行目は削除できません。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                得点設定.Rows.RemoveAt(moongnya)
                'コードからVB.NetやC#のgridview上のセル(行)を選択する
                If moongnya = 0 Then
                Else
                    ' After RemoveAt, the next row moves into the same index and gets selected; if
                    ' no row is there, the exception is ignored.
                    Try
                        得点設定.Rows(moongnya).Selected = True
                    Catch ex As Exception
                    End Try
                End If
            End If
        Catch ex As Exception
        End Try

    End Sub

    Private Sub 得点設定_DataError(ByVal sender As Object, ByVal e As DataGridViewDataErrorEventArgs) Handles 得点設定.DataError
        If e.Exception IsNot Nothing Then
            ' Grid indexes are 0-based, so both are shown plus 1.
            MessageBox.Show(String.Format("{0}行{1}列 のセルでエラーが発生しました。" & vbCrLf & vbCrLf & "説明: {2}", e.RowIndex + 1, e.ColumnIndex + 1, e.Exception.Message), "エラーが発生しました", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub


    Private Sub 得点設定_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles 得点設定.KeyDown
        ' Paste and Delete keys are ignored on the fixed first row.
        If 得点設定.CurrentCell.RowIndex <> 0 Then        '最新行以外

            If (e.Control And e.KeyCode = Keys.V) Then
                ' On the new-row placeholder, a real row is added to Table first, the clipboard
                ' text is written to the current cell, and then the row one above the current
                ' cell's position is removed.
                If 得点設定.CurrentRow.IsNewRow = True Then
                    'クリップボードの値をコピー
                    Table.Rows.Add()
                    得点設定.CurrentCell.Value = Clipboard.GetText()
                    'コピーしたときに新規したカレントセルの行の1行上（最新の1行）を削除する
                    Dim k As Integer = 得点設定.CurrentCellAddress.Y
                    得点設定.Rows.RemoveAt(k - 1)
                Else
                    'クリップボードの値を貼り付け
                    得点設定.CurrentCell.Value = Clipboard.GetText()
                End If
            End If

            If (e.KeyCode = Keys.Delete) Then
                If 得点設定.CurrentRow.IsNewRow = True Then
                Else
                    得点設定.CurrentCell.Value = DBNull.Value
                End If
            End If
        End If
    End Sub

    Private Sub 得点設定_DefaultValuesNeeded(sender As Object, e As DataGridViewRowEventArgs) Handles 得点設定.DefaultValuesNeeded
        ' Columns 2 to 9 (一位 to 八位) start at 0, so a new row needs only a number and a name before
        ' saving.
        e.Row.Cells(2).Value = 0
        e.Row.Cells(3).Value = 0
        e.Row.Cells(4).Value = 0
        e.Row.Cells(5).Value = 0
        e.Row.Cells(6).Value = 0
        e.Row.Cells(7).Value = 0
        e.Row.Cells(8).Value = 0
        e.Row.Cells(9).Value = 0
    End Sub

    Private Sub 得点設定_CellValidating(sender As Object, e As DataGridViewCellValidatingEventArgs) Handles 得点設定.CellValidating
        得点設定.Rows(0).DefaultCellStyle.BackColor = Color.LightSteelBlue
        Dim dgv As DataGridView = DirectCast(sender, DataGridView)

        ' Checks run only for edited cells on real rows, not on the placeholder new row.
        If e.RowIndex <> dgv.NewRowIndex AndAlso _
        dgv.IsCurrentCellDirty Then
            If dgv.Columns(e.ColumnIndex).Name = "得点番号" Then
                Dim Kijutsu As String
                Kijutsu = ""
                '既に使用されている得点番号を記述
                For Kazu As Integer = 0 To suujikazu
                    Kijutsu = Kijutsu & suuji(Kazu).ToString & "，"
                Next

                Try
                    For Kazu As Integer = 0 To suujikazu
                        ' A row may keep its own load-time number. With loaded numbers 1, 2 and 5,
                        ' entering 5 in row 2 passes (Kazu 2 equals row 2), but entering 2 there
                        ' is refused (Kazu 1). Non-numeric text makes CInt throw, and the Catch
                        ' lets it through.
                        If suuji(Kazu) = CInt(e.FormattedValue.ToString) And Kazu <> 得点設定.CurrentCell.RowIndex Then
                            MessageBox.Show("Form起動時に使用されている得点番号は入力できません。" & vbCrLf & "下記の番号以外を入力してください。" & vbCrLf & vbCrLf & Kijutsu, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            e.Cancel = True
                            Return
                        End If
                    Next

                Catch ex As Exception
                End Try
            End If


            Try
                ' Values below 0 are refused, while 0 itself passes this test.
                If dgv.Columns(e.ColumnIndex).Name = "得点番号" And CInt(e.FormattedValue.ToString) < 0 Then
                    MessageBox.Show("1以上の整数値を入力してください。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    e.Cancel = True
                    Return
                End If
            Catch ex As Exception
            End Try

            Try
                ' CInt("") throws in both earlier checks, so a blank number is only caught here.
                If dgv.Columns(e.ColumnIndex).Name = "得点番号" And e.FormattedValue.ToString = "" Then
                    MessageBox.Show("1以上の整数値を入力してください。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    e.Cancel = True
                End If
            Catch ex As Exception
            End Try

        End If
    End Sub

    Private Sub 得点設定_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles 得点設定.CellEnter

        Select Case e.ColumnIndex
            ' Numeric columns disable the IME, and the name column (1) turns it on for Japanese
            ' input.
            Case 0, 2, 3, 4, 5, 6, 7, 8, 9
                得点設定.ImeMode = ImeMode.Disable
            Case 1
                得点設定.ImeMode = ImeMode.[On]
        End Select
    End Sub

    Private Sub 得点設定_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles 得点設定.SelectionChanged
        Dim WhrRow As Integer
        WhrRow = 得点設定.CurrentCell.RowIndex()

        ' The placeholder row always stays editable, while row 0 is read-only whenever it holds
        ' the cursor.
        If (得点設定.CurrentRow.IsNewRow) Then
            得点設定.ReadOnly = False
        Else
            If (WhrRow = 0) Then
                得点設定.ReadOnly = True
            Else
                得点設定.ReadOnly = False
            End If
        End If

    End Sub

    '右クリックメニュー対応
    Private Sub コピーCToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles コピーCToolStripMenuItem.Click
        ' SendKeys goes to the focused control, so menu paste and delete go through the KeyDown
        ' handler above.
        SendKeys.Send("^{C}")
    End Sub

    Private Sub 貼り付けPToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles 貼り付けPToolStripMenuItem.Click
        SendKeys.Send("^{V}")
    End Sub

    Private Sub 削除DToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles 削除DToolStripMenuItem.Click
        SendKeys.Send("{Delete}")
    End Sub

End Class
