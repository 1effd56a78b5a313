' Loads every row of T_エントリー情報 from the Jet database at taikaipath into a DataTable bound to the
' エントリー情報 grid, lets the user edit it, and writes the edits back when the form closes. Closing
' first checks that the entry number, class, distance and event cells are filled, cancelling the
' close if not. It then sends one INSERT, UPDATE or DELETE per changed row, with positional
' parameters in 列名 order. Cell handlers reformat time columns and switch the IME per column.
Imports System.ComponentModel
Imports System.Data.Odbc
Imports System.Data.OleDb
Public Class F_エントリー情報
    Dim Adapter As OleDbDataAdapter
    ''' <summary>
    ''' Table is the grid's data source, and KeyDown adds rows to it directly.
    ''' </summary>
    Dim Table As New DataTable
    Dim SQL As OleDbCommand
    Dim cn As New OleDbConnection

    'T_エントリー情報 の列（テーブルの列順）
    Private ReadOnly 列名 As String() = {
        "エントリー番号", "氏名", "フリガナ", "クラス区分", "学年", "所属", "エントリー距離", "エントリー種目", "エントリータイム",
        "エントリー順位", "プログラムNo", "組", "レーン", "通し組数", "ゴールタイム", "途中正式時間", "事由", "大会新", "一泳大会新",
        "制限突破", "第一泳者", "第二泳者", "第三泳者", "第四泳者", "順位", "得点",
        "Lap25m", "Lap50m", "Lap75m", "Lap100m", "Lap150m", "Lap200m", "Lap250m", "Lap300m", "Lap350m", "Lap400m",
        "Lap450m", "Lap500m", "Lap550m", "Lap600m", "Lap650m", "Lap700m", "Lap750m", "Lap800m",
        "Lap850m", "Lap900m", "Lap950m", "Lap1000m", "Lap1050m", "Lap1100m", "Lap1150m", "Lap1200m",
        "Lap1250m", "Lap1300m", "Lap1350m", "Lap1400m", "Lap1450m"}

    '数値列（未入力は NULL、その他の列は空文字）
    Private ReadOnly 数値列 As String() = {
        "エントリー番号", "クラス区分", "学年", "エントリー順位", "プログラムNo", "組", "レーン", "通し組数", "順位", "得点"}

    Private Sub F_エントリー情報_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
        SQL = cn.CreateCommand
        Adapter = New OleDbDataAdapter(SQL)
        Dim Builder As New OleDbCommandBuilder(Adapter)
        SQL.CommandText = "SELECT * FROM T_エントリー情報 ORDER BY プログラムNo,組,レーン"
        ' Rows arrive sorted by program number, then heat, then lane.
        Adapter.Fill(Table)
        エントリー情報.DataSource = Table
        Table.Dispose()
        With エントリー情報
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
        End With

    End Sub

    ''' <summary>
    ''' Appends one "?" parameter per 列名 entry, so the caller must clear Parameters first. A NULL in
    ''' a numeric column is passed as DBNull, while a NULL text column such as 氏名 is sent as "".
    ''' </summary>
    Private Sub パラメータ設定(row As DataRow)
        For Each name As String In 列名
            If 数値列.Contains(name) OrElse Not IsDBNull(row(name)) Then
                SQL.Parameters.AddWithValue("?", row(name))
            Else
                SQL.Parameters.AddWithValue("?", "")
            End If
        Next
    End Sub

    Private Sub F_エントリー情報_Closing(sender As Object, e As CancelEventArgs) Handles MyBase.Closing
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
        ' A fresh command is made on the same connection; its parameters are cleared for each row.
        SQL = cn.CreateCommand
        Dim dt As DataTable = DirectCast(エントリー情報.DataSource, DataTable)
        ' Column 1 (エントリー番号) is checked for each row, and the message gives 1-based positions.
        ' Reading a deleted row throws, and the empty Catch lets such rows pass the check.
        For i As Integer = 0 To dt.Rows.Count - 1
            Try
                If dt.Rows(i).Item(0).ToString = "" Then
                    MessageBox.Show("入力されていない箇所（" & i + 1 & "行1列）があります。修正を行ってください。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    e.Cancel = True
                    Exit Sub
                End If
            Catch ex As Exception
            End Try
        Next

        ' Same check for column 4 (クラス区分).
        For i As Integer = 0 To dt.Rows.Count - 1
            Try
                If dt.Rows(i).Item(3).ToString = "" Then
                    MessageBox.Show("入力されていない箇所（" & i + 1 & "行4列）があります。修正を行ってください。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    e.Cancel = True
                    Exit Sub
                End If
            Catch ex As Exception
            End Try
        Next

        For i As Integer = 0 To dt.Rows.Count - 1
            For j As Integer = 6 To 7
                Try
                    If dt.Rows(i).Item(j).ToString = "" Then
                        ' Columns 7 and 8 (distance and event) are checked; j + 1 turns index 6
                        ' into "7列".
                        MessageBox.Show("入力されていない箇所（" & i + 1 & "行" & j + 1 & "列）があります。修正を行ってください。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        e.Cancel = True
                        Exit Sub
                    End If
                Catch ex As Exception
                End Try
            Next
        Next

        ' Each changed row opens the connection, runs one statement and closes it. After an
        ' exception, later rows are not written, but the close is not cancelled.
        Try
            For Each row As DataRow In dt.Rows
                SQL.Parameters.Clear()
                Select Case row.RowState
                    Case DataRowState.Added
                        SQL.CommandText = "INSERT INTO T_エントリー情報 VALUES (" & String.Join(",", Enumerable.Repeat("?", 列名.Length)) & ")"
                        パラメータ設定(row)

                    Case DataRowState.Deleted
                        SQL.CommandText = "DELETE FROM T_エントリー情報 WHERE エントリー番号 = ?"
                        ' A deleted row only exposes its Original version, so the key is read from
                        ' there.
                        SQL.Parameters.AddWithValue("?", row("エントリー番号", DataRowVersion.Original))

                    Case DataRowState.Modified
                        ' All 57 columns are set, and the 58th parameter is the original key. This
                        ' way a row whose エントリー番号 was edited still matches its stored record.
                        SQL.CommandText = "UPDATE T_エントリー情報 Set " & String.Join(",", 列名.Select(Function(name) name & " = ?")) & " WHERE エントリー番号 = ?"
                        パラメータ設定(row)
                        SQL.Parameters.AddWithValue("?", row("エントリー番号", DataRowVersion.Original))

                    Case Else
                        ' Unchanged rows send nothing.
                        Continue For
                End Select
                cn.Open()
                SQL.ExecuteNonQuery()
                cn.Close()
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message & vbCrLf & "エラー発生後の編集内容は破棄されます。未入力のセルがないか、データの形式に誤りがないかなどを確認しながら、再度編集作業を行ってください。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            cn.Close()
        End Try

        ' Whether saving succeeded or not, the main menu is embedded as a non-top-level child of
        ' F_水泳競技大会システム.
        Dim 選手情報 As New F_メインメニュー With {
            .TopLevel = False
        }
        F_水泳競技大会システム.Controls.Add(選手情報)
        選手情報.Show()
        選手情報.BringToFront()

    End Sub

    Private Sub コピーCToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles コピーCToolStripMenuItem.Click
        ' The menu items send keystrokes to the focused grid, so the paste and delete work happens
        ' in the KeyDown handler.
        SendKeys.Send("^{C}")
    End Sub

    Private Sub 貼り付けPToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles 貼り付けPToolStripMenuItem.Click
        SendKeys.Send("^{V}")
    End Sub

    Private Sub 削除DToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles 削除DToolStripMenuItem.Click
        SendKeys.Send("{Delete}")
    End Sub

    Private Sub エントリー情報_KeyDown(sender As Object, e As KeyEventArgs) Handles エントリー情報.KeyDown
        If e.Control = True Then
            If e.KeyCode = Keys.V Then
                ' On the grid's new-row placeholder, a DataTable row is added first so the pasted
                ' text has a row to go into. The row above the current cell's row is then removed.
                If エントリー情報.CurrentRow.IsNewRow = True Then
                    Table.Rows.Add()
                    エントリー情報.CurrentCell.Value = Clipboard.GetText()
                    Dim C_Address As Integer = エントリー情報.CurrentCellAddress.Y
                    エントリー情報.Rows.RemoveAt(C_Address - 1)
                Else
                    エントリー情報.CurrentCell.Value = Clipboard.GetText()
                End If
            End If
        End If

        ' Delete clears the cell to DBNull, which the save later sends as NULL or "" depending on
        ' the column.
        If e.KeyCode = Keys.Delete AndAlso エントリー情報.CurrentRow.IsNewRow = False Then
            エントリー情報.CurrentCell.Value = DBNull.Value
        End If
    End Sub

    Private Sub エントリー情報_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles エントリー情報.DataError
        ' Only errors that carry an exception are shown, with 1-based row and column numbers.
        If e.Exception IsNot Nothing Then
            MessageBox.Show(String.Format("{0}行{1}列 のセルでエラーが発生しました。" & vbCrLf & vbCrLf & "説明: {2}", e.RowIndex + 1, e.ColumnIndex + 1, e.Exception.Message), "エラーが発生しました", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub エントリー情報_CellValidated(sender As Object, e As DataGridViewCellEventArgs) Handles エントリー情報.CellValidated
        ' The cleared (DBNull) cells are skipped so they stay empty.
        If Not IsDBNull(エントリー情報.CurrentCell.Value) Then
            Dim cls As Integer = e.ColumnIndex
            Select Case cls
                ' These indexes are the time columns in 列名 order. Their text is passed through
                ' Timehenkann and written back to the cell.
                Case 8, 14, 15, 26 To 56 'エントリータイム,ゴールタイム,途中正式時間,Lap
                    Dim val As String = CStr(エントリー情報.CurrentCell.Value)
                    val = Timehenkann(val)
                    エントリー情報.CurrentCell.Value = val
            End Select
        End If
    End Sub

    Private Sub エントリー情報_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles エントリー情報.CellEnter
        'e.ColumnIndexは入力されている列番号が入っている
        Select Case e.ColumnIndex
            ' These columns take half-width input with the IME off, while the next group turns it
            ' on.
            Case 0, 3, 4, 8, 9, 10, 11, 12, 13, 14, 15 '全て半角入力
                エントリー情報.ImeMode = ImeMode.Disable
            Case 1, 2, 5, 6, 7, 16, 17, 18, 19, 20, 21, 22, 23 '全角文字
                エントリー情報.ImeMode = ImeMode.On

        End Select
        ' Columns 24 and up (順位, 得点 and the Laps) are not in either case list and also get the IME
        ' off.
        If e.ColumnIndex >= 24 Then
            エントリー情報.ImeMode = ImeMode.Disable
        End If
    End Sub

End Class
