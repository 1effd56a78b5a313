' Loads race-time settings from the T_レース時間設定 table of the Jet database at taikaipath into 29
' DateTimePicker controls. It then writes a picker's value back to its cell each time that picker
' loses focus. The Load handler reads one row per 距離 value (25m, 50m, 100m, 200m, 400m, 800m,
' 1500m) and copies named columns into pickers 1 to 29 in that order. Each LostFocus handler
' updates the same distance and column its picker was filled from. All database work shares the
' form-level connection cn and command SQL, so every save sets the connection string while cn is
' closed, opens it, runs one UPDATE and closes it through 更新して閉じる. Enter is turned into Tab so
' that moving between pickers triggers the save, and the close button replaces this form with a
' new main menu embedded in F_水泳競技大会システム.
Imports System.Data.OleDb
''' <summary>
''' The handlers below share the fields cn, SQL and dr rather than creating their own objects. Each
''' handler is written to leave cn closed, because the next one starts by assigning its
''' ConnectionString.
''' </summary>
Public Class F_レース時間設定
    ''**********WindowForm変数宣言**********
    Dim Adapter As OleDbDataAdapter
    Dim Table As New DataTable
    ''' <summary>
    ''' Reassigned by Load and by every LostFocus handler through cn.CreateCommand, so each save
    ''' starts with an empty Parameters collection and cannot inherit the '?' value bound by an
    ''' earlier save.
    ''' </summary>
    Dim SQL As OleDbCommand    'SQL文の準備
    ''' <summary>
    ''' A single connection object serves the whole form. Its ConnectionString can only be assigned
    ''' while it is closed, which is why every handler sets it before calling Open and closes the
    ''' connection when done.
    ''' </summary>
    Dim cn As New OleDbConnection  'データベースへの接続
    ''' <summary>
    ''' Only one open reader is allowed on an OleDb connection, so Load closes each reader before
    ''' the next SELECT is executed on the same cn.
    ''' </summary>
    Dim dr As OleDbDataReader
    ''***********************************

    '''*****************************************************************
    '''PURPOSE:MDBの「T_レース時間設定」テーブルから各項目を取り出す
    '''*****************************************************************
    Private Sub F_レース時間設定_Load(sender As Object, e As EventArgs) Handles MyBase.Load 'Formを開いたときの処理，データベースに接続する
        'P1.データベース接続
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
        ' The command is created before Open; it only needs cn to be open at the moment it
        ' executes, not when it is built.
        SQL = cn.CreateCommand              'SQL文の設定
        ' This connection stays open across all seven SELECTs that follow and is closed once,
        ' after the 1500m row has been read.
        cn.Open()                           '接続成功
        'P2.T_レース時間設定テーブルを開く
        SQL.CommandText = "SELECT * FROM " & "T_レース時間設定" & " WHERE " & "距離='25m'"  'SQL文の文字列
        ' All columns of the rows whose 距離 is '25m' are selected, but only the first row returned
        ' is read. If the table held several rows for one distance, the rest would be ignored
        ' here, while the matching UPDATE handler rewrites all of them.
        dr = SQL.ExecuteReader   '実行時
        ' If no 25m row exists, Read returns False and the column access on the next line throws.
        ' That ends Load at that point, with cn still open and the later pickers left at their
        ' designer values.
        dr.Read()                'データ1行読み込み
        ' Each column value is converted implicitly from Object to Date. A Null in the column
        ' throws InvalidCastException, and a date outside the picker's MinDate to MaxDate range
        ' throws ArgumentOutOfRangeException.
        DateTimePicker1.Value = dr("自由形")
        DateTimePicker2.Value = dr("背泳ぎ")
        DateTimePicker3.Value = dr("平泳ぎ")
        DateTimePicker4.Value = dr("バタフライ")
        ' Replacing CommandText while the 25m reader is still open is allowed because nothing
        ' executes yet. The reader must still be closed, as on the next line, before ExecuteReader
        ' runs again on cn.
        SQL.CommandText = "SELECT * FROM " & "T_レース時間設定" & " WHERE " & "距離='50m'"  'SQL文の文字列
        dr.Close()               'データリーダを閉じる
        ' The 50m row fills pickers 5 to 8 from the same four stroke columns as the 25m row, in
        ' the same order: 自由形, 背泳ぎ, 平泳ぎ, バタフライ.
        dr = SQL.ExecuteReader   '実行時
        dr.Read()               'データ1行読み込み
        DateTimePicker5.Value = dr("自由形")
        DateTimePicker6.Value = dr("背泳ぎ")
        DateTimePicker7.Value = dr("平泳ぎ")
        DateTimePicker8.Value = dr("バタフライ")
        dr.Close()               'データリーダを閉じる
        ' The 100m row adds 個人メドレー, フリーリレー and メドレーリレー to the four strokes, so it fills seven
        ' pickers, 9 to 15.
        SQL.CommandText = "SELECT * FROM " & "T_レース時間設定" & " WHERE " & "距離='100m'"  'SQL文の文字列
        dr = SQL.ExecuteReader   '実行時
        dr.Read()               'データ1行読み込み
        DateTimePicker9.Value = dr("自由形")
        DateTimePicker10.Value = dr("背泳ぎ")
        DateTimePicker11.Value = dr("平泳ぎ")
        DateTimePicker12.Value = dr("バタフライ")
        DateTimePicker13.Value = dr("個人メドレー")
        DateTimePicker14.Value = dr("フリーリレー")
        DateTimePicker15.Value = dr("メドレーリレー")
        dr.Close()               'データリーダを閉じる
        ' The 200m row uses the same seven columns as the 100m row and fills pickers 16 to 22 in
        ' that same order.
        SQL.CommandText = "SELECT * FROM " & "T_レース時間設定" & " WHERE " & "距離='200m'"  'SQL文の文字列
        dr = SQL.ExecuteReader   '実行時
        dr.Read()               'データ1行読み込み
        DateTimePicker16.Value = dr("自由形")
        DateTimePicker17.Value = dr("背泳ぎ")
        DateTimePicker18.Value = dr("平泳ぎ")
        DateTimePicker19.Value = dr("バタフライ")
        DateTimePicker20.Value = dr("個人メドレー")
        DateTimePicker21.Value = dr("フリーリレー")
        DateTimePicker22.Value = dr("メドレーリレー")
        dr.Close()               'データリーダを閉じる
        ' Only 自由形 and the three medley and relay columns are read from the 400m row, into pickers
        ' 23 to 26. Any other columns of that row are not displayed or saved by this form.
        SQL.CommandText = "SELECT * FROM " & "T_レース時間設定" & " WHERE " & "距離='400m'"  'SQL文の文字列
        dr = SQL.ExecuteReader   '実行時
        dr.Read()               'データ1行読み込み
        DateTimePicker23.Value = dr("自由形")
        DateTimePicker24.Value = dr("個人メドレー")
        DateTimePicker25.Value = dr("フリーリレー")
        DateTimePicker26.Value = dr("メドレーリレー")
        dr.Close()               'データリーダを閉じる
        ' The 800m row fills pickers 27 and 28 and the 1500m row fills picker 29. The seven rows
        ' therefore cover pickers 1 to 29 consecutively: 4 + 4 + 7 + 7 + 4 + 2 + 1 = 29.
        SQL.CommandText = "SELECT * FROM " & "T_レース時間設定" & " WHERE " & "距離='800m'"  'SQL文の文字列
        dr = SQL.ExecuteReader   '実行時
        dr.Read()               'データ1行読み込み
        DateTimePicker27.Value = dr("自由形")
        DateTimePicker28.Value = dr("フリーリレー")
        dr.Close()               'データリーダを閉じる
        SQL.CommandText = "SELECT * FROM " & "T_レース時間設定" & " WHERE " & "距離='1500m'"  'SQL文の文字列
        dr = SQL.ExecuteReader   '実行時
        dr.Read()               'データ1行読み込み
        ' The 1500m row is read for 自由形 only, so this is the last value loaded before cn is
        ' closed.
        DateTimePicker29.Value = dr("自由形")
        dr.Close()               'データリーダを閉じる
        'P3.データベース接続を閉じる
        cn.Close()
        'P4.IMEを使用不可
        DateTimePicker1.ImeMode = ImeMode.Disable
        ' Disabling the IME on every picker stops Japanese input conversion from intercepting
        ' keystrokes, so typed digits reach the picker directly. This step runs only after all
        ' seven rows have loaded, so an exception during the reads also skips it.
        DateTimePicker2.ImeMode = ImeMode.Disable
        DateTimePicker3.ImeMode = ImeMode.Disable
        DateTimePicker4.ImeMode = ImeMode.Disable
        DateTimePicker5.ImeMode = ImeMode.Disable
        DateTimePicker6.ImeMode = ImeMode.Disable
        DateTimePicker7.ImeMode = ImeMode.Disable
        DateTimePicker8.ImeMode = ImeMode.Disable
        DateTimePicker9.ImeMode = ImeMode.Disable
        DateTimePicker10.ImeMode = ImeMode.Disable
        DateTimePicker11.ImeMode = ImeMode.Disable
        DateTimePicker12.ImeMode = ImeMode.Disable
        DateTimePicker13.ImeMode = ImeMode.Disable
        DateTimePicker14.ImeMode = ImeMode.Disable
        DateTimePicker15.ImeMode = ImeMode.Disable
        DateTimePicker16.ImeMode = ImeMode.Disable
        DateTimePicker17.ImeMode = ImeMode.Disable
        DateTimePicker18.ImeMode = ImeMode.Disable
        DateTimePicker19.ImeMode = ImeMode.Disable
        DateTimePicker20.ImeMode = ImeMode.Disable
        DateTimePicker21.ImeMode = ImeMode.Disable
        DateTimePicker22.ImeMode = ImeMode.Disable
        DateTimePicker23.ImeMode = ImeMode.Disable
        DateTimePicker24.ImeMode = ImeMode.Disable
        DateTimePicker25.ImeMode = ImeMode.Disable
        DateTimePicker26.ImeMode = ImeMode.Disable
        DateTimePicker27.ImeMode = ImeMode.Disable
        DateTimePicker28.ImeMode = ImeMode.Disable
        ' Picker 29 ends this list. Adding a picker means extending this list and the Load
        ' mapping, and adding LostFocus, KeyDown and KeyPress handlers for it.
        DateTimePicker29.ImeMode = ImeMode.Disable
    End Sub

    ''' <summary>
    ''' Runs the LostFocus handler's UPDATE on the open cn, and closes cn even when the UPDATE fails, so
    ''' that the next handler can set its ConnectionString.
    ''' </summary>
    Private Sub 更新して閉じる()
        ' Callers must already have opened cn and loaded SQL with a single UPDATE and its one
        ' parameter. If cn were closed, ExecuteNonQuery would throw, and Finally would still run.
        Try
            ' The affected-row count is discarded, so no caller learns whether a row changed. An
            ' OleDbException from the UPDATE still propagates out of the calling LostFocus handler
            ' after Finally has closed cn.
            SQL.ExecuteNonQuery()
        Finally
            cn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' This form is closed first and a new main menu instance is then built on every click; no
    ''' existing menu instance is looked up or reused.
    ''' </summary>
    Private Sub 閉じる_Click_1(sender As Object, e As EventArgs) Handles 閉じる.Click   '閉じるボタンをクリック時の処理
        Me.Close()      'このフォームを閉じる
        Dim F_メインメニュー As New F_メインメニュー  'メインメニューを開く
        ' A Form must have TopLevel set to False before it can be added to another control's
        ' Controls collection; otherwise Add throws an ArgumentException.
        F_メインメニュー.TopLevel = False
        F_水泳競技大会システム.Controls.Add(F_メインメニュー)
        F_メインメニュー.Show()
        ' BringToFront places the menu above any sibling controls already inside the host, so an
        ' earlier child cannot cover it.
        F_メインメニュー.BringToFront()
    End Sub

    ''' <summary>
    ''' Picker 1 saves to the 25m row's 自由形 column, the same cell Load read it from. Every LostFocus
    ''' handler keeps this order: set ConnectionString while cn is closed, create a fresh command,
    ''' set the SQL, bind the value, open, then execute and close.
    ''' </summary>
    Private Sub DateTimePicker1_LostFocus(sender As Object, e As EventArgs) Handles DateTimePicker1.LostFocus        'コントロールからフォーカスが離れた時の処理，データベース更新機能
        'P0.データベース接続
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
        ' The previous command in SQL is simply replaced, so its parameter does not carry over
        ' into this save.
        SQL = cn.CreateCommand              'SQL文の設定
        'P1.SQL文作成
        SQL.CommandText = "UPDATE T_レース時間設定 SET 自由形=? WHERE 距離='25m'"   'データ更新
        ' OleDb binds '?' placeholders by position, not by name, so the name passed here has no
        ' effect and exactly one parameter matches the one placeholder. CStr turns the Date into
        ' text in the current culture's format, and that text is the value handed to Jet.
        SQL.Parameters.AddWithValue("?", CStr(DateTimePicker1.Value))
        ' Opening only after the command is fully built means an exception while building it
        ' leaves cn closed for the next handler.
        cn.Open()                           '接続成功
        ' Updates every row whose 距離 is '25m'. If no such row exists, nothing changes and no error
        ' is raised.
        'P2.データベース接続を閉じる
        更新して閉じる()
    End Sub
    ''' <summary>
    ''' Like every LostFocus handler here, this one runs whenever focus leaves the picker, even if
    ''' the value did not change. Tabbing through the form therefore rewrites each visited cell with
    ''' its current value. This picker maps to 25m / 背泳ぎ.
    ''' </summary>
    Private Sub DateTimePicker2_LostFocus(sender As Object, e As EventArgs) Handles DateTimePicker2.LostFocus        'コントロールからフォーカスが離れた時の処理，データベース更新機能
        'P0.データベース接続
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
        SQL = cn.CreateCommand              'SQL文の設定
        'P1.SQL文作成
        SQL.CommandText = "UPDATE T_レース時間設定 SET 背泳ぎ=? WHERE 距離='25m'"   'データ更新
        SQL.Parameters.AddWithValue("?", CStr(DateTimePicker2.Value))
        cn.Open()                           '接続成功
        'P2.データベース接続を閉じる
        更新して閉じる()
    End Sub
    ''' <summary>
    ''' Picker 3 maps to 25m / 平泳ぎ, the third column Load reads from the 25m row.
    ''' </summary>
    Private Sub DateTimePicker3_LostFocus(sender As Object, e As EventArgs) Handles DateTimePicker3.LostFocus        'コントロールからフォーカスが離れた時の処理，データベース更新機能
        'P0.データベース接続
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
        SQL = cn.CreateCommand              'SQL文の設定
        'P1.SQL文作成
        SQL.CommandText = "UPDATE T_レース時間設定 SET 平泳ぎ=? WHERE 距離='25m'"   'データ更新
        SQL.Parameters.AddWithValue("?", CStr(DateTimePicker3.Value))
        cn.Open()                           '接続成功
        'P2.データベース接続を閉じる
        更新して閉じる()
    End Sub
    ''' <summary>
    ''' Picker 4 maps to 25m / バタフライ, the last of the four 25m cells.
    ''' </summary>
    Private Sub DateTimePicker4_LostFocus(sender As Object, e As EventArgs) Handles DateTimePicker4.LostFocus        'コントロールからフォーカスが離れた時の処理，データベース更新機能
        'P0.データベース接続
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
        SQL = cn.CreateCommand              'SQL文の設定
        'P1.SQL文作成
        SQL.CommandText = "UPDATE T_レース時間設定 SET バタフライ=? WHERE 距離='25m'"   'データ更新
        SQL.Parameters.AddWithValue("?", CStr(DateTimePicker4.Value))
        cn.Open()                           '接続成功
        'P2.データベース接続を閉じる
        更新して閉じる()
    End Sub
    ''' <summary>
    ''' Pickers 5 to 8 repeat the 25m stroke mapping for the 50m row, starting here with 自由形.
    ''' </summary>
    Private Sub DateTimePicker5_LostFocus(sender As Object, e As EventArgs) Handles DateTimePicker5.LostFocus        'コントロールからフォーカスが離れた時の処理，データベース更新機能
        'P0.データベース接続
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
        SQL = cn.CreateCommand              'SQL文の設定
        'P1.SQL文作成
        SQL.CommandText = "UPDATE T_レース時間設定 SET 自由形=? WHERE 距離='50m'"   'データ更新
        SQL.Parameters.AddWithValue("?", CStr(DateTimePicker5.Value))
        cn.Open()                           '接続成功
        'P2.データベース接続を閉じる
        更新して閉じる()
    End Sub
    ''' <summary>
    ''' Picker 6 maps to 50m / 背泳ぎ; the WHERE literal must stay '50m' to match Load.
    ''' </summary>
    Private Sub DateTimePicker6_LostFocus(sender As Object, e As EventArgs) Handles DateTimePicker6.LostFocus        'コントロールからフォーカスが離れた時の処理，データベース更新機能
        'P0.データベース接続
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
        SQL = cn.CreateCommand              'SQL文の設定
        'P1.SQL文作成
        SQL.CommandText = "UPDATE T_レース時間設定 SET 背泳ぎ=? WHERE 距離='50m'"   'データ更新
        SQL.Parameters.AddWithValue("?", CStr(DateTimePicker6.Value))
        cn.Open()                           '接続成功
        'P2.データベース接続を閉じる
        更新して閉じる()
    End Sub
    Private Sub DateTimePicker7_LostFocus(sender As Object, e As EventArgs) Handles DateTimePicker7.LostFocus        'コントロールからフォーカスが離れた時の処理，データベース更新機能
        'P0.データベース接続
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
        SQL = cn.CreateCommand              'SQL文の設定
        'P1.SQL文作成
        SQL.CommandText = "UPDATE T_レース時間設定 SET 平泳ぎ=? WHERE 距離='50m'"   'データ更新
        SQL.Parameters.AddWithValue("?", CStr(DateTimePicker7.Value))
        cn.Open()                           '接続成功
        'P2.データベース接続を閉じる
        更新して閉じる()
    End Sub
    ''' <summary>
    ''' Picker 8 maps to 50m / バタフライ, the last cell of the 50m row shown on this form.
    ''' </summary>
    Private Sub DateTimePicker8_LostFocus(sender As Object, e As EventArgs) Handles DateTimePicker8.LostFocus        'コントロールからフォーカスが離れた時の処理，データベース更新機能
        'P0.データベース接続
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
        SQL = cn.CreateCommand              'SQL文の設定
        'P1.SQL文作成
        SQL.CommandText = "UPDATE T_レース時間設定 SET バタフライ=? WHERE 距離='50m'"   'データ更新
        SQL.Parameters.AddWithValue("?", CStr(DateTimePicker8.Value))
        cn.Open()                           '接続成功
        'P2.データベース接続を閉じる
        更新して閉じる()
    End Sub
    ''' <summary>
    ''' Pickers 9 to 15 write the 100m row: 9 to 12 are the four strokes and 13 to 15 are 個人メドレー,
    ''' フリーリレー and メドレーリレー, matching the order Load reads them.
    ''' </summary>
    Private Sub DateTimePicker9_LostFocus(sender As Object, e As EventArgs) Handles DateTimePicker9.LostFocus        'コントロールからフォーカスが離れた時の処理，データベース更新機能
        'P0.データベース接続
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
        SQL = cn.CreateCommand              'SQL文の設定
        'P1.SQL文作成
        SQL.CommandText = "UPDATE T_レース時間設定 SET 自由形=? WHERE 距離='100m'"   'データ更新
        SQL.Parameters.AddWithValue("?", CStr(DateTimePicker9.Value))
        cn.Open()                           '接続成功
        'P2.データベース接続を閉じる
        更新して閉じる()
    End Sub
    Private Sub DateTimePicker10_LostFocus(sender As Object, e As EventArgs) Handles DateTimePicker10.LostFocus        'コントロールからフォーカスが離れた時の処理，データベース更新機能
        'P0.データベース接続
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
        SQL = cn.CreateCommand              'SQL文の設定
        'P1.SQL文作成
        SQL.CommandText = "UPDATE T_レース時間設定 SET 背泳ぎ=? WHERE 距離='100m'"   'データ更新
        SQL.Parameters.AddWithValue("?", CStr(DateTimePicker10.Value))
        cn.Open()                           '接続成功
        'P2.データベース接続を閉じる
        更新して閉じる()
    End Sub
    Private Sub DateTimePicker11_LostFocus(sender As Object, e As EventArgs) Handles DateTimePicker11.LostFocus        'コントロールからフォーカスが離れた時の処理，データベース更新機能
        'P0.データベース接続
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
        SQL = cn.CreateCommand              'SQL文の設定
        'P1.SQL文作成
        SQL.CommandText = "UPDATE T_レース時間設定 SET 平泳ぎ=? WHERE 距離='100m'"   'データ更新
        SQL.Parameters.AddWithValue("?", CStr(DateTimePicker11.Value))
        cn.Open()                           '接続成功
        'P2.データベース接続を閉じる
        更新して閉じる()
    End Sub
    Private Sub DateTimePicker12_LostFocus(sender As Object, e As EventArgs) Handles DateTimePicker12.LostFocus        'コントロールからフォーカスが離れた時の処理，データベース更新機能
        'P0.データベース接続
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
        SQL = cn.CreateCommand              'SQL文の設定
        'P1.SQL文作成
        SQL.CommandText = "UPDATE T_レース時間設定 SET バタフライ=? WHERE 距離='100m'"   'データ更新
        SQL.Parameters.AddWithValue("?", CStr(DateTimePicker12.Value))
        cn.Open()                           '接続成功
        'P2.データベース接続を閉じる
        更新して閉じる()
    End Sub
    ''' <summary>
    ''' Picker 13 is the first non-stroke column; it writes 個人メドレー for 100m.
    ''' </summary>
    Private Sub DateTimePicker13_LostFocus(sender As Object, e As EventArgs) Handles DateTimePicker13.LostFocus        'コントロールからフォーカスが離れた時の処理，データベース更新機能
        'P0.データベース接続
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
        SQL = cn.CreateCommand              'SQL文の設定
        'P1.SQL文作成
        SQL.CommandText = "UPDATE T_レース時間設定 SET 個人メドレー=? WHERE 距離='100m'"   'データ更新
        SQL.Parameters.AddWithValue("?", CStr(DateTimePicker13.Value))
        cn.Open()                           '接続成功
        'P2.データベース接続を閉じる
        更新して閉じる()
    End Sub
    Private Sub DateTimePicker14_LostFocus(sender As Object, e As EventArgs) Handles DateTimePicker14.LostFocus        'コントロールからフォーカスが離れた時の処理，データベース更新機能
        'P0.データベース接続
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
        SQL = cn.CreateCommand              'SQL文の設定
        'P1.SQL文作成
        SQL.CommandText = "UPDATE T_レース時間設定 SET フリーリレー=? WHERE 距離='100m'"   'データ更新
        SQL.Parameters.AddWithValue("?", CStr(DateTimePicker14.Value))
        cn.Open()                           '接続成功
        'P2.データベース接続を閉じる
        更新して閉じる()
    End Sub
    ''' <summary>
    ''' Picker 15 maps to 100m / メドレーリレー, the last of the seven 100m cells.
    ''' </summary>
    Private Sub DateTimePicker15_LostFocus(sender As Object, e As EventArgs) Handles DateTimePicker15.LostFocus        'コントロールからフォーカスが離れた時の処理，データベース更新機能
        'P0.データベース接続
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
        SQL = cn.CreateCommand              'SQL文の設定
        'P1.SQL文作成
        SQL.CommandText = "UPDATE T_レース時間設定 SET メドレーリレー=? WHERE 距離='100m'"   'データ更新
        SQL.Parameters.AddWithValue("?", CStr(DateTimePicker15.Value))
        cn.Open()                           '接続成功
        'P2.データベース接続を閉じる
        更新して閉じる()
    End Sub
    ''' <summary>
    ''' Pickers 16 to 22 mirror pickers 9 to 15 for the 200m row, with the same column order.
    ''' </summary>
    Private Sub DateTimePicker16_LostFocus(sender As Object, e As EventArgs) Handles DateTimePicker16.LostFocus        'コントロールからフォーカスが離れた時の処理，データベース更新機能
        'P0.データベース接続
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
        SQL = cn.CreateCommand              'SQL文の設定
        'P1.SQL文作成
        SQL.CommandText = "UPDATE T_レース時間設定 SET 自由形=? WHERE 距離='200m'"   'データ更新
        SQL.Parameters.AddWithValue("?", CStr(DateTimePicker16.Value))
        cn.Open()                           '接続成功
        'P2.データベース接続を閉じる
        更新して閉じる()
    End Sub
    Private Sub DateTimePicker17_LostFocus(sender As Object, e As EventArgs) Handles DateTimePicker17.LostFocus        'コントロールからフォーカスが離れた時の処理，データベース更新機能
        'P0.データベース接続
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
        SQL = cn.CreateCommand              'SQL文の設定
        'P1.SQL文作成
        SQL.CommandText = "UPDATE T_レース時間設定 SET 背泳ぎ=? WHERE 距離='200m'"   'データ更新
        SQL.Parameters.AddWithValue("?", CStr(DateTimePicker17.Value))
        cn.Open()                           '接続成功
        'P2.データベース接続を閉じる
        更新して閉じる()
    End Sub
    Private Sub DateTimePicker18_LostFocus(sender As Object, e As EventArgs) Handles DateTimePicker18.LostFocus        'コントロールからフォーカスが離れた時の処理，データベース更新機能
        'P0.データベース接続
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
        SQL = cn.CreateCommand              'SQL文の設定
        'P1.SQL文作成
        SQL.CommandText = "UPDATE T_レース時間設定 SET 平泳ぎ=? WHERE 距離='200m'"   'データ更新
        SQL.Parameters.AddWithValue("?", CStr(DateTimePicker18.Value))
        cn.Open()                           '接続成功
        'P2.データベース接続を閉じる
        更新して閉じる()
    End Sub
    Private Sub DateTimePicker19_LostFocus(sender As Object, e As EventArgs) Handles DateTimePicker19.LostFocus        'コントロールからフォーカスが離れた時の処理，データベース更新機能
        'P0.データベース接続
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
        SQL = cn.CreateCommand              'SQL文の設定
        'P1.SQL文作成
        SQL.CommandText = "UPDATE T_レース時間設定 SET バタフライ=? WHERE 距離='200m'"   'データ更新
        SQL.Parameters.AddWithValue("?", CStr(DateTimePicker19.Value))
        cn.Open()                           '接続成功
        'P2.データベース接続を閉じる
        更新して閉じる()
    End Sub
    ''' <summary>
    ''' Picker 20 maps to 200m / 個人メドレー, at the same position in the 200m group as picker 13 in the
    ''' 100m group.
    ''' </summary>
    Private Sub DateTimePicker20_LostFocus(sender As Object, e As EventArgs) Handles DateTimePicker20.LostFocus        'コントロールからフォーカスが離れた時の処理，データベース更新機能
        'P0.データベース接続
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
        SQL = cn.CreateCommand              'SQL文の設定
        'P1.SQL文作成
        SQL.CommandText = "UPDATE T_レース時間設定 SET 個人メドレー=? WHERE 距離='200m'"   'データ更新
        SQL.Parameters.AddWithValue("?", CStr(DateTimePicker20.Value))
        cn.Open()                           '接続成功
        'P2.データベース接続を閉じる
        更新して閉じる()
    End Sub
    Private Sub DateTimePicker21_LostFocus(sender As Object, e As EventArgs) Handles DateTimePicker21.LostFocus        'コントロールからフォーカスが離れた時の処理，データベース更新機能
        'P0.データベース接続
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
        SQL = cn.CreateCommand              'SQL文の設定
        'P1.SQL文作成
        SQL.CommandText = "UPDATE T_レース時間設定 SET フリーリレー=? WHERE 距離='200m'"   'データ更新
        SQL.Parameters.AddWithValue("?", CStr(DateTimePicker21.Value))
        cn.Open()                           '接続成功
        'P2.データベース接続を閉じる
        更新して閉じる()
    End Sub
    Private Sub DateTimePicker22_LostFocus(sender As Object, e As EventArgs) Handles DateTimePicker22.LostFocus        'コントロールからフォーカスが離れた時の処理，データベース更新機能
        'P0.データベース接続
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
        SQL = cn.CreateCommand              'SQL文の設定
        'P1.SQL文作成
        SQL.CommandText = "UPDATE T_レース時間設定 SET メドレーリレー=? WHERE 距離='200m'"   'データ更新
        SQL.Parameters.AddWithValue("?", CStr(DateTimePicker22.Value))
        cn.Open()                           '接続成功
        'P2.データベース接続を閉じる
        更新して閉じる()
    End Sub
    ''' <summary>
    ''' Pickers 23 to 26 cover the 400m row, which has no 背泳ぎ, 平泳ぎ or バタフライ picker on this form.
    ''' </summary>
    Private Sub DateTimePicker23_LostFocus(sender As Object, e As EventArgs) Handles DateTimePicker23.LostFocus        'コントロールからフォーカスが離れた時の処理，データベース更新機能
        'P0.データベース接続
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
        SQL = cn.CreateCommand              'SQL文の設定
        'P1.SQL文作成
        SQL.CommandText = "UPDATE T_レース時間設定 SET 自由形=? WHERE 距離='400m'"   'データ更新
        SQL.Parameters.AddWithValue("?", CStr(DateTimePicker23.Value))
        cn.Open()                           '接続成功
        'P2.データベース接続を閉じる
        更新して閉じる()
    End Sub
    ''' <summary>
    ''' Picker 24 writes 個人メドレー, not a stroke column, even though it directly follows the 400m 自由形
    ''' picker.
    ''' </summary>
    Private Sub DateTimePicker24_LostFocus(sender As Object, e As EventArgs) Handles DateTimePicker24.LostFocus        'コントロールからフォーカスが離れた時の処理，データベース更新機能
        'P0.データベース接続
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
        SQL = cn.CreateCommand              'SQL文の設定
        'P1.SQL文作成
        SQL.CommandText = "UPDATE T_レース時間設定 SET 個人メドレー=? WHERE 距離='400m'"   'データ更新
        SQL.Parameters.AddWithValue("?", CStr(DateTimePicker24.Value))
        cn.Open()                           '接続成功
        'P2.データベース接続を閉じる
        更新して閉じる()
    End Sub
    Private Sub DateTimePicker25_LostFocus(sender As Object, e As EventArgs) Handles DateTimePicker25.LostFocus        'コントロールからフォーカスが離れた時の処理，データベース更新機能
        'P0.データベース接続
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
        SQL = cn.CreateCommand              'SQL文の設定
        'P1.SQL文作成
        SQL.CommandText = "UPDATE T_レース時間設定 SET フリーリレー=? WHERE 距離='400m'"   'データ更新
        SQL.Parameters.AddWithValue("?", CStr(DateTimePicker25.Value))
        cn.Open()                           '接続成功
        'P2.データベース接続を閉じる
        更新して閉じる()
    End Sub
    ''' <summary>
    ''' Picker 26 maps to 400m / メドレーリレー.
    ''' </summary>
    Private Sub DateTimePicker26_LostFocus(sender As Object, e As EventArgs) Handles DateTimePicker26.LostFocus        'コントロールからフォーカスが離れた時の処理，データベース更新機能
        'P0.データベース接続
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
        SQL = cn.CreateCommand              'SQL文の設定
        'P1.SQL文作成
        SQL.CommandText = "UPDATE T_レース時間設定 SET メドレーリレー=? WHERE 距離='400m'"   'データ更新
        SQL.Parameters.AddWithValue("?", CStr(DateTimePicker26.Value))
        cn.Open()                           '接続成功
        'P2.データベース接続を閉じる
        更新して閉じる()
    End Sub
    ''' <summary>
    ''' Pickers 27 and 28 are the only 800m cells: 自由形 here and フリーリレー in the next handler.
    ''' </summary>
    Private Sub DateTimePicker27_LostFocus(sender As Object, e As EventArgs) Handles DateTimePicker27.LostFocus        'コントロールからフォーカスが離れた時の処理，データベース更新機能
        'P0.データベース接続
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
        SQL = cn.CreateCommand              'SQL文の設定
        'P1.SQL文作成
        SQL.CommandText = "UPDATE T_レース時間設定 SET 自由形=? WHERE 距離='800m'"   'データ更新
        SQL.Parameters.AddWithValue("?", CStr(DateTimePicker27.Value))
        cn.Open()                           '接続成功
        'P2.データベース接続を閉じる
        更新して閉じる()
    End Sub
    Private Sub DateTimePicker28_LostFocus(sender As Object, e As EventArgs) Handles DateTimePicker28.LostFocus        'コントロールからフォーカスが離れた時の処理，データベース更新機能
        'P0.データベース接続
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
        SQL = cn.CreateCommand              'SQL文の設定
        'P1.SQL文作成
        SQL.CommandText = "UPDATE T_レース時間設定 SET フリーリレー=? WHERE 距離='800m'"   'データ更新
        SQL.Parameters.AddWithValue("?", CStr(DateTimePicker28.Value))
        cn.Open()                           '接続成功
        'P2.データベース接続を閉じる
        更新して閉じる()
    End Sub
    ''' <summary>
    ''' Picker 29 is the only 1500m cell and writes 自由形.
    ''' </summary>
    Private Sub DateTimePicker29_LostFocus(sender As Object, e As EventArgs) Handles DateTimePicker29.LostFocus        'コントロールからフォーカスが離れた時の処理，データベース更新機能
        'P0.データベース接続
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
        SQL = cn.CreateCommand              'SQL文の設定
        'P1.SQL文作成
        SQL.CommandText = "UPDATE T_レース時間設定 SET 自由形=? WHERE 距離='1500m'"   'データ更新
        SQL.Parameters.AddWithValue("?", CStr(DateTimePicker29.Value))
        cn.Open()                           '接続成功
        'P2.データベース接続を閉じる
        更新して閉じる()
    End Sub


    ''***********************************************************************************************
    ''*************************Enterでカーソル移動 ここから******************************************
    ''***********************************************************************************************
    Private Sub DateTimePicker1_KeyDown(sender As Object, e As KeyEventArgs) Handles DateTimePicker1.KeyDown     'Enterボタンを押したときにタブを押したのと同じ動作（次のコントロールへ移動）
        ' SendKeys queues a Tab keystroke to the active window, so focus advances in the form's
        ' tab order and the picker's LostFocus handler saves its value. Which control comes next
        ' is decided by the tab order, not by this code.
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{Tab}")
    End Sub

    Private Sub DateTimePicker1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles DateTimePicker1.KeyPress   'Enter音を無効化
        ' Chr(Keys.Enter) and Chr(Keys.Escape) are characters 13 and 27. Marking them handled
        ' stops the picker's default response, the beep, for both keys. KeyDown has already issued
        ' the Tab for Enter by the time KeyPress runs.
        If e.KeyChar = Chr(Keys.Enter) OrElse e.KeyChar = Chr(Keys.Escape) Then e.Handled = True
    End Sub

    Private Sub DateTimePicker2_KeyDown(sender As Object, e As KeyEventArgs) Handles DateTimePicker2.KeyDown     'Enterボタンを押したときにタブを押したのと同じ動作（次のコントロールへ移動）
        ' Every picker from 1 to 29 has an identical KeyDown and KeyPress pair; a change to the
        ' Enter behavior has to be made in each of them.
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{Tab}")
    End Sub

    Private Sub DateTimePicker2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles DateTimePicker2.KeyPress   'Enter音を無効化
        If e.KeyChar = Chr(Keys.Enter) OrElse e.KeyChar = Chr(Keys.Escape) Then e.Handled = True
    End Sub
    Private Sub DateTimePicker3_KeyPress(sender As Object, e As KeyPressEventArgs) Handles DateTimePicker3.KeyPress   'Enter音を無効化
        If e.KeyChar = Chr(Keys.Enter) OrElse e.KeyChar = Chr(Keys.Escape) Then e.Handled = True
    End Sub

    Private Sub DateTimePicker3_KeyDown(sender As Object, e As KeyEventArgs) Handles DateTimePicker3.KeyDown     'Enterボタンを押したときにタブを押したのと同じ動作（次のコントロールへ移動）
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{Tab}")
    End Sub

    Private Sub DateTimePicker4_KeyPress(sender As Object, e As KeyPressEventArgs) Handles DateTimePicker4.KeyPress   'Enter音を無効化
        If e.KeyChar = Chr(Keys.Enter) OrElse e.KeyChar = Chr(Keys.Escape) Then e.Handled = True
    End Sub

    Private Sub DateTimePicker4_KeyDown(sender As Object, e As KeyEventArgs) Handles DateTimePicker4.KeyDown     'Enterボタンを押したときにタブを押したのと同じ動作（次のコントロールへ移動）
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{Tab}")
    End Sub
    Private Sub DateTimePicker5_KeyPress(sender As Object, e As KeyPressEventArgs) Handles DateTimePicker5.KeyPress   'Enter音を無効化
        If e.KeyChar = Chr(Keys.Enter) OrElse e.KeyChar = Chr(Keys.Escape) Then e.Handled = True
    End Sub

    Private Sub DateTimePicker5_KeyDown(sender As Object, e As KeyEventArgs) Handles DateTimePicker5.KeyDown     'Enterボタンを押したときにタブを押したのと同じ動作（次のコントロールへ移動）
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{Tab}")
    End Sub

    Private Sub DateTimePicker6_KeyPress(sender As Object, e As KeyPressEventArgs) Handles DateTimePicker6.KeyPress   'Enter音を無効化
        If e.KeyChar = Chr(Keys.Enter) OrElse e.KeyChar = Chr(Keys.Escape) Then e.Handled = True
    End Sub

    Private Sub DateTimePicker6_KeyDown(sender As Object, e As KeyEventArgs) Handles DateTimePicker6.KeyDown     'Enterボタンを押したときにタブを押したのと同じ動作（次のコントロールへ移動）
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{Tab}")
    End Sub
    Private Sub DateTimePicker7_KeyPress(sender As Object, e As KeyPressEventArgs) Handles DateTimePicker7.KeyPress   'Enter音を無効化
        If e.KeyChar = Chr(Keys.Enter) OrElse e.KeyChar = Chr(Keys.Escape) Then e.Handled = True
    End Sub

    Private Sub DateTimePicker7_KeyDown(sender As Object, e As KeyEventArgs) Handles DateTimePicker7.KeyDown     'Enterボタンを押したときにタブを押したのと同じ動作（次のコントロールへ移動）
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{Tab}")
    End Sub

    Private Sub DateTimePicker8_KeyPress(sender As Object, e As KeyPressEventArgs) Handles DateTimePicker8.KeyPress   'Enter音を無効化
        If e.KeyChar = Chr(Keys.Enter) OrElse e.KeyChar = Chr(Keys.Escape) Then e.Handled = True
    End Sub

    Private Sub DateTimePicker8_KeyDown(sender As Object, e As KeyEventArgs) Handles DateTimePicker8.KeyDown     'Enterボタンを押したときにタブを押したのと同じ動作（次のコントロールへ移動）
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{Tab}")
    End Sub

    Private Sub DateTimePicker9_KeyDown(sender As Object, e As KeyEventArgs) Handles DateTimePicker9.KeyDown     'Enterボタンを押したときにタブを押したのと同じ動作（次のコントロールへ移動）
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{Tab}")
    End Sub

    Private Sub DateTimePicker9_KeyPress(sender As Object, e As KeyPressEventArgs) Handles DateTimePicker9.KeyPress   'Enter音を無効化
        If e.KeyChar = Chr(Keys.Enter) OrElse e.KeyChar = Chr(Keys.Escape) Then e.Handled = True
    End Sub


    ''' <summary>
    ''' Picker 10's handlers do not appear at this point; they come after picker 19's. Each handler
    ''' is bound by its Handles clause, so its position in the class has no effect.
    ''' </summary>
    Private Sub DateTimePicker11_KeyDown(sender As Object, e As KeyEventArgs) Handles DateTimePicker11.KeyDown     'Enterボタンを押したときにタブを押したのと同じ動作（次のコントロールへ移動）
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{Tab}")
    End Sub

    Private Sub DateTimePicker11_KeyPress(sender As Object, e As KeyPressEventArgs) Handles DateTimePicker11.KeyPress   'Enter音を無効化
        If e.KeyChar = Chr(Keys.Enter) OrElse e.KeyChar = Chr(Keys.Escape) Then e.Handled = True
    End Sub
    Private Sub DateTimePicker12_KeyDown(sender As Object, e As KeyEventArgs) Handles DateTimePicker12.KeyDown     'Enterボタンを押したときにタブを押したのと同じ動作（次のコントロールへ移動）
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{Tab}")
    End Sub

    Private Sub DateTimePicker12_KeyPress(sender As Object, e As KeyPressEventArgs) Handles DateTimePicker12.KeyPress   'Enter音を無効化
        If e.KeyChar = Chr(Keys.Enter) OrElse e.KeyChar = Chr(Keys.Escape) Then e.Handled = True
    End Sub
    Private Sub DateTimePicker13_KeyDown(sender As Object, e As KeyEventArgs) Handles DateTimePicker13.KeyDown     'Enterボタンを押したときにタブを押したのと同じ動作（次のコントロールへ移動）
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{Tab}")
    End Sub

    Private Sub DateTimePicker13_KeyPress(sender As Object, e As KeyPressEventArgs) Handles DateTimePicker13.KeyPress   'Enter音を無効化
        If e.KeyChar = Chr(Keys.Enter) OrElse e.KeyChar = Chr(Keys.Escape) Then e.Handled = True
    End Sub
    Private Sub DateTimePicker14_KeyDown(sender As Object, e As KeyEventArgs) Handles DateTimePicker14.KeyDown     'Enterボタンを押したときにタブを押したのと同じ動作（次のコントロールへ移動）
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{Tab}")
    End Sub

    Private Sub DateTimePicker14_KeyPress(sender As Object, e As KeyPressEventArgs) Handles DateTimePicker14.KeyPress   'Enter音を無効化
        If e.KeyChar = Chr(Keys.Enter) OrElse e.KeyChar = Chr(Keys.Escape) Then e.Handled = True
    End Sub
    Private Sub DateTimePicker15_KeyDown(sender As Object, e As KeyEventArgs) Handles DateTimePicker15.KeyDown     'Enterボタンを押したときにタブを押したのと同じ動作（次のコントロールへ移動）
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{Tab}")
    End Sub

    Private Sub DateTimePicker15_KeyPress(sender As Object, e As KeyPressEventArgs) Handles DateTimePicker15.KeyPress   'Enter音を無効化
        If e.KeyChar = Chr(Keys.Enter) OrElse e.KeyChar = Chr(Keys.Escape) Then e.Handled = True
    End Sub
    Private Sub DateTimePicker16_KeyDown(sender As Object, e As KeyEventArgs) Handles DateTimePicker16.KeyDown     'Enterボタンを押したときにタブを押したのと同じ動作（次のコントロールへ移動）
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{Tab}")
    End Sub

    Private Sub DateTimePicker16_KeyPress(sender As Object, e As KeyPressEventArgs) Handles DateTimePicker16.KeyPress   'Enter音を無効化
        If e.KeyChar = Chr(Keys.Enter) OrElse e.KeyChar = Chr(Keys.Escape) Then e.Handled = True
    End Sub
    Private Sub DateTimePicker17_KeyDown(sender As Object, e As KeyEventArgs) Handles DateTimePicker17.KeyDown     'Enterボタンを押したときにタブを押したのと同じ動作（次のコントロールへ移動）
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{Tab}")
    End Sub

    Private Sub DateTimePicker17_KeyPress(sender As Object, e As KeyPressEventArgs) Handles DateTimePicker17.KeyPress   'Enter音を無効化
        If e.KeyChar = Chr(Keys.Enter) OrElse e.KeyChar = Chr(Keys.Escape) Then e.Handled = True
    End Sub
    Private Sub DateTimePicker18_KeyDown(sender As Object, e As KeyEventArgs) Handles DateTimePicker18.KeyDown     'Enterボタンを押したときにタブを押したのと同じ動作（次のコントロールへ移動）
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{Tab}")
    End Sub

    Private Sub DateTimePicker18_KeyPress(sender As Object, e As KeyPressEventArgs) Handles DateTimePicker18.KeyPress   'Enter音を無効化
        If e.KeyChar = Chr(Keys.Enter) OrElse e.KeyChar = Chr(Keys.Escape) Then e.Handled = True
    End Sub
    Private Sub DateTimePicker19_KeyDown(sender As Object, e As KeyEventArgs) Handles DateTimePicker19.KeyDown     'Enterボタンを押したときにタブを押したのと同じ動作（次のコントロールへ移動）
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{Tab}")
    End Sub

    Private Sub DateTimePicker19_KeyPress(sender As Object, e As KeyPressEventArgs) Handles DateTimePicker19.KeyPress   'Enter音を無効化
        If e.KeyChar = Chr(Keys.Enter) OrElse e.KeyChar = Chr(Keys.Escape) Then e.Handled = True
    End Sub
    ''' <summary>
    ''' Picker 10's KeyDown and KeyPress pair sits here, out of numeric order, but behaves exactly
    ''' like the others.
    ''' </summary>
    Private Sub DateTimePicker10_KeyDown(sender As Object, e As KeyEventArgs) Handles DateTimePicker10.KeyDown     'Enterボタンを押したときにタブを押したのと同じ動作（次のコントロールへ移動）
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{Tab}")
    End Sub

    Private Sub DateTimePicker10_KeyPress(sender As Object, e As KeyPressEventArgs) Handles DateTimePicker10.KeyPress   'Enter音を無効化
        If e.KeyChar = Chr(Keys.Enter) OrElse e.KeyChar = Chr(Keys.Escape) Then e.Handled = True
    End Sub
    Private Sub DateTimePicker20_KeyDown(sender As Object, e As KeyEventArgs) Handles DateTimePicker20.KeyDown     'Enterボタンを押したときにタブを押したのと同じ動作（次のコントロールへ移動）
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{Tab}")
    End Sub

    Private Sub DateTimePicker20_KeyPress(sender As Object, e As KeyPressEventArgs) Handles DateTimePicker20.KeyPress   'Enter音を無効化
        If e.KeyChar = Chr(Keys.Enter) OrElse e.KeyChar = Chr(Keys.Escape) Then e.Handled = True
    End Sub
    Private Sub DateTimePicker21_KeyDown(sender As Object, e As KeyEventArgs) Handles DateTimePicker21.KeyDown     'Enterボタンを押したときにタブを押したのと同じ動作（次のコントロールへ移動）
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{Tab}")
    End Sub

    Private Sub DateTimePicker21_KeyPress(sender As Object, e As KeyPressEventArgs) Handles DateTimePicker21.KeyPress   'Enter音を無効化
        If e.KeyChar = Chr(Keys.Enter) OrElse e.KeyChar = Chr(Keys.Escape) Then e.Handled = True
    End Sub
    Private Sub DateTimePicker22_KeyDown(sender As Object, e As KeyEventArgs) Handles DateTimePicker22.KeyDown     'Enterボタンを押したときにタブを押したのと同じ動作（次のコントロールへ移動）
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{Tab}")
    End Sub

    Private Sub DateTimePicker22_KeyPress(sender As Object, e As KeyPressEventArgs) Handles DateTimePicker22.KeyPress   'Enter音を無効化
        If e.KeyChar = Chr(Keys.Enter) OrElse e.KeyChar = Chr(Keys.Escape) Then e.Handled = True
    End Sub
    Private Sub DateTimePicker23_KeyDown(sender As Object, e As KeyEventArgs) Handles DateTimePicker23.KeyDown     'Enterボタンを押したときにタブを押したのと同じ動作（次のコントロールへ移動）
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{Tab}")
    End Sub

    Private Sub DateTimePicker23_KeyPress(sender As Object, e As KeyPressEventArgs) Handles DateTimePicker23.KeyPress   'Enter音を無効化
        If e.KeyChar = Chr(Keys.Enter) OrElse e.KeyChar = Chr(Keys.Escape) Then e.Handled = True
    End Sub
    Private Sub DateTimePicker24_KeyDown(sender As Object, e As KeyEventArgs) Handles DateTimePicker24.KeyDown     'Enterボタンを押したときにタブを押したのと同じ動作（次のコントロールへ移動）
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{Tab}")
    End Sub

    Private Sub DateTimePicker24_KeyPress(sender As Object, e As KeyPressEventArgs) Handles DateTimePicker24.KeyPress   'Enter音を無効化
        If e.KeyChar = Chr(Keys.Enter) OrElse e.KeyChar = Chr(Keys.Escape) Then e.Handled = True
    End Sub
    Private Sub DateTimePicker25_KeyDown(sender As Object, e As KeyEventArgs) Handles DateTimePicker25.KeyDown     'Enterボタンを押したときにタブを押したのと同じ動作（次のコントロールへ移動）
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{Tab}")
    End Sub

    Private Sub DateTimePicker25_KeyPress(sender As Object, e As KeyPressEventArgs) Handles DateTimePicker25.KeyPress   'Enter音を無効化
        If e.KeyChar = Chr(Keys.Enter) OrElse e.KeyChar = Chr(Keys.Escape) Then e.Handled = True
    End Sub
    Private Sub DateTimePicker26_KeyDown(sender As Object, e As KeyEventArgs) Handles DateTimePicker26.KeyDown     'Enterボタンを押したときにタブを押したのと同じ動作（次のコントロールへ移動）
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{Tab}")
    End Sub

    Private Sub DateTimePicker26_KeyPress(sender As Object, e As KeyPressEventArgs) Handles DateTimePicker26.KeyPress   'Enter音を無効化
        If e.KeyChar = Chr(Keys.Enter) OrElse e.KeyChar = Chr(Keys.Escape) Then e.Handled = True
    End Sub
    Private Sub DateTimePicker27_KeyDown(sender As Object, e As KeyEventArgs) Handles DateTimePicker27.KeyDown     'Enterボタンを押したときにタブを押したのと同じ動作（次のコントロールへ移動）
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{Tab}")
    End Sub

    Private Sub DateTimePicker27_KeyPress(sender As Object, e As KeyPressEventArgs) Handles DateTimePicker27.KeyPress   'Enter音を無効化
        If e.KeyChar = Chr(Keys.Enter) OrElse e.KeyChar = Chr(Keys.Escape) Then e.Handled = True
    End Sub
    Private Sub DateTimePicker28_KeyDown(sender As Object, e As KeyEventArgs) Handles DateTimePicker28.KeyDown     'Enterボタンを押したときにタブを押したのと同じ動作（次のコントロールへ移動）
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{Tab}")
    End Sub

    Private Sub DateTimePicker28_KeyPress(sender As Object, e As KeyPressEventArgs) Handles DateTimePicker28.KeyPress   'Enter音を無効化
        If e.KeyChar = Chr(Keys.Enter) OrElse e.KeyChar = Chr(Keys.Escape) Then e.Handled = True
    End Sub
    ''' <summary>
    ''' The Tab sent from picker 29 moves focus to whatever control the form's tab order places
    ''' next, which fires this picker's LostFocus save just as for the other pickers.
    ''' </summary>
    Private Sub DateTimePicker29_KeyDown(sender As Object, e As KeyEventArgs) Handles DateTimePicker29.KeyDown     'Enterボタンを押したときにタブを押したのと同じ動作（次のコントロールへ移動）
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{Tab}")
    End Sub

    ''' <summary>
    ''' Escape is suppressed here as well as Enter. This is the last of the 29 KeyPress handlers.
    ''' </summary>
    Private Sub DateTimePicker29_KeyPress(sender As Object, e As KeyPressEventArgs) Handles DateTimePicker29.KeyPress   'Enter音を無効化
        If e.KeyChar = Chr(Keys.Enter) OrElse e.KeyChar = Chr(Keys.Escape) Then e.Handled = True
    End Sub
    ''***********************************************************************************************
    ''*************************Enterでカーソル移動 ここまで******************************************
    ''***********************************************************************************************
End Class
