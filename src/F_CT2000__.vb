' Shows and edits the ten channel rows of the T_ct2000取り込み table in the Jet database at
' taikaipath, fills them from a serial device, and mirrors each channel's latest count and time on
' F_プロジェクター出力. Loading fills the DataTable bound to the grid Lap. Connecting opens SerialPort1,
' whose DataReceived handler turns each CR-terminated line into a short string and hands it to
' RcvDataToTextBox on the UI thread. A two-character string selects the channel CH; a longer one
' appends a time to that channel's row, bumps its counter and writes every modified row back with
' an UPDATE. The same UPDATE loop also runs on row validation, reset and exit, and
' My.Settings.ct2000 is 1 while the form is open.
Imports System.Data.OleDb
Imports System.IO.Ports
Public Class F_CT2000取込
    Dim Adapter As OleDbDataAdapter 'データ取得のためのオブジェクト
    Dim Table As New DataTable 'データを格納するオブジェクト
    ''' <summary>
    ''' Shared by every save. Its ConnectionString is reassigned before each save, which is only
    ''' allowed while it is closed, so every save path closes it again, including on error.
    ''' </summary>
    Dim cn As New OleDbConnection 'データベースに接続するためのオブジェクト
    ''' <summary>
    ''' Rebuilt from cn before each save; the same command object carries the UPDATE and its
    ''' parameters.
    ''' </summary>
    Dim SQL As OleDbCommand 'データベースに渡すSQL文を格納するためのオブジェクト
    ''' <summary>
    ''' Channel that the next lap time goes to, 1 to 10. Row CH - 1 of Lap holds that channel, since
    ''' the rows are loaded ordered by CH.
    ''' </summary>
    Public CH As Integer

    'フォームがロードされた時の処理
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Flag that stays 1 while this form is open; the exit button and the Closed handler set it
        ' back to 0.
        My.Settings.ct2000 = 1
        'シリアルポート名をコンボボックスに追加
        Dim p() As String
        ' Lists the serial ports present now and preselects the first one, so ConnectButton has a
        ' name to use.
        p = System.IO.Ports.SerialPort.GetPortNames()
        Dim n As String
        Me.cmbPortName.Items.Clear()
        For Each n In p
            Me.cmbPortName.Items.Add(n)
        Next
        If Me.cmbPortName.Items.Count > 0 Then Me.cmbPortName.SelectedIndex = 0 '項目があったら先頭を選択

        'テーブルへの参照を設定
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
        ' CreateCommand gives a command tied to cn, which the adapter then uses as its SELECT.
        SQL = cn.CreateCommand() '空のコマンドを作る

        'データベースから読み込む
        Adapter = New OleDbDataAdapter(SQL)
        Dim builder As New OleDbCommandBuilder(Adapter)
        'SQLコマンドに選択クエリーを設定
        SQL.CommandText = "SELECT * FROM T_ct2000取り込み ORDER BY CH"
        'データセットアダプタを使ってデータセットに内容を反映
        Adapter.Fill(Table)

        ' Binding makes this table the data source that every save later reads back through
        ' Lap.DataSource.
        Lap.DataSource = Table
        '読み込んだデータベースをテーブルから削除
        Table.Dispose()
        Lap.Focus()

        Lap.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Lap.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)

        ' Columns 2 to 31 are the thirty lap columns that the reset loop and RcvDataToTextBox
        ' fill; column 1 is the counter.
        For c As Integer = 2 To 31
            Lap.Columns(c).Width = 70
        Next

        ' Sorting is turned off so row i keeps channel i + 1, which RcvDataToTextBox and the reset
        ' loop depend on.
        For Each column As DataGridViewColumn In Lap.Columns
            column.SortMode = DataGridViewColumnSortMode.NotSortable
        Next

        For c2 As Integer = 0 To 31
            Lap.Columns(c2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Next

        Me.StartPosition = FormStartPosition.Manual
        Me.Location = New Point(0, 550)

        Lap.AllowUserToResizeRows = False
        ' Column 0 is neither reset nor written by RcvDataToTextBox; making it read-only also
        ' makes paste and delete skip it.
        Lap.Columns(0).ReadOnly = True
        Lap.Columns(0).DefaultCellStyle.BackColor = Color.LightSteelBlue
        Lap.AllowUserToResizeColumns = False

        Lap.AllowUserToResizeRows = False
        ' Freezing column 1 keeps it and column 0 in view while the lap columns scroll.
        Lap.Columns(1).Frozen = True

        ' No channel is selected until the device sends one.
        CH = 0

    End Sub
    ''' <summary>
    ''' Releases the port when the form goes away; DataReceived checks IsOpen before reading.
    ''' </summary>
    Private Sub Form1_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        'フォームが閉じられる時の処理
        If Me.SerialPort1.IsOpen Then Me.SerialPort1.Close() 'ポートを閉じる
    End Sub
    ''' <summary>
    ''' Writes the grid's modified rows back, clears the open flag, then closes this form and the
    ''' projector form.
    ''' </summary>
    Private Sub ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click
        'データベースに接続
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
        SQL = cn.CreateCommand()
        'Datagirdviewに表示されている内容を取得
        Dim Table1 As DataTable = CType(Lap.DataSource, DataTable)
        Try
            ' Only rows whose RowState is Modified are sent. AcceptChanges is not called, so a row
            ' stays Modified and is written again by every later save.
            For Each row As DataRow In Table1.Rows
                Select Case row.RowState
                    Case DataRowState.Modified
                        'データベースにSQL文を渡す
                        SQL.CommandText = _
                        "UPDATE T_ct2000取り込み Set カウンタ = ?" & _
                        ",Lap1 = ?,Lap2 = ?,Lap3 = ?,Lap4 = ?,Lap5 = ?,Lap6 = ?,Lap7 = ?,Lap8 = ?,Lap9 = ?,Lap10 = ?" & _
                        ",Lap11 = ?,Lap12 = ?,Lap13 = ?,Lap14 = ?,Lap15 = ?,Lap16 = ?,Lap17 = ?,Lap18 = ?,Lap19 = ?,Lap20 = ?" & _
                        ",Lap21 = ?,Lap22 = ?,Lap23 = ?,Lap24 = ?,Lap25 = ?,Lap26 = ?,Lap27 = ?,Lap28 = ?,Lap29 = ?,Lap30 = ?" & _
                        " WHERE CH = ?" '行を更新して貰う
                        ' OleDb binds ? placeholders by position, not by name, so parameters must
                        ' be added in the order of the ? marks: counter, Lap1 to Lap30, then CH.
                        SQL.Parameters.Clear()
                        SQL.Parameters.AddWithValue("@カウンタ", row("カウンタ"))
                        For k As Integer = 1 To 30
                            ' ToString turns a DBNull lap cell into an empty string, so a blank
                            ' lap is stored as empty text.
                            SQL.Parameters.AddWithValue("@Lap" & k, row("Lap" & k).ToString())
                        Next
                        ' The original CH goes into the WHERE clause, so the stored row is still
                        ' found even if CH was changed in the table.
                        SQL.Parameters.AddWithValue("@CH", row("CH", DataRowVersion.Original))
                        ' The connection is opened and closed per row. An exception stops the
                        ' loop, so rows after the failing one are not written in this pass.
                        cn.Open()
                        SQL.ExecuteNonQuery()
                        cn.Close()
                End Select
            Next
        Catch ex As Exception
            'SQL文に誤りがあった場合等にメッセージを出す
            MessageBox.Show(ex.Message & vbCrLf & _
               "エラー発生後の編集内容は破棄されます。未入力のセルがないか、" & _
               "データの形式に誤りがないかなどを確認しながら、再度編集作業を行ってください。", _
               "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            cn.Close()
        End Try
        My.Settings.ct2000 = 0
        Me.Close()
        ' Closes the default instance of the projector form together with this one.
        F_プロジェクター出力.Close()

    End Sub


    ''' <summary>
    ''' Toggles the connection. An open port is closed; otherwise the selected name and fixed line
    ''' settings are applied and the port is opened. The button text shows what the next click will
    ''' do.
    ''' </summary>
    Private Sub ConnectButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConnectButton.Click
        '接続ボタンが押された時の処理
        If Me.SerialPort1.IsOpen Then
            ' ポートを閉じる
            Me.SerialPort1.Close()
            Me.ConnectButton.Text = "接続"
        Else
            '選択されたポート名をポート設定にコピー
            Try
                ' With nothing selected, SelectedItem is Nothing and ToString throws. The error is
                ' ignored and the port keeps its previous name, which Open then uses.
                Me.SerialPort1.PortName = Me.cmbPortName.SelectedItem.ToString()
            Catch ex As Exception
                'エラーなら何もしない
            End Try

            '他のCOMポートの設定
            Me.SerialPort1.BaudRate = 9600
            ' Together with 9600 baud above, this gives 7 data bits, even parity and two stop
            ' bits, with no flow control.
            Me.SerialPort1.DataBits = 7
            Me.SerialPort1.Parity = System.IO.Ports.Parity.Even
            Me.SerialPort1.StopBits = System.IO.Ports.StopBits.Two
            Me.SerialPort1.Handshake = System.IO.Ports.Handshake.None
            ' ReadTo decodes the received bytes with the system's default ANSI code page.
            Me.SerialPort1.Encoding = System.Text.Encoding.Default

            'ポートを開く
            Try
                Me.SerialPort1.Open()
                Me.ConnectButton.Text = "切断"
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' The event is raised on a secondary thread, not the UI thread, so grid and form updates go
    ''' through Invoke.
    ''' </summary>
    Private Sub SerialPort1_DataReceived(ByVal sender As System.Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles SerialPort1.DataReceived
        'データを受信した時の処理
        If Me.SerialPort1.IsOpen = False Then
            Exit Sub
        Else
            Try
                Dim sData As String
                Dim sDataJikanShapeUp As String
                ' Keeps reading lines while bytes remain, since one DataReceived event can cover
                ' several lines.
                Do
                sDataJikanShapeUp = ""
                ' Blocks until a carriage return arrives and returns the text before it, without
                ' the CR.
                sData = Me.SerialPort1.ReadTo(vbCr)
                'X1Cのがあるかどうか命令信号(コマンド)
                If sData.IndexOf("X1C") > 0 Then
                    sDataJikanShapeUp = Mid(sData, 6 + sData.IndexOf("X1C"), 2)
                End If
                If sData.IndexOf("X2C") > 0 Then
                    sDataJikanShapeUp = Mid(sData, 6 + sData.IndexOf("X2C"), 2)
                End If
                'X1Gのがあるかどうか経過のタイム
                If sData.IndexOf("X1G") > 0 Then
                    ' Each G marker adds a comma, the four characters right after the marker,
                    ' another comma, then eight characters after skipping three more, and ends
                    ' with CRLF. A line holding only X1G gives 1 + 4 + 1 + 8 + 2 = 16 characters.
                    sDataJikanShapeUp = sDataJikanShapeUp & "," & Mid(sData, 4 + sData.IndexOf("X1G"), 4)
                    sDataJikanShapeUp = sDataJikanShapeUp & "," & Mid(sData, 11 + sData.IndexOf("X1G"), 8) & vbCrLf
                End If
                If sData.IndexOf("X2G") > 0 Then
                    sDataJikanShapeUp = sDataJikanShapeUp & "," & Mid(sData, 4 + sData.IndexOf("X2G"), 4)
                    sDataJikanShapeUp = sDataJikanShapeUp & "," & Mid(sData, 11 + sData.IndexOf("X2G"), 8) & vbCrLf
                End If

                ' Invoke waits until RcvDataToTextBox has run on the UI thread, so lines are
                ' handled one at a time in arrival order. A line with no marker passes an empty
                ' string.
                Me.Invoke(New Delegate_RcvDataToTextBox( _
                    AddressOf RcvDataToTextBox), sDataJikanShapeUp)
                Loop While Me.SerialPort1.IsOpen AndAlso Me.SerialPort1.BytesToRead > 0

            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Decides by length. Fewer than 3 characters is a channel selection, 3 to 5 is ignored, and
    ''' anything longer is a lap line as built by DataReceived.
    ''' </summary>
    Private Sub RcvDataToTextBox(ByVal data As String)

        If data.Length < 3 Then
            ' Only "01" to "10" change CH. Any other short string, including the empty one sent
            ' for a line with no marker, leaves CH as it was.
            Select Case data
                Case "01"
                    CH = 1
                Case "02"
                    CH = 2
                Case "03"
                    CH = 3
                Case "04"
                    CH = 4
                Case "05"
                    CH = 5
                Case "06"
                    CH = 6
                Case "07"
                    CH = 7
                Case "08"
                    CH = 8
                Case "09"
                    CH = 9
                Case "10"
                    CH = 10
            End Select
        ElseIf data.Length <= 5 Then
        Else
            Dim Lane As String
            Lane = Mid(data, 2, 4)

            Dim Cnt As Integer
            ' The counter in column 1 is the number of laps already recorded. The next time goes
            ' in column Cnt + 2, because the first lap column is 2.
            Cnt = Lap.Rows(CH - 1).Cells(1).Value
            ' Stops once the last column is filled. With 32 columns, Cnt 29 writes column 31 and
            ' sets the counter to 30; Cnt 30 gives 32 >= 32, and nothing is written.
            If Cnt + 2 >= Lap.ColumnCount Then Exit Sub
            Lap.Rows(CH - 1).Cells(1).Value = Cnt + 1

            ' Characters 7 to 14 are the eight characters after the second comma. For example,
            ' ",AAAA,BBBBBBBB" gives "BBBBBBBB", which passes through Timehenkann before it is
            ' stored.
            Lap.Rows(CH - 1).Cells(Cnt + 2).Value = Timehenkann(Mid(data, 7, 8))

            ' Mirrors the new counter and time on the projector form's labels for the same
            ' channel.
            Select Case CH
                Case 1
                    F_プロジェクター出力.Count1.Text = (Cnt + 1)
                    F_プロジェクター出力.Time1.Text = Timehenkann(Mid(data, 7, 8))

                Case 2
                    F_プロジェクター出力.Count2.Text = (Cnt + 1)
                    F_プロジェクター出力.Time2.Text = Timehenkann(Mid(data, 7, 8))

                Case 3
                    F_プロジェクター出力.Count3.Text = (Cnt + 1)
                    F_プロジェクター出力.Time3.Text = Timehenkann(Mid(data, 7, 8))

                Case 4
                    F_プロジェクター出力.Count4.Text = (Cnt + 1)
                    F_プロジェクター出力.Time4.Text = Timehenkann(Mid(data, 7, 8))

                Case 5
                    F_プロジェクター出力.Count5.Text = (Cnt + 1)
                    F_プロジェクター出力.Time5.Text = Timehenkann(Mid(data, 7, 8))

                Case 6
                    F_プロジェクター出力.Count6.Text = (Cnt + 1)
                    F_プロジェクター出力.Time6.Text = Timehenkann(Mid(data, 7, 8))

                Case 7
                    F_プロジェクター出力.Count7.Text = (Cnt + 1)
                    F_プロジェクター出力.Time7.Text = Timehenkann(Mid(data, 7, 8))

                Case 8
                    F_プロジェクター出力.Count8.Text = (Cnt + 1)
                    F_プロジェクター出力.Time8.Text = Timehenkann(Mid(data, 7, 8))


                Case 9
                    F_プロジェクター出力.Count9.Text = (Cnt + 1)
                    F_プロジェクター出力.Time9.Text = Timehenkann(Mid(data, 7, 8))

                Case 10
                    F_プロジェクター出力.Count10.Text = (Cnt + 1)
                    F_プロジェクター出力.Time10.Text = Timehenkann(Mid(data, 7, 8))

            End Select
            'データベースに接続
            cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
            SQL = cn.CreateCommand()
            'Datagirdviewに表示されている内容を取得
            Dim Table2 As DataTable = CType(Lap.DataSource, DataTable)
            ' Ends any cell edit in progress before the table's rows are read.
            Lap.EndEdit()
            Try
                ' Same UPDATE loop as the exit button: only Modified rows, parameters by position,
                ' and the original CH in the WHERE clause.
                For Each row As DataRow In Table2.Rows
                    Select Case row.RowState
                        Case DataRowState.Modified
                            'データベースにSQL文を渡す
                            SQL.CommandText = _
                            "UPDATE T_ct2000取り込み Set カウンタ = ?" & _
                            ",Lap1 = ?,Lap2 = ?,Lap3 = ?,Lap4 = ?,Lap5 = ?,Lap6 = ?,Lap7 = ?,Lap8 = ?,Lap9 = ?,Lap10 = ?" & _
                            ",Lap11 = ?,Lap12 = ?,Lap13 = ?,Lap14 = ?,Lap15 = ?,Lap16 = ?,Lap17 = ?,Lap18 = ?,Lap19 = ?,Lap20 = ?" & _
                            ",Lap21 = ?,Lap22 = ?,Lap23 = ?,Lap24 = ?,Lap25 = ?,Lap26 = ?,Lap27 = ?,Lap28 = ?,Lap29 = ?,Lap30 = ?" & _
                            " WHERE CH = ?" '行を更新して貰う
                            SQL.Parameters.Clear()
                            SQL.Parameters.AddWithValue("@カウンタ", row("カウンタ"))
                            For k As Integer = 1 To 30
                                SQL.Parameters.AddWithValue("@Lap" & k, row("Lap" & k).ToString())
                            Next
                            SQL.Parameters.AddWithValue("@CH", row("CH", DataRowVersion.Original))
                            cn.Open()
                            SQL.ExecuteNonQuery()
                            cn.Close()
                    End Select
                Next
            Catch ex As Exception
                'SQL文に誤りがあった場合等にメッセージを出す
                MessageBox.Show(ex.Message & vbCrLf & _
                   "エラー発生後の編集内容は破棄されます。未入力のセルがないか、" & _
                   "データの形式に誤りがないかなどを確認しながら、再度編集作業を行ってください。", _
                   "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                cn.Close()
            End Try
        End If
        ' Set after every call, including channel selections and ignored strings, since it sits
        ' outside the If.
        My.Settings.projector = 1
    End Sub

    ''' <summary>
    ''' Clears counters and laps for rows 0 to 9, saves, then blanks the projector labels for all
    ''' ten channels.
    ''' </summary>
    Private Sub リセット_Click(sender As Object, e As EventArgs) Handles リセット.Click

        Dim i, j As Integer
        For i = 0 To 9
            ' Sets the counter back to 0 and every lap column to an empty string; column 0 is left
            ' alone.
            Lap.Rows(i).Cells(1).Value = 0
            For j = 2 To 31
                Lap.Rows(i).Cells(j).Value = ""
            Next j
        Next i
        Lap.Focus()
        ' Queues a Down then an Up key press to the focused grid, moving the current cell off its
        ' row and back.
        SendKeys.Send("{Down}")
        SendKeys.Send("{Up}")
        'データベースに接続
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
        SQL = cn.CreateCommand()
        'Datagirdviewに表示されている内容を取得
        Dim Table2 As DataTable = CType(Lap.DataSource, DataTable)
        Lap.EndEdit()
        Try
            For Each row As DataRow In Table2.Rows
                Select Case row.RowState
                    Case DataRowState.Modified
                        'データベースにSQL文を渡す
                        SQL.CommandText = _
                        "UPDATE T_ct2000取り込み Set カウンタ = ?" & _
                        ",Lap1 = ?,Lap2 = ?,Lap3 = ?,Lap4 = ?,Lap5 = ?,Lap6 = ?,Lap7 = ?,Lap8 = ?,Lap9 = ?,Lap10 = ?" & _
                        ",Lap11 = ?,Lap12 = ?,Lap13 = ?,Lap14 = ?,Lap15 = ?,Lap16 = ?,Lap17 = ?,Lap18 = ?,Lap19 = ?,Lap20 = ?" & _
                        ",Lap21 = ?,Lap22 = ?,Lap23 = ?,Lap24 = ?,Lap25 = ?,Lap26 = ?,Lap27 = ?,Lap28 = ?,Lap29 = ?,Lap30 = ?" & _
                        " WHERE CH = ?" '行を更新して貰う
                        SQL.Parameters.Clear()
                        SQL.Parameters.AddWithValue("@カウンタ", row("カウンタ"))
                        For k As Integer = 1 To 30
                            SQL.Parameters.AddWithValue("@Lap" & k, row("Lap" & k).ToString())
                        Next
                        SQL.Parameters.AddWithValue("@CH", row("CH", DataRowVersion.Original))
                        cn.Open()
                        SQL.ExecuteNonQuery()
                        cn.Close()
                End Select
            Next
        Catch ex As Exception
            'SQL文に誤りがあった場合等にメッセージを出す
            MessageBox.Show(ex.Message & vbCrLf & _
               "エラー発生後の編集内容は破棄されます。未入力のセルがないか、" & _
               "データの形式に誤りがないかなどを確認しながら、再度編集作業を行ってください。", _
               "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            cn.Close()
        End Try
        ' The labels are blanked whether or not the save above succeeded.
        F_プロジェクター出力.Time1.Text = ""
        F_プロジェクター出力.Time2.Text = ""
        F_プロジェクター出力.Time3.Text = ""
        F_プロジェクター出力.Time4.Text = ""
        F_プロジェクター出力.Time5.Text = ""
        F_プロジェクター出力.Time6.Text = ""
        F_プロジェクター出力.Time7.Text = ""
        F_プロジェクター出力.Time8.Text = ""
        F_プロジェクター出力.Time9.Text = ""
        F_プロジェクター出力.Time10.Text = ""

        F_プロジェクター出力.Count1.Text = ""
        F_プロジェクター出力.Count2.Text = ""
        F_プロジェクター出力.Count3.Text = ""
        F_プロジェクター出力.Count4.Text = ""
        F_プロジェクター出力.Count5.Text = ""
        F_プロジェクター出力.Count6.Text = ""
        F_プロジェクター出力.Count7.Text = ""
        F_プロジェクター出力.Count8.Text = ""
        F_プロジェクター出力.Count9.Text = ""
        F_プロジェクター出力.Count10.Text = ""

    End Sub
    ''' <summary>
    ''' Raised however the form closes, so the flags on the F_結果入力 instance and ct2000 are reset on
    ''' every close.
    ''' </summary>
    Private Sub F_CT2000取込_Closed(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Closed
        F_結果入力.F_結果入力Instance.取り込みフォーム = True
        F_結果入力.F_結果入力Instance.CT2000取り込み = False
        My.Settings.ct2000 = 0
    End Sub


    ''' <summary>
    ''' After a cell is validated, an empty counter becomes 0, and any value outside the CH and カウンタ
    ''' columns is passed through Timehenkann and written back.
    ''' </summary>
    Private Sub Lap_CellValidated(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Lap.CellValidated
        Dim dgv As DataGridView = DirectCast(sender, DataGridView)
        ' An empty lap cell stays empty; only the counter column is filled with 0.
        If IsDBNull(Lap.CurrentCell.Value) = True Then
            If Lap.Columns(e.ColumnIndex).Name = "カウンタ" Then
                Lap.CurrentCell.Value = 0
            End If
            Exit Sub
        End If

        Select Case Lap.Columns(e.ColumnIndex).Name
            Case "CH", "カウンタ"
            Case Else
                Dim A As String
                ' The cell value is converted to String implicitly before it goes to Timehenkann.
                A = Lap.CurrentCell.Value
                A = Timehenkann(A)
                Lap.CurrentCell.Value = A
        End Select
    End Sub

    ''' <summary>
    ''' Takes over Ctrl+V and Delete so they act on the whole selection. Handled stops the grid's
    ''' own handling of these keys.
    ''' </summary>
    Private Sub Lap_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Lap.KeyDown
        If e.Control AndAlso e.KeyCode = Keys.V Then
            If Clipboard.ContainsText Then
                PasteClipboardToDataGridView()
                e.Handled = True
            End If
        ElseIf e.KeyCode = Keys.Delete Then
            DeleteSelectedCellsValue()
            e.Handled = True
        End If

    End Sub
    'クリップボードのデータを DataGridView 上に貼り付ける
    Private Sub PasteClipboardToDataGridView()

        If Lap.SelectedCells.Count = 0 Then
            Exit Sub
        End If
        '選択されているセルの内、一番左上にあるセルの位置を調べる
        Dim topLeftCell As DataGridViewCell = Lap.SelectedCells(0)
        Dim cell As DataGridViewCell
        ' SelectedCells is not in position order, so the top-left cell is found by the smallest
        ' row, then the smallest column in that row. For example, cells (2,3), (1,5) and (1,4)
        ' give (1,4).
        For Each cell In Lap.SelectedCells
            If cell.RowIndex < topLeftCell.RowIndex OrElse _
                (cell.RowIndex = topLeftCell.RowIndex AndAlso _
                    cell.ColumnIndex < topLeftCell.ColumnIndex) Then
                topLeftCell = cell
            End If
        Next
        Dim iRow As Integer = topLeftCell.RowIndex '貼り付け先の左上にあたるセルの行インデックス
        Dim iCol As Integer = topLeftCell.ColumnIndex '貼り付け先の左上にあたるセルの列インデックス
        'クリップボードから文字列を取得して、改行とタブで分割する
        '(クリップボードのデータが Excel から取得したものだとセルの区切りがタブに、行の区切りが改行になる)
        Dim clipRows() As String = _
            Clipboard.GetText().Replace(vbCrLf, vbLf).Replace(vbCr, vbLf).Split(CChar(vbLf))

        Lap.SuspendLayout() '描画を一時停止
        ' Clipboard row i goes to grid row iRow + i, and column j to iCol + j. For example,
        ' "a<TAB>b" CRLF "c<TAB>d" CRLF pasted at (1,4) fills (1,4), (1,5), (2,4) and (2,5).
        For i As Integer = 0 To clipRows.Length - 1
            If i = clipRows.Length - 1 AndAlso clipRows(i) = "" Then
                '最後の要素が空文字列の場合は貼り付けの対象外なので、何もしない
                '(改行のみの場合、改行の後に空行を表す、空文字列が最後の要素
                '　としてセットされるため、それを「改行されました」とは考えない
                '　ようにする)
            Else
                If iRow + i >= Lap.RowCount Then
                    'データグリッドビューの行数を超えてしまう場合は抜ける
                    Exit For
                End If
                Dim clipCols() As String = clipRows(i).Split(CChar(vbTab))
                For j As Integer = 0 To clipCols.Length - 1
                    If iCol + j >= Lap.ColumnCount Then
                        'データグリッドビューの列数を超えてしまう場合は抜ける
                        Exit For
                    End If
                    ' A read-only cell such as column 0 keeps its value; the rest of the row is
                    ' still pasted.
                    If Not Lap.Rows(iRow + i).Cells(iCol + j).ReadOnly Then
                        '書き込み可能なセルの場合値をセット
                        Lap.Rows(iRow + i).Cells(iCol + j).Value = clipCols(j)
                    End If
                Next
            End If
        Next
        Lap.ResumeLayout() '再開


    End Sub


    '選択されているセルの値を削除
    Private Sub DeleteSelectedCellsValue()
        If Lap.SelectedCells.Count = 0 Then
            Exit Sub
        End If
        Lap.SuspendLayout() '描画を一時停止
        ' Clears every writable selected cell; read-only ones such as column 0 are left as they
        ' are.
        For Each cell As DataGridViewCell In Lap.SelectedCells
            If Not cell.ReadOnly Then
                ' Nothing is assigned, so the bound column receives DBNull. カウンタ is set to 0
                ' instead.
                cell.Value = If(Lap.Columns(cell.ColumnIndex).Name = "カウンタ", CObj(0), Nothing)
            End If
        Next
        Lap.ResumeLayout() '再開


    End Sub

    ''' <summary>
    ''' The menu items send key strokes to the focused control. When that is the grid, Ctrl+V and
    ''' Delete reach Lap_KeyDown, and Ctrl+C uses the grid's own copy.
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
    ''' Handling this event stops the grid's default error dialog. Row and column are shown 1-based:
    ''' RowIndex 0 and ColumnIndex 3 appear as row 1, column 4.
    ''' </summary>
    Private Sub Lap_DataError(ByVal sender As Object, ByVal e As DataGridViewDataErrorEventArgs) Handles Lap.DataError
        If Not e.Exception Is Nothing Then
            MessageBox.Show(String.Format( _
                "{0}行{1}列 のセルでエラーが発生しました。" & vbCrLf & vbCrLf & _
                "説明: {2}", e.RowIndex + 1, e.ColumnIndex + 1, e.Exception.Message), _
                "エラーが発生しました", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Saves all modified rows each time the user leaves a row, so manual edits reach the database
    ''' without the exit button.
    ''' </summary>
    Private Sub Lap_RowValidated(sender As Object, e As DataGridViewCellEventArgs) Handles Lap.RowValidated
        'データベースに接続
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
        SQL = cn.CreateCommand()
        'Datagirdviewに表示されている内容を取得
        Dim Table2 As DataTable = CType(Lap.DataSource, DataTable)
        Lap.EndEdit()
        Try
            For Each row As DataRow In Table2.Rows
                Select Case row.RowState
                    Case DataRowState.Modified
                        'データベースにSQL文を渡す
                        SQL.CommandText = _
                        "UPDATE T_ct2000取り込み Set カウンタ = ?" & _
                        ",Lap1 = ?,Lap2 = ?,Lap3 = ?,Lap4 = ?,Lap5 = ?,Lap6 = ?,Lap7 = ?,Lap8 = ?,Lap9 = ?,Lap10 = ?" & _
                        ",Lap11 = ?,Lap12 = ?,Lap13 = ?,Lap14 = ?,Lap15 = ?,Lap16 = ?,Lap17 = ?,Lap18 = ?,Lap19 = ?,Lap20 = ?" & _
                        ",Lap21 = ?,Lap22 = ?,Lap23 = ?,Lap24 = ?,Lap25 = ?,Lap26 = ?,Lap27 = ?,Lap28 = ?,Lap29 = ?,Lap30 = ?" & _
                        " WHERE CH = ?" '行を更新して貰う
                        SQL.Parameters.Clear()
                        SQL.Parameters.AddWithValue("@カウンタ", row("カウンタ"))
                        For k As Integer = 1 To 30
                            SQL.Parameters.AddWithValue("@Lap" & k, row("Lap" & k).ToString())
                        Next
                        SQL.Parameters.AddWithValue("@CH", row("CH", DataRowVersion.Original))
                        cn.Open()
                        SQL.ExecuteNonQuery()
                        cn.Close()
                End Select
            Next
        Catch ex As Exception
            'SQL文に誤りがあった場合等にメッセージを出す
            MessageBox.Show(ex.Message & vbCrLf & _
               "エラー発生後の編集内容は破棄されます。未入力のセルがないか、" & _
               "データの形式に誤りがないかなどを確認しながら、再度編集作業を行ってください。", _
               "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            cn.Close()
        End Try
    End Sub

    Private Sub Lap_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles Lap.CellEnter
        ' Turns off the input method editor whenever a cell is entered, so typed values go in
        ' directly.
        Lap.ImeMode = ImeMode.Disable
    End Sub

    Private Sub プロジェクター出力_Click(sender As Object, e As EventArgs) Handles プロジェクター出力.Click
        ' Shows the default instance of the projector form, the same instance that
        ' RcvDataToTextBox and the reset write to.
        F_プロジェクター出力.Show()
    End Sub

    Private Sub Lap_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles Lap.CellContentClick

    End Sub

    '以下はシリアルポート設定コンボボックスに渡すための定義
    Private Class BuadRateItem
        Private m_name As String = ""
        Private m_value As Integer = 0
        Public Property NAME() As String
            Get
                Return m_name
            End Get
            Set(ByVal Value As String)
                m_name = Value
            End Set
        End Property
        Public Property BAUDRATE() As Integer
            Get
                Return m_value
            End Get
            Set(ByVal Value As Integer)
                m_value = Value
            End Set
        End Property
        ''' <summary>
        ''' Returning the name lets a ComboBox display the item by its name.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return m_name
        End Function
    End Class
    ''' <summary>
    ''' Pairs a display name with a Handshake value in the same way as BuadRateItem; ToString gives
    ''' the name.
    ''' </summary>
    Private Class HandShakeItem
        Private m_name As String = ""
        Private m_value As Handshake = Handshake.None
        Public Property NAME() As String
            Get
                Return m_name
            End Get
            Set(ByVal Value As String)
                m_name = Value
            End Set
        End Property
        Public Property HANDSHAKE() As Handshake
            Get
                Return m_value
            End Get
            Set(ByVal Value As Handshake)
                m_value = Value
            End Set
        End Property
        Public Overrides Function ToString() As String
            Return m_name
        End Function
    End Class
    ''' <summary>
    ''' Matches the signature of RcvDataToTextBox, so DataReceived can pass it to Invoke.
    ''' </summary>
    Private Delegate Sub Delegate_RcvDataToTextBox(ByVal data As String)

End Class
