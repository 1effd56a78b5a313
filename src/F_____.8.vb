' Handles result entry for one event in the swimming-meet system. Lap and goal times typed into
' the Lap grid are converted and written back, and selected times are mirrored into the current
' item of the スタートリスト repeater. Repeater items get their reason choices and a relay-dependent
' layout. One button opens the import form inside the main form. Another appends one heat of
' placeholder entries to the current event, then rewrites the running heat count of every entry.
' The form-level fields shumoku, kyori, kumisuu, kyougino, classno, cn, SQL, SQL2, Adapter, Table
' and Table2 are shared across these handlers.
Imports System.Data.OleDb
Partial Public Class F_結果入力
    Inherits System.Windows.Forms.Form

    '「大会タブ」で選択した大会のデータを受け取る変数

    '確定によるLap入力時のタイム変換
    Private Sub Lap_CellValidated(sender As Object, e As DataGridViewCellEventArgs) Handles Lap.CellValidated
        Dim wks_dgv As DataGridView = CType(sender, DataGridView)
        'DBNullがだと入力後アクティブでないがCell色設定後の
        '次の入力者が入れないため通さないIF文を作る
        If Not IsDBNull(Lap.CurrentCell.Value) Then

            Select Case Lap.Columns(e.ColumnIndex).Name
                ' Every lap column and the goal column pass the typed text through Timehenkann and
                ' store the returned string back into the same cell, so the grid holds the
                ' converted form.
                Case "Lap25m", "Lap50m", "Lap75m",
                     "Lap100m", "Lap150m", "Lap200m", "Lap250m", "Lap300m", "Lap350m",
                     "Lap400m", "Lap450m", "Lap500m", "Lap550m", "Lap600m", "Lap650m",
                     "Lap700m", "Lap750m", "Lap800m", "Lap850m", "Lap900m", "Lap950m",
                     "Lap1000m", "Lap1050m", "Lap1100m", "Lap1150m", "Lap1200m",
                     "Lap1250m", "Lap1300m", "Lap1350m", "Lap1400m", "Lap1450m"

                    Dim laptime As String
                    laptime = Lap.CurrentCell.Value
                    laptime = Timehenkann(laptime)

                    'laptimeに値を確定（変換）
                    Lap.CurrentCell.Value = laptime

                Case "ゴールタイム"
                    Dim laptime As String
                    laptime = Lap.CurrentCell.Value
                    laptime = Timehenkann(laptime)

                    'laptimeに値を確定（変換）
                    Lap.CurrentCell.Value = laptime

                    'ゴールタイムが確定されて、フォームclosingより遅く
                    'データリピータに不連動データが入るのを阻止
                    Dim wks_item As Control = スタートリスト.CurrentItem
                    ' The goal time is also copied into the ゴールタイム2 text box of the repeater item
                    ' currently selected, keeping the repeater display in step with the grid row.
                    Dim wks_text As TextBox = CType(wks_item.Controls("ゴールタイム2"), TextBox)
                    wks_text.Text = Lap.CurrentRow.Cells("ゴールタイム").Value

            End Select

            '途中種目は距離がlapと一緒でないため
            '距離でも検索する
            If shumoku = "メドレーリレー" Or shumoku = "フリーリレー" Then
                ' For relays the split that counts as the official intermediate time depends on
                ' the distance. For example, with kyori "4×100m", confirming Lap100m copies that
                ' cell to 途中正式時間 and to the repeater's 途中正式時間2 box. Other lap columns leave both
                ' untouched.
                Select Case kyori
                    Case "4×25m", "100m"
                        Select Case Lap.Columns(e.ColumnIndex).Name
                            Case "Lap25m"
                                Lap.CurrentRow.Cells("途中正式時間").Value = Lap.CurrentRow.Cells("Lap25m").Value
                                '途中正式時間とデータリピータのLap25mタイムをとりこんでる状態で
                                'タイム確定後に置き換える
                                Dim wks_item As Control = スタートリスト.CurrentItem
                                Dim wks_text As TextBox = CType(wks_item.Controls("途中正式時間2"), TextBox)
                                wks_text.Text = Lap.CurrentRow.Cells("Lap25m").Value
                        End Select

                    Case "4×50m", "200m"
                        Select Case Lap.Columns(e.ColumnIndex).Name
                            Case "Lap50m"
                                Lap.CurrentRow.Cells("途中正式時間").Value = Lap.CurrentRow.Cells("Lap50m").Value
                                '途中正式時間とデータリピータのLap50mタイムをとりこんでる状態で
                                'タイム確定後に置き換える
                                Dim wks_item As Control = スタートリスト.CurrentItem
                                Dim wks_text As TextBox = CType(wks_item.Controls("途中正式時間2"), TextBox)
                                wks_text.Text = Lap.CurrentRow.Cells("Lap50m").Value
                        End Select

                    Case "4×100m", "400m"
                        Select Case Lap.Columns(e.ColumnIndex).Name
                            Case "Lap100m"
                                Lap.CurrentRow.Cells("途中正式時間").Value = Lap.CurrentRow.Cells("Lap100m").Value
                                '途中正式時間とデータリピータのLap100mタイムをとりこんでる状態で
                                'タイム確定後に置き換える
                                Dim wks_item As Control = スタートリスト.CurrentItem
                                Dim wks_text As TextBox = CType(wks_item.Controls("途中正式時間2"), TextBox)
                                wks_text.Text = Lap.CurrentRow.Cells("Lap100m").Value
                        End Select

                    Case "4×200m", "800m"
                        Select Case Lap.Columns(e.ColumnIndex).Name
                            Case "Lap200m"
                                Lap.CurrentRow.Cells("途中正式時間").Value = Lap.CurrentRow.Cells("Lap200m").Value
                                '途中正式時間とデータリピータのLap200mタイムをとりこんでる状態で
                                'タイム確定後に置き換える
                                Dim wks_item As Control = スタートリスト.CurrentItem
                                Dim wks_text As TextBox = CType(wks_item.Controls("途中正式時間2"), TextBox)
                                wks_text.Text = Lap.CurrentRow.Cells("Lap200m").Value
                        End Select
                End Select

            Else
                'フリーリレー・メドレー以外
                Select Case kyori
                    ' For an individual 1500m, the Lap800m value becomes the intermediate time in
                    ' the grid only; no repeater text box is updated here.
                    Case "1500m"
                        Select Case Lap.Columns(e.ColumnIndex).Name
                            Case "Lap800m"
                                Lap.CurrentRow.Cells("途中正式時間").Value = Lap.CurrentRow.Cells("Lap800m").Value
                        End Select
                End Select

            End If

        End If
    End Sub


    '事由データの読込

    Private Sub スタートリスト_ItemCloned(sender As Object, e As PowerPacks.DataRepeaterItemEventArgs) Handles スタートリスト.ItemCloned
        '事由データの設定
        '事由2は事由1のクローン再現データを持てないので設定

        Dim jyuyu2 As ComboBox = CType(e.DataRepeaterItem.Controls("事由2"), ComboBox)
        ' Each cloned repeater item gets its own fixed list of reason choices, since the items of
        ' 事由2 are filled per clone here.
        With jyuyu2
            .Items.Add("")
            .Items.Add("OPEN")
            .Items.Add("失格")
            .Items.Add("棄権")
            .Items.Add("失格1")
            .Items.Add("失格2")
            .Items.Add("失格3")
            .Items.Add("失格4")
            .Items.Add("対象外")
        End With
    End Sub


    Private Sub スタートリスト_DrawItem(sender As Object, e As PowerPacks.DataRepeaterItemEventArgs) Handles スタートリスト.DrawItem
        '15×2で大泳者2の表示・非表示
        Dim Taiseienmei2 As TextBox = DirectCast(e.DataRepeaterItem.Controls("一泳大会新2"), TextBox)
        Dim Seigentoppa2 As TextBox = DirectCast(e.DataRepeaterItem.Controls("制限突破2"), TextBox)
        Dim Tochuseishiki As TextBox = DirectCast(e.DataRepeaterItem.Controls("途中正式時間2"), TextBox)

        Dim Daiyousya1_2 As TextBox = DirectCast(e.DataRepeaterItem.Controls("第1泳者2"), TextBox)
        Dim Daiyousya2_2 As TextBox = DirectCast(e.DataRepeaterItem.Controls("第2泳者2"), TextBox)
        Dim Daiyousya3_2 As TextBox = DirectCast(e.DataRepeaterItem.Controls("第3泳者2"), TextBox)
        Dim Daiyousya4_2 As TextBox = DirectCast(e.DataRepeaterItem.Controls("第4泳者2"), TextBox)

        ' Relay events show the second-row record field, the intermediate time and the four
        ' swimmer boxes; every other event, including 1500m, hides them.
        If shumoku = "メドレーリレー" Or shumoku = "フリーリレー" Then

            Taiseienmei2.Visible = True
            Tochuseishiki.Visible = True

            Daiyousya1_2.Visible = True
            Daiyousya2_2.Visible = True
            Daiyousya3_2.Visible = True
            Daiyousya4_2.Visible = True

        Else
            If kyori = "1500m" Then

                Taiseienmei2.Visible = False
                Tochuseishiki.Visible = False
                Daiyousya1_2.Visible = False
                Daiyousya2_2.Visible = False
                Daiyousya3_2.Visible = False
                Daiyousya4_2.Visible = False

            Else
                Taiseienmei2.Visible = False
                Tochuseishiki.Visible = False
                Daiyousya1_2.Visible = False
                Daiyousya2_2.Visible = False
                Daiyousya3_2.Visible = False
                Daiyousya4_2.Visible = False

            End If
        End If

    End Sub

    '取込フォーム起動ボタン
    Private Sub 取込フォーム起動_Click(sender As Object, e As EventArgs) Handles 取込フォーム起動.Click

        ' The setting is set to 1 before the import form is created.
        My.Settings.ct2000 = 1
        '取込フォーム起動有効化宣言
        取込フォーム起動.Enabled = False
        ' The import button is enabled only when an event is selected in 競技リスト and 組数字 holds a
        ' value of at least 1.
        If 競技リスト.SelectedItems.Count > 0 And 組数字.Text >= 1 Then
            CT2000取込.Enabled = True
        End If

        Dim FormSubParent As New F_CT2000取込
        ' TopLevel must be False before the form is added to another form's Controls collection,
        ' since WinForms refuses to add a top-level form as a child control.
        FormSubParent.TopLevel = False
        F_水泳競技大会システム.Controls.Add(FormSubParent)
        FormSubParent.Show()
        FormSubParent.BringToFront()

    End Sub


    '組追加ボタン
    Private Sub 組追加_Click(sender As Object, e As EventArgs) Handles 組追加.Click

        Dim R, K As Integer
        Dim aN As Integer
        Dim SR, SR2 As DataRow
        Dim shiaishuuryou As DialogResult
        Dim laneban As String


        ' Nothing is written unless the user answers Yes; the No branch shows a cancel message and
        ' leaves the handler.
        shiaishuuryou = MessageBox.Show(text:="この競技の最終組に1組追加しますか？", caption:="組追加の確認",
                                        buttons:=MessageBoxButtons.YesNo,
                                        icon:=MessageBoxIcon.Question)


        If shiaishuuryou = DialogResult.Yes Then

            SR2 = Table2.NewRow

            Try
            cn.Open()

            SQL = cn.CreateCommand
            SQL.CommandText = "SELECT * FROM T_大会情報"
            Dim reader As OleDbDataReader = SQL.ExecuteReader() ' T_大会情報テーブルの把握


            Dim M1, M2 As Integer

            reader.Read()

            laneban = reader("会場レーン数")

            M2 = reader("ゼロレーン使用")

            ' The lane count text sets how many rows the new heat gets, for example "8レーン" gives R
            ' = 8. Any other text leaves R at 0, so no entries are inserted.
            Select Case laneban
                Case "5レーン" : R = 5
                Case "6レーン" : R = 6
                Case "7レーン" : R = 7
                Case "8レーン" : R = 8
                Case "9レーン" : R = 9
                Case "10レーン" : R = 10
            End Select

            reader.Close()

            '次のエントリー番号は新規レコードのエントリー番号検証から読取
            SQL.CommandText = "SELECT Max(エントリー番号) AS エントリー番号 FROM T_エントリー情報"
            Dim reader3 As OleDbDataReader = SQL.ExecuteReader()


            reader3.Read()

            ' New entry numbers continue from the current maximum. With a maximum of 120 and 8
            ' lanes, the rows get 121 to 128. If the table is empty, Max yields NULL and this
            ' Integer assignment throws; Finally still closes the connection.
            M1 = reader3("エントリー番号")

            reader3.Close()

            ' Adapter is built on SQL2, so later changes to SQL2's text and parameters also change
            ' what Adapter.Fill loads.
            Adapter = New OleDbDataAdapter(SQL2)
            SQL2.CommandText = "SELECT * FROM T_エントリー情報"
            Adapter.Fill(Table2)

            '会場のレーン数だけ最終組の次の組にレコードを追加する
            For K = 1 To R
                SR2("エントリー番号") = M1 + 1
                SR2("クラス区分") = classno
                SR2("エントリー距離") = kyori
                SR2("エントリー種目") = shumoku
                SR2("プログラムNo") = kyougino
                SR2("エントリータイム") = "        "
                SR2("事由") = "対象外"
                SR2("通し組数") = 9999
                SR2("組") = kumisuu + 1
                ' Lanes run from 1 + M2 to R + M2. With M2 = 0 and R = 8, the lanes are 1 to 8.
                ' The new heat number is the event's current heat count plus one.
                SR2("レーン") = K + M2

                M1 += 1

                ' OleDb binds each ? by position, not by parameter name, so the AddWithValue calls
                ' below must stay in the order of the placeholders in the VALUES list.
                SQL2.CommandText = "INSERT INTO T_エントリー情報 VALUES (?, NULL, NULL, ?, NULL, NULL,?,?,?,NULL,?,?,?,?,NULL,NULL,?,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL)"
                SQL2.Parameters.Clear()
                SQL2.Parameters.AddWithValue("@エントリー番号", SR2("エントリー番号"))
                SQL2.Parameters.AddWithValue("@クラス区分", SR2("クラス区分"))
                SQL2.Parameters.AddWithValue("@エントリー距離", SR2("エントリー距離"))
                SQL2.Parameters.AddWithValue("@エントリー種目", SR2("エントリー種目"))
                SQL2.Parameters.AddWithValue("@エントリータイム", SR2("エントリータイム"))
                SQL2.Parameters.AddWithValue("@プログラムNo", SR2("プログラムNo"))
                SQL2.Parameters.AddWithValue("@組", SR2("組"))
                SQL2.Parameters.AddWithValue("@レーン", SR2("レーン"))
                SQL2.Parameters.AddWithValue("@通し組数", SR2("通し組数"))
                SQL2.Parameters.AddWithValue("@事由", SR2("事由"))

                SQL2.ExecuteNonQuery()
                SQL2.Parameters.Clear()
            Next

            ' The event's heat count is raised before the counts are reread below, so the new heat
            ' is included in the running totals.
            SQL.CommandText = "UPDATE T_競技順 Set 組数 = ? WHERE 競技順 = ?"
            SQL.Parameters.AddWithValue("@組数", kumisuu + 1)
            SQL.Parameters.AddWithValue("@競技順", kyougino)
            SQL.ExecuteNonQuery()
            SQL.Parameters.Clear()

            Close()

            SQL.CommandText = "SELECT Max(競技順) AS 競技順 FROM Q_競技順"
            Dim reader2 As OleDbDataReader = SQL.ExecuteReader()

            reader2.Read()

            aN = reader2("競技順")
            reader2.Close()

            cn.Close()

            cn.Open()

            ' レーン is filled in 競技順 order from index 1 and holds each event's heat count. It is
            ' sized from the highest 競技順, so each event is expected to have a row.
            Dim レーン(aN) As Integer


            'レーン書き込み
            SQL.CommandText = "SELECT * FROM T_競技順 ORDER BY 競技順"
            Dim reader4 As OleDbDataReader = SQL.ExecuteReader()

            K = 1
            Do While reader4.Read
                レーン(K) = reader4("組数")
                K += 1
            Loop

            reader4.Close()


            ' ts is the number of heats in all earlier events. If event 1 has 3 heats and event 2
            ' has 2, their entries get 0 and 3, and event 3 entries get 5. This also overwrites
            ' the 9999 placeholder given to the new rows.
            Dim ts As Integer = 0

            ' 競技順までを1つずつ更新
            For Sum As Integer = 1 To aN

                SQL2.CommandText = "SELECT * FROM T_エントリー情報 WHERE プログラムNo = ?"
                SQL2.Parameters.Clear()
                SQL2.Parameters.AddWithValue("@プログラムNo", Sum)
                ' Fill appends to Table, so the Table.Clear at the end of each pass keeps only the
                ' current event's entries.
                Adapter.Fill(Table)

                For i = 1 To Table.Rows.Count
                    Table.Rows(i - 1).Item("通し組数") = ts
                Next

                ts += レーン(Sum)

                '次の種目の組数を現在までの組数に加える（組数は減らない）

                For Each SR In Table.Rows

                    '上記ts = +のts値を追加するUPDATE処理
                    SQL.CommandText = "UPDATE T_エントリー情報 Set " &
                                    "通し組数 = ?" &
                                    " WHERE エントリー番号 = ?"
                    SQL.Parameters.AddWithValue("@通し組数", SR!通し組数)
                    ' The WHERE uses the original version of the entry number. Only 通し組数 was
                    ' changed in memory, so the row still matches its stored record.
                    SQL.Parameters.AddWithValue("@エントリー番号", SR("エントリー番号", DataRowVersion.Original))

                    SQL.ExecuteNonQuery() ' レコード更新
                    SQL.Parameters.Clear()

                Next
                Table.Clear()

            Next

            Finally
                cn.Close()
            End Try

        Else
            MessageBox.Show(text:="キャンセルしました。", caption:="キャンセル",
                            buttons:=MessageBoxButtons.OK,
                            icon:=MessageBoxIcon.Information)
            cn.Close()
            Exit Sub
        End If

        MessageBox.Show(text:="組を追加しました。", caption:="終了",
                        buttons:=MessageBoxButtons.OK,
                        icon:=MessageBoxIcon.Information)

        ' Both tables are disposed only after a successful add; the cancel branch returns earlier.
        Table.Dispose()
        Table2.Dispose()

        cn.Close()

        '結果入力タブ再表示

        Dim FormSubParent As New F_結果入力
        ' A fresh result-entry form is placed inside the main form the same way as the import
        ' form, so the added heat shows after reloading.
        FormSubParent.TopLevel = False
        F_水泳競技大会システム.Controls.Add(FormSubParent)
        FormSubParent.Show()
        FormSubParent.BringToFront()


    End Sub


End Class
