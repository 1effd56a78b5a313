' Builds the start list for a final from a preliminary's results in the Jet database at
' taikaipath. Loading fills 競技リスト with preliminary events and 競技リスト２ with final events. Choosing a
' preliminary finds the final with the same 種目, 距離 and クラス番号, selects it and shows that final's
' T_エントリー情報 rows in 決勝スタートリスト. 決勝班組 ranks the preliminary finishers by ゴールタイム, seeds them into
' lanes from the centre outwards and writes them into the final's existing rows; grid edits are
' saved on close, and deletions are also saved by the delete button. The connection cn, the
' commands SQL/SQL2/SQL3 and the event fields are shared between handlers, so grouping uses
' whatever the last preliminary selection stored.
Imports System
Imports System.Data.OleDb
Public Class F_決勝班組
    ''' <summary>
    ''' Built over SQL3, so changing SQL3.CommandText before Fill decides which program's entries
    ''' are loaded into Table.
    ''' </summary>
    Dim Adapter As OleDbDataAdapter
    Dim Adapter2 As OleDbDataAdapter
    ''' <summary>
    ''' Data source of 決勝スタートリスト for most of the form's life; it is cleared and refilled on each
    ''' event selection and after grouping.
    ''' </summary>
    Dim Table As DataTable = New DataTable
    Dim Table2 As DataTable = New DataTable
    Dim cn As New OleDbConnection
    Dim SQL As OleDbCommand
    Dim SQL2 As OleDbCommand
    Dim SQL3 As OleDbCommand
    ''' <summary>
    ''' shumoku, kyori, classname and classno are copied from the selected preliminary row; the
    ''' grouping reuses them to name the event and to fill rows it inserts into the final.
    ''' </summary>
    Dim shumoku As String
    Dim yosennshumokusuu As Integer
    ''' <summary>
    ''' Number of final events loaded into 競技リスト２; it bounds the search for the matching final.
    ''' </summary>
    Dim kesshoushumokusuu As Integer
    Dim kyori As String
    Dim classname As String
    Dim classno As Integer
    ''' <summary>
    ''' 競技順 of the final matched to the selected preliminary, while kyougino holds the preliminary's
    ''' own 競技順.
    ''' </summary>
    Dim kesshouno As Integer
    Dim kyougino As Integer
    Dim relayclassno As Integer
    Dim SName As String
    Dim swimmername As String
    ''' <summary>
    ''' Sets the connection string the other handlers rely on, fills both event lists, then binds
    ''' T_エントリー情報 so the grid has its columns before any event is chosen.
    ''' </summary>
    Private Sub F_決勝班組_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        kyougino = 0
        'データベースに接続
        cn.ConnectionString =
            "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
        SQL = cn.CreateCommand
        SQL.CommandText = "SELECT * FROM Q_競技順 WHERE 予選決勝 = '予選' ORDER BY 競技順"
        cn.Open()
        ' Both readers are opened on the same connection; each list is filled from its own reader.
        Dim dr As OleDbDataReader = SQL.ExecuteReader()

        '見出しは表示しない
        Me.競技リスト.HeaderStyle = ColumnHeaderStyle.None
        'データを読み込む 
        Dim cnt As Integer = 0
        With Me.競技リスト
            'リストビューに「項目」を追加
            .View = View.Details '表形式
            .Columns.Add("競技番号", 30, HorizontalAlignment.Left)
            .Columns.Add("予選決勝", 80, HorizontalAlignment.Left)
            ' Zero width hides クラス番号 but keeps it as sub item 2, which the selection handler reads
            ' as classno.
            .Columns.Add("クラス番号", 0, HorizontalAlignment.Right)
            .Columns.Add("クラス区分名", 100, HorizontalAlignment.Right)
            .Columns.Add("距離", 100, HorizontalAlignment.Right)
            .Columns.Add("種目", 100, HorizontalAlignment.Left)
            While dr.Read()
                ' cnt counts the rows added so far, so Items(cnt) on the following lines is the
                ' item just added.
                Me.競技リスト.Items.Add(dr.Item("競技順"), cnt) '最初の項目（番号）
                '2列目以降が項目に属する「サブ項目」
                Me.競技リスト.Items(cnt).SubItems.Add(dr.Item("予選決勝")) '2行目
                Me.競技リスト.Items(cnt).SubItems.Add(dr.Item("クラス番号"))
                Me.競技リスト.Items(cnt).SubItems.Add(dr.Item("クラス区分名"))
                Me.競技リスト.Items(cnt).SubItems.Add(dr.Item("距離"))
                Me.競技リスト.Items(cnt).SubItems.Add(dr.Item("種目"))
                cnt += 1
                yosennshumokusuu = cnt
            End While
        End With

        SQL2 = cn.CreateCommand
        SQL2.CommandText = "SELECT * FROM Q_競技順 WHERE 予選決勝 = '決勝' ORDER BY 競技順"
        Dim DR2 As OleDbDataReader = SQL2.ExecuteReader()
        '見出しは表示しない
        Me.競技リスト２.HeaderStyle = ColumnHeaderStyle.None
        'データを読み込む 
        cnt = 0
        With Me.競技リスト２
            'リストビューに「項目」を追加
            .View = View.Details '表形式
            .Columns.Add("競技番号", 30, HorizontalAlignment.Left)
            .Columns.Add("予選決勝", 80, HorizontalAlignment.Left)
            .Columns.Add("クラス番号", 0, HorizontalAlignment.Right)
            .Columns.Add("クラス区分名", 100, HorizontalAlignment.Right)
            .Columns.Add("距離", 100, HorizontalAlignment.Right)
            .Columns.Add("種目", 100, HorizontalAlignment.Left)
            While DR2.Read()
                Me.競技リスト２.Items.Add(DR2.Item("競技順"), cnt) '最初の項目（番号）
                '2列目以降が項目に属する「サブ項目」
                Me.競技リスト２.Items(cnt).SubItems.Add(DR2.Item("予選決勝")) '2行目
                Me.競技リスト２.Items(cnt).SubItems.Add(DR2.Item("クラス番号"))
                Me.競技リスト２.Items(cnt).SubItems.Add(DR2.Item("クラス区分名"))
                Me.競技リスト２.Items(cnt).SubItems.Add(DR2.Item("距離"))
                Me.競技リスト２.Items(cnt).SubItems.Add(DR2.Item("種目"))
                cnt += 1
                kesshoushumokusuu = cnt
            End While
        End With
        'データアダプタとデータテーブルのオブジェクト生成
        SQL3 = cn.CreateCommand
        Adapter = New OleDbDataAdapter(SQL3)
        ' The builder is attached to Adapter, but the saves in this form send their own SQL text.
        Dim dummy_ As OleDbCommandBuilder = New OleDbCommandBuilder(Adapter)
        '全件表示
        SQL3.CommandText = "SELECT * FROM T_エントリー情報 WHERE プログラムNo= 0"
        Adapter.Fill(Table)
        Me.決勝スタートリスト.DataSource = Table
        Table.Dispose()
        Me.決勝スタートリスト.AllowUserToResizeColumns = False
        Me.決勝スタートリスト.AllowUserToResizeRows = False

        ' Layout goes by both column name and column index, so it depends on T_エントリー情報's column
        ' order; the same block is repeated after grouping because binding a new table regenerates
        ' the columns.
        Me.決勝スタートリスト.Columns("エントリー番号").DisplayIndex = 0
        Me.決勝スタートリスト.Columns("エントリー番号").Visible = False
        Me.決勝スタートリスト.Columns("プログラムNo").DisplayIndex = 1
        Me.決勝スタートリスト.Columns("組").DisplayIndex = 2
        Me.決勝スタートリスト.Columns("レーン").DisplayIndex = 3
        Me.決勝スタートリスト.Columns("氏名").DisplayIndex = 4
        Me.決勝スタートリスト.Columns("所属").DisplayIndex = 6
        Me.決勝スタートリスト.Columns("学年").DisplayIndex = 5
        Me.決勝スタートリスト.Columns("エントリータイム").DisplayIndex = 7
        Me.決勝スタートリスト.Columns(0).Visible = False
        Me.決勝スタートリスト.Columns(2).Visible = False
        Me.決勝スタートリスト.Columns(3).Visible = False
        Me.決勝スタートリスト.Columns(6).Visible = False
        Me.決勝スタートリスト.Columns(7).Visible = False
        Me.決勝スタートリスト.Columns(9).Visible = False
        ' Hiding columns 13 to 56 needs at least 57 columns, otherwise Columns(intIndex) throws.
        For intIndex = 13 To 56
            Me.決勝スタートリスト.Columns(intIndex).Visible = False
        Next intIndex
        Me.決勝スタートリスト.Focus()

        '列名の中央寄せ
        Me.決勝スタートリスト.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        For Each c As DataGridViewColumn In Me.決勝スタートリスト.Columns
            'プログラムによる並び替えができなくする
            c.SortMode = DataGridViewColumnSortMode.NotSortable
        Next c
        Me.決勝スタートリスト.Columns(10).HeaderText = "No"
        Me.決勝スタートリスト.Columns(8).HeaderText = "予選タイム"
        Me.決勝スタートリスト.Columns("プログラムNo").Width = 40
        Me.決勝スタートリスト.Columns("組").Width = 40
        Me.決勝スタートリスト.Columns("レーン").Width = 40
        Me.決勝スタートリスト.Columns("学年").Width = 40
        Me.決勝スタートリスト.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        Me.決勝スタートリスト.Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.決勝スタートリスト.Columns(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.決勝スタートリスト.Columns(11).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.決勝スタートリスト.Columns(12).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        cn.Close()


        ' Columns 8, 10 and 11 are read-only and shaded; the KeyDown handler also refuses to paste
        ' into or clear these columns.
        Me.決勝スタートリスト.Columns(8).ReadOnly = True
        Me.決勝スタートリスト.Columns(8).DefaultCellStyle.BackColor = Color.LightSteelBlue
        For intIndex = 10 To 11
            Me.決勝スタートリスト.Columns(intIndex).ReadOnly = True
            Me.決勝スタートリスト.Columns(intIndex).DefaultCellStyle.BackColor = Color.LightSteelBlue
        Next intIndex


    End Sub

    ''' <summary>
    ''' Checks column 12 of every row, sends pending deletions and edits to the database one
    ''' statement at a time, then replaces this form with the main menu.
    ''' </summary>
    Private Sub 閉じる_Click(sender As Object, e As EventArgs) Handles 閉じる.Click
        'データベースに接続
        cn.ConnectionString =
            "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
        SQL = cn.CreateCommand
        Dim DT As DataTable = CType(Me.決勝スタートリスト.DataSource, DataTable)
        For i As Integer = 0 To DT.Rows.Count - 1
            Try
                ' A Deleted row throws when its current values are read, and the empty Catch lets
                ' such rows pass this check.
                If DT.Rows(i).Item(12).ToString = "" Then
                    MessageBox.Show("入力されていない箇所（" & i + 1 & "行3列）があります。修正を行ってください。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            Catch ex As Exception

            End Try
        Next i
        '入力された内容の更新
        Try
            ' Only Deleted and Modified rows produce SQL; Added and Unchanged rows fall to Case
            ' Else, so new grid rows are not inserted here.
            For Each dr As DataRow In DT.Rows
                SQL.Parameters.Clear()
                Select Case dr.RowState
                    Case DataRowState.Deleted
                        '削除されたデータ（DataRowの状態が"Deleted"のもの）の処理
                        SQL.CommandText = "DELETE FROM T_エントリー情報 WHERE エントリー番号 = " & dr("エントリー番号", DataRowVersion.Original)
                    Case DataRowState.Modified
                        '更新されたデータ（DataRowの状態が"Modified"のもの）の処理
                        If IsDBNull(dr("学年")) Then
                            ' 学年 is spliced into the SQL text as a number, so a null value is
                            ' written as the NULL literal instead.
                            SQL.CommandText = "UPDATE T_エントリー情報 Set レーン = " &
                                dr("レーン") & ",氏名 = ?" &
                                ",学年 = NULL ,所属 = ?" &
                                " WHERE エントリー番号 = " & dr("エントリー番号", DataRowVersion.Original)
                        Else
                            SQL.CommandText = "UPDATE T_エントリー情報 Set レーン = " &
                                dr("レーン") & ",氏名 = ?" &
                                ",学年 = " & dr("学年") & ",所属 = ?" &
                                " WHERE エントリー番号 = " & dr("エントリー番号", DataRowVersion.Original)
                        End If
                        ' OleDb binds ? markers by position, so the parameters must be added in
                        ' the same order as the markers: 氏名 then 所属.
                        SQL.Parameters.AddWithValue("@氏名", dr("氏名").ToString())
                        SQL.Parameters.AddWithValue("@所属", dr("所属").ToString())
                    Case Else
                        Continue For
                End Select
                ' The connection is opened and closed for each statement; an error stops the loop
                ' with earlier statements already applied and keeps the form open.
                cn.Open()
                SQL.ExecuteNonQuery()
                cn.Close()
            Next

        Catch ex As Exception
            cn.Close()
            MessageBox.Show(ex.Message, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        Me.Close()
        Dim FN As F_メインメニュー = New F_メインメニュー
        ' A Form must have TopLevel set to False before it can be added to another control's
        ' Controls collection.
        FN.TopLevel = False '必要
        F_水泳競技大会システム.Controls.Add(FN)
        FN.Show()
        FN.BringToFront()

    End Sub

    ''' <summary>
    ''' Runs on every selection change, including deselection, which only clears the grid; a
    ''' selection with no matching final disables grouping.
    ''' </summary>
    Private Sub 競技リスト_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 競技リスト.SelectedIndexChanged
        削除ボタン.Enabled = False
        Table.Clear()
        '選択された項目（行）があるもの？
        If Me.競技リスト.SelectedItems.Count <> 0 Then
            'ListViewItemオブジェクトを取得
            With Me.競技リスト.SelectedItems(0)
                ' Sub item indexes follow the column order added in Load: 2 クラス番号, 3 クラス区分名, 4 距離,
                ' 5 種目.
                kyougino = CInt(.Text)
                shumoku = .SubItems(5).Text
                classname = .SubItems(3).Text
                kyori = .SubItems(4).Text
                classno = CInt(.SubItems(2).Text)
            End With

            SQL = cn.CreateCommand()

            ' 種目 and 距離 are passed as parameters, while クラス番号 is spliced in as an integer.
            SQL.CommandText = "SELECT COUNT (*) FROM Q_競技順 WHERE 予選決勝 = '決勝' AND 種目 = ?" &
            " AND 距離 = ? AND クラス番号= " & classno
            SQL.Parameters.AddWithValue("@種目", shumoku)
            SQL.Parameters.AddWithValue("@距離", kyori)
            cn.Open()
            'エントリー状況表の列数の取得
            If SQL.ExecuteScalar() = 0 Then
                MessageBox.Show("この競技の決勝競技は実施されません。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                cn.Close()
                Me.競技リスト２.SelectedItems.Clear()
                決勝班組.Enabled = False
                Exit Sub
            End If

            cn.Close()
            ' SQL keeps its two parameters, and the new text has its ? markers in the same order,
            ' so no rebinding is needed; if several finals match, ExecuteScalar returns the 競技順
            ' from the first row.
            SQL.CommandText = "SELECT 競技順 FROM Q_競技順 WHERE 予選決勝 = '決勝' AND 種目 = ?" &
            " AND 距離 = ? AND クラス番号= " & classno
            cn.Open()

            kesshouno = SQL.ExecuteScalar

            cn.Close()

            ' Selecting the matching final in 競技リスト２ is what enables 決勝班組.
            For indexcnt = 0 To kesshoushumokusuu - 1
                If CDbl(競技リスト２.Items(indexcnt).SubItems(0).Text) = kesshouno Then
                    競技リスト２.Items(indexcnt).Selected = True
                    競技リスト２.Select()
                    決勝班組.Enabled = True
                End If
            Next indexcnt
            ' ORDER BY レーン shows the final's rows in lane order.
            SQL3.CommandText = "SELECT * FROM T_エントリー情報 WHERE プログラムNo=" & kesshouno & " ORDER BY レーン"
            'フィール（データ）の検索（全件検索）
            Adapter.Fill(Table)
            '表示
            Me.決勝スタートリスト.DataSource = Table
            Table.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Reads the lane settings, ranks the preliminary finishers, inserts spare rows on a tie at the
    ''' cut-off, assigns lanes to the final's rows, saves them and reloads the grid.
    ''' </summary>
    Private Sub 決勝班組_Click(sender As Object, e As EventArgs) Handles 決勝班組.Click
        Dim venuelanenumber As Integer
        Dim usagelanenumber As Integer
        'システム設定の読み込み
        cn.Open()
        SQL = cn.CreateCommand()
        SQL.CommandText = "SELECT * FROM T_大会情報"
        Dim dr0 As OleDbDataReader = SQL.ExecuteReader
        dr0.Read()

        ' 会場レーン数 and 使用レーン数（決勝） are text such as "8レーン"; ゼロレーン使用 is added to every seeded lane
        ' number.
        Dim venuelane As String = dr0("会場レーン数")
        Dim uselane As Integer = dr0("ゼロレーン使用")
        Dim kesshouusagelane As String = dr0("使用レーン数（決勝）")
        dr0.Close()
        cn.Close()
        ' A value outside "5レーン" to "10レーン" leaves the count at 0.
        Select Case venuelane
            Case "5レーン"
                venuelanenumber = 5
            Case "6レーン"
                venuelanenumber = 6
            Case "7レーン"
                venuelanenumber = 7
            Case "8レーン"
                venuelanenumber = 8
            Case "9レーン"
                venuelanenumber = 9
            Case "10レーン"
                venuelanenumber = 10
        End Select
        Select Case kesshouusagelane
            Case "5レーン"
                usagelanenumber = 5
            Case "6レーン"
                usagelanenumber = 6
            Case "7レーン"
                usagelanenumber = 7
            Case "8レーン"
                usagelanenumber = 8
            Case "9レーン"
                usagelanenumber = 9
            Case "10レーン"
                usagelanenumber = 10
        End Select
        ' Venue lanes not used in the final, e.g. 8 venue lanes and 6 used gives 2; the lane loop
        ' leaves this many rows unfilled.
        Dim lanespace As Integer = venuelanenumber - usagelanenumber

        Dim i As Integer
        ' Arrays are indexed by finishing position 1 to 20, with index 0 unused: TIME holds 氏名,
        ' GTIME ゴールタイム, ENTIME フリガナ, SUB2 所属, ASIGN 学年 and KURASU the rank with ties.
        Dim TIME(0 To 20) As String
        Dim SUB2(0 To 20) As String

        Dim KURASU(0 To 20) As Integer
        Dim GTIME(0 To 20) As String
        Dim ENTIME(0 To 20) As String
        Dim ASIGN(0 To 20) As Integer
        Dim simeitai As Integer
        Dim kyouginumber As Integer
        kyouginumber = kyougino
        Dim kesshoukyouginumber As Integer
        kesshoukyouginumber = kesshouno
        Dim kyouginame As String
        kyouginame = classname & kyori & shumoku
        If MessageBox.Show("競技順" & kyouginumber & "　" & kyouginame & "　" &
            "の結果をもとに　" & vbCrLf & "競技順" & kesshoukyouginumber & "　" & kyouginame &
                "　の班組を行いますか？", "決勝班組の確認", MessageBoxButtons.YesNo, MessageBoxIcon.Information) =
            Windows.Forms.DialogResult.Yes Then

            cn.Open()

            Dim READ As OleDbDataReader


            SQL2 = cn.CreateCommand
            ' COUNT(氏名) counts only rows that have a name, so a non-zero result means the final
            ' was already grouped.
            SQL2.CommandText = "SELECT COUNT (氏名) FROM T_エントリー情報 WHERE プログラムNo=" & kesshoukyouginumber
            Dim alreadygroup As Integer
            alreadygroup = SQL2.ExecuteScalar()

            If alreadygroup <> 0 Then
                If MessageBox.Show("既に決勝班組は行われています。再度班組を行いますか？", "再班組の確認", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) =
            Windows.Forms.DialogResult.Yes Then

                    ' Regrouping is refused while the final has more named rows than venue lanes;
                    ' the delete button is enabled so rows can be removed first.
                    If alreadygroup > venuelanenumber Then
                        MessageBox.Show("会場レーン数よりも多くのレーンが登録されています。会場の" &
                                        "レーン数と同じ状況に編集してから再班組を行ってください。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        削除ボタン.Enabled = True
                        cn.Close()
                        Exit Sub
                    End If
                Else
                    cn.Close()
                    Exit Sub
                End If

            End If


            '通し対象者の読み込み
            SQL2.CommandText =
            "SELECT * FROM T_エントリー情報 WHERE (IsNull(事由) Or (事由<>'OPEN' And 事由<>'失格' And 事由<>'失格1'And 事由<>'失格2'And 事由<>'失格3'And 事由<>'失格4'And 事由<>'棄権' And 事由<>'対象外')) And ゴールタイム IS NOT NULL And ゴールタイム <> '' And プログラムNo=" & kyouginumber & "  ORDER BY ゴールタイム"

            ' Reads preliminary rows that have a goal time and no excluding 事由, fastest first;
            ' ゴールタイム is ordered and compared as text.
            READ = SQL2.ExecuteReader


            Dim j As Integer
            Dim DUMMY As Integer
            Dim timecnt As Integer
            ' timecnt is the finishing position of the next row and DUMMY is one past the rank
            ' given to the current run of equal times.
            timecnt = 1
            j = 1
            DUMMY = 1
            'レーンの編集
            Dim sisonenntei As String
            ' Holds the previous row's time so equal times can be detected; it starts with a fixed
            ' text value that the first row is compared against.
            sisonenntei = "   01.00"

            Do While READ.Read
                ' At most 20 finishers are kept, matching the array size.
                If j = 21 Then
                    Exit Do
                End If
                TIME(j) = READ.Item("氏名")
                GTIME(j) = READ.Item("ゴールタイム")
                ' An equal time reuses the previous rank DUMMY - 1, otherwise the rank is the
                ' position; times 30.00, 30.00, 31.00 give ranks 1, 1, 3.
                If sisonenntei = READ.Item("ゴールタイム") Then
                    KURASU(j) = DUMMY - 1
                    timecnt = timecnt + 1
                Else
                    sisonenntei = READ.Item("ゴールタイム")
                    KURASU(j) = timecnt

                    timecnt = timecnt + 1
                    DUMMY = timecnt
                End If
                ENTIME(j) = READ.Item("フリガナ")

                ' A null or empty 所属 is stored as "", and an empty 学年 as 0, which is later written
                ' back as NULL.
                If READ.Item("所属") Is DBNull.Value OrElse READ.Item("所属") = "" Then
                    SUB2(j) = ""
                Else
                    SUB2(j) = READ.Item("所属")
                End If
                If READ.Item("学年").ToString = "" Then
                    ASIGN(j) = 0
                Else
                    ASIGN(j) = READ.Item("学年")
                End If
                j += 1
            Loop

            cn.Close()
            'レーンの編集
            simeitai = 0


            ' A tie at the cut-off, e.g. 8 lanes used with positions 8 and 9 both ranked 8, means
            ' more qualifiers than lanes; KURASU is 0 past the last finisher, so fewer finishers
            ' than lanes never triggers this.
            If KURASU(usagelanenumber) = KURASU(usagelanenumber + 1) And KURASU(usagelanenumber) <> 0 Then

                MessageBox.Show("同タイムの選手がいるため、決勝進出者がレーン数を超えています。決勝に進出" &
                             "しない選手の削除など編集作業をしてください。", "人数オーバー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                simeitai = 1
            End If
            '決勝進出者のカウント
            DUMMY = 1
            ' Counts qualifiers up to the first rank above the lanes used or an empty position:
            ' ranks 1-7, 8, 8, 10 with 8 lanes give flag 9, and 20 qualifiers give flag 20.
            Do
                If KURASU(DUMMY) > usagelanenumber Or KURASU(DUMMY) = 0 Then
                    Exit Do
                End If
                DUMMY = DUMMY + 1
            Loop While DUMMY < 20 + 1

            Dim flag As Integer = DUMMY - 1

            Dim lanenumber(0 To 21) As Integer
            ' Position 1 gets a centre lane and later positions alternate outwards: 8 venue lanes
            ' give 4, 5, 3, 6, 2, 7, 1, 8, each plus uselane; positions past the venue get lane
            ' 99, and an unmatched venue count leaves every entry 0.
            Select Case venuelanenumber
                Case 5
                    lanenumber(1) = 3 + uselane
                    lanenumber(2) = 4 + uselane
                    lanenumber(3) = 2 + uselane
                    lanenumber(4) = 5 + uselane
                    lanenumber(5) = 1 + uselane
                    For DUMMY = 6 To 21
                        lanenumber(DUMMY) = 99
                    Next DUMMY
                Case 6
                    lanenumber(1) = 3 + uselane
                    lanenumber(2) = 4 + uselane
                    lanenumber(3) = 2 + uselane
                    lanenumber(4) = 5 + uselane
                    lanenumber(5) = 1 + uselane
                    lanenumber(6) = 6 + uselane
                    For DUMMY = 7 To 21
                        lanenumber(DUMMY) = 99
                    Next DUMMY
                Case 7
                    lanenumber(1) = 4 + uselane
                    lanenumber(2) = 5 + uselane
                    lanenumber(3) = 3 + uselane
                    lanenumber(4) = 6 + uselane
                    lanenumber(5) = 2 + uselane
                    lanenumber(6) = 7 + uselane
                    lanenumber(7) = 1 + uselane
                    For DUMMY = 8 To 21
                        lanenumber(DUMMY) = 99
                    Next DUMMY
                Case 8
                    lanenumber(1) = 4 + uselane
                    lanenumber(2) = 5 + uselane
                    lanenumber(3) = 3 + uselane
                    lanenumber(4) = 6 + uselane
                    lanenumber(5) = 2 + uselane
                    lanenumber(6) = 7 + uselane
                    lanenumber(7) = 1 + uselane
                    lanenumber(8) = 8 + uselane
                    For DUMMY = 9 To 21
                        lanenumber(DUMMY) = 99
                    Next DUMMY
                Case 9
                    lanenumber(1) = 5 + uselane
                    lanenumber(2) = 6 + uselane
                    lanenumber(3) = 4 + uselane
                    lanenumber(4) = 7 + uselane
                    lanenumber(5) = 3 + uselane
                    lanenumber(6) = 8 + uselane
                    lanenumber(7) = 2 + uselane
                    lanenumber(8) = 9 + uselane
                    lanenumber(9) = 1 + uselane
                    For DUMMY = 10 To 21
                        lanenumber(DUMMY) = 99
                    Next DUMMY
                Case 10
                    lanenumber(1) = 5 + uselane
                    lanenumber(2) = 6 + uselane
                    lanenumber(3) = 4 + uselane
                    lanenumber(4) = 7 + uselane
                    lanenumber(5) = 3 + uselane
                    lanenumber(6) = 8 + uselane
                    lanenumber(7) = 2 + uselane
                    lanenumber(8) = 9 + uselane
                    lanenumber(9) = 1 + uselane
                    lanenumber(10) = 10 + uselane
                    For DUMMY = 11 To 21
                        lanenumber(DUMMY) = 99
                    Next DUMMY
            End Select


            cn.Open()

            ' Inserted rows are numbered above the current maximum エントリー番号, as MAX + i.
            SQL2.CommandText = "SELECT Max(エントリー番号) AS エントリー番号 FROM T_エントリー情報"

            Dim drmax As OleDbDataReader = SQL2.ExecuteReader

            drmax.Read()

            Dim MAX As Integer
            MAX = drmax.Item("エントリー番号")
            drmax.Close()
            cn.Close()


            ' The final must already have at least one entry row: 通し組数 is copied from the first
            ' one, and on an empty result the Item access throws.
            SQL2.CommandText = "SELECT * FROM T_エントリー情報 WHERE プログラムNo=" & kesshoukyouginumber & ""

            cn.Open()

            Dim dr_ As OleDbDataReader = SQL2.ExecuteReader

            dr_.Read()

            Dim tooshikuhai As Integer
            tooshikuhai = dr_.Item("通し組数")
            dr_.Close()

            cn.Close()

            ' Table2 is filled here only for its schema; ROW is a detached row that holds values
            ' for each insert, is reused every pass and is never added to the table.
            Adapter2 = New OleDbDataAdapter(SQL2)
            Adapter2.Fill(Table2)
            Dim ROW As DataRow = Table2.NewRow()

            cn.Open()
            If simeitai = 1 Then
                ' Inserts flag - usagelanenumber spare rows, e.g. 9 - 8 = 1, in heat 1 with lane
                ' 99, so the tied swimmer has a row to go into.
                For i = 1 To flag - usagelanenumber

                    ROW("エントリー番号") = MAX + i
                    ROW("クラス区分") = classno
                    ROW("エントリー距離") = kyori
                    ROW("エントリー種目") = shumoku
                    ROW("プログラムNo") = kesshoukyouginumber
                    ROW("レーン") = 99
                    ROW("組") = 1
                    ROW("事由") = ""
                    ROW("通し組数") = tooshikuhai
                    ' VALUES is positional, so the list must follow the table's column order; the
                    ' three ? markers take エントリー距離, エントリー種目 and 事由 in that order.
                    SQL2.CommandText = "INSERT INTO T_エントリー情報" & " VALUES (" &
                        ROW("エントリー番号") & ",NULL,NULL," & ROW("クラス区分") & "," &
                        "NULL,NULL,?,?" &
                        ",NULL,NULL," & ROW("プログラムNo") & "," & ROW("組") & "," & ROW("レーン") & "," &
                        ROW("通し組数") & ",NULL,NULL,?,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL," &
                        "NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL)"
                    SQL2.Parameters.Clear()
                    SQL2.Parameters.AddWithValue("@エントリー距離", ROW("エントリー距離").ToString())
                    SQL2.Parameters.AddWithValue("@エントリー種目", ROW("エントリー種目").ToString())
                    SQL2.Parameters.AddWithValue("@事由", ROW("事由").ToString())
                    SQL2.ExecuteNonQuery()
                Next
                SQL2.Parameters.Clear()
                削除ボタン.Enabled = True
            End If


            Table2.Clear()

            Dim kukan As Integer
            Dim lane As Integer
            Dim tuika As Integer

            kukan = 1
            lane = 1
            tuika = 0

            ' Re-reads the final's rows, now including any spare rows; with no ORDER BY, lanes are
            ' assigned in the order the database returns the rows.
            SQL2.CommandText = "SELECT *  FROM T_エントリー情報 WHERE プログラムNo=" & kesshoukyouginumber & ""
            Dim cb As OleDbCommandBuilder = New OleDbCommandBuilder(Adapter2)
            Adapter2 = New OleDbDataAdapter(SQL2)
            Adapter2.Fill(Table2)


            Me.決勝スタートリスト.DataSource = Table2
            Dim LANESPACE2 As Integer = Table2.Rows.Count
            ' tuika 0 fills rows with the next ranked swimmer, 1 skips rows for the unused venue
            ' lanes, and 2 resumes filling; with 8 venue lanes and 6 used, rows 1-6 get swimmers
            ' 1-6, rows 7-8 are skipped, and a spare row 9 gets swimmer 7 in lane 99.
            For I = 1 To LANESPACE2
                If tuika <> 1 Then
                    Table2.Rows(lane - 1).Item("氏名") = TIME(kukan)
                    Table2.Rows(lane - 1).Item("フリガナ") = ENTIME(kukan)
                    If ASIGN(kukan) <> 0 Then
                        Table2.Rows(lane - 1).Item("学年") = ASIGN(kukan)
                    Else
                        Table2.Rows(lane - 1).Item("学年") = DBNull.Value
                    End If
                    If SUB2(kukan) = "" Then
                        Table2.Rows(lane - 1).Item("所属") = ""
                    Else
                        Table2.Rows(lane - 1).Item("所属") = SUB2(kukan)
                    End If

                    Table2.Rows(lane - 1).Item("エントリータイム") = GTIME(kukan)
                    ' A position with rank 0 holds no ranked swimmer, so its row is marked 対象外.
                    If KURASU(kukan) <> 0 Then
                        Table2.Rows(lane - 1).Item("事由") = ""
                    Else
                        Table2.Rows(lane - 1).Item("事由") = "対象外"
                    End If
                    kukan = kukan + 1
                End If
                ' Every row gets a lane from its row position, whether or not a swimmer was
                ' written into it.
                Table2.Rows(lane - 1).Item("レーン") = lanenumber(lane)

                lane = lane + 1
                ' Once the swimmers for the lanes used are placed, the next lanespace + 1 rows
                ' count down the unused lanes; with lanespace 0 the countdown reaches -1 at once
                ' and filling resumes on the next row.
                If kukan > usagelanenumber And tuika = 0 Then
                    tuika = 1
                End If
                If tuika = 1 Then
                    lanespace = lanespace - 1
                End If
                If lanespace = -1 Then
                    tuika = 2
                End If

            Next
            'データベースの更新
            For Each dr As DataRow In Table2.Rows
                ' Every row of the final is rewritten, including the blank ones. A null 学年 is
                ' written as NULL.
                If IsDBNull(dr("学年")) Then
                    SQL.CommandText = "UPDATE T_エントリー情報 Set 氏名 = ?" &
                            ",フリガナ = ?,学年 = NULL,レーン = " &
                            dr("レーン") & ",所属 = ?,エントリータイム = ?" &
                            ",事由 = ?" &
                            " WHERE エントリー番号 = " & dr("エントリー番号", DataRowVersion.Original)
                Else
                    SQL.CommandText = "UPDATE T_エントリー情報 Set 氏名 = ?" &
                        ",フリガナ = ?" &
                        ",学年 = " & dr("学年") & ",レーン = " &
                        dr("レーン") & ",所属 = ?,エントリータイム = ?" &
                        ",事由 = ?" &
                        " WHERE エントリー番号 = " & dr("エントリー番号", DataRowVersion.Original)
                End If
                ' Parameters are added in the order of the ? markers: 氏名, フリガナ, 所属, エントリータイム, 事由.
                SQL.Parameters.Clear()
                SQL.Parameters.AddWithValue("@氏名", dr("氏名").ToString())
                SQL.Parameters.AddWithValue("@フリガナ", dr("フリガナ").ToString())
                SQL.Parameters.AddWithValue("@所属", dr("所属").ToString())
                SQL.Parameters.AddWithValue("@エントリータイム", dr("エントリータイム").ToString())
                SQL.Parameters.AddWithValue("@事由", dr("事由").ToString())
                ' Runs on the connection opened before the inserts, which stays open until after
                ' the reload.
                SQL.ExecuteNonQuery()
            Next

            Table2.Clear()
            Table.Clear()

            ' Reloads through Adapter so the grid shows the saved lanes in order; the new binding
            ' regenerates the columns, so the layout below is applied again.
            SQL3.CommandText = "SELECT * FROM T_エントリー情報 WHERE プログラムNo=" & kesshouno & " ORDER BY レーン"
            'フィール（データ）の検索（全件検索）
            Adapter.Fill(Table)
            '表示
            Me.決勝スタートリスト.DataSource = Table
            Table.Dispose()
            Me.決勝スタートリスト.Columns("エントリー番号").DisplayIndex = 0
            Me.決勝スタートリスト.Columns("エントリー番号").Visible = False
            Me.決勝スタートリスト.Columns("プログラムNo").DisplayIndex = 1
            Me.決勝スタートリスト.Columns("組").DisplayIndex = 2
            Me.決勝スタートリスト.Columns("レーン").DisplayIndex = 3
            Me.決勝スタートリスト.Columns("氏名").DisplayIndex = 4
            Me.決勝スタートリスト.Columns("学年").DisplayIndex = 5
            Me.決勝スタートリスト.Columns("所属").DisplayIndex = 6
            Me.決勝スタートリスト.Columns("エントリータイム").DisplayIndex = 7
            Me.決勝スタートリスト.Columns(0).Visible = False
            Me.決勝スタートリスト.Columns(2).Visible = False
            Me.決勝スタートリスト.Columns(3).Visible = False
            Me.決勝スタートリスト.Columns(6).Visible = False
            Me.決勝スタートリスト.Columns(7).Visible = False
            Me.決勝スタートリスト.Columns(9).Visible = False
            For intIndex = 13 To 56
                Me.決勝スタートリスト.Columns(intIndex).Visible = False
            Next intIndex
            Me.決勝スタートリスト.Focus()
            '列名の中央寄せ
            Me.決勝スタートリスト.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            For Each c As DataGridViewColumn In Me.決勝スタートリスト.Columns
                'プログラムによる並び替えができなくする
                c.SortMode = DataGridViewColumnSortMode.NotSortable
            Next c
            Me.決勝スタートリスト.Columns(10).HeaderText = "No"
            Me.決勝スタートリスト.Columns(8).HeaderText = "予選タイム"
            Me.決勝スタートリスト.Columns("プログラムNo").Width = 40
            Me.決勝スタートリスト.Columns("組").Width = 40
            Me.決勝スタートリスト.Columns("レーン").Width = 40
            Me.決勝スタートリスト.Columns("学年").Width = 40

            Me.決勝スタートリスト.Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            Me.決勝スタートリスト.Columns(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            Me.決勝スタートリスト.Columns(11).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            Me.決勝スタートリスト.Columns(12).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            Me.決勝スタートリスト.Columns(8).ReadOnly = True
            Me.決勝スタートリスト.Columns(8).DefaultCellStyle.BackColor = Color.LightSteelBlue
            For intIndex = 10 To 11
                Me.決勝スタートリスト.Columns(intIndex).ReadOnly = True
                Me.決勝スタートリスト.Columns(intIndex).DefaultCellStyle.BackColor = Color.LightSteelBlue
            Next intIndex


            MessageBox.Show("班組が終了しました。", "班組終了", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
            ' Runs whichever answer was given to the confirmation.
            cn.Close()

    End Sub

    ''' <summary>
    ''' Removes the grid row of the selected cell and deletes it from the database immediately.
    ''' </summary>
    Private Sub 削除ボタン_Click(sender As Object, e As EventArgs) Handles 削除ボタン.Click
        Dim i As Integer
        Try
            ' The loop leaves i at the row of the last cell enumerated; with no selected cell, i
            ' stays 0.
            For Each objCell As DataGridViewCell In 決勝スタートリスト.SelectedCells()
                i = objCell.RowIndex
            Next objCell
            決勝スタートリスト.Rows.RemoveAt(i)
            ' After removal, index i holds the following row; the inner Try covers the case where
            ' the removed row was the last one.
            If i <> 0 Then
                Try
                    決勝スタートリスト.Rows(i).Selected = True
                Catch ex As Exception

                End Try
            End If
        Catch ex As Exception

        End Try
        'データベースに接続
        cn.ConnectionString =
    "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
        SQL = cn.CreateCommand
        Dim DT As DataTable = CType(Me.決勝スタートリスト.DataSource, DataTable)
        Try
            For Each dr As DataRow In DT.Rows
                Select Case dr.RowState
                    ' The key of a Deleted row is only available from its Original version.
                    Case DataRowState.Deleted
                        '削除されたデータ（DataRowの状態が"Deleted"のもの）の処理
                        SQL.CommandText = "DELETE FROM T_エントリー情報 WHERE エントリー番号 = " & dr("エントリー番号", DataRowVersion.Original)
                        cn.Open()
                        SQL.ExecuteNonQuery()
                        cn.Close()
                End Select
            Next
        Catch ex As Exception
            cn.Close()
        End Try
    End Sub

    Private Sub コピーCToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles コピーCToolStripMenuItem.Click
        ' SendKeys sends the keystroke to the focused control, so in the grid a paste or delete
        ' goes through the KeyDown handler below.
        SendKeys.Send("^{C}")
    End Sub

    Private Sub 貼り付けPToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles 貼り付けPToolStripMenuItem.Click
        SendKeys.Send("^{V}")
    End Sub

    Private Sub 削除DToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles 削除DToolStripMenuItem.Click
        SendKeys.Send("{Delete}")
    End Sub

    Private Sub 決勝スタートリスト_KeyDown(sender As Object, e As KeyEventArgs) Handles 決勝スタートリスト.KeyDown
        ' Columns 8, 10 and 11 are the read-only ones, so paste and delete are ignored there.
        If 決勝スタートリスト.CurrentCell.ColumnIndex <> 8 And
            決勝スタートリスト.CurrentCell.ColumnIndex <> 10 And
            決勝スタートリスト.CurrentCell.ColumnIndex <> 11 Then
            '貼り付け
            If e.Control And e.KeyCode = Keys.V Then
                ' On the new-row placeholder, an empty row is first added to Table, the clipboard
                ' text is written to the current cell, and the row just above the current one is
                ' then removed.
                If 決勝スタートリスト.CurrentRow.IsNewRow Then
                    Table.Rows.Add()
                    決勝スタートリスト.CurrentCell.Value = Clipboard.GetText
                    Dim x As Integer = 決勝スタートリスト.CurrentCellAddress.Y
                    決勝スタートリスト.Rows.RemoveAt(x - 1)
                Else
                    決勝スタートリスト.CurrentCell.Value = Clipboard.GetText
                End If
            End If

            '削除
            If e.KeyCode = Keys.Delete Then
                ' Delete clears the cell to DBNull rather than removing the row, and does nothing
                ' on the new-row placeholder.
                If Not (決勝スタートリスト.CurrentRow.IsNewRow) Then
                    決勝スタートリスト.CurrentCell.Value = DBNull.Value
                End If
            End If
        End If
    End Sub
    Private Sub 決勝スタートリスト_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles 決勝スタートリスト.CellEnter

        ' Columns 4 and 12 take direct half-width input with the IME disabled; column 12 is the
        ' one 閉じる requires on every row.
        Select Case e.ColumnIndex
            Case 4, 12
                '4列目と12列目に入ったら、入力モードを変更
                Me.決勝スタートリスト.ImeMode = ImeMode.Disable
            Case Else
                '4列目，12列目以外ならもとに戻す
                Me.決勝スタートリスト.ImeMode = ImeMode.[On]
        End Select

    End Sub
    Private Sub 決勝スタートリスト_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles 決勝スタートリスト.DataError
        ' 例外が発生しているかどうか
        If e.Exception IsNot Nothing Then
            MessageBox.Show(String.Format("{0}行{1}列" & " のセルでエラーが発生しました。" & vbCrLf & vbCrLf & "説明: {2}", e.RowIndex + 1, e.ColumnIndex + 1, e.Exception.Message), "エラーが発生しました", MessageBoxButtons.OK, MessageBoxIcon.[Error])
        End If
    End Sub

End Class
