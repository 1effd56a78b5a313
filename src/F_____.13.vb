' Lists the competitions in program order from the Jet database at taikaipath and, for each one
' the user selects, recomputes places and points. Jyunnishori runs in two passes: it first codes
' entries that have a reason and zeroes every entry's points, then ranks the entries with a valid
' goal time and gives points from the table linked to the competition. The connection, the
' commands, the adapter and Table are fields reused on every call, so the connection is closed and
' Table is cleared at the end of each pass.
Imports System.Data.OleDb

Public Class F_順位集計
    Dim Adapter As OleDbDataAdapter
    Dim Table As New DataTable
    Dim cn As New OleDbConnection()
    Dim SQL, SQL2 As OleDbCommand
    Dim kyougino As Integer

    Private Sub F_順位集計_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath

        SQL = cn.CreateCommand()
        SQL.CommandText = "SELECT * FROM Q_競技順 ORDER BY 競技順"     '競技順でソート

        cn.Open()
        Dim rd As OleDbDataReader
        rd = SQL.ExecuteReader()

        競技リスト.HeaderStyle = ColumnHeaderStyle.None
        Dim i As Integer = 0
        With 競技リスト
            .View = View.Details
            .Columns.Add("競技番号", 30, HorizontalAlignment.Left)
            .Columns.Add("予選決勝", 80, HorizontalAlignment.Left)
            .Columns.Add("クラス区分名", 100, HorizontalAlignment.Right)
            .Columns.Add("距離", 100, HorizontalAlignment.Right)
            .Columns.Add("種目", 100, HorizontalAlignment.Left)
            Do While rd.Read()
                ' The item text is the 競技順 value, and 順位集計_Click converts it back with CType, so
                ' it must be numeric.
                .Items.Add(rd("競技順"), i)
                .Items(i).SubItems.Add(rd("予選決勝"))
                .Items(i).SubItems.Add(rd("クラス区分名"))
                .Items(i).SubItems.Add(rd("距離"))
                .Items(i).SubItems.Add(rd("種目"))
                i += 1
            Loop
        End With
        cn.Close()
    End Sub

    Private Sub 競技リスト_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 競技リスト.SelectedIndexChanged
        ' Once any item has been selected, the button stays enabled; nothing here disables it
        ' again.
        If 競技リスト.SelectedItems.Count = 0 Then Exit Sub
        順位集計.Enabled = True
    End Sub

    Private Sub 順位集計_Click(sender As Object, e As EventArgs) Handles 順位集計.Click
        ' Selected competitions are processed one after another, and each Jyunnishori call opens
        ' and closes the shared connection itself.
        For n As Integer = 0 To 競技リスト.SelectedIndices.Count - 1
            Dim sItem As ListViewItem
            sItem = 競技リスト.SelectedItems(n)
            kyougino = CType(sItem.Text, Integer)
            Call Jyunnishori(kyougino)
        Next
        MessageBox.Show("順位集計処理が終了しました。", "終了", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub 閉じる_Click(sender As Object, e As EventArgs) Handles 閉じる.Click
        Me.Close()

        Dim f3 As New F_メインメニュー
        ' A form must have TopLevel set to False before it can be added as a child control of the
        ' main system form.
        f3.TopLevel = False
        F_水泳競技大会システム.Controls.Add(f3)
        f3.Show()
        f3.BringToFront()
    End Sub

    Sub Jyunnishori(no As Integer)
        ' The connection string can only be set while cn is closed, which Load and the Finally
        ' block ensure.
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath

        SQL = cn.CreateCommand()
        SQL2 = cn.CreateCommand()
        Adapter = New OleDbDataAdapter(SQL)
        ' SQLにコマンドビルダーを関連付ける
        Dim builder As OleDbCommandBuilder
        builder = New OleDbCommandBuilder(Adapter)

        cn.Open()
        Try

        '得点が入っている得点番号を取得し、次の処理には得点入ってない場合だけ、得点番号を更新するためのもの
        Dim ii As Integer = 1
        Dim jj As Integer = 1

        SQL.CommandText = "SELECT * FROM Q_エントリー情報 WHERE プログラムNo = " & no
        ' Fill appends to the shared Table, so this relies on the Finally block having emptied it
        ' after the previous call.
        Adapter.Fill(Table)

        '事由OPEN、棄権の処理
        Dim row As DataRow
        For i = 1 To Table.Rows.Count
            ' Rows with a null 事由 keep the 順位 they were loaded with, and any unlisted reason
            ' resets it to 0.
            If Not IsDBNull(Table.Rows(i - 1).Item("事由")) Then
                Select Case Table.Rows(i - 1).Item("事由")
                    Case "OPEN"
                        Table.Rows(i - 1).Item("順位") = 9997 'OPEN
                    Case "失格"
                        Table.Rows(i - 1).Item("順位") = 9998 '失格
                    Case "失格1"
                        Table.Rows(i - 1).Item("順位") = 9998 '失格1
                    Case "失格2"
                        Table.Rows(i - 1).Item("順位") = 9998 '失格2
                    Case "失格3"
                        Table.Rows(i - 1).Item("順位") = 9998 '失格3
                    Case "失格4"
                        Table.Rows(i - 1).Item("順位") = 9998 '失格4
                    Case "棄権"
                        Table.Rows(i - 1).Item("順位") = 9999 '棄権
                    Case Else
                        Table.Rows(i - 1).Item("順位") = 0    '通常の処理
                End Select
            End If
        Next
        For Each row In Table.Rows
            ' Every entry of the program is written back with 得点 0, so points from an earlier run
            ' are wiped before they are recomputed. The key is taken from the Original row
            ' version.
            SQL.CommandText = "UPDATE T_エントリー情報 Set 順位 = " & row.Item("順位") & ",得点 = 0 WHERE エントリー番号 = " & row.Item("エントリー番号", DataRowVersion.Original)
            SQL.ExecuteNonQuery()
        Next

        '得点設定テーブルから呼び出し
        Dim 得点番号(), 一位(), 二位(), 三位(), 四位(), 五位(), 六位(), 七位(), 八位() As Integer
        ' Index 0 stays unused, so entries run from 1 to Off2, the number of scoring rows read.
        ReDim Preserve 得点番号(0)
        ReDim Preserve 一位(0)
        ReDim Preserve 二位(0)
        ReDim Preserve 三位(0)
        ReDim Preserve 四位(0)
        ReDim Preserve 五位(0)
        ReDim Preserve 六位(0)
        ReDim Preserve 七位(0)
        ReDim Preserve 八位(0)

        SQL.CommandText = "SELECT * FROM T_得点設定"
        Dim rd As OleDbDataReader
        rd = SQL.ExecuteReader()
        'レコードを読み込む
        Do While rd.Read()
            ReDim Preserve 得点番号(ii)
            ReDim Preserve 一位(ii)
            ReDim Preserve 二位(ii)
            ReDim Preserve 三位(ii)
            ReDim Preserve 四位(ii)
            ReDim Preserve 五位(ii)
            ReDim Preserve 六位(ii)
            ReDim Preserve 七位(ii)
            ReDim Preserve 八位(ii)

            得点番号(ii) = rd("得点番号")
            一位(ii) = rd("一位")
            二位(ii) = rd("二位")
            三位(ii) = rd("三位")
            四位(ii) = rd("四位")
            五位(ii) = rd("五位")
            六位(ii) = rd("六位")
            七位(ii) = rd("七位")
            八位(ii) = rd("八位")
            ii += 1
        Loop
        Dim Off2 As Integer = ii - 1
        rd.Close()

        '手入力し直したいので得点配列を初期化、競技順テーブル名から該当の競技番号を探し、得点が入ってるか否かで処理を分ける。
        '該当の得点配列の値を変数に入れる。
        Dim tm(8) As Integer
        Dim x As Integer = no
        Dim count As Object
        SQL2.CommandText = "SELECT COUNT (得点番号) FROM T_競技順 WHERE 競技順 = " & x
        count = SQL2.ExecuteScalar()
        ' COUNT ignores null values. If the competition has no scoring number, ranking is skipped:
        ' entries keep the first-pass 順位 and 得点 0.
        If count = 0 Then GoTo 999

        SQL2.CommandText = "SELECT 得点番号 FROM T_競技順 WHERE 競技順 = " & x
        Dim rd3 As OleDbDataReader
        rd3 = SQL2.ExecuteReader()
        rd3.Read()
        ' If no scoring row matches, tm stays all zero and every place scores 0. If several rows
        ' match, the last one wins.
        For cc = 1 To Off2
            If rd3("得点番号") = 得点番号(cc) Then
                tm(1) = 一位(cc)
                tm(2) = 二位(cc)
                tm(3) = 三位(cc)
                tm(4) = 四位(cc)
                tm(5) = 五位(cc)
                tm(6) = 六位(cc)
                tm(7) = 七位(cc)
                tm(8) = 八位(cc)
            End If
        Next
        rd3.Close()

        Table.Clear()
        ' Reason-coded and 対象外 entries, and entries with no time, are left out. The remaining rows
        ' are sorted by the ゴールタイム text, which matches time order only for fixed-width strings
        ' such as "   59.00" and " 1:05.30".
        SQL.CommandText = "Select * FROM T_エントリー情報 WHERE (IsNull(事由) Or (事由<>'OPEN' And 事由<>'失格' And 事由<>'失格1' And 事由<>'失格2' And 事由<>'失格3' And 事由<>'失格4' And 事由<>'棄権' And 事由<>'対象外')) And ゴールタイム IS NOT NULL And ゴールタイム <> '' And プログラムNo=" & x & "  ORDER BY ゴールタイム"
        Adapter = New OleDbDataAdapter(SQL)
        Adapter.Fill(Table)

        ' A second reader on the same query returns rows in the same order as the Fill, so
        ' tableCount2 - 1 points at the Table row for the current reader row.
        rd = SQL.ExecuteReader()
        ii = 1
        jj = 1

        Dim q As String
        q = "   01.00"
        Dim tableCount2 As Integer = 1
        '順位と得点の計算
        Do While rd.Read
            ' Ties share the place of the first tied row. For times 30.00, 30.00 and 31.00: the
            ' first row gets place 1 and tm(1), then ii becomes 2 and jj becomes 2. The second row
            ' gets jj - 1 = 1 and tm(1), and ii becomes 3. The third row gets place 3 and tm(3).
            If q = rd("ゴールタイム") Then
                Table.Rows(tableCount2 - 1).Item("順位") = jj - 1
                ii += 1
                If jj - 1 < 9 Then Table.Rows(tableCount2 - 1).Item("得点") = tm(jj - 1)
            Else
                q = rd("ゴールタイム")
                Table.Rows(tableCount2 - 1).Item("順位") = ii
                ' Only places 1 to 8 have an entry in tm; lower places keep the 得点 they were
                ' loaded with.
                If ii < 9 Then Table.Rows(tableCount2 - 1).Item("得点") = tm(ii)
                ii += 1
                jj = ii
            End If
            tableCount2 += 1
        Loop
        rd.Close()

        For Each row In Table.Rows
            ' Only the ranked rows are rewritten; excluded entries keep their first-pass 順位 and 得点
            ' 0.
            SQL.CommandText = "UPDATE T_エントリー情報 Set 順位 = " & row.Item("順位") & ", 得点 = " & row.Item("得点") & " WHERE エントリー番号 = " & row.Item("エントリー番号", DataRowVersion.Original)
            SQL.ExecuteNonQuery()
        Next

999:
        Finally
            ' This runs even after the jump to 999, so the next call starts with a closed
            ' connection and an empty Table.
            cn.Close()
            Table.Clear()
        End Try
    End Sub
End Class
