' Lets the user edit the rows of T_競技順 in a grid, with combo boxes and text boxes beside it that
' mirror the current row and write changes back into it. Load fills the grid and the class and
' score lookups from the Jet database at taikaipath. Each selection change copies the current row
' into the side controls. Each side-control handler writes its value into a fixed grid column and
' ends the edit on the bound DataRow, so the row's RowState records the change. Nothing reaches
' the database until the close button, which checks the 競技順 numbers and then replays every added,
' modified or deleted row as an INSERT, UPDATE or DELETE keyed by 識別番号.
Imports System.Data.OleDb

Public Class F_競技順
    ''' <summary>
    ''' The three adapters each get a command builder in Load, but saving is done by the commands
    ''' built by hand on SQL in 閉じる_Click.
    ''' </summary>
    Dim Adapter, Adapter2, Adapter3 As OleDbDataAdapter
    ''' <summary>
    ''' Data source of the grid; the RowState of its rows decides which statement each row gets when
    ''' the form is closed.
    ''' </summary>
    Dim Table As New DataTable
    Dim Table2 As New DataTable
    Dim Table3 As New DataTable
    Dim SQL, SQL2, SQL3 As OleDbCommand
    Dim cn As New OleDbConnection
    Dim dr As OleDbDataReader
    ''' <summary>
    ''' The lookup arrays filled in Load are 1-based: index 0 is never assigned, and classsuu and
    ''' scoresuu hold the last used index, so loops run from 1 to that count.
    ''' </summary>
    Dim classno() As Integer
    Dim classname() As String
    Dim classsuu As Integer
    Dim scoreno() As Integer
    Dim scorename() As String
    Dim scoresuu As Integer
    ''' <summary>
    ''' The first class in クラス番号 order, used as the class of every new row.
    ''' </summary>
    Dim classshokino As Integer
    Dim classshokiname As String
    Dim suuji() As Integer
    Dim suujikazu As Integer
    Dim s As String
    ''' <summary>
    ''' Set to 1 while code itself fills the combos, so the SelectedIndexChanged and DropDownClosed
    ''' handlers skip writing into the grid.
    ''' </summary>
    Dim flag As Integer

    Private Sub F_競技順_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' All three commands share this one connection, which is opened only around each reader
        ' and each save statement.
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
        SQL = cn.CreateCommand
        SQL2 = cn.CreateCommand
        SQL3 = cn.CreateCommand
        Adapter = New OleDbDataAdapter(SQL)
        Adapter2 = New OleDbDataAdapter(SQL2)
        Adapter3 = New OleDbDataAdapter(SQL3)
        Dim Builder As New OleDbCommandBuilder(Adapter)
        Dim Builder2 As New OleDbCommandBuilder(Adapter2)
        Dim Builder3 As New OleDbCommandBuilder(Adapter3)

        'T_競技順のデータを表示======================================================================================================================================================
        SQL.CommandText = "SELECT 競技順,予選決勝,クラス番号,距離,種目,組数,大会記録,参加制限記録,制限突破記録,順序,得点番号,識別番号 FROM T_競技順 ORDER BY 競技順"
        ' Later code indexes grid columns by their position in this SELECT: 0 競技順, 1 予選決勝, 2
        ' クラス番号, 3 距離, 4 種目, 5 組数, 6 to 8 the three records, 9 順序, 10 得点番号, 11 識別番号.
        Adapter.Fill(Table)

        競技順.DataSource = Table
        ' Dispose leaves the rows in place; the grid and the code below keep reading Table.
        Table.Dispose()
        競技順.Focus()
        競技順.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        競技順.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)

        'ソート禁止
        For Each column As DataGridViewColumn In 競技順.Columns
            ' Sorting stays off, so the grid keeps the 競技順 order of the SELECT.
            column.SortMode = DataGridViewColumnSortMode.NotSortable
        Next

        Dim dr2 As OleDbDataReader
        Dim suu As Integer

        ' Index of the last row, so it is -1 for an empty table and 0 for a single row.
        suujikazu = Table.Rows.Count - 1
        競技順.Columns(11).Visible = False

        ' Runs only with two or more rows; for 競技順 values 1, 2 and 3, s becomes "1,2,3".
        If suujikazu > 0 Then
            'DataGridViewの数字の入っているセルの内容からstringを作る
            For i As Integer = 0 To Table.Rows.Count - 1
                ReDim Preserve suuji(i)
                suuji(i) = Table.Rows(i).Item("競技順")
            Next
            s = suuji(0).ToString
            For i As Integer = 1 To suujikazu
                s = s & "," & suuji(i).ToString
            Next
        End If
        '===========================================================================================================================================================================

        '予選・決勝コンボボックス======================================================================================================================================================
        予選決勝コンボ.Items.Add("予選")
        予選決勝コンボ.Items.Add("タイム決勝")
        予選決勝コンボ.Items.Add("決勝")
        予選決勝コンボ.Items.Add("スイムオフ")
        '==========================================================================================================================================================================

        'クラス区分コンボボックス======================================================================================================================================================
        SQL2.CommandText = "SELECT * FROM T_クラス設定 ORDER BY クラス番号"
        ' Table2 feeds the class combo, and the reader below runs the same query again to fill the
        ' 1-based classno/classname arrays used for matching names to numbers.
        Adapter2.Fill(Table2)

        'レコードを表示===========================================================================================

        cn.Open()
        ' ExecuteReader needs the connection opened just above, whereas Fill opens and closes it
        ' by itself.
        dr2 = SQL2.ExecuteReader()
        suu = 0
        Do While dr2.Read
            suu = suu + 1
            ReDim Preserve classno(suu)
            ReDim Preserve classname(suu)
            classno(suu) = dr2("クラス番号")
            classname(suu) = dr2("クラス区分名")
        Loop
        'フォームを開いて最初に表示するクラス
        If suu > 0 Then
            ' Left at 0 and Nothing when T_クラス設定 has no rows.
            classshokino = classno(1)
            classshokiname = classname(1)
        End If
        classsuu = suu

        'DataReaderを閉じる(QueryだったらDataTableに格納する)
        cn.Close()

        クラス番号コンボ.DataSource = Table2
        クラス番号コンボ.DisplayMember = "クラス区分名"
        クラス番号コンボ.ValueMember = "クラス番号"
        '================================================================================================================

        '距離コンボボックス======================================================================================================================================================
        距離コンボ.Items.Add("25m")
        距離コンボ.Items.Add("50m")
        距離コンボ.Items.Add("100m")
        距離コンボ.Items.Add("200m")
        距離コンボ.Items.Add("400m")
        距離コンボ.Items.Add("800m")
        距離コンボ.Items.Add("1500m")
        距離コンボ.Items.Add("4×25m")
        距離コンボ.Items.Add("4×50m")
        距離コンボ.Items.Add("4×100m")
        距離コンボ.Items.Add("4×200m")
        '=======================================================================================================================================================================

        '種目コンボボックス======================================================================================================================================================
        種目コンボ.Items.Add("自由形")
        種目コンボ.Items.Add("背泳ぎ")
        種目コンボ.Items.Add("平泳ぎ")
        種目コンボ.Items.Add("バタフライ")
        種目コンボ.Items.Add("個人メドレー")
        種目コンボ.Items.Add("フリーリレー")
        種目コンボ.Items.Add("メドレーリレー")
        '========================================================================================================================================================================

        '順序コンボボックス======================================================================================================================================================
        順序コンボ.Items.Add("昇順")
        順序コンボ.Items.Add("降順")
        '========================================================================================================================================================================

        '得点コンボボックス======================================================================================================================================================
        SQL3.CommandText = "SELECT * FROM T_得点設定 ORDER BY 得点番号"
        Adapter3.Fill(Table3)

        'レコードを表示===========================================================================================

        cn.Open()
        Dim dr3 As OleDbDataReader
        dr3 = SQL3.ExecuteReader()
        suu = 0
        Do While dr3.Read
            suu = suu + 1
            ReDim Preserve scoreno(suu)
            ReDim Preserve scorename(suu)
            scoreno(suu) = dr3("得点番号")
            scorename(suu) = dr3("得点名称")
        Loop
        scoresuu = suu

        'DataReaderを閉じる(QueryだったらDataTableに格納する)
        cn.Close()

        得点コンボ.DataSource = Table3
        得点コンボ.DisplayMember = "得点名称"
        得点コンボ.ValueMember = "得点番号"
        '================================================================================================================

        'コムボボックスへの反映========================================================================================================================================================
        Dim x As Integer
        ' The side controls are filled from the grid's current row, which after binding is the
        ' first row.
        x = 競技順.Rows.Count

        '競技順テーブルにレコードが存在する場合
        If x > 1 Then
            With 競技順
                競技順番号.Text = .CurrentRow.Cells("競技順").Value.ToString
                予選決勝コンボ.Text = .CurrentRow.Cells("予選決勝").Value.ToString
                For suu = 1 To classsuu
                    ' The cell text is compared with an Integer, so VB converts it to a number;
                    ' "3" matches class number 3, and the last matching entry sets the combo's
                    ' text.
                    If .CurrentRow.Cells("クラス番号").Value.ToString = classno(suu) Then
                        クラス番号コンボ.Text = classname(suu)
                    End If
                Next
                距離コンボ.Text = .CurrentRow.Cells("距離").Value.ToString
                種目コンボ.Text = .CurrentRow.Cells("種目").Value.ToString
                大会記録.Text = .CurrentRow.Cells("大会記録").Value.ToString
                参加制限記録.Text = .CurrentRow.Cells("参加制限記録").Value.ToString
                制限突破記録.Text = .CurrentRow.Cells("制限突破記録").Value.ToString
                順序コンボ.Text = .CurrentRow.Cells("順序").Value.ToString
                For suu = 1 To scoresuu
                    If .CurrentRow.Cells("得点番号").Value.ToString = scoreno(suu) Then
                        得点コンボ.Text = scorename(suu)
                    End If
                Next
            End With
            '競技順テーブルにレコードが存在しない場合
        Else

        End If
        '============================================================================================================================================================================

        '識別番号は表示して欲しくないレコードのためRead-Onlyへの変更は行わない
        For i As Integer = 1 To 5
            競技順.Columns(i).ReadOnly = True
            競技順.Columns(i).DefaultCellStyle.BackColor = Color.LightSteelBlue
        Next

        ' Together with columns 1 to 5, columns 9 and 10 are edited only through the side combos;
        ' columns 0 and 6 to 8 stay editable in the grid, and column 11 is hidden.
        For i As Integer = 9 To 10
            競技順.Columns(i).ReadOnly = True
            競技順.Columns(i).DefaultCellStyle.BackColor = Color.LightSteelBlue
        Next

        ' Cleared only after the combos have been filled; from here on, user changes in the combos
        ' are written into the grid.
        flag = 0

        Dim r As Integer
        r = 競技順.Rows.Count

        ' With no rows there is no current row for the side controls to write into, so they and
        ' the delete button stay disabled until a row exists.
        If r = 0 Then
            With 競技順
                予選決勝コンボ.Enabled = False
                クラス番号コンボ.Enabled = False
                距離コンボ.Enabled = False
                種目コンボ.Enabled = False
                大会記録.Enabled = False
                参加制限記録.Enabled = False
                制限突破記録.Enabled = False
                順序コンボ.Enabled = False
                得点コンボ.Enabled = False
                削除ボタン.Enabled = False
            End With
        Else
            With 競技順
                予選決勝コンボ.Enabled = True
                クラス番号コンボ.Enabled = True
                距離コンボ.Enabled = True
                種目コンボ.Enabled = True
                大会記録.Enabled = True
                参加制限記録.Enabled = True
                制限突破記録.Enabled = True
                順序コンボ.Enabled = True
                得点コンボ.Enabled = True
                削除ボタン.Enabled = True
            End With
        End If

        大会記録.ImeMode = ImeMode.Disable
        参加制限記録.ImeMode = ImeMode.Disable
        制限突破記録.ImeMode = ImeMode.Disable

    End Sub

    ''' <summary>
    ''' Columns 0, 6, 7 and 8 are the editable columns that take numbers or times, so the IME is
    ''' turned off while one of them is entered.
    ''' </summary>
    Private Sub 競技順_CellEnter(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles 競技順.CellEnter
        '"大会記録","参加制限記録","制限突破記録"は無効モードとする

        Select Case e.ColumnIndex
            Case 0, 6, 7, 8
                競技順.ImeMode = ImeMode.Disable
        End Select
    End Sub

    ''' <summary>
    ''' Validates the grid, saves the changes row by row, then closes this form and shows the main
    ''' menu inside F_水泳競技大会システム.
    ''' </summary>
    Private Sub 閉じる_Click(sender As System.Object, e As System.EventArgs) Handles 閉じる.Click
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
        SQL = cn.CreateCommand
        Dim dt As DataTable = CType(競技順.DataSource, DataTable)
        Dim x As Integer = 競技順.Rows.Count

        '競技順を1始まりに===========================================================================================================
        For i As Integer = 0 To dt.Rows.Count - 1
            Try
                If dt.Rows(i)(0).ToString = "" Then
                    MessageBox.Show("入力されていない箇所（" & i + 1 & "行1列）があります。修正を行ってください。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            Catch ex As Exception
            End Try
        Next

        ' This local flag hides the field of the same name. For each a from 1 to the grid's row
        ' count, some row must hold a; with 3 rows numbered 1, 2 and 4, a = 3 finds no match and
        ' the save is refused.
        Dim flag As Integer = 0
        For a As Integer = 1 To x
            For i As Integer = 0 To dt.Rows.Count - 1
                Try
                    If dt.Rows(i)(0).ToString = a Then
                        flag = 1
                    End If
                Catch ex As Exception
                End Try
            Next
            If flag = 0 Then
                MessageBox.Show("競技順は1から始まる連番を入力する必要があります。修正を行ってください。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            flag = 0
        Next
        '=============================================================================================================================

        Try
            'データセットの変更(追加・編集・削除)を行う===========================================================================================================================
            '変更があった行に対してのみ処理が実行されるよう改善（高速化）
            For Each row As DataRow In dt.Rows
                ' One command is reused for every row, so the parameters from the previous row
                ' must be removed first.
                SQL.Parameters.Clear()
                Select Case row.RowState
                    Case DataRowState.Added
                        ' OleDb binds ? markers by position and ignores the parameter names, so
                        ' the order of the AddWithValue calls below must follow the table's column
                        ' order, with the three NULL literals filling the columns between 組数 and
                        ' 大会記録.
                        SQL.CommandText = "INSERT INTO T_競技順 VALUES (?,?,?,?,?,?" & _
                            ",NULL" & _
                            ",NULL" & _
                            ",NULL" & _
                            ",?,?,?,?,?,?)"
                        SQL.Parameters.AddWithValue("@競技順", row("競技順"))
                        SQL.Parameters.AddWithValue("@クラス番号", row("クラス番号"))
                        SQL.Parameters.AddWithValue("@予選決勝", row("予選決勝").ToString)
                        SQL.Parameters.AddWithValue("@距離", row("距離").ToString)
                        SQL.Parameters.AddWithValue("@種目", row("種目").ToString)
                        SQL.Parameters.AddWithValue("@組数", row("組数"))
                        SQL.Parameters.AddWithValue("@大会記録", row("大会記録").ToString)
                        SQL.Parameters.AddWithValue("@参加制限記録", row("参加制限記録").ToString)
                        SQL.Parameters.AddWithValue("@制限突破記録", row("制限突破記録").ToString)
                        SQL.Parameters.AddWithValue("@順序", row("順序").ToString)
                        SQL.Parameters.AddWithValue("@得点番号", row("得点番号"))
                        SQL.Parameters.AddWithValue("@識別番号", row("識別番号"))

                    Case DataRowState.Deleted
                        SQL.CommandText = "DELETE FROM T_競技順 WHERE 識別番号 = ?"
                        ' A deleted row has no current version, so the key must be read from its
                        ' Original version.
                        SQL.Parameters.AddWithValue("@識別番号", row("識別番号", DataRowVersion.Original))

                    Case DataRowState.Modified
                        SQL.CommandText = "UPDATE T_競技順 Set 競技順 = ?,クラス番号 = ?,予選決勝 = ?,距離 = ?,種目 = ?,組数 = ?" & _
                            ",大会記録 = ?,参加制限記録 = ?,制限突破記録 = ?,順序 = ?,得点番号 = ?" & _
                            " WHERE 識別番号 = ?"
                        SQL.Parameters.AddWithValue("@競技順", row("競技順"))
                        SQL.Parameters.AddWithValue("@クラス番号", row("クラス番号"))
                        SQL.Parameters.AddWithValue("@予選決勝", row("予選決勝").ToString)
                        SQL.Parameters.AddWithValue("@距離", row("距離").ToString)
                        SQL.Parameters.AddWithValue("@種目", row("種目").ToString)
                        SQL.Parameters.AddWithValue("@組数", row("組数"))
                        SQL.Parameters.AddWithValue("@大会記録", row("大会記録").ToString)
                        SQL.Parameters.AddWithValue("@参加制限記録", row("参加制限記録").ToString)
                        SQL.Parameters.AddWithValue("@制限突破記録", row("制限突破記録").ToString)
                        SQL.Parameters.AddWithValue("@順序", row("順序").ToString)
                        SQL.Parameters.AddWithValue("@得点番号", row("得点番号"))
                        ' The WHERE key comes from the Original version, so the UPDATE still finds
                        ' the stored row if 識別番号 was changed in the grid.
                        SQL.Parameters.AddWithValue("@識別番号", row("識別番号", DataRowVersion.Original))

                    ' Unchanged rows issue no statement.
                    Case Else
                        Continue For
                End Select

                ' The connection is opened and closed for each statement, so statements that ran
                ' before a failure stay in the database.
                cn.Open()
                SQL.ExecuteNonQuery()
                cn.Close()
            Next
            '====================================================================================================================================================================
        Catch ex As Exception
            ' A failure stops the loop at that row, and the rows after it are not saved; the form
            ' still closes below, so the rest of the edits are lost, as the message says.
            MessageBox.Show(ex.Message & vbCrLf & "エラー発生後の編集内容は破棄されます。未入力のセルがないか、データの形式に誤りがないかなどを確認しながら、再度編集作業を行ってください。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            cn.Close()
        End Try

        ' The new main menu is not a top-level window, so it is added as a child control of
        ' F_水泳競技大会システム and brought to the front there.
        Me.Close()
        'メインメニュー画面作成
        Dim メインメニュー As New F_メインメニュー()
        メインメニュー.TopLevel = False
        F_水泳競技大会システム.Controls.Add(メインメニュー)
        メインメニュー.Show()
        メインメニュー.BringToFront()
    End Sub

    ''' <summary>
    ''' The formatted text goes into column 6 of the current grid row, and the edit is ended on the
    ''' Table row bound to that grid row.
    ''' </summary>
    Private Sub 大会記録_LostFocus(sender As Object, e As System.EventArgs) Handles 大会記録.LostFocus
        Dim str As String
        str = 大会記録.Text

        str = Timehenkann(str)
        大会記録.Text = str

        Dim y As Integer
        ' Throws if the grid has no current cell; Load disables this text box when the table is
        ' empty.
        y = 競技順.CurrentCell.RowIndex

        競技順.Rows(y).Cells(6).Value = 大会記録.Text
        CType(競技順.Rows(y).DataBoundItem, DataRowView).Row.EndEdit()

    End Sub

    Private Sub 大会記録_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles 大会記録.KeyDown
        'Enterキー操作を Tabキー操作に変換
        If e.KeyCode = Keys.Enter Then
            ' SendKeys moves the focus on to the next control, which raises LostFocus and commits
            ' the formatted value.
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Same as 大会記録_LostFocus, but writes to column 7.
    ''' </summary>
    Private Sub 参加制限記録_LostFocus(sender As Object, e As System.EventArgs) Handles 参加制限記録.LostFocus

        Dim str As String
        str = 参加制限記録.Text
        str = Timehenkann(str)
        参加制限記録.Text = str

        Dim y As Integer
        y = 競技順.CurrentCell.RowIndex

        競技順.Rows(y).Cells(7).Value = 参加制限記録.Text
        CType(競技順.Rows(y).DataBoundItem, DataRowView).Row.EndEdit()
    End Sub

    Private Sub 参加制限記録_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles 参加制限記録.KeyDown
        'Enterキー操作を Tabキー操作に変換
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Same as 大会記録_LostFocus, but writes to column 8.
    ''' </summary>
    Private Sub 制限突破記録_LostFocus(sender As Object, e As System.EventArgs) Handles 制限突破記録.LostFocus
        Dim str As String
        str = 制限突破記録.Text
        str = Timehenkann(str)
        制限突破記録.Text = str

        Dim y As Integer
        y = 競技順.CurrentCell.RowIndex

        競技順.Rows(y).Cells(8).Value = 制限突破記録.Text
        CType(競技順.Rows(y).DataBoundItem, DataRowView).Row.EndEdit()
    End Sub

    Private Sub 制限突破記録_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles 制限突破記録.KeyDown
        'Enterキー操作を Tabキー操作に変換
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Removes one grid row, picks a row to select next, and then enables or disables the side
    ''' controls by whether any rows remain.
    ''' </summary>
    Private Sub 削除ボタン_Click(sender As System.Object, e As System.EventArgs) Handles 削除ボタン.Click
        '削除ボタンがクリックされた時
        Dim a As Integer
        Try
            ' Only the row of the last cell in SelectedCells is kept, so one row is removed even
            ' when cells in several rows are selected.
            For Each cell As DataGridViewCell In 競技順.SelectedCells
                a = cell.RowIndex
            Next
            競技順.Rows.RemoveAt(a)
            ' After RemoveAt the following row moves up to index a, so that row gets selected; if
            ' a was the last index, the Rows(a) access throws and is ignored.
            If a <> 0 Then
                Try
                    競技順.Rows(a).Selected = True
                Catch ex As Exception
                End Try
            Else
            End If
        Catch ex As Exception
        End Try

        With 競技順
            ' Mirrors the enable logic in Load, so emptying the grid disables every side control.
            If .Rows.Count = 0 Then
                予選決勝コンボ.Enabled = False
                クラス番号コンボ.Enabled = False
                距離コンボ.Enabled = False
                種目コンボ.Enabled = False
                大会記録.Enabled = False
                参加制限記録.Enabled = False
                制限突破記録.Enabled = False
                順序コンボ.Enabled = False
                得点コンボ.Enabled = False
                削除ボタン.Enabled = False
            Else
                予選決勝コンボ.Enabled = True
                クラス番号コンボ.Enabled = True
                距離コンボ.Enabled = True
                種目コンボ.Enabled = True
                大会記録.Enabled = True
                参加制限記録.Enabled = True
                制限突破記録.Enabled = True
                順序コンボ.Enabled = True
                得点コンボ.Enabled = True
                削除ボタン.Enabled = True
            End If
        End With

    End Sub

    ''' <summary>
    ''' The selected text goes into column 1 of the current row, and EndEdit makes the DataRow
    ''' Modified or Added so the save on close includes it.
    ''' </summary>
    Private Sub 予選決勝コンボ_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles 予選決勝コンボ.SelectedIndexChanged
        If flag <> 1 Then
            Dim y As Integer
            y = 競技順.CurrentCell.RowIndex

            競技順.Rows(y).Cells(1).Value = 予選決勝コンボ.Text
            Try
                CType(競技順.Rows(y).DataBoundItem, DataRowView).Row.EndEdit()
            Catch ex As Exception
            End Try
        End If
        Exit Sub

    End Sub

    ''' <summary>
    ''' Same pattern as 予選決勝コンボ, writing 距離 into column 3.
    ''' </summary>
    Private Sub 距離コンボ_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles 距離コンボ.SelectedIndexChanged
        If flag <> 1 Then
            Dim y As Integer
            y = 競技順.CurrentCell.RowIndex

            競技順.Rows(y).Cells(3).Value = 距離コンボ.Text
            Try
                CType(競技順.Rows(y).DataBoundItem, DataRowView).Row.EndEdit()
            Catch ex As Exception
            End Try
        End If
        Exit Sub


    End Sub

    ''' <summary>
    ''' Same pattern, writing 種目 into column 4.
    ''' </summary>
    Private Sub 種目コンボ_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles 種目コンボ.SelectedIndexChanged
        If flag <> 1 Then
            Dim y As Integer
            y = 競技順.CurrentCell.RowIndex

            競技順.Rows(y).Cells(4).Value = 種目コンボ.Text
            Try
                CType(競技順.Rows(y).DataBoundItem, DataRowView).Row.EndEdit()
            Catch ex As Exception
            End Try
        End If
        Exit Sub
    End Sub

    ''' <summary>
    ''' Same pattern, writing 順序 into column 9.
    ''' </summary>
    Private Sub 順序コンボ_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles 順序コンボ.SelectedIndexChanged
        If flag <> 1 Then
            Dim y As Integer
            y = 競技順.CurrentCell.RowIndex

            競技順.Rows(y).Cells(9).Value = 順序コンボ.Text
            Try
                CType(競技順.Rows(y).DataBoundItem, DataRowView).Row.EndEdit()
            Catch ex As Exception
            End Try
        End If
        Exit Sub
    End Sub

    Private Sub クラス番号コンボ_DropDownClosed(sender As Object, e As System.EventArgs) Handles クラス番号コンボ.DropDownClosed
        '最初に設定した値だと正しく保存されない=============================
        If flag <> 1 Then
            Dim y As Integer
            y = 競技順.CurrentCell.RowIndex

            競技順.Rows(y).Cells(2).Value = クラス番号コンボ.SelectedValue.ToString
            Try
                CType(競技順.Rows(y).DataBoundItem, DataRowView).Row.EndEdit()
            Catch ex As Exception
            End Try
        End If
        Exit Sub
        '===================================================================
    End Sub

    Private Sub 得点コンボ_DropDownClosed(sender As Object, e As System.EventArgs) Handles 得点コンボ.DropDownClosed
        If flag <> 1 Then
            Dim y As Integer
            y = 競技順.CurrentCell.RowIndex

            競技順.Rows(y).Cells(10).Value = 得点コンボ.SelectedValue.ToString
            Try
                CType(競技順.Rows(y).DataBoundItem, DataRowView).Row.EndEdit()
            Catch ex As Exception
            End Try
        End If
        Exit Sub
    End Sub


    ''' <summary>
    ''' Refreshes the side controls from the newly current row; when the user moves to the new-row
    ''' placeholder, it sets default selections instead.
    ''' </summary>
    Private Sub 競技順_SelectionChanged(sender As Object, e As System.EventArgs) Handles 競技順.SelectionChanged
        Dim x As Integer

        'レコードを最終行選択している場合の処理
        Dim f As Boolean
        Try
            ' CurrentRow can be Nothing while the grid is being rebuilt; the resulting exception
            ' is swallowed and the code below still runs.
            f = 競技順.CurrentRow.IsNewRow
            If f = True Then
                With 競技順
                    予選決勝コンボ.SelectedValue = "予選"
                    クラス番号コンボ.SelectedValue = classshokino
                    距離コンボ.Text = "25m"
                    種目コンボ.SelectedValue = "自由形"
                    順序コンボ.SelectedValue = "昇順"
                    得点コンボ.SelectedValue = "得点なし"
                End With
                ' Leaving here skips the copy below, which would read the placeholder's empty
                ' cells.
                Exit Sub
            End If
        Catch ex As Exception
        End Try

        ' Any selection of an existing row enables the side controls again, including after a
        ' delete left them disabled.
        With 競技順
            競技順番号.Visible = True
            予選決勝コンボ.Enabled = True
            クラス番号コンボ.Enabled = True
            距離コンボ.Enabled = True
            種目コンボ.Enabled = True
            大会記録.Enabled = True
            参加制限記録.Enabled = True
            制限突破記録.Enabled = True
            順序コンボ.Enabled = True
            得点コンボ.Enabled = True
            削除ボタン.Enabled = True

            競技順.SelectionMode = DataGridViewSelectionMode.CellSelect

        End With

        x = 競技順.Rows.Count

        Try
            '競技順テーブルにレコードが2つ以上出て入る場合
            If x > 1 Then
                With 競技順
                    競技順番号.Text = .CurrentRow.Cells("競技順").Value.ToString
                    予選決勝コンボ.Text = .CurrentRow.Cells("予選決勝").Value.ToString
                    For suu As Integer = 1 To classsuu
                        If .CurrentRow.Cells("クラス番号").Value.ToString = classno(suu) Then
                            クラス番号コンボ.Text = classname(suu)
                        End If
                    Next
                    距離コンボ.Text = .CurrentRow.Cells("距離").Value.ToString
                    種目コンボ.Text = .CurrentRow.Cells("種目").Value.ToString
                    大会記録.Text = .CurrentRow.Cells("大会記録").Value.ToString
                    参加制限記録.Text = .CurrentRow.Cells("参加制限記録").Value.ToString
                    制限突破記録.Text = .CurrentRow.Cells("制限突破記録").Value.ToString
                    順序コンボ.Text = .CurrentRow.Cells("順序").Value.ToString
                    For suu As Integer = 1 To scoresuu
                        If .CurrentRow.Cells("得点番号").Value.ToString = scoreno(suu) Then
                            得点コンボ.Text = scorename(suu)
                        End If
                    Next
                End With
                '競技順テーブルにレコードが1つのみ出て入る場合
            ElseIf x = 1 Then
                With 競技順
                    競技順番号.Text = .CurrentRow.Cells("競技順").Value.ToString
                    予選決勝コンボ.Text = .CurrentRow.Cells("予選決勝").Value.ToString
                    For suu As Integer = 1 To classsuu
                        If .CurrentRow.Cells("クラス番号").Value.ToString = classno(suu) Then
                            クラス番号コンボ.Text = classname(suu)
                        End If
                    Next
                    距離コンボ.Text = .CurrentRow.Cells("距離").Value.ToString
                    種目コンボ.Text = .CurrentRow.Cells("種目").Value.ToString
                    大会記録.Text = .CurrentRow.Cells("大会記録").Value.ToString
                    参加制限記録.Text = .CurrentRow.Cells("参加制限記録").Value.ToString
                    制限突破記録.Text = .CurrentRow.Cells("制限突破記録").Value.ToString
                    順序コンボ.Text = .CurrentRow.Cells("順序").Value.ToString
                    For suu As Integer = 1 To scoresuu
                        If .CurrentRow.Cells("得点番号").Value.ToString = scoreno(suu) Then
                            得点コンボ.Text = scorename(suu)
                        End If
                    Next
                End With
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Refuses 競技順 values below 1: entering 0 or -3 shows the message, and e.Cancel keeps the focus
    ''' in the cell.
    ''' </summary>
    Private Sub 競技順_CellValidating(sender As Object, e As DataGridViewCellValidatingEventArgs) Handles 競技順.CellValidating
        Dim dgv As DataGridView = DirectCast(sender, DataGridView)
        Try
            If dgv.Columns(e.ColumnIndex).Name = "競技順" Then
                ' Text that CInt cannot convert throws, and the empty Catch lets it through this
                ' check.
                If CInt(e.FormattedValue.ToString) <= 0 Then
                    MessageBox.Show("1以上の整数値を入力してください。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    e.Cancel = True
                Else
                End If
            Else
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Handles paste and Delete for the editable grid columns; the columns matched in the first
    ''' Case are left to their combos.
    ''' </summary>
    Private Sub 競技順_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles 競技順.KeyDown
        Select Case 競技順.CurrentCell.ColumnIndex
            '読み取り専用の列
            Case 1 To 5, 9, 10
            Case Else

                If e.Control And e.KeyCode = Keys.V Then
                    ' For the new-row placeholder, a blank row is first added to Table, the
                    ' clipboard text goes into the current cell, and the grid row just above the
                    ' current cell is then removed.
                    If 競技順.CurrentRow.IsNewRow = True Then
                        Table.Rows.Add()
                        競技順.CurrentCell.Value = Clipboard.GetText
                        Dim y As Integer
                        y = 競技順.CurrentCellAddress.Y
                        競技順.Rows.RemoveAt(y - 1)
                    Else
                        競技順.CurrentCell.Value = Clipboard.GetText
                    End If

                End If

                ' Delete clears the cell to DBNull instead of entering edit mode, and skips the
                ' new-row placeholder.
                If e.KeyCode = Keys.Delete Then
                    If 競技順.CurrentRow.IsNewRow = False Then
                        Select Case 競技順.CurrentCell.ColumnIndex
                            Case 1 To 5, 9, 10
                            Case Else
                                競技順.CurrentCell.Value = DBNull.Value
                        End Select
                    End If
                End If
        End Select
    End Sub

    Private Sub 予選決勝コンボ_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles 予選決勝コンボ.KeyDown
        'Enterキー操作を Tabキー操作に変換
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{Tab}")
        Else
        End If
    End Sub

    Private Sub クラス番号コンボ_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles クラス番号コンボ.KeyDown
        'Enterキー操作を Tabキー操作に変換
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{Tab}")
        Else
        End If
    End Sub

    Private Sub 距離コンボ_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles 距離コンボ.KeyDown
        'Enterキー操作を Tabキー操作に変換
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{Tab}")
        Else
        End If
    End Sub

    Private Sub 種目コンボ_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles 種目コンボ.KeyDown
        'Enterキー操作を Tabキー操作に変換
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{Tab}")
        Else
        End If
    End Sub

    Private Sub 大会記録_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles 大会記録.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            '単に入力処理をキャンセルすると音が鳴ってしまうので、
            'イベント処理済みとする
            e.Handled = True
        ElseIf e.KeyChar = ChrW(Keys.Escape) Then
            '単に入力処理をキャンセルすると音が鳴ってしまうので、
            'イベント処理済みとする
            e.Handled = True
        End If
    End Sub

    Private Sub 参加制限記録_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles 参加制限記録.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            '単に入力処理をキャンセルすると音が鳴ってしまうので、
            'イベント処理済みとする
            e.Handled = True
        ElseIf e.KeyChar = ChrW(Keys.Escape) Then
            '単に入力処理をキャンセルすると音が鳴ってしまうので、
            'イベント処理済みとする
            e.Handled = True
        End If
    End Sub

    Private Sub 制限突破記録_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles 制限突破記録.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            '単に入力処理をキャンセルすると音が鳴ってしまうので、
            'イベント処理済みとする
            e.Handled = True
        ElseIf e.KeyChar = ChrW(Keys.Escape) Then
            '単に入力処理をキャンセルすると音が鳴ってしまうので、
            'イベント処理済みとする
            e.Handled = True
        End If
    End Sub

    Private Sub 順序コンボ_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles 順序コンボ.KeyDown
        'Enterキー操作を Tabキー操作に変換
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{Tab}")
        Else
        End If
    End Sub

    Private Sub 得点コンボ_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles 得点コンボ.KeyDown
        'Enterキー操作を Tabキー操作に変換
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{Tab}")
        Else
        End If
    End Sub

    ''' <summary>
    ''' The keystroke goes to the control that has the focus, so for the grid the paste and Delete
    ''' menu items below reach 競技順_KeyDown.
    ''' </summary>
    Private Sub コピーCToolStripMenuItem_Click_1(sender As System.Object, e As System.EventArgs) Handles コピーCToolStripMenuItem.Click
        SendKeys.Send("^{C}")
    End Sub


    Private Sub 貼り付けPToolStripMenuItem_Click_1(sender As System.Object, e As System.EventArgs) Handles 貼り付けPToolStripMenuItem.Click
        SendKeys.Send("^{V}")

    End Sub

    Private Sub 削除DToolStripMenuItem_Click_1(sender As System.Object, e As System.EventArgs) Handles 削除DToolStripMenuItem.Click
        SendKeys.Send("{Delete}")

    End Sub

    ''' <summary>
    ''' After a record cell (大会記録, 参加制限記録 or 制限突破記録) is validated, Timehenkann reformats its value,
    ''' the same way the side text boxes do on LostFocus; DBNull cells are left as they are.
    ''' </summary>
    Private Sub 競技順_CellValidated(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles 競技順.CellValidated
        Dim dgv As DataGridView = DirectCast(sender, DataGridView)
        ' Only one column name can match, so each nested block either handles its own column or
        ' falls through to the next name check.
        If dgv.Columns(e.ColumnIndex).Name = "大会記録" And IsDBNull(競技順.CurrentCell.Value) Then
            Exit Sub
        Else
            If dgv.Columns(e.ColumnIndex).Name = "大会記録" Then
                Dim str As String
                str = 競技順.CurrentCell.Value
                str = Timehenkann(str)
                競技順.CurrentCell.Value = str
            Else
            End If

            If dgv.Columns(e.ColumnIndex).Name = "参加制限記録" And IsDBNull(競技順.CurrentCell.Value) Then
                Exit Sub
            Else
                If dgv.Columns(e.ColumnIndex).Name = "参加制限記録" Then
                    Dim str As String
                    str = 競技順.CurrentCell.Value
                    str = Timehenkann(str)
                    競技順.CurrentCell.Value = str
                Else
                End If

                If dgv.Columns(e.ColumnIndex).Name = "制限突破記録" And IsDBNull(競技順.CurrentCell.Value) Then
                    Exit Sub
                Else
                    If dgv.Columns(e.ColumnIndex).Name = "制限突破記録" Then
                        Dim str As String
                        str = 競技順.CurrentCell.Value
                        str = Timehenkann(str)
                        競技順.CurrentCell.Value = str
                    Else
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reports conversion errors with 1-based positions, so an error at RowIndex 2 and ColumnIndex
    ''' 0 is shown as 3行1列.
    ''' </summary>
    Private Sub 競技順_DataError(sender As Object, e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles 競技順.DataError
        '例外が発生しているか確認する
        If Not (e.Exception Is Nothing) Then
            'メッセージを表示する
            MessageBox.Show(String.Format("{0}行{1}列 のセルでエラーが発生しました。" & vbCrLf & vbCrLf & _
                "説明: {2}", e.RowIndex + 1, e.ColumnIndex + 1, e.Exception.Message), "エラーが発生しました", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Defaults for a row that the user starts in the placeholder: the same values 行追加_Click uses,
    ''' except that 競技順 (0), the records (6 to 8) and 識別番号 (11) stay empty.
    ''' </summary>
    Private Sub 競技順_DefaultValuesNeeded(sender As Object, e As System.Windows.Forms.DataGridViewRowEventArgs) Handles 競技順.DefaultValuesNeeded
        '新しい行に各カラムの初期値を設定する
        e.Row.Cells(1).Value = "予選"
        e.Row.Cells(2).Value = classshokino
        e.Row.Cells(3).Value = "25m"
        e.Row.Cells(4).Value = "自由形"
        e.Row.Cells(5).Value = 0
        e.Row.Cells(9).Value = "昇順"
        e.Row.Cells(10).Value = 0
    End Sub

    ''' <summary>
    ''' Appends a row to Table and fills it with defaults, a 競技順 one above the current maximum and a
    ''' 識別番号 one above the current maximum.
    ''' </summary>
    Private Sub 行追加_Click(sender As System.Object, e As System.EventArgs) Handles 行追加.Click

        '競技順テーブルにレコードが無い場合
        If 競技順.Rows.Count = 0 Then
            ' With no rows there is no current row, so flag stops the combo handlers from writing
            ' while the combos are given the defaults.
            flag = 1
            競技順番号.Text = 1
            予選決勝コンボ.Text = "予選"
            クラス番号コンボ.Text = classshokiname
            距離コンボ.Text = "25m"
            種目コンボ.Text = "自由形"
            順序コンボ.Text = "昇順"
            得点コンボ.Text = "得点なし"
            flag = 0
        End If
        ' The added row is the one rowcnt points to, so the loop below scans only the rows before
        ' it.
        Table.Rows.Add()
        Dim rowcnt As Integer
        rowcnt = 競技順.Rows.Count - 1

        'IDの最大値と競技順の最大値を現在登録している競技順テーブルのレコードから導出。
        Dim id, sou As Integer
        ' id and sou start at 0, so an empty grid gives 1 and 1; for 競技順 values 1, 2, 5 and 識別番号
        ' 3, 7, 4 the new row gets 6 and 8.
        For i As Integer = 0 To rowcnt - 1
            If Not IsDBNull(競技順.Rows(i).Cells(0).Value) AndAlso 競技順.Rows(i).Cells(0).Value > id Then
                id = 競技順.Rows(i).Cells(0).Value
            End If
            ' 識別番号 is the key the UPDATE and DELETE use, so taking the maximum plus 1 keeps the
            ' new key distinct from the keys already in the grid.
            If 競技順.Rows(i).Cells(11).Value > sou Then
                sou = 競技順.Rows(i).Cells(11).Value
            End If
        Next


        競技順.Rows(rowcnt).Cells(0).Value = id + 1
        競技順.Rows(rowcnt).Cells(1).Value = "予選"
        競技順.Rows(rowcnt).Cells(2).Value = classshokino
        競技順.Rows(rowcnt).Cells(3).Value = "25m"
        競技順.Rows(rowcnt).Cells(4).Value = "自由形"
        競技順.Rows(rowcnt).Cells(5).Value = 0
        競技順.Rows(rowcnt).Cells(9).Value = "昇順"
        競技順.Rows(rowcnt).Cells(10).Value = 0
        競技順.Rows(rowcnt).Cells(11).Value = sou + 1
        競技順.Focus()

    End Sub

End Class
