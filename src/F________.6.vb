' Lets the operator enter relay orders. It lists the relay events from Q_競技順 and loads one group
' (組) of the chosen event's T_エントリー情報 rows into a single DataTable, which is shown both by the
' スタートリスト repeater and the エントリー情報 grid. The event list sets kyougino, relayclassno and kumisuu,
' and kumino tracks the group on screen; the group buttons change kumino, save, then refill the
' table through the shared Adapter. Every handler that leaves the current group, the close button
' and grid row validation first run the same loop that writes Modified rows back with UPDATE
' statements, because Tbl.Clear discards unsaved edits. Swimmer names are picked from 選手検索リスト,
' which is filled by a free search or by clicking a team label, and handlers that touch the
' database open and close the one shared connection around their own work.
Imports System.Data.OleDb

Public Class F_リレーオーダー

    ''' <summary>
    ''' Its SelectCommand is SQL2, whose text is rewritten before each Fill so that it selects the
    ''' event and group now shown.
    ''' </summary>
    Dim Adapter As OleDbDataAdapter
    ''' <summary>
    ''' The one DataTable behind both スタートリスト and エントリー情報; handlers fetch it back as
    ''' エントリー情報.DataSource, so Tbl and Table are the same object.
    ''' </summary>
    Dim Table As New DataTable
    ''' <summary>
    ''' Shared by every database handler; each sets the connection string from taikaipath before use
    ''' and closes the connection when done.
    ''' </summary>
    Dim cn As New OleDbConnection
    ''' <summary>
    ''' Reused for the UPDATE save loops and for reading the selected event's row in Q_競技順, so its
    ''' parameters must be cleared between those uses.
    ''' </summary>
    Dim SQL As OleDbCommand
    Dim SQL2 As OleDbCommand
    Dim SQL3 As OleDbCommand
    ''' <summary>
    ''' 競技順 of the selected event, used as プログラムNo in the entry query.
    ''' </summary>
    Dim kyougino As Integer
    ''' <summary>
    ''' Number of groups in the selected event, read from 組数; it bounds kumino for the navigation
    ''' buttons.
    ''' </summary>
    Dim kumisuu As Integer
    ''' <summary>
    ''' Group now shown, kept between 1 and kumisuu by the buttons; reset to 1 on load and on every
    ''' event change.
    ''' </summary>
    Dim kumino As Integer
    ''' <summary>
    ''' クラス番号 of the selected event, taken from the hidden list column; it limits the team-click
    ''' search to that class.
    ''' </summary>
    Dim relayclassno As Integer
    ''' <summary>
    ''' Team filter text, set from 所属検索 or from a clicked team label.
    ''' </summary>
    Dim SName As String
    Dim swimmername As String

    Private Sub F_リレーオーダー_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Selecting プログラムNo 0 on load still gives Fill the table's columns, so the bindings below
        ' can be made before any event is picked.
        kyougino = 0
        '初期化：開始時は常に1組目から表示
        kumino = 1

        'まず，Q_競技順の中からリレー競技の情報を抜き出し，表示
        'このテーブルはクエリーの結果なので参照するだけ→DataReaderを使う
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath

        SQL = cn.CreateCommand
        '種目がフリーリレーかメドレーリレーのQ_競技順の情報を全て抽出してDataReaderに与える
        SQL.CommandText = "SELECT * FROM Q_競技順 WHERE 種目 = 'フリーリレー' OR 種目 = 'メドレーリレー' ORDER BY 競技順"

        cn.Open()
        ' The reader stays open while the list is filled; cn.Close at the end of Load releases it.
        Dim DR As OleDbDataReader = SQL.ExecuteReader

        競技リスト.HeaderStyle = ColumnHeaderStyle.None

        Dim i As Integer = 0
        With 競技リスト
            .View = View.Details
            '列見出しの設定
            .Columns.Add(Text:="競技番号", Width:=30,
                             TextAlign:=HorizontalAlignment.Left)
            .Columns.Add(Text:="予選決勝", Width:=80,
                             TextAlign:=HorizontalAlignment.Left)
            ' Width 0 hides クラス番号 but keeps it as SubItems(2), which the event-change handler
            ' reads into relayclassno.
            .Columns.Add(Text:="クラス番号", Width:=0,
                             TextAlign:=HorizontalAlignment.Right)
            .Columns.Add(Text:="クラス区分名", Width:=100,
                             TextAlign:=HorizontalAlignment.Right)
            .Columns.Add(Text:="距離", Width:=100,
                             TextAlign:=HorizontalAlignment.Right)
            .Columns.Add(Text:="種目", Width:=100,
                             TextAlign:=HorizontalAlignment.Left)

            ' Items(i) addresses the item just added, so i must advance exactly once per row read.
            Do While DR.Read
                .Items.Add(Text:=DR("競技順"), ImageIndex:=i)
                .Items(i).SubItems.Add(DR("予選決勝"))
                .Items(i).SubItems.Add(DR("クラス番号"))
                .Items(i).SubItems.Add(DR("クラス区分名"))
                .Items(i).SubItems.Add(DR("距離"))
                .Items(i).SubItems.Add(DR("種目"))
                i = i + 1
            Loop
        End With


        SQL2 = cn.CreateCommand
        'レース情報を抜き出してDataAdapterとDataTableに渡す
        Adapter = New OleDbDataAdapter(SQL2)
        ' The builder is attached to Adapter, but no Adapter.Update call appears; rows are saved
        ' by explicit UPDATE statements instead.
        Dim CommandBuilder As New OleDbCommandBuilder(Adapter)

        'プログラムNo=0かつ組=1のエントリー情報を抽出
        SQL2.CommandText = "SELECT * FROM T_エントリー情報 WHERE プログラムNo = " & kyougino & " AND 組 = " & kumino & " ORDER BY レーン"

        'DataAdapterのFillメソッドでSQLの処理結果をDataTableに格納
        '→ 結果を取得してDataTableに流し込む処理はDataAdapterが請け負ってくれる
        Adapter.Fill(Table)

        ''''''''DataBindの設定''''''''

        'スタートリスト上のコントロールを，DataTable上のデータに紐づけ
        'DataBindingsコレクションのAddメソッドを使用
        'テキストボックスはText(値がsetされたときに反映),ラベルはTextプロパティに紐づけ
        'スタートリストにDataTableに紐づけたDataSourceを設定

        ''''ラベル''''
        エントリー番号.DataBindings.Add("Text", Table, "エントリー番号")
        氏名.DataBindings.Add("Text", Table, "氏名")
        レーン.DataBindings.Add("Text", Table, "レーン")
        所属.DataBindings.Add("Text", Table, "所属")

        ''''コンボボックス''''
        事由2.DataBindings.Add("Text", Table, "事由")

        ''''テキストボックス''''
        第１泳者.DataBindings.Add("Text", Table, "第一泳者")
        第２泳者.DataBindings.Add("Text", Table, "第二泳者")
        第３泳者.DataBindings.Add("Text", Table, "第三泳者")
        第４泳者.DataBindings.Add("Text", Table, "第四泳者")


        スタートリスト.DataSource = Table

        所属検索.SelectionAlignment = HorizontalAlignment.Center
        クラス区分検索.SelectionAlignment = HorizontalAlignment.Center

        ''''''''参考までにエントリー情報テーブルを載せる処理''''''''
        エントリー情報.DataSource = Table

        cn.Close()
    End Sub

    Private Sub 競技リスト_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 競技リスト.SelectedIndexChanged

        ' A newly chosen event always starts at its first group, matching the button states set
        ' below.
        kumino = 1

        ' Changing the selection also raises this event while the old item is deselected; with
        ' nothing selected that pass does nothing.
        If 競技リスト.SelectedItems.Count <> 0 Then
            '先に前の競技で編集した内容を反映する
            cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
            SQL = cn.CreateCommand
            ' Still holds the previous event's group, so the loop saves it before it is replaced.
            Dim Tbl As DataTable = エントリー情報.DataSource
            Try
                For Each R As DataRow In Tbl.Rows
                    ' Only Modified rows are written; no AcceptChanges follows, so a saved row
                    ' keeps that state until Tbl.Clear removes it.
                    Select Case R.RowState
                        Case DataRowState.Modified  '以前に比べて内容が変わっている
                            ' OleDb binds ? placeholders by position, so the AddWithValue calls
                            ' must keep this order; the parameter names play no part.
                            SQL.CommandText =
                            "UPDATE T_エントリー情報 Set 事由 = ?,第一泳者 = ?,第二泳者 = ?,第三泳者 = ?,第四泳者 = ? WHERE エントリー番号 = ?"
                            SQL.Parameters.Clear()
                            ' ToString turns a DBNull field into an empty string before it is
                            ' written.
                            SQL.Parameters.AddWithValue("@事由", R("事由").ToString())
                            SQL.Parameters.AddWithValue("@第一泳者", R("第一泳者").ToString())
                            SQL.Parameters.AddWithValue("@第二泳者", R("第二泳者").ToString())
                            SQL.Parameters.AddWithValue("@第三泳者", R("第三泳者").ToString())
                            SQL.Parameters.AddWithValue("@第四泳者", R("第四泳者").ToString())
                            ' The original key still finds the stored record even if エントリー番号 was
                            ' edited in the grid.
                            SQL.Parameters.AddWithValue("@エントリー番号", R("エントリー番号", DataRowVersion.Original))
                            cn.Open()
                            SQL.ExecuteNonQuery()
                            cn.Close()
                    End Select
                Next
            Catch ex As Exception
                ' The exception ends the loop, so rows after the failing one are not written on
                ' this pass; the Catch also closes the connection the failed statement left open.
                MessageBox.Show(ex.Message & vbCrLf _
      & "エラー発生後の編集内容は破棄されます。" _
      & "未入力のセルがないか、データの形式に誤りがないかなどを確認しながら、再度編集作業を行ってください。",
      "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                cn.Close()
            End Try


            'リレー競技がアクティブになるたびにそのプロパティを読んでkyouginoを更新
            Dim LVI As ListViewItem = 競技リスト.SelectedItems(0)

            ' The first list column holds 競技順; its text is converted implicitly to Integer.
            kyougino = LVI.Text

            ' SubItems(2) is the zero-width クラス番号 column.
            relayclassno = LVI.SubItems(2).Text

            cn.Open()
            SQL.CommandText = "SELECT * FROM Q_競技順 WHERE 競技順 = " & kyougino
            ' Removes the UPDATE parameters still attached to SQL from the save loop.
            SQL.Parameters.Clear()
            Dim DR As OleDbDataReader = SQL.ExecuteReader
            DR.Read()

            ' Only the first matching row is read. E.g. 組数 3 enables 次組 and 最終組, 1 disables them,
            ' and 0 also disables them and shows 0 as the group number.
            kumisuu = DR("組数")

            前組.Enabled = False
            最初組.Enabled = False

            検索.Enabled = True
            '組選択盤面の制御はすべてこの場所で行う
            If kumisuu > 1 Then
                '次組と最終組を押せるようにする
                次組.Enabled = True
                最終組.Enabled = True
                '組数字の変更
                組数字.Text = 1
            ElseIf kumisuu = 1 Then
                次組.Enabled = False
                最終組.Enabled = False
                組数字.Text = 1
            Else
                次組.Enabled = False
                最終組.Enabled = False
                組数字.Text = 0
            End If

            '新しいキーでSQL文を呼んで表示しなおす
            SQL2.CommandText = "SELECT * FROM T_エントリー情報 WHERE プログラムNo = " & kyougino & " AND 組 = " & kumino & " ORDER BY レーン"

            ' Clear drops the old rows, and their Modified states, before Fill loads group 1 of
            ' the new event; cn is open at this point, so Fill leaves it open for the cn.Close
            ' below.
            Tbl.Clear()
            Adapter.Fill(Tbl)
            スタートリスト.DataSource = Tbl

            cn.Close()
        End If
    End Sub


    Private Sub 閉じる_Click(sender As Object, e As EventArgs) Handles 閉じる.Click
        '編集内容を更新

        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
        SQL = cn.CreateCommand
        ' Runs the save loop once more so that edits in the shown group reach the database before
        ' the form closes.
        Dim Tbl As DataTable = エントリー情報.DataSource

        Try
            For Each R As DataRow In Tbl.Rows
                Select Case R.RowState
                    Case DataRowState.Modified  '以前に比べて内容が変わっている
                        SQL.CommandText =
            "UPDATE T_エントリー情報 Set 事由 = ?,第一泳者 = ?,第二泳者 = ?,第三泳者 = ?,第四泳者 = ? WHERE エントリー番号 = ?"
                        SQL.Parameters.Clear()
                        SQL.Parameters.AddWithValue("@事由", R("事由").ToString())
                        SQL.Parameters.AddWithValue("@第一泳者", R("第一泳者").ToString())
                        SQL.Parameters.AddWithValue("@第二泳者", R("第二泳者").ToString())
                        SQL.Parameters.AddWithValue("@第三泳者", R("第三泳者").ToString())
                        SQL.Parameters.AddWithValue("@第四泳者", R("第四泳者").ToString())
                        SQL.Parameters.AddWithValue("@エントリー番号", R("エントリー番号", DataRowVersion.Original))
                        cn.Open()
                        SQL.ExecuteNonQuery()
                        cn.Close()
                End Select
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message & vbCrLf _
  & "エラー発生後の編集内容は破棄されます。" _
  & "未入力のセルがないか、データの形式に誤りがないかなどを確認しながら、再度編集作業を行ってください。",
  "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            cn.Close()
        End Try

        ' After this form closes, a new main menu is hosted as a child inside F_水泳競技大会システム.
        Me.Close()
        Dim F2 As New F_メインメニュー()
        ' A Form must have TopLevel set to False before it can be added to another control's
        ' Controls collection.
        F2.TopLevel = False
        F_水泳競技大会システム.Controls.Add(F2)
        F2.Show()
        F2.BringToFront()
    End Sub

    Private Sub 次組_Click(sender As Object, e As EventArgs) Handles 次組.Click
        前組.Enabled = True
        最初組.Enabled = True
        ' Incrementing before the save does not change what is saved, because each UPDATE is keyed
        ' by the row's own エントリー番号.
        kumino = kumino + 1
        組数字.Text = kumino.ToString
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
        SQL = cn.CreateCommand
        Dim Tbl As DataTable = エントリー情報.DataSource
        Try
            For Each R As DataRow In Tbl.Rows
                Select Case R.RowState
                    Case DataRowState.Modified  '以前に比べて内容が変わっている
                        SQL.CommandText =
     "UPDATE T_エントリー情報 Set 事由 = ?,第一泳者 = ?,第二泳者 = ?,第三泳者 = ?,第四泳者 = ? WHERE エントリー番号 = ?"
                        SQL.Parameters.Clear()
                        SQL.Parameters.AddWithValue("@事由", R("事由").ToString())
                        SQL.Parameters.AddWithValue("@第一泳者", R("第一泳者").ToString())
                        SQL.Parameters.AddWithValue("@第二泳者", R("第二泳者").ToString())
                        SQL.Parameters.AddWithValue("@第三泳者", R("第三泳者").ToString())
                        SQL.Parameters.AddWithValue("@第四泳者", R("第四泳者").ToString())
                        SQL.Parameters.AddWithValue("@エントリー番号", R("エントリー番号", DataRowVersion.Original))
                        cn.Open()
                        SQL.ExecuteNonQuery()
                        cn.Close()
                End Select
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message & vbCrLf _
&              "エラー発生後の編集内容は破棄されます。" _
&              "未入力のセルがないか、データの形式に誤りがないかなどを確認しながら、再度編集作業を行ってください。",
               "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            cn.Close()
        End Try

        ' E.g. with kumisuu 3, moving from group 2 to group 3 disables 次組 and 最終組.
        If kumino = kumisuu Then
            次組.Enabled = False
            最終組.Enabled = False
        End If
        SQL2.CommandText = "SELECT * FROM T_エントリー情報 WHERE プログラムNo = " & kyougino & " AND 組 = " & kumino & " ORDER BY レーン"
        'レース情報テーブルを空にしてから選手を表示
        Tbl.Clear()
        ' The connection is closed here, so Fill opens and closes it on its own.
        Adapter.Fill(Tbl)
        スタートリスト.DataSource = Tbl
    End Sub

    Private Sub 前組_Click(sender As Object, e As EventArgs) Handles 前組.Click


        '次組を押せる状態にする
        次組.Enabled = True
        最終組.Enabled = True

        '組数の更新
        kumino = kumino - 1
        '組数ラベルの更新

        組数字.Text = kumino.ToString
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
        SQL = cn.CreateCommand
        Dim Tbl As DataTable = エントリー情報.DataSource

        Try
            For Each R As DataRow In Tbl.Rows
                Select Case R.RowState
                    Case DataRowState.Modified  '以前に比べて内容が変わっている
                        SQL.CommandText =
            "UPDATE T_エントリー情報 Set 事由 = ?,第一泳者 = ?,第二泳者 = ?,第三泳者 = ?,第四泳者 = ? WHERE エントリー番号 = ?"
                        SQL.Parameters.Clear()
                        SQL.Parameters.AddWithValue("@事由", R("事由").ToString())
                        SQL.Parameters.AddWithValue("@第一泳者", R("第一泳者").ToString())
                        SQL.Parameters.AddWithValue("@第二泳者", R("第二泳者").ToString())
                        SQL.Parameters.AddWithValue("@第三泳者", R("第三泳者").ToString())
                        SQL.Parameters.AddWithValue("@第四泳者", R("第四泳者").ToString())
                        SQL.Parameters.AddWithValue("@エントリー番号", R("エントリー番号", DataRowVersion.Original))
                        cn.Open()
                        SQL.ExecuteNonQuery()
                        cn.Close()
                End Select
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message & vbCrLf _
&              "エラー発生後の編集内容は破棄されます。" _
&              "未入力のセルがないか、データの形式に誤りがないかなどを確認しながら、再度編集作業を行ってください。",
               "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            cn.Close()
        End Try

        ' E.g. stepping from group 2 to group 1 disables the backward buttons.
        If kumino = 1 Then
            前組.Enabled = False
            最初組.Enabled = False
        End If

        'レース情報テーブルを空にしてから選手を表示
        SQL2.CommandText = "SELECT * FROM T_エントリー情報 WHERE プログラムNo = " & kyougino & " AND 組 = " & kumino & " ORDER BY レーン"
        Tbl.Clear()
        Adapter.Fill(Tbl)
        スタートリスト.DataSource = Tbl
    End Sub

    Private Sub 最初組_Click(sender As Object, e As EventArgs) Handles 最初組.Click

        '前の組と次の組を押せるようにする
        次組.Enabled = True
        最終組.Enabled = True
        前組.Enabled = False
        最初組.Enabled = False

        ' The jump target is fixed, and the save below still covers the group being left.
        kumino = 1
        組数字.Text = kumino.ToString

        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
        SQL = cn.CreateCommand
        Dim Tbl As DataTable = エントリー情報.DataSource

        Try
            For Each R As DataRow In Tbl.Rows
                Select Case R.RowState
                    Case DataRowState.Modified  '以前に比べて内容が変わっている
                        SQL.CommandText =
            "UPDATE T_エントリー情報 Set 事由 = ?,第一泳者 = ?,第二泳者 = ?,第三泳者 = ?,第四泳者 = ? WHERE エントリー番号 = ?"
                        SQL.Parameters.Clear()
                        SQL.Parameters.AddWithValue("@事由", R("事由").ToString())
                        SQL.Parameters.AddWithValue("@第一泳者", R("第一泳者").ToString())
                        SQL.Parameters.AddWithValue("@第二泳者", R("第二泳者").ToString())
                        SQL.Parameters.AddWithValue("@第三泳者", R("第三泳者").ToString())
                        SQL.Parameters.AddWithValue("@第四泳者", R("第四泳者").ToString())
                        SQL.Parameters.AddWithValue("@エントリー番号", R("エントリー番号", DataRowVersion.Original))
                        cn.Open()
                        SQL.ExecuteNonQuery()
                        cn.Close()
                End Select
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message & vbCrLf _
&              "エラー発生後の編集内容は破棄されます。" _
&              "未入力のセルがないか、データの形式に誤りがないかなどを確認しながら、再度編集作業を行ってください。",
               "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            cn.Close()
        End Try

        'レース情報テーブルを空にしてから選手を表示
        SQL2.CommandText = "SELECT * FROM T_エントリー情報 WHERE プログラムNo = " & kyougino & " AND 組 = " & kumino & " ORDER BY レーン"
        Tbl.Clear()
        Adapter.Fill(Tbl)
        スタートリスト.DataSource = Tbl
    End Sub


    Private Sub 最終組_Click(sender As Object, e As EventArgs) Handles 最終組.Click

        '前の組と次の組を押せるようにする
        前組.Enabled = True
        最初組.Enabled = True
        最終組.Enabled = False
        次組.Enabled = False

        ' Jumps to the last group counted in Q_競技順 for the selected event.
        kumino = kumisuu
        組数字.Text = kumino.ToString

        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
        SQL = cn.CreateCommand
        Dim Tbl As DataTable = エントリー情報.DataSource

        Try
            For Each R As DataRow In Tbl.Rows
                Select Case R.RowState
                    Case DataRowState.Modified  '以前に比べて内容が変わっている
                        SQL.CommandText =
           "UPDATE T_エントリー情報 Set 事由 = ?,第一泳者 = ?,第二泳者 = ?,第三泳者 = ?,第四泳者 = ? WHERE エントリー番号 = ?"
                        SQL.Parameters.Clear()
                        SQL.Parameters.AddWithValue("@事由", R("事由").ToString())
                        SQL.Parameters.AddWithValue("@第一泳者", R("第一泳者").ToString())
                        SQL.Parameters.AddWithValue("@第二泳者", R("第二泳者").ToString())
                        SQL.Parameters.AddWithValue("@第三泳者", R("第三泳者").ToString())
                        SQL.Parameters.AddWithValue("@第四泳者", R("第四泳者").ToString())
                        SQL.Parameters.AddWithValue("@エントリー番号", R("エントリー番号", DataRowVersion.Original))
                        cn.Open()
                        SQL.ExecuteNonQuery()
                        cn.Close()
                End Select
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message & vbCrLf _
&              "エラー発生後の編集内容は破棄されます。" _
&              "未入力のセルがないか、データの形式に誤りがないかなどを確認しながら、再度編集作業を行ってください。",
               "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            cn.Close()
        End Try

        'レース情報テーブルを空にしてから選手を表示
        SQL2.CommandText = "SELECT * FROM T_エントリー情報 WHERE プログラムNo = " & kyougino & " AND 組 = " & kumino & " ORDER BY レーン"
        Tbl.Clear()
        Adapter.Fill(Tbl)
        スタートリスト.DataSource = Tbl
    End Sub

    Private Sub 検索_Click(sender As Object, e As EventArgs) Handles 検索.Click
        Dim i As Integer = 0

        ' An empty box leaves SName unchanged, but the branches taken for an empty box do not use
        ' it.
        If 所属検索.Text <> "" Then
            SName = 所属検索.Text
        End If

        Dim Cl As Integer
        If クラス区分検索.Text <> "" Then
            Try
                ' The implicit conversion throws on non-numeric text, and the Catch reports it
                ' before any connection is opened.
                Cl = クラス区分検索.Text
            Catch ex As Exception
                MessageBox.Show("0以上の整数値を入力してください。",
                "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                クラス区分検索.Text = ""
                Exit Sub
            End Try
        End If

        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
        SQL3 = cn.CreateCommand

        cn.Open()

        ' The four variants cover each combination of team and class filter. All of them exclude
        ' relay entries and rows whose 事由 is 対象外, and DISTINCT merges a swimmer entered in several
        ' individual events into one line when the selected columns match.
        If 所属検索.Text = "" Then
            If クラス区分検索.Text = "" Then
                SQL3.CommandText =
                "SELECT DISTINCT クラス区分,氏名,所属,学年,第一泳者,第二泳者,第三泳者,第四泳者 FROM T_エントリー情報 WHERE 氏名 not like '""' And エントリー種目<>'フリーリレー' And エントリー種目<>'メドレーリレー' And 事由<>'対象外' ORDER BY 所属,学年 DESC;"
            Else
                SQL3.CommandText =
                "SELECT DISTINCT クラス区分,氏名,所属,学年,第一泳者,第二泳者,第三泳者,第四泳者 FROM T_エントリー情報 WHERE 氏名 not like '""' And クラス区分=" & Cl & "  And エントリー種目<>'フリーリレー' And エントリー種目<>'メドレーリレー' And 事由<>'対象外' ORDER BY 所属,学年 DESC;"
            End If
        Else
            If クラス区分検索.Text = "" Then
                SQL3.CommandText =
                        "SELECT DISTINCT クラス区分,氏名,所属,学年,第一泳者,第二泳者,第三泳者,第四泳者 FROM T_エントリー情報 WHERE 所属 like ? And エントリー種目<>'フリーリレー' And エントリー種目<>'メドレーリレー' And 事由<>'対象外' ORDER BY 所属,学年 DESC;"
                ' The team text is wrapped in % so LIKE matches any 所属 that contains it, and it is
                ' bound to the single ? placeholder; the class number goes into the text as an
                ' integer.
                SQL3.Parameters.AddWithValue("@所属", "%" & SName & "%")
            Else
                SQL3.CommandText =
                        "SELECT DISTINCT クラス区分,氏名,所属,学年,第一泳者,第二泳者,第三泳者,第四泳者 FROM T_エントリー情報 WHERE 所属 like ? And クラス区分=" & Cl & " And エントリー種目<>'フリーリレー' And エントリー種目<>'メドレーリレー' And 事由<>'対象外' ORDER BY 所属,学年 DESC;"
                SQL3.Parameters.AddWithValue("@所属", "%" & SName & "%")
            End If
        End If

        Dim DR As OleDbDataReader = SQL3.ExecuteReader

        選手検索リスト.Clear()
        選手検索リスト.HeaderStyle = ColumnHeaderStyle.None
        ' Clear removed the columns as well as the items, so the columns are added again on every
        ' search.
        With 選手検索リスト
            .View = View.Details
            .Columns.Add(Text:="クラス区分", Width:=20,
                             TextAlign:=HorizontalAlignment.Right)
            .Columns.Add(Text:="氏名", Width:=110,
                             TextAlign:=HorizontalAlignment.Left)
            .Columns.Add(Text:="所属", Width:=85,
                             TextAlign:=HorizontalAlignment.Left)

            Do While DR.Read
                ' Only クラス区分, 氏名 and 所属 are shown; the double-click handler reads 氏名 from
                ' SubItems(1).
                .Items.Add(Text:=DR("クラス区分"), ImageIndex:=i)
                .Items(i).SubItems.Add(DR("氏名"))
                .Items(i).SubItems.Add(DR("所属"))
                i = i + 1
            Loop
        End With
        cn.Close()
    End Sub


    ''' <summary>
    ''' Handles a click on a team label in a repeater item: it lists that team's swimmers in the
    ''' selected event's class and makes that item current.
    ''' </summary>
    Private Sub 所属_Click(sender As Object, e As EventArgs) Handles 所属.Click

        Dim i As Integer = 0

        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
        SQL3 = cn.CreateCommand

        cn.Open()

        ' The row of the clicked label is made current, so later entries go to the same team.
        Dim clicked As Control = CType(sender, Control)
        スタートリスト.CurrentItemIndex = CType(clicked.Parent, Microsoft.VisualBasic.PowerPacks.DataRepeaterItem).ItemIndex
        SName = clicked.Text
        ' Matches the team exactly and uses the event's class number. Unlike 検索, this query does
        ' not exclude 事由 対象外. The team and class are then copied into the search boxes, so the
        ' filter is visible and 検索 can reuse it.
        SQL3.CommandText =
            "SELECT DISTINCT クラス区分,氏名,所属,学年,第一泳者,第二泳者,第三泳者,第四泳者 FROM T_エントリー情報 WHERE 所属 = ? And クラス区分=" & relayclassno & " And エントリー種目<>'フリーリレー' And エントリー種目<>'メドレーリレー' ORDER BY 所属,学年 DESC;"
        SQL3.Parameters.AddWithValue("@所属", SName)
        Dim DR As OleDbDataReader = SQL3.ExecuteReader

        選手検索リスト.Clear()
        選手検索リスト.HeaderStyle = ColumnHeaderStyle.None
        With 選手検索リスト
            .View = View.Details
            .Columns.Add(Text:="クラス区分", Width:=20,
                             TextAlign:=HorizontalAlignment.Right)
            .Columns.Add(Text:="氏名", Width:=110,
                             TextAlign:=HorizontalAlignment.Left)
            .Columns.Add(Text:="所属", Width:=85,
                             TextAlign:=HorizontalAlignment.Left)

            Do While DR.Read
                .Items.Add(Text:=DR("クラス区分"), ImageIndex:=i)
                .Items(i).SubItems.Add(DR("氏名"))
                .Items(i).SubItems.Add(DR("所属"))
                i = i + 1
            Loop
        End With

        所属検索.Text = SName
        クラス区分検索.Text = relayclassno

        cn.Close()

    End Sub

    Private Sub 選手検索リスト_DoubleClick(sender As Object, e As EventArgs) Handles 選手検索リスト.DoubleClick
        ' SelectedItems(0) is the row that was double-clicked; the name comes from its 氏名 column.
        Dim LVI As ListViewItem = 選手検索リスト.SelectedItems(0)

        swimmername = LVI.SubItems(1).Text

        ' Fills the first empty swimmer box of the current team, so legs are entered in order from
        ' 1 to 4. E.g. with legs 1 and 2 already set, the name goes to 第３泳者.
        If スタートリスト.CurrentItem.Controls("第１泳者").Text = "" Then
            スタートリスト.CurrentItem.Controls("第１泳者").Text = swimmername
            スタートリスト.CurrentItem.Controls("第１泳者").Focus()
        ElseIf スタートリスト.CurrentItem.Controls("第２泳者").Text = "" Then
            スタートリスト.CurrentItem.Controls("第２泳者").Text = swimmername
            スタートリスト.CurrentItem.Controls("第２泳者").Focus()
        ElseIf スタートリスト.CurrentItem.Controls("第３泳者").Text = "" Then
            スタートリスト.CurrentItem.Controls("第３泳者").Text = swimmername
            スタートリスト.CurrentItem.Controls("第３泳者").Focus()
        ElseIf スタートリスト.CurrentItem.Controls("第４泳者").Text = "" Then
            スタートリスト.CurrentItem.Controls("第４泳者").Text = swimmername
            スタートリスト.CurrentItem.Controls("第４泳者").Focus()
        Else
            ' All four boxes are full, so nothing is written; a leg has to be cleared before it
            ' can be replaced.
            MessageBox.Show("このチームは既にリレーオーダーが入力されています。他のチームのリレーオーダーを入力する場合は、そのチーム選択してください。なお、このチームのリレーオーダーを訂正する場合は、訂正したい泳者を削除してから再度入力しなおしてください。。",
                "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub


    Private Sub 第１泳者_KeyDown(sender As Object, e As KeyEventArgs) Handles 第１泳者.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter moves focus to the next control in tab order, so the next leg can be typed
            ' straight away.
            SendKeys.Send("{Tab}")
        End If
    End Sub

    Private Sub 第２泳者_KeyDown(sender As Object, e As KeyEventArgs) Handles 第２泳者.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{Tab}")
        End If
    End Sub

    Private Sub 第３泳者_KeyDown(sender As Object, e As KeyEventArgs) Handles 第３泳者.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{Tab}")
        End If
    End Sub

    Private Sub 第４泳者_KeyDown(sender As Object, e As KeyEventArgs) Handles 第４泳者.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' From the last leg, three Shift+Tab steps move focus three controls back in the tab
            ' order.
            SendKeys.Send("+{Tab}")
            SendKeys.Send("+{Tab}")
            SendKeys.Send("+{Tab}")
        End If
    End Sub

    Private Sub 第１泳者_KeyPress(sender As Object, e As KeyPressEventArgs) Handles 第１泳者.KeyPress
        ' KeyDown has already queued the focus move for Enter; marking Enter and Escape as handled
        ' keeps the text box from acting on them.
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
        ElseIf e.KeyChar = ChrW(Keys.Escape) Then
            e.Handled = True
        End If
    End Sub

    Private Sub 第２泳者_KeyPress(sender As Object, e As KeyPressEventArgs) Handles 第２泳者.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
        ElseIf e.KeyChar = ChrW(Keys.Escape) Then
            e.Handled = True
        End If
    End Sub

    Private Sub 第３泳者_KeyPress(sender As Object, e As KeyPressEventArgs) Handles 第３泳者.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
        ElseIf e.KeyChar = ChrW(Keys.Escape) Then
            e.Handled = True
        End If
    End Sub
    Private Sub 第４泳者_KeyPress(sender As Object, e As KeyPressEventArgs) Handles 第４泳者.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
        ElseIf e.KeyChar = ChrW(Keys.Escape) Then
            e.Handled = True
        End If
    End Sub

    Private Sub 第１泳者_GotFocus(sender As Object, e As EventArgs) Handles 第１泳者.GotFocus
        ' Late-bound call on sender; selecting all the text makes typing replace the whole name.
        sender.SelectAll()
    End Sub

    Private Sub 第２泳者_GotFocus(sender As Object, e As EventArgs) Handles 第２泳者.GotFocus
        sender.SelectAll()
    End Sub

    Private Sub 第３泳者_GotFocus(sender As Object, e As EventArgs) Handles 第３泳者.GotFocus
        sender.SelectAll()
    End Sub


    Private Sub 第４泳者_GotFocus(sender As Object, e As EventArgs) Handles 第４泳者.GotFocus
        sender.SelectAll()
    End Sub

    Private Sub 事由2_KeyDown(sender As Object, e As KeyEventArgs) Handles 事由2.KeyDown
        ' Enter moves to the next team's 事由2; an exception from stepping past the last item is
        ' swallowed by the empty Catch and focus stays where it is.
        If e.KeyCode = Keys.Enter Then
            '行の移動
            Try
                スタートリスト.CurrentItemIndex = スタートリスト.CurrentItemIndex + 1
                スタートリスト.CurrentItem.Controls("事由2").Focus()
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Runs for each item the repeater clones from its template, adding the blank, 棄権 and 対象外
    ''' choices to that item's 事由2.
    ''' </summary>
    Private Sub スタートリスト_ItemCloned(sender As Object, e As Microsoft.VisualBasic.PowerPacks.DataRepeaterItemEventArgs) Handles スタートリスト.ItemCloned

        Dim comboan As ComboBox
        comboan = e.DataRepeaterItem.Controls("事由2")
        comboan.Items.Add("")
        comboan.Items.Add("棄権")
        comboan.Items.Add("対象外")
    End Sub

    Private Sub 事由2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 事由2.SelectedIndexChanged
        '選択された事由をエントリー情報の事由の列に反映する

        Dim currentrow As Integer
        ' Relies on the grid's current row following the repeater's current item, since both are
        ' bound to Table.
        currentrow = エントリー情報.CurrentCell.RowIndex

        ' Cells(16) is written as the 事由 field that the save loop reads, so this depends on the
        ' grid's column order.
        Select Case スタートリスト.CurrentItem.Controls("事由2").Text
            Case "棄権"
                エントリー情報.Rows(currentrow).Cells(16).Value = "棄権"


            Case "対象外"
                エントリー情報.Rows(currentrow).Cells(16).Value = "対象外"

            Case ""
                エントリー情報.Rows(currentrow).Cells(16).Value = ""

        End Select

    End Sub

    Private Sub エントリー情報_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles エントリー情報.CellContentClick


    End Sub

    Private Sub エントリー情報_RowValidated(sender As Object, e As DataGridViewCellEventArgs) Handles エントリー情報.RowValidated
        '編集内容を更新

        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
        SQL = cn.CreateCommand
        Dim Tbl As DataTable = エントリー情報.DataSource
        エントリー情報.EndEdit()

        Try
            ' Runs each time the user leaves a grid row, rewriting every row that is still
            ' Modified since the last refill.
            For Each R As DataRow In Tbl.Rows
                Select Case R.RowState
                    Case DataRowState.Modified  '以前に比べて内容が変わっている
                        SQL.CommandText =
            "UPDATE T_エントリー情報 Set 事由 = ?,第一泳者 = ?,第二泳者 = ?,第三泳者 = ?,第四泳者 = ? WHERE エントリー番号 = ?"
                        SQL.Parameters.Clear()
                        SQL.Parameters.AddWithValue("@事由", R("事由").ToString())
                        SQL.Parameters.AddWithValue("@第一泳者", R("第一泳者").ToString())
                        SQL.Parameters.AddWithValue("@第二泳者", R("第二泳者").ToString())
                        SQL.Parameters.AddWithValue("@第三泳者", R("第三泳者").ToString())
                        SQL.Parameters.AddWithValue("@第四泳者", R("第四泳者").ToString())
                        SQL.Parameters.AddWithValue("@エントリー番号", R("エントリー番号", DataRowVersion.Original))
                        cn.Open()
                        SQL.ExecuteNonQuery()
                        cn.Close()
                End Select
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message & vbCrLf _
  & "エラー発生後の編集内容は破棄されます。" _
  & "未入力のセルがないか、データの形式に誤りがないかなどを確認しながら、再度編集作業を行ってください。",
  "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            cn.Close()
        End Try
    End Sub
End Class
