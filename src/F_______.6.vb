' Lets the user review and set start times for each event in the competition order, stored in an
' Access database at taikaipath. Load reads T_競技順 into Table and binds it to the grid, with only
' the date and time columns editable. 計算 reads per-distance durations from T_レース時間設定 and fills
' 開始時刻 in Table from a running clock. The results exist only in memory until 閉じる writes every
' existing row back with UPDATE statements and then hands over to the main menu. All three
' handlers share cn, SQL and Table, so 計算 must run after Load and before 閉じる for its results to be
' saved.
Option Explicit On
Imports System.Data.OleDb

Public Class F_競技開始時刻

    ''' <summary>
    ''' The command builders made for both adapters are never used for saving, because 閉じる issues
    ''' its own UPDATE statements.
    ''' </summary>
    Private Adapter As OleDbDataAdapter
    Private Adapter2 As OleDbDataAdapter
    ''' <summary>
    ''' Event-order rows bound to the grid; 計算 and 閉じる both walk its rows by position.
    ''' </summary>
    Private Table As New DataTable
    Private Table2 As New DataTable
    ''' <summary>
    ''' One command object is reused by every query and update, so its text and parameters are reset
    ''' before each use.
    ''' </summary>
    Private SQL As OleDbCommand
    ''' <summary>
    ''' Opened explicitly only in 閉じる; Fill opens and closes it on its own while it is closed.
    ''' </summary>
    Private cn As New OleDbConnection

    Private Sub F_競技開始時刻_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The Jet provider reads the Access database file whose path is held in taikaipath.
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath

        SQL = cn.CreateCommand()

        Adapter = New OleDbDataAdapter(SQL)
        Dim CB As New OleDbCommandBuilder(Adapter)

        SQL.CommandText = "SELECT 競技順,予選決勝,クラス番号,距離,種目,組数,開催日,指定開始時刻,開始時刻 FROM T_競技順 ORDER BY 競技順"

        Adapter.Fill(Table)

        Me.競技順2.DataSource = Table


        Table.Dispose()

        競技順2.Focus()

        競技順2.Columns("開始時刻").DefaultCellStyle.Format = "HH:mm"
        競技順2.Columns("指定開始時刻").DefaultCellStyle.Format = "HH:mm"

        競技順2.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        競技順2.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)

        ' Sorting is turned off so the grid keeps the 競技順 order that the start-time calculation
        ' walks through.
        Dim col As DataGridViewColumn
        For Each col In 競技順2.Columns
            col.SortMode = DataGridViewColumnSortMode.NotSortable
        Next

        ' Columns 0 to 5 (競技順 through 組数, in SELECT order) are locked and shaded, leaving 開催日,
        ' 指定開始時刻 and 開始時刻 (6 to 8) editable.
        For colNo = 0 To 5

            競技順2.Columns(colNo).ReadOnly = True
            競技順2.Columns(colNo).DefaultCellStyle.BackColor = Color.LightSteelBlue
        Next


    End Sub

    Private Sub 閉じる_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 閉じる.Click

        ' Each row's UPDATE runs on its own with no transaction, so rows written before a failure
        ' stay written.
        cn.Open()

        Try

            Dim Column As DataRow
            For Each Column In Table.Rows

                ' Added rows have no Original version for the WHERE key and no stored record to
                ' update, so they are skipped; unchanged rows are still rewritten.
                If Column.RowState = DataRowState.Added Then Continue For

                ' OleDb binds ? placeholders by position, not by name, so the parameters must be
                ' added in the same order as the placeholders, with the key last.
                SQL.Parameters.Clear()

                ' Each of the four branches writes NULL directly in the SQL text for an empty cell
                ' instead of passing DBNull as a parameter.
                If IsDBNull(Column("開催日")) Then

                    If Not IsDBNull(Column("開始時刻")) Then

                        SQL.CommandText = "UPDATE T_競技順 Set 開始時刻 = ?,開催日 = NULL WHERE 競技順 = ?"
                        SQL.Parameters.AddWithValue("@開始時刻", Column("開始時刻"))


                    Else


                        SQL.CommandText = "UPDATE T_競技順 Set 開始時刻 = NULL , 開催日 = NULL WHERE 競技順 = ?"


                    End If

                Else

                    If Not IsDBNull(Column("開始時刻")) Then

                        SQL.CommandText = "UPDATE T_競技順 Set 開始時刻 = ?,開催日 = ? WHERE 競技順 = ?"
                        SQL.Parameters.AddWithValue("@開始時刻", Column("開始時刻"))
                        SQL.Parameters.AddWithValue("@開催日", Column("開催日"))

                    Else

                        SQL.CommandText = "UPDATE T_競技順 Set 開始時刻 = NULL , 開催日 = ? WHERE 競技順 = ?"
                        SQL.Parameters.AddWithValue("@開催日", Column("開催日"))

                    End If


                End If
                ' The original key value finds the stored record even if 競技順 changed in memory.
                SQL.Parameters.AddWithValue("@競技順", Column("競技順", DataRowVersion.Original))
                SQL.ExecuteNonQuery()

                ' 指定開始時刻 is saved by a second UPDATE with its own NULL handling, reusing the same
                ' command.
                SQL.Parameters.Clear()
                If IsDBNull(Column("指定開始時刻")) Then
                    SQL.CommandText = "UPDATE T_競技順 Set 指定開始時刻 = NULL WHERE 競技順 = ?"
                Else
                    SQL.CommandText = "UPDATE T_競技順 Set 指定開始時刻 = ? WHERE 競技順 = ?"
                    SQL.Parameters.AddWithValue("@指定開始時刻", Column("指定開始時刻"))
                End If
                SQL.Parameters.AddWithValue("@競技順", Column("競技順", DataRowVersion.Original))
                SQL.ExecuteNonQuery()


            Next


            cn.Close()

            Table.Dispose()
            SQL.Dispose()
            cn.Dispose()

        Catch ex As Exception

            ' The form still closes below, so edits not yet written are lost after an error.
            MessageBox.Show(ex.Message & vbCrLf & "エラー発生後の編集内容は破棄されます。未入力のセルがないか、データの形式に誤りがないかなどを確認しながら、再度編集作業を行ってください。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            cn.Close()

        End Try

        ' Runs after both success and failure.
        Me.Close()

        Dim F_メインメニュー_Inst = New F_メインメニュー
        ' A Form must have TopLevel off before it can be added as a child control of the main
        ' window.
        F_メインメニュー_Inst.TopLevel = False
        F_水泳競技大会システム.Controls.Add(F_メインメニュー_Inst)

        F_メインメニュー_Inst.Show()
        F_メインメニュー_Inst.BringToFront()

    End Sub


    Private Sub 競技順2_KeyDown(sender As Object, e As KeyEventArgs) Handles 競技順2.KeyDown

        ' Only the editable columns 6 to 8 react to paste and delete keys.
        If 競技順2.CurrentCell.ColumnIndex >= 6 Then

            If e.Control = True And e.KeyCode = Keys.V Then

                If 競技順2.CurrentRow.IsNewRow = True Then

                    ' Pasting into the grid's placeholder new row first adds a blank DataRow to
                    ' the bound table, sets the cell, then removes the grid row just above the
                    ' current cell's row.
                    Table.Rows.Add()
                    競技順2.CurrentCell.Value = System.Windows.Forms.Clipboard.GetText
                    Dim newrow As Integer = 競技順2.CurrentCellAddress.Y
                    競技順2.Rows.RemoveAt(newrow - 1)

                Else

                    競技順2.CurrentCell.Value = System.Windows.Forms.Clipboard.GetText

                End If

            End If

            ' Delete sets the cell to DBNull, which 閉じる writes to the database as NULL.
            If e.KeyCode = Keys.Delete Then
                If Not 競技順2.CurrentRow.IsNewRow Then

                    Select Case 競技順2.CurrentCell.ColumnIndex

                        Case 0 To 5

                        Case Else
                            競技順2.CurrentCell.Value = DBNull.Value

                    End Select

                End If

            End If

        End If

    End Sub

    Private Sub 計算_Click(sender As Object, e As EventArgs) Handles 計算.Click

        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath

        SQL = cn.CreateCommand()

        Adapter2 = New OleDbDataAdapter(SQL)

        Dim CB2 As New OleDbCommandBuilder(Adapter2)

        SQL.CommandText = "SELECT * FROM T_レース時間設定"

        Adapter2.Fill(Table2)

        ' The running clock starts from the first event's specified time, so without it there is
        ' nothing to count from.
        If IsDBNull(Table.Rows(0)("指定開始時刻")) Then

            MessageBox.Show("最初の競技の開始時刻は必ず指定してください。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Return

        End If

        Dim time As Date = CDate(Table.Rows(0)("指定開始時刻"))
        ' Duration rows are read by position: row 0 is used for 25m, 1 for 50m, 2 for 100m, 3 for
        ' 200m, 4 for 400m, 5 for 800m and 6 for 1500m. Each cell needs text TimeSpan.Parse
        ' accepts, such as 00:02:30; an empty cell fails in CStr and is not caught here.
        Dim _25_自由形 As TimeSpan = TimeSpan.Parse(CStr(Table2.Rows(0)("自由形")))
        Dim _50_自由形 As TimeSpan = TimeSpan.Parse(CStr(Table2.Rows(1)("自由形")))
        Dim _100_自由形 As TimeSpan = TimeSpan.Parse(CStr(Table2.Rows(2)("自由形")))
        Dim _200_自由形 As TimeSpan = TimeSpan.Parse(CStr(Table2.Rows(3)("自由形")))
        Dim _400_自由形 As TimeSpan = TimeSpan.Parse(CStr(Table2.Rows(4)("自由形")))
        Dim _800_自由形 As TimeSpan = TimeSpan.Parse(CStr(Table2.Rows(5)("自由形")))
        Dim _1500_自由形 As TimeSpan = TimeSpan.Parse(CStr(Table2.Rows(6)("自由形")))
        Dim _25_背泳ぎ As TimeSpan = TimeSpan.Parse(CStr(Table2.Rows(0)("背泳ぎ")))
        Dim _50_背泳ぎ As TimeSpan = TimeSpan.Parse(CStr(Table2.Rows(1)("背泳ぎ")))
        Dim _100_背泳ぎ As TimeSpan = TimeSpan.Parse(CStr(Table2.Rows(2)("背泳ぎ")))
        Dim _200_背泳ぎ As TimeSpan = TimeSpan.Parse(CStr(Table2.Rows(3)("背泳ぎ")))
        Dim _25_平泳ぎ As TimeSpan = TimeSpan.Parse(CStr(Table2.Rows(0)("平泳ぎ")))
        Dim _50_平泳ぎ As TimeSpan = TimeSpan.Parse(CStr(Table2.Rows(1)("平泳ぎ")))
        Dim _100_平泳ぎ As TimeSpan = TimeSpan.Parse(CStr(Table2.Rows(2)("平泳ぎ")))
        Dim _200_平泳ぎ As TimeSpan = TimeSpan.Parse(CStr(Table2.Rows(3)("平泳ぎ")))
        Dim _25_バタフライ As TimeSpan = TimeSpan.Parse(CStr(Table2.Rows(0)("バタフライ")))
        Dim _50_バタフライ As TimeSpan = TimeSpan.Parse(CStr(Table2.Rows(1)("バタフライ")))
        Dim _100_バタフライ As TimeSpan = TimeSpan.Parse(CStr(Table2.Rows(2)("バタフライ")))
        Dim _200_バタフライ As TimeSpan = TimeSpan.Parse(CStr(Table2.Rows(3)("バタフライ")))
        Dim _100_個人メドレー As TimeSpan = TimeSpan.Parse(CStr(Table2.Rows(2)("個人メドレー")))
        Dim _200_個人メドレー As TimeSpan = TimeSpan.Parse(CStr(Table2.Rows(3)("個人メドレー")))
        Dim _400_個人メドレー As TimeSpan = TimeSpan.Parse(CStr(Table2.Rows(4)("個人メドレー")))
        Dim _100_フリーリレー As TimeSpan = TimeSpan.Parse(CStr(Table2.Rows(2)("フリーリレー")))
        Dim _200_フリーリレー As TimeSpan = TimeSpan.Parse(CStr(Table2.Rows(3)("フリーリレー")))
        Dim _400_フリーリレー As TimeSpan = TimeSpan.Parse(CStr(Table2.Rows(4)("フリーリレー")))
        Dim _800_フリーリレー As TimeSpan = TimeSpan.Parse(CStr(Table2.Rows(5)("フリーリレー")))
        Dim _100_メドレーリレー As TimeSpan = TimeSpan.Parse(CStr(Table2.Rows(2)("メドレーリレー")))
        Dim _200_メドレーリレー As TimeSpan = TimeSpan.Parse(CStr(Table2.Rows(3)("メドレーリレー")))
        Dim _400_メドレーリレー As TimeSpan = TimeSpan.Parse(CStr(Table2.Rows(4)("メドレーリレー")))

        ' Declared outside the loop, so a distance and stroke pair with no matching case keeps the
        ' previous event's duration, or zero for the first event.
        Dim 所要時間 As TimeSpan

        ' The counter is 1-based, so every row access subtracts one.
        For intCount As Integer = 1 To Table.Rows.Count

            Select Case Table.Rows(intCount - 1)("距離")

                Case "25m"

                    Select Case Table.Rows(intCount - 1)("種目")
                        Case "自由形"

                            所要時間 = _25_自由形

                        Case "背泳ぎ"

                            所要時間 = _25_背泳ぎ

                        Case "平泳ぎ"

                            所要時間 = _25_平泳ぎ

                        Case "バタフライ"

                            所要時間 = _25_バタフライ

                    End Select

                Case "50m"

                    Select Case Table.Rows(intCount - 1)("種目")
                        Case "自由形"

                            所要時間 = _50_自由形

                        Case "背泳ぎ"

                            所要時間 = _50_背泳ぎ

                        Case "平泳ぎ"

                            所要時間 = _50_平泳ぎ

                        Case "バタフライ"

                            所要時間 = _50_バタフライ

                    End Select

                Case "100m"

                    Select Case Table.Rows(intCount - 1)("種目")
                        Case "自由形"

                            所要時間 = _100_自由形

                        Case "背泳ぎ"

                            所要時間 = _100_背泳ぎ

                        Case "平泳ぎ"

                            所要時間 = _100_平泳ぎ

                        Case "バタフライ"

                            所要時間 = _100_バタフライ

                        Case "個人メドレー"

                            所要時間 = _100_個人メドレー

                        Case "フリーリレー"

                            所要時間 = _100_フリーリレー

                        Case "メドレーリレー"

                            所要時間 = _100_メドレーリレー

                    End Select

                Case "200m"

                    Select Case Table.Rows(intCount - 1)("種目")
                        Case "自由形"

                            所要時間 = _200_自由形

                        Case "背泳ぎ"

                            所要時間 = _200_背泳ぎ

                        Case "平泳ぎ"

                            所要時間 = _200_平泳ぎ

                        Case "バタフライ"

                            所要時間 = _200_バタフライ

                        Case "個人メドレー"

                            所要時間 = _200_個人メドレー

                        Case "フリーリレー"

                            所要時間 = _200_フリーリレー

                        Case "メドレーリレー"

                            所要時間 = _200_メドレーリレー

                    End Select

                Case "400m"

                    Select Case Table.Rows(intCount - 1)("種目")
                        Case "自由形"

                            所要時間 = _400_自由形

                        Case "個人メドレー"

                            所要時間 = _400_個人メドレー

                        Case "フリーリレー"

                            所要時間 = _400_フリーリレー

                        Case "メドレーリレー"

                            所要時間 = _400_メドレーリレー

                    End Select

                Case "800m"

                    Select Case Table.Rows(intCount - 1)("種目")
                        Case "自由形"

                            所要時間 = _800_自由形

                        Case "フリーリレー"

                            所要時間 = _800_フリーリレー

                    End Select

                Case "1500m"

                    Select Case Table.Rows(intCount - 1)("種目")
                        Case "自由形"

                            所要時間 = _1500_自由形

                    End Select

                ' A relay is timed by its total distance, so 4×25m uses the 100m relay duration,
                ' and likewise for 4×50m, 4×100m and 4×200m.
                Case "4×25m"

                    Select Case Table.Rows(intCount - 1)("種目")
                        Case "フリーリレー"

                            所要時間 = _100_フリーリレー

                        Case "メドレーリレー"

                            所要時間 = _100_メドレーリレー

                    End Select

                Case "4×50m"

                    Select Case Table.Rows(intCount - 1)("種目")

                        Case "フリーリレー"

                            所要時間 = _200_フリーリレー

                        Case "メドレーリレー"

                            所要時間 = _200_メドレーリレー

                    End Select

                Case "4×100m"

                    Select Case Table.Rows(intCount - 1)("種目")

                        Case "フリーリレー"

                            所要時間 = _400_フリーリレー

                        Case "メドレーリレー"

                            所要時間 = _400_メドレーリレー

                    End Select

                Case "4×200m"

                    Select Case Table.Rows(intCount - 1)("種目")

                        Case "フリーリレー"

                            所要時間 = _800_フリーリレー

                    End Select

            End Select

            ' A row without a specified time starts at the running clock. A specified time instead
            ' resets the clock. Either way the clock then advances by the duration once per heat.
            ' Example: 09:00 specified, 3 heats of 2 minutes gives start 09:00 and an unspecified
            ' next event starting 09:06. Zero heats leave the clock unchanged.
            If IsDBNull(Table.Rows(intCount - 1)("指定開始時刻")) Then

                Table.Rows(intCount - 1)("開始時刻") = time

                For intCount2 As Integer = 1 To CInt((Table.Rows(intCount - 1)("組数")))

                    time += 所要時間

                Next

            Else

                time = CDate(Table.Rows(intCount - 1)("指定開始時刻"))
                Table.Rows(intCount - 1)("開始時刻") = Table.Rows(intCount - 1)("指定開始時刻")

                For intCount2 As Integer = 1 To CInt((Table.Rows(intCount - 1)("組数")))

                    time += 所要時間

                Next

            End If

        Next

        ' Only Table has changed here; the times reach the database when 閉じる runs.
        MessageBox.Show("競技開始時刻の計算が終了しました。", "終了", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    Private Sub 競技順2_DataError(ByVal sender As Object, ByVal e As DataGridViewDataErrorEventArgs) Handles 競技順2.DataError

        If e.Exception IsNot Nothing Then

            ' Grid indexes are zero-based, so one is added to show row and column numbers counted
            ' from one.
            Dim rowIndex As Integer = e.RowIndex + 1
            Dim colIndex As Integer = e.ColumnIndex + 1

            MessageBox.Show($"{rowIndex}行{colIndex}列 のセルでエラーが発生しました。{vbCrLf}{vbCrLf}説明: {e.Exception.Message}", "エラーが発生しました", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If

    End Sub

    Private Sub 競技順2_CellEnter(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles 競技順2.CellEnter

        ' IME input is turned off for the date and time columns 6 to 8 so entries are typed
        ' directly; this handler never turns it back on.
        Select Case e.ColumnIndex

            Case 6 To 8

                競技順2.ImeMode = ImeMode.Disable

        End Select

    End Sub

    Private Sub コピーCToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles コピーCToolStripMenuItem.Click

        ' The menu items send keystrokes to the focused grid, so paste and delete go through the
        ' KeyDown handler and its column rules.
        SendKeys.Send("^{C}")

    End Sub

    Private Sub 貼り付けPToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles 貼り付けPToolStripMenuItem.Click

        SendKeys.Send("^{V}")

    End Sub

    Private Sub 削除DToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles 削除DToolStripMenuItem.Click

        SendKeys.Send("{Delete}")

    End Sub

End Class
