' Main menu of a swim-meet tool that works on the Jet database file named by taikaipath. Most
' buttons run a COUNT query on the shared connection to check that an earlier step is done, then
' host the chosen screen inside F_水泳競技大会システム as a non-top-level child form. The 班組 handler does
' the heat and lane draw itself: it links each entry to a program, splits entries into heats in
' entry-time order, seeds lanes from the centre out, pads empty lanes with '対象外' rows, and moves
' swimmers so a last heat never holds only one or two. Jyunnishori writes places and points per
' program, and Tokutennshori totals them per team and class into T_得点表, which 得点結果 shows and
' 競技結果出力 exports. All handlers share the fields cn, SQL, Adapter and Table, so every path must
' leave cn closed before another handler sets its ConnectionString.
Imports System.IO
Imports System.Data.OleDb

Public Class F_メインメニュー
    ''' <summary>
    ''' Rebuilt around SQL by most handlers, so whatever CommandText SQL holds when Fill is called
    ''' decides what gets loaded.
    ''' </summary>
    Private Adapter As OleDbDataAdapter
    Private Adapter2 As OleDbDataAdapter
    ''' <summary>
    ''' Shared scratch table used by 班組, エントリーランキング and Jyunnishori. Fill adds rows to whatever it
    ''' already holds, so a handler clears it when it wants only the new query's rows.
    ''' </summary>
    Private Table As New DataTable
    Private Table2 As New DataTable
    ''' <summary>
    ''' Single connection shared by every handler. OleDbConnection refuses a new ConnectionString
    ''' while it is open, so each path opens it only around its own queries and closes it before it
    ''' returns.
    ''' </summary>
    Private cn As New OleDbConnection
    ''' <summary>
    ''' Main command. Most handlers recreate it on cn. データ修正 reuses whichever instance is current,
    ''' and Load creates the first one.
    ''' </summary>
    Private SQL As OleDbCommand
    ''' <summary>
    ''' Second command on cn. It runs updates and lookups while a reader on SQL is still open.
    ''' </summary>
    Private SQL2 As OleDbCommand
    ''' <summary>
    ''' Used only by 新記録更新, to read first-leg record rows while other commands are in use.
    ''' </summary>
    Private SQL3 As OleDbCommand
    ''' <summary>
    ''' Fills the header with the meet name and dates from T_大会情報. The end date and the から label
    ''' appear only when the first and last days differ.
    ''' </summary>
    Private Sub F_メインメニュー_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '大会名,大会期間情報設定
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
        SQL = cn.CreateCommand
        SQL = cn.CreateCommand
        SQL.CommandText = "SELECT * FROM T_大会情報"
        cn.Open()
        Dim dr3 As OleDbDataReader = SQL.ExecuteReader
        ' Only the first row is used. If T_大会情報 is empty, Read returns False and the field reads
        ' below throw.
        dr3.Read()
        大会名.Text = dr3("大会名")
        大会実施初日.Text = dr3("実施初日")
        ' Equal first and last day values mean a one-day meet, so the range display is reduced to
        ' a single date.
        If dr3("実施初日") <> dr3("実施最終日") Then
            大会実施最終日.Text = dr3("実施最終日")
        Else
            大会実施最終日.Visible = False
            から.Visible = False
        End If
        cn.Close()
        ' Setting value 2 also limits 班組 to entry numbers 1 to 30. Label3 becomes visible only in
        ' that mode.
        If My.Settings.Authentication = 2 Then
            Label3.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Returns to meet selection. It closes every open form except the first one opened, then shows
    ''' F_大会選択 as a child of the host form.
    ''' </summary>
    Private Sub 閉じる_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 閉じる.Click
        Dim i As Integer
        ' Runs from the last index down to 1 because each Close removes a form from
        ' Application.OpenForms and shifts the later indexes. Index 0 is never closed.
        For i = Application.OpenForms.Count - 1 To 1 Step -1
            Application.OpenForms.Item(i).Close()
        Next
        Dim FS As New F_大会選択
        FS.TopLevel = False
        ' F_水泳競技大会システム is referred to through its VB default instance. Child forms are added to
        ' its Controls, which is why TopLevel is set to False first.
        F_水泳競技大会システム.Controls.Add(FS)
        FS.Show()
        FS.BringToFront()
    End Sub

    ''' <summary>
    ''' Pattern used by the plain menu buttons: close this menu, create the target form, make it
    ''' non-top-level so it can sit in another form's Controls, add it to the host form, then show
    ''' it and raise it above the other children.
    ''' </summary>
    Private Sub 基本情報設定_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 基本情報設定.Click
        Me.Close()
        Dim F1 As New F_基本情報設定
        F1.TopLevel = False
        F_水泳競技大会システム.Controls.Add(F1)
        F1.Show()
        F1.BringToFront()
    End Sub

    Private Sub クラス設定_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles クラス設定.Click
        Me.Close()
        Dim F1 As New F_クラス設定
        F1.TopLevel = False
        F_水泳競技大会システム.Controls.Add(F1)
        F1.Show()
        F1.BringToFront()
    End Sub

    Private Sub 得点設定_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 得点設定.Click
        Me.Close()
        Dim F1 As New F_得点設定
        F1.TopLevel = False
        F_水泳競技大会システム.Controls.Add(F1)
        F1.Show()
        F1.BringToFront()
    End Sub

    Private Sub レース時間設定_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles レース時間設定.Click
        Me.Close()
        Dim F1 As New F_レース時間設定
        F1.TopLevel = False
        F_水泳競技大会システム.Controls.Add(F1)
        F1.Show()
        F1.BringToFront()
    End Sub

    ''' <summary>
    ''' Opens program-order setup only when T_クラス設定 has at least one row. The error message asks the
    ''' user to set classes first.
    ''' </summary>
    Private Sub 競技順設定_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 競技順設定.Click
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
        SQL = cn.CreateCommand
        Adapter = New OleDbDataAdapter(SQL)
        Dim Builder As New OleDbCommandBuilder(Adapter)
        SQL.CommandText = "SELECT COUNT(*) FROM T_クラス設定"
        cn.Open()
        If SQL.ExecuteScalar = 0 Then
            MessageBox.Show("クラスが登録されていません。先にクラス設定を行ってください。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' cn is closed on both branches before leaving, so the next handler can change its
            ' ConnectionString.
            cn.Close()
            Exit Sub
        Else
            cn.Close()
            Me.Close()
            Dim F1 As New F_競技順
            F1.TopLevel = False
            F_水泳競技大会システム.Controls.Add(F1)
            F1.Show()
            F1.BringToFront()
        End If
    End Sub

    Private Sub エントリー登録_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles エントリー登録.Click
        Me.Close()
        Dim F1 As New F_エントリー登録
        F1.TopLevel = False
        F_水泳競技大会システム.Controls.Add(F1)
        F1.Show()
        F1.BringToFront()
    End Sub

    ''' <summary>
    ''' Draws heats and lanes for every program, in this order: check the prerequisites and any
    ''' earlier draw; read the lane settings and build the seeding order mushaki; load each
    ''' program's class, distance, event, order and round; link every entry to a program; for each
    ''' program, assign heat and lane and insert '対象外' filler rows; rebalance a last heat that holds
    ''' one or two swimmers; finally write the running heat offsets (通し組数) and heat counts (組数).
    ''' </summary>
    Private Sub 班組_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 班組.Click
        cn.ConnectionString = "Provider= Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
        SQL = cn.CreateCommand
        SQL2 = cn.CreateCommand
        Adapter = New OleDbDataAdapter(SQL)
        Dim Builder As New OleDbCommandBuilder(Adapter)
        SQL.CommandText = "Select COUNT(*) FROM T_競技順"
        cn.Open()
        ' With no programs in T_競技順 there is nothing to draw into.
        If SQL.ExecuteScalar = 0 Then
            MessageBox.Show("競技順が設定されていません。先に競技順設定を行ってください。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            cn.Close()
            Exit Sub
        Else
            cn.Close()

            ' A draw needs at least one entry row.
            SQL.CommandText = "Select COUNT(*) FROM T_エントリー情報"
            cn.Open()
            If SQL.ExecuteScalar = 0 Then
                MessageBox.Show("エントリー情報が登録されていません。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                cn.Close()
                Exit Sub
            Else
                cn.Close()
                ' COUNT of a column counts only non-null values. A non-zero count of 組 therefore
                ' means an earlier draw has already written heats.
                SQL.CommandText = "Select COUNT (組) FROM T_エントリー情報"
                cn.Open()
                If SQL.ExecuteScalar <> 0 Then
                    cn.Close()
                    ' COUNT of an expression counts the rows where the expression is non-null.
                    ' Under Jet, ゴールタイム <> '' OR NULL is True for a non-empty time and Null
                    ' otherwise, so the result is the number of entries that already have a goal
                    ' time. Any recorded time blocks a redraw.
                    SQL.CommandText = "Select COUNT (ゴールタイム <> '' OR NULL) FROM T_エントリー情報"
                    cn.Open()
                    If SQL.ExecuteScalar = 0 Then
                        If MessageBox.Show("既に班組は行われています。再度，班組を行いますか？", "再班組実行の確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                            ' A redraw first deletes the '対象外' filler rows from the previous draw.
                            ' Otherwise the entry loop below would match them to programs and draw
                            ' them like real entries. Real entries keep their old 組 and レーン until
                            ' they are overwritten.
                            SQL.CommandText = "DELETE * FROM T_エントリー情報 WHERE 事由='対象外'"
                            SQL.ExecuteNonQuery()
                            cn.Close()
                        Else
                            cn.Close()
                            Exit Sub
                        End If
                    Else
                        MessageBox.Show("競技開始後に再班組はできません。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        cn.Close()
                        Exit Sub
                    End If
                Else
                    cn.Close()
                    ' On a first draw, declining the confirmation jumps to label 9000 at the end
                    ' of the method with no data changed.
                    If MessageBox.Show("登録されたエントリーデータで班組を実行します。班組を行って構わないですか？", "班組の確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then
                        GoTo 9000
                    End If
                End If
            End If

5000:
            ' From here the draw runs to completion unless an entry problem is found; cn is opened
            ' and closed several times along the way.
            MessageBox.Show("処理が終了するまでは、コンピューターに他の処理をさせないでください。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Dim ID() As Integer = Nothing
            Dim classnum() As Integer = Nothing
            Dim kyori() As String = Nothing
            Dim shumoku() As String = Nothing
            Dim jyunnjyo() As String = Nothing
            Dim yosenketsu() As String = Nothing
            ' mushaki(n) is the lane given to the n-th seed of a heat. Index 0 is unused, and the
            ' size covers up to 10 venue lanes.
            Dim mushaki(10) As Integer
            ' laneMax is the venue's lane count. laneC_Max, LaneT_Max and LaneF_Max are the lanes
            ' used for heats (予選), timed finals (タイム決勝) and finals (決勝).
            Dim laneMax, laneC_Max, LaneT_Max, LaneF_Max As Integer
            Dim Lane_Max_S, Lane_Max_C, Lane_Max_T, Lane_Max_F As String
            Dim Number_of_Track_Passed As Integer

            SQL.CommandText = "SELECT * FROM T_大会情報"
            cn.Open()
            Dim dr As OleDbDataReader = SQL.ExecuteReader
            dr.Read()
            ' The lane settings are stored as text and converted by the Select Case blocks below.
            Lane_Max_S = dr("会場レーン数")
            Lane_Max_C = dr("使用レーン数（予選）")
            Lane_Max_T = dr("使用レーン数（タイム決勝）")
            Lane_Max_F = dr("使用レーン数（決勝）")
            ' ゼロレーン使用 is read as an integer and added to every lane number computed below, which
            ' shifts the whole lane numbering by that amount.
            Number_of_Track_Passed = dr("ゼロレーン使用")
            dr.Close()
            cn.Close()

            ' Any text other than 5レーン to 10レーン matches no case and leaves the variable at 0.
            Select Case Lane_Max_S
                Case "5レーン"
                    laneMax = 5
                Case "6レーン"
                    laneMax = 6
                Case "7レーン"
                    laneMax = 7
                Case "8レーン"
                    laneMax = 8
                Case "9レーン"
                    laneMax = 9
                Case "10レーン"
                    laneMax = 10
            End Select

            Select Case Lane_Max_C
                Case "5レーン"
                    laneC_Max = 5
                Case "6レーン"
                    laneC_Max = 6
                Case "7レーン"
                    laneC_Max = 7
                Case "8レーン"
                    laneC_Max = 8
                Case "9レーン"
                    laneC_Max = 9
                Case "10レーン"
                    laneC_Max = 10
            End Select

            Select Case Lane_Max_T
                Case "5レーン"
                    LaneT_Max = 5
                Case "6レーン"
                    LaneT_Max = 6
                Case "7レーン"
                    LaneT_Max = 7
                Case "8レーン"
                    LaneT_Max = 8
                Case "9レーン"
                    LaneT_Max = 9
                Case "10レーン"
                    LaneT_Max = 10
            End Select

            Select Case Lane_Max_F
                Case "5レーン"
                    LaneF_Max = 5
                Case "6レーン"
                    LaneF_Max = 6
                Case "7レーン"
                    LaneF_Max = 7
                Case "8レーン"
                    LaneF_Max = 8
                Case "9レーン"
                    LaneF_Max = 9
                Case "10レーン"
                    LaneF_Max = 10
            End Select

            ' Seeds from the centre outward. For 8 lanes with no shift the order is 4, 5, 3, 6, 2,
            ' 7, 1, 8, so the first row of a heat in entry-time order gets lane 4 and the eighth
            ' gets lane 8. When a round uses fewer lanes than the venue has, only the first
            ' past(q1) positions are used, which leaves the outermost venue lanes empty.
            Select Case laneMax
                Case 5
                    mushaki(1) = 3 + Number_of_Track_Passed
                    mushaki(2) = 4 + Number_of_Track_Passed
                    mushaki(3) = 2 + Number_of_Track_Passed
                    mushaki(4) = 5 + Number_of_Track_Passed
                    mushaki(5) = 1 + Number_of_Track_Passed
                Case 6
                    mushaki(1) = 3 + Number_of_Track_Passed
                    mushaki(2) = 4 + Number_of_Track_Passed
                    mushaki(3) = 2 + Number_of_Track_Passed
                    mushaki(4) = 5 + Number_of_Track_Passed
                    mushaki(5) = 1 + Number_of_Track_Passed
                    mushaki(6) = 6 + Number_of_Track_Passed
                Case 7
                    mushaki(1) = 4 + Number_of_Track_Passed
                    mushaki(2) = 5 + Number_of_Track_Passed
                    mushaki(3) = 3 + Number_of_Track_Passed
                    mushaki(4) = 6 + Number_of_Track_Passed
                    mushaki(5) = 2 + Number_of_Track_Passed
                    mushaki(6) = 7 + Number_of_Track_Passed
                    mushaki(7) = 1 + Number_of_Track_Passed
                Case 8
                    mushaki(1) = 4 + Number_of_Track_Passed
                    mushaki(2) = 5 + Number_of_Track_Passed
                    mushaki(3) = 3 + Number_of_Track_Passed
                    mushaki(4) = 6 + Number_of_Track_Passed
                    mushaki(5) = 2 + Number_of_Track_Passed
                    mushaki(6) = 7 + Number_of_Track_Passed
                    mushaki(7) = 1 + Number_of_Track_Passed
                    mushaki(8) = 8 + Number_of_Track_Passed
                Case 9
                    mushaki(1) = 5 + Number_of_Track_Passed
                    mushaki(2) = 6 + Number_of_Track_Passed
                    mushaki(3) = 4 + Number_of_Track_Passed
                    mushaki(4) = 7 + Number_of_Track_Passed
                    mushaki(5) = 3 + Number_of_Track_Passed
                    mushaki(6) = 8 + Number_of_Track_Passed
                    mushaki(7) = 2 + Number_of_Track_Passed
                    mushaki(8) = 9 + Number_of_Track_Passed
                    mushaki(9) = 1 + Number_of_Track_Passed
                Case 10
                    mushaki(1) = 5 + Number_of_Track_Passed
                    mushaki(2) = 6 + Number_of_Track_Passed
                    mushaki(3) = 4 + Number_of_Track_Passed
                    mushaki(4) = 7 + Number_of_Track_Passed
                    mushaki(5) = 3 + Number_of_Track_Passed
                    mushaki(6) = 8 + Number_of_Track_Passed
                    mushaki(7) = 2 + Number_of_Track_Passed
                    mushaki(8) = 9 + Number_of_Track_Passed
                    mushaki(9) = 1 + Number_of_Track_Passed
                    mushaki(10) = 10 + Number_of_Track_Passed
            End Select

            Dim i As Integer = 1

            ' Highest program number. The program arrays below are indexed 1 to this value, and
            ' every loop over programs runs that far.
            SQL.CommandText = "SELECT Max(競技順) AS 競技順 FROM Q_競技順"
            cn.Open()
            dr = SQL.ExecuteReader
            dr.Read()
            Dim jyunnjyo_max As Integer = dr("競技順")
            dr.Close()
            cn.Close()
            ' Stays open for the whole per-program read loop.
            cn.Open()

            ' Each array grows by one slot per program through ReDim Preserve, so index 0 is never
            ' filled.
            For i = 1 To jyunnjyo_max
                ReDim Preserve ID(i)
                ReDim Preserve classnum(i)
                ReDim Preserve kyori(i)
                ReDim Preserve shumoku(i)
                ReDim Preserve jyunnjyo(i)
                ReDim Preserve yosenketsu(i)
                ' A missing 競技順 value makes Read return False, and the field reads then throw. The
                ' catch fills that slot with defaults (ID 0, class 0, 25m 個人, 昇順, 予選), so later
                ' loops find a value at every index.
                Try
                    SQL.CommandText = "SELECT * FROM Q_競技順 WHERE 競技順 = " & i
                    dr = SQL.ExecuteReader
                    dr.Read()
                    ID(i) = dr("競技順")
                    classnum(i) = dr("クラス番号")
                    kyori(i) = dr("距離")
                    shumoku(i) = dr("種目")
                    jyunnjyo(i) = dr("順序")
                    yosenketsu(i) = dr("予選決勝")
                    dr.Close()
                Catch ex As System.Exception
                    ID(i) = 0
                    classnum(i) = 0
                    kyori(i) = "25m"
                    shumoku(i) = "個人"
                    jyunnjyo(i) = "昇順"
                    yosenketsu(i) = "予選"
                    dr.Close()
                End Try
            Next

            cn.Close()
            dr.Close()


            Dim j As Integer
            Dim k As Integer = 0
            Dim qq, q1 As Integer

            ' Highest entry number. Entries are then read one number at a time, so the numbers
            ' must run from 1 to qq with no gaps.
            SQL.CommandText = "SELECT Max(エントリー番号) AS エントリー番号 FROM T_エントリー情報"
            cn.Open()
            dr = SQL.ExecuteReader
            dr.Read()
            qq = dr("エントリー番号")
            ' With Authentication setting 2, only entry numbers 1 to 30 are linked to programs.
            If My.Settings.Authentication = 2 And qq > 30 Then
                qq = 30
            End If
            dr.Close()
            cn.Close()
            cn.Open()
            ' Links each entry to the first program whose class number, distance and event all
            ' equal the entry's.
            For i = 1 To qq
                Try
                    SQL.CommandText = "SELECT * FROM T_エントリー情報 WHERE エントリー番号 = " & i
                    dr = SQL.ExecuteReader
                    dr.Read()
                    ' Relay-only entries skip the matching and get no プログラムNo from this draw.
                    If dr("エントリー種目") = "リレーのみ" Then
                        GoTo 1000
                    End If
                Catch ex As Exception
                    MessageBox.Show("エントリー番号に欠番( " & i & " )があります。" & vbCrLf & "班組を中止します。エントリー登録でデータを修正後，再度班組を行ってください。", "エラー終了", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    cn.Close()
                    Exit Sub
                End Try


                ' k counts how many of class, distance and event match program j. Only k = 3 links
                ' the entry, and Exit For keeps the first program that matches.
                For j = 1 To jyunnjyo_max
                    If classnum(j) = dr("クラス区分") Then
                        k = k + 1
                    End If
                    If kyori(j) = dr("エントリー距離") Then
                        k = k + 1
                    End If
                    If shumoku(j) = dr("エントリー種目") Then
                        k = k + 1
                    End If

                    If k = 3 Then
                        ' OPEN entries also get 順位 10000. Jyunnishori later sets the 順位 of every
                        ' OPEN row to 9997.
                        If dr("事由") <> "OPEN" Then
                            ' SQL2 runs the update because dr, a reader on SQL, is still open.
                            SQL2.CommandText = "UPDATE T_エントリー情報 Set プログラムNo = " & ID(j) & " WHERE エントリー番号 = " & i
                        ElseIf dr("事由") = "OPEN" Then
                            SQL2.CommandText = "UPDATE T_エントリー情報 Set プログラムNo = " & ID(j) & ",順位 = 10000" & " WHERE エントリー番号 = " & i
                        End If
                        SQL2.ExecuteNonQuery()
                        Exit For
                    Else
                        k = 0
                        If j = jyunnjyo_max Then
                            MessageBox.Show("エントリーミスがあります。（エントリーNo." & i & "）", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            MessageBox.Show("処理を中断します。エントリーデータを修正後、再度班組を行ってください。", "終了", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            cn.Close()
                            ' Leaves through label 9000 with cn closed. Entries already linked
                            ' keep their new プログラムNo.
                            GoTo 9000
                        End If
                    End If
                Next
1000:
                ' Reached both after linking and from the relay-only skip. It closes this entry's
                ' reader and clears the match count for the next entry.
                dr.Close()
                k = 0
            Next
            cn.Close()


            q1 = 1
            Dim k2 As Integer
            ' Per-program results: nihon is the heat count, kojinn the entry count, past the lanes
            ' used in the round, and Lane_kyoku the venue lanes the round leaves unused.
            Dim nihon() As Integer = Nothing
            Dim kojinn() As Integer = Nothing
            Dim past() As Integer = Nothing
            Dim Lane_kyoku() As Integer = Nothing

            ' R is a detached row. It only holds values while each INSERT text is built and is
            ' never added to Table.
            Dim R As DataRow = Table.NewRow()

            cn.Open()
            For q1 = 1 To jyunnjyo_max
                ' Clear drops the previous program's rows and keeps Table's columns.
                Table.Clear()
                ReDim Preserve nihon(q1)
                ReDim Preserve kojinn(q1)
                ReDim Preserve past(q1)
                ReDim Preserve Lane_kyoku(q1)

                ' past(q1) is the lane count for this program's round, and Lane_kyoku(q1) is the
                ' number of venue lanes that round leaves empty. A スイムオフ uses the final's lanes.
                Select Case yosenketsu(q1)
                    Case "予選"
                        past(q1) = laneC_Max
                        Lane_kyoku(q1) = laneMax - laneC_Max
                    Case "タイム決勝"
                        past(q1) = LaneT_Max
                        Lane_kyoku(q1) = laneMax - LaneT_Max
                    Case "決勝", "スイムオフ"
                        past(q1) = LaneF_Max
                        Lane_kyoku(q1) = laneMax - LaneF_Max
                End Select

                ' Fill runs SQL with whatever CommandText is set at the moment of the call.
                Adapter = New OleDbDataAdapter(SQL)
                ' The order of entry time, then entry number, sets the seeding: row 0 is the first
                ' seed. Filler rows are given '' for their time, so the times are compared as
                ' text.
                SQL.CommandText = "SELECT * FROM T_エントリー情報 WHERE プログラムNo = " & q1 & " ORDER BY エントリータイム,エントリー番号"
                Adapter.Fill(Table)
                kojinn(q1) = Table.Rows.Count
                ' The heat count is entries divided by lanes, rounded up. For 17 entries over 8
                ' lanes, 17 \ 8 = 2 with remainder 1, giving 3 heats. An exact multiple, such as
                ' 16 entries, gives 2.
                If kojinn(q1) Mod past(q1) = 0 Then
                    nihon(q1) = kojinn(q1) \ past(q1)
                Else
                    nihon(q1) = (kojinn(q1) \ past(q1)) + 1
                End If


                ' i counts entries in the program, j is the current heat, and k2 is the seed
                ' position inside that heat.
                i = 1
                j = 1
                k2 = 1

                ' Every past(q1)-th entry closes a heat: it still takes lane mushaki(k2), then j
                ' advances and k2 restarts at 1. With 17 entries and 8 lanes, entries 1–8 go to
                ' heat 1, 9–16 to heat 2, and entry 17 to heat 3 at seed 1. When 順序 is not 昇順, the
                ' numbers reverse through nihon - j + 1, so rows 1–8 go to heat 3 and entry 17 to
                ' heat 1.
                For k = 1 To kojinn(q1)
                    If i Mod past(q1) <> 0 Then
                        If jyunnjyo(q1) = "昇順" Then
                            Table.Rows(k - 1)("組") = j
                        Else
                            Table.Rows(k - 1)("組") = nihon(q1) - j + 1
                        End If
                        Table.Rows(k - 1)("レーン") = mushaki(k2)
                        k2 = k2 + 1
                    Else
                        If jyunnjyo(q1) = "昇順" Then
                            Table.Rows(k - 1)("組") = j
                        Else
                            Table.Rows(k - 1)("組") = nihon(q1) - j + 1
                        End If
                        Table.Rows(k - 1)("レーン") = mushaki(k2)
                        j = j + 1
                        k2 = 1
                    End If
                    i = i + 1
                Next

                For Each D As DataRow In Table.Rows
                    ' Writes heat and lane back, keyed on the row's original entry number. Both
                    ' values go into the SQL as quoted text.
                    SQL.CommandText = "UPDATE T_エントリー情報 Set 組 = '" & D("組") & "',レーン = '" & D("レーン") & "' WHERE エントリー番号 = " & D("エントリー番号", DataRowVersion.Original)
                    SQL.ExecuteNonQuery()

                Next


                SQL.CommandText = "SELECT * FROM T_エントリー情報"
                Adapter.Fill(Table)


                ' Pads the partly filled heat with '対象外' rows for its empty seed positions. That
                ' heat is the last one for 昇順 and heat 1 otherwise. l is the first empty seed:
                ' with 17 entries, 8 lanes and 3 heats, l = 17 + 1 - 2 × 8 = 2, so seven rows take
                ' lanes mushaki(2) to mushaki(8).
                If kojinn(q1) < nihon(q1) * past(q1) Then
                    Dim l As Integer = kojinn(q1) + 1 - (nihon(q1) - 1) * past(q1)
                    For j = kojinn(q1) + 1 To nihon(q1) * past(q1)
                        ' Filler rows are numbered above the current maximum, and qq grows with
                        ' each insert, so numbers stay unique across all programs.
                        R("エントリー番号") = qq + 1
                        R("クラス区分") = classnum(q1)
                        R("エントリー距離") = kyori(q1)
                        R("エントリー種目") = shumoku(q1)
                        R("プログラムNo") = q1
                        R("エントリータイム") = ""
                        R("事由") = "対象外"
                        If jyunnjyo(q1) = "昇順" Then
                            R("組") = nihon(q1)
                        Else
                            R("組") = 1
                        End If
                        R("レーン") = mushaki(l)

                        ' The INSERT gives values by position, so it depends on the exact order
                        ' and number of columns in T_エントリー情報. Every INSERT in this method has to
                        ' change together with that table.
                        SQL.CommandText = "INSERT INTO T_エントリー情報 VALUES (" & R("エントリー番号") & ",NULL,NULL," & R("クラス区分") & ",NULL,NULL,'" & R("エントリー距離") & "','" & R("エントリー種目") & "','" & R("エントリータイム") & "',NULL," & R("プログラムNo") & "," & R("組") & "," & R("レーン") & ",NULL,NULL,NULL,'" & R("事由") & "',NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL)"
                        SQL.ExecuteNonQuery()
                        l = l + 1
                        qq = qq + 1
                    Next
                End If

                ' Venue lanes beyond those in use get a '対象外' row in every heat. One unused lane
                ' gets seed position laneMax, and two get laneMax and laneMax - 1. With 8 venue
                ' lanes and 6 in use, these are lanes 8 and 1. Any other difference inserts
                ' nothing.
                Select Case Lane_kyoku(q1)
                    Case 1
                        For j = 1 To nihon(q1)
                            R("エントリー番号") = qq + 1
                            R("クラス区分") = classnum(q1)
                            R("エントリー距離") = kyori(q1)
                            R("エントリー種目") = shumoku(q1)
                            R("プログラムNo") = q1
                            R("エントリータイム") = ""
                            R("事由") = "対象外"
                            R("組") = j
                            R("レーン") = mushaki(laneMax)
                            SQL.CommandText = "INSERT INTO T_エントリー情報 VALUES (" & R("エントリー番号") & ",NULL,NULL," & R("クラス区分") & ",NULL,NULL,'" & R("エントリー距離") & "','" & R("エントリー種目") & "','" & R("エントリータイム") & "',NULL," & R("プログラムNo") & "," & R("組") & "," & R("レーン") & ",NULL,NULL,NULL,'" & R("事由") & "',NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL)"
                            SQL.ExecuteNonQuery()
                            qq = qq + 1
                        Next
                    Case 2
                        For j = 1 To nihon(q1)
                            R("エントリー番号") = qq + 1
                            R("クラス区分") = classnum(q1)
                            R("エントリー距離") = kyori(q1)
                            R("エントリー種目") = shumoku(q1)
                            R("プログラムNo") = q1
                            R("エントリータイム") = ""
                            R("事由") = "対象外"
                            R("組") = j
                            R("レーン") = mushaki(laneMax)
                            qq = qq + 1
                            SQL.CommandText = "INSERT INTO T_エントリー情報 VALUES (" & R("エントリー番号") & ",NULL,NULL," & R("クラス区分") & ",NULL,NULL,'" & R("エントリー距離") & "','" & R("エントリー種目") & "','" & R("エントリータイム") & "',NULL," & R("プログラムNo") & "," & R("組") & "," & R("レーン") & ",NULL,NULL,NULL,'" & R("事由") & "',NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL)"
                            SQL.ExecuteNonQuery()

                            R("エントリー番号") = qq + 1
                            R("クラス区分") = classnum(q1)
                            R("エントリー距離") = kyori(q1)
                            R("エントリー種目") = shumoku(q1)
                            R("プログラムNo") = q1
                            R("エントリータイム") = ""
                            R("事由") = "対象外"
                            R("組") = j
                            R("レーン") = mushaki(laneMax - 1)
                            qq = qq + 1
                            SQL.CommandText = "INSERT INTO T_エントリー情報 VALUES (" & R("エントリー番号") & ",NULL,NULL," & R("クラス区分") & ",NULL,NULL,'" & R("エントリー距離") & "','" & R("エントリー種目") & "','" & R("エントリータイム") & "',NULL," & R("プログラムNo") & "," & R("組") & "," & R("レーン") & ",NULL,NULL,NULL,'" & R("事由") & "',NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL)"
                            SQL.ExecuteNonQuery()
                        Next
                    Case 0

                End Select

                ' A final with no entries still gets one heat, filled with filler rows in every
                ' venue lane from 1 + shift to laneMax + shift. Setting nihon to 1 makes 通し組数
                ' count that heat.
                If kojinn(q1) = 0 And yosenketsu(q1) = "決勝" Then
                    nihon(q1) = 1
                    For j = 1 To laneMax
                        R("エントリー番号") = qq + 1
                        R("クラス区分") = classnum(q1)
                        R("エントリー距離") = kyori(q1)
                        R("エントリー種目") = shumoku(q1)
                        R("プログラムNo") = q1
                        R("エントリータイム") = ""
                        R("事由") = "対象外"
                        R("組") = 1
                        R("レーン") = j + Number_of_Track_Passed
                        qq = qq + 1
                        SQL.CommandText = "INSERT INTO T_エントリー情報 VALUES (" & R("エントリー番号") & ", NULL, NULL, " & R("クラス区分") & ", NULL, NULL,'" & R("エントリー距離") & "','" & R("エントリー種目") & "','" & R("エントリータイム") & "',NULL," & R("プログラムNo") & "," & R("組") & "," & R("レーン") & ",NULL,NULL,NULL,'" & R("事由") & "',NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL)"
                        SQL.ExecuteNonQuery()

                    Next
                End If

            Next

            ' Describes one swap in the rebalancing pass. The pairs (p3,p1), (p4,p2), (p5,p9),
            ' (p6,p10) and (p7,p11) are heat and lane positions to look up. (p18,p15), (p19,p16),
            ' (p20,p17), (p13,p8) and (p14,p12) are where the rows found there are moved.
            Dim p1, p2, p3, p4, p5, p6, p7, p8, p9, p10, p11, p12, p13, p14, p15, p16, p17, p18, p19, p20 As Integer
            ' p___1 to p___5 hold the entry numbers found at the five lookup positions, in the
            ' same order.
            Dim p___1, p___2, p___3, p___4, p___5 As Integer

            ' Second pass over all programs. It reloads each program with the filler rows included
            ' and rebalances a partly filled heat that holds only one or two swimmers.
            For q1 = 1 To jyunnjyo_max
                Table.Clear()
                SQL.CommandText = "SELECT * FROM T_エントリー情報 WHERE プログラムNo = " & q1 & " ORDER BY エントリータイム,エントリー番号"
                Adapter.Fill(Table)
                ' Case 1 (one swimmer left over), shown for 昇順, 8 venue lanes, 8 used, no shift
                ' and 3 heats. The swimmers in heat 2 lanes 1 and 8 move to heat 3 lanes 4 and 5.
                ' The lone heat-3 swimmer moves from lane 4 to lane 3. The fillers from heat 3
                ' lanes 5 and 3 go to heat 2 lanes 1 and 8. This leaves 6 and 3 swimmers.
                Select Case kojinn(q1) Mod past(q1)
                    Case 1
                        ' For 昇順, the short heat is the last heat (nihon) and the donor is the
                        ' heat before it. For 降順, the short heat is heat 1 and the donor is heat
                        ' 2.
                        If jyunnjyo(q1) = "昇順" Then
                            p3 = nihon(q1) - 1
                            p4 = nihon(q1) - 1
                            p5 = nihon(q1)
                            p6 = nihon(q1)
                            p7 = nihon(q1)
                            p18 = nihon(q1)
                            p19 = nihon(q1)
                            p20 = nihon(q1)
                            p13 = nihon(q1) - 1
                            p14 = nihon(q1) - 1
                        ElseIf jyunnjyo(q1) = "降順" Then
                            p3 = 2
                            p4 = 2
                            p5 = 1
                            p6 = 1
                            p7 = 1
                            p18 = 1
                            p19 = 1
                            p20 = 1
                            p13 = 2
                            p14 = 2
                        End If
                        ' p9, p10 and p11 are the first three seed lanes. p1 and p2 are the last
                        ' two seed positions for the lanes in use, which are the donor heat's
                        ' outermost swimmers. Only the venue/used combinations listed here set p1
                        ' and p2.
                        Select Case laneMax
                            Case 5
                                p9 = 3 + Number_of_Track_Passed
                                p10 = 4 + Number_of_Track_Passed
                                p11 = 2 + Number_of_Track_Passed
                                p1 = 5 + Number_of_Track_Passed
                                p2 = 1 + Number_of_Track_Passed
                            Case 6
                                p9 = 3 + Number_of_Track_Passed
                                p10 = 4 + Number_of_Track_Passed
                                p11 = 2 + Number_of_Track_Passed
                                Select Case past(q1)
                                    Case 5
                                        p1 = 5 + Number_of_Track_Passed
                                        p2 = 1 + Number_of_Track_Passed
                                    Case 6
                                        p1 = 1 + Number_of_Track_Passed
                                        p2 = 6 + Number_of_Track_Passed
                                End Select
                            Case 7
                                p9 = 4 + Number_of_Track_Passed
                                p10 = 5 + Number_of_Track_Passed
                                p11 = 3 + Number_of_Track_Passed
                                Select Case past(q1)
                                    Case 7
                                        p1 = 7 + Number_of_Track_Passed
                                        p2 = 1 + Number_of_Track_Passed
                                    Case 6
                                        p1 = 2 + Number_of_Track_Passed
                                        p2 = 7 + Number_of_Track_Passed
                                    Case 5
                                        p1 = 6 + Number_of_Track_Passed
                                        p2 = 2 + Number_of_Track_Passed
                                End Select
                            Case 8
                                p9 = 4 + Number_of_Track_Passed
                                p10 = 5 + Number_of_Track_Passed
                                p11 = 3 + Number_of_Track_Passed
                                Select Case past(q1)
                                    Case 8
                                        p1 = 1 + Number_of_Track_Passed
                                        p2 = 8 + Number_of_Track_Passed
                                    Case 7
                                        p1 = 7 + Number_of_Track_Passed
                                        p2 = 1 + Number_of_Track_Passed
                                    Case 6
                                        p1 = 2 + Number_of_Track_Passed
                                        p2 = 7 + Number_of_Track_Passed
                                End Select
                            Case 9
                                p9 = 5 + Number_of_Track_Passed
                                p10 = 6 + Number_of_Track_Passed
                                p11 = 4 + Number_of_Track_Passed
                                Select Case past(q1)
                                    Case 9
                                        p1 = 9 + Number_of_Track_Passed
                                        p2 = 1 + Number_of_Track_Passed
                                    Case 8
                                        p1 = 2 + Number_of_Track_Passed
                                        p2 = 9 + Number_of_Track_Passed
                                    Case 7
                                        p1 = 8 + Number_of_Track_Passed
                                        p2 = 2 + Number_of_Track_Passed
                                End Select
                            Case 10
                                p9 = 5 + Number_of_Track_Passed
                                p10 = 6 + Number_of_Track_Passed
                                p11 = 4 + Number_of_Track_Passed
                                Select Case past(q1)
                                    Case 10
                                        p1 = 1 + Number_of_Track_Passed
                                        p2 = 10 + Number_of_Track_Passed
                                    Case 9
                                        p1 = 9 + Number_of_Track_Passed
                                        p2 = 1 + Number_of_Track_Passed
                                    Case 8
                                        p1 = 2 + Number_of_Track_Passed
                                        p2 = 9 + Number_of_Track_Passed
                                End Select
                        End Select
                        p15 = p9
                        p16 = p10
                        p17 = p11

                        p8 = p1
                        p12 = p2
                    ' Case 2 (two left over), with the same setup. The donor heat's lane-8 swimmer
                    ' moves to the short heat's lane 4. The short heat's swimmers shift from lanes
                    ' 4 and 5 to lanes 5 and 3. The filler from lane 3 goes to the donor heat's
                    ' lane 8. This gives 7 and 3 swimmers. p7 and p11 are 0, so the fifth lookup
                    ' matches no row.
                    Case 2
                        If jyunnjyo(q1) = "昇順" Then
                            p3 = nihon(q1) - 1
                            p4 = nihon(q1)
                            p5 = nihon(q1)
                            p6 = nihon(q1)
                            p7 = 0
                            p11 = 0
                            p18 = nihon(q1)
                            p19 = nihon(q1)
                            p20 = nihon(q1)
                            p13 = nihon(q1) - 1
                            p14 = 0
                            p12 = 0
                        ElseIf jyunnjyo(q1) = "降順" Then
                            p3 = 2
                            p4 = 1
                            p5 = 1
                            p6 = 1
                            p7 = 0
                            p11 = 0
                            p18 = 1
                            p19 = 1
                            p20 = 1
                            p13 = 2
                            p14 = 0
                            p12 = 0
                        End If
                        ' Here p2, p9 and p10 are the first three seed lanes, and p1 is the last
                        ' seed position for the lanes in use.
                        Select Case laneMax
                            Case 5
                                p2 = 3 + Number_of_Track_Passed
                                p9 = 4 + Number_of_Track_Passed
                                p10 = 2 + Number_of_Track_Passed
                                p1 = 1 + Number_of_Track_Passed
                            Case 6
                                p2 = 3 + Number_of_Track_Passed
                                p9 = 4 + Number_of_Track_Passed
                                p10 = 2 + Number_of_Track_Passed
                                Select Case past(q1)
                                    Case 5
                                        p1 = 1 + Number_of_Track_Passed
                                    Case 6
                                        p1 = 6 + Number_of_Track_Passed
                                End Select
                            Case 7
                                p2 = 4 + Number_of_Track_Passed
                                p9 = 5 + Number_of_Track_Passed
                                p10 = 3 + Number_of_Track_Passed
                                Select Case past(q1)
                                    Case 7
                                        p1 = 1 + Number_of_Track_Passed
                                    Case 6
                                        p1 = 7 + Number_of_Track_Passed
                                    Case 5
                                        p1 = 2 + Number_of_Track_Passed
                                End Select
                            Case 8
                                p2 = 4 + Number_of_Track_Passed
                                p9 = 5 + Number_of_Track_Passed
                                p10 = 3 + Number_of_Track_Passed
                                Select Case past(q1)
                                    Case 8
                                        p1 = 8 + Number_of_Track_Passed
                                    Case 7
                                        p1 = 1 + Number_of_Track_Passed
                                    Case 6
                                        p1 = 7 + Number_of_Track_Passed
                                End Select
                            Case 9
                                p2 = 5 + Number_of_Track_Passed
                                p9 = 6 + Number_of_Track_Passed
                                p10 = 4 + Number_of_Track_Passed
                                Select Case past(q1)
                                    Case 9
                                        p1 = 1 + Number_of_Track_Passed
                                    Case 8
                                        p1 = 9 + Number_of_Track_Passed
                                    Case 7
                                        p1 = 2 + Number_of_Track_Passed
                                End Select
                            Case 10
                                p2 = 5 + Number_of_Track_Passed
                                p9 = 6 + Number_of_Track_Passed
                                p10 = 4 + Number_of_Track_Passed
                                Select Case past(q1)
                                    Case 10
                                        p1 = 10 + Number_of_Track_Passed
                                    Case 9
                                        p1 = 1 + Number_of_Track_Passed
                                    Case 8
                                        p1 = 9 + Number_of_Track_Passed
                                End Select
                        End Select

                        p15 = p2
                        p16 = p9
                        p17 = p10
                        p8 = p1
                End Select

                ' Runs only when there is more than one heat and one or two swimmers are left
                ' over. In every other case the first-pass draw stands.
                If kojinn(q1) > past(q1) And (kojinn(q1) Mod past(q1) = 1 Or kojinn(q1) Mod past(q1) = 2) Then
                    Dim rr As Integer = Table.Rows.Count
                    ' The first loop only records which entry sits at each lookup position. The
                    ' second loop moves them, so a row moved early cannot be found again at its
                    ' new position.
                    For j = 1 To rr
                        If Table.Rows(j - 1)("組") = p3 And Table.Rows(j - 1)("レーン") = p1 Then
                            p___1 = Table.Rows(j - 1)("エントリー番号")
                        ElseIf Table.Rows(j - 1)("組") = p4 And Table.Rows(j - 1)("レーン") = p2 Then
                            p___2 = Table.Rows(j - 1)("エントリー番号")
                        ElseIf Table.Rows(j - 1)("組") = p5 And Table.Rows(j - 1)("レーン") = p9 Then
                            p___3 = Table.Rows(j - 1)("エントリー番号")
                        ElseIf Table.Rows(j - 1)("組") = p6 And Table.Rows(j - 1)("レーン") = p10 Then
                            p___4 = Table.Rows(j - 1)("エントリー番号")
                        ElseIf Table.Rows(j - 1)("組") = p7 And Table.Rows(j - 1)("レーン") = p11 Then
                            p___5 = Table.Rows(j - 1)("エントリー番号")
                        End If
                    Next
                    Dim rr2 As Integer = Table.Rows.Count
                    For j = 1 To rr2
                        If Table.Rows(j - 1)("エントリー番号") = p___1 Then
                            Table.Rows(j - 1)("組") = p18
                            Table.Rows(j - 1)("レーン") = p15
                        ElseIf Table.Rows(j - 1)("エントリー番号") = p___2 Then
                            Table.Rows(j - 1)("組") = p19
                            Table.Rows(j - 1)("レーン") = p16
                        ElseIf Table.Rows(j - 1)("エントリー番号") = p___3 Then
                            Table.Rows(j - 1)("組") = p20
                            Table.Rows(j - 1)("レーン") = p17
                        ElseIf Table.Rows(j - 1)("エントリー番号") = p___4 Then
                            Table.Rows(j - 1)("組") = p13
                            Table.Rows(j - 1)("レーン") = p8
                        ElseIf Table.Rows(j - 1)("エントリー番号") = p___5 Then
                            Table.Rows(j - 1)("組") = p14
                            Table.Rows(j - 1)("レーン") = p12
                        End If

                        ' This write-back sits inside the row loop, so every row of the program is
                        ' written on each pass. After the last pass the database matches Table.
                        For Each D As DataRow In Table.Rows
                            SQL.CommandText = "UPDATE T_エントリー情報 Set 組 = '" & D("組") & "',レーン = '" & D("レーン") & "' WHERE エントリー番号 = " & D("エントリー番号")
                            SQL.ExecuteNonQuery()
                        Next

                    Next

                End If

                ' Clears the fifth found entry number between programs. Case 2 never searches for
                ' a fifth entry.
                p___5 = 0

            Next

            ' 通し組数 is each program's running heat offset. With heat counts 3, 2 and 4, the
            ' programs get 0, 3 and 5, because f is written before this program's heats are added.
            Dim f As Integer = 0

            For q1 = 1 To jyunnjyo_max
                SQL.CommandText = "SELECT * FROM T_エントリー情報 WHERE プログラムNo = " & q1
                Adapter.Fill(Table)
                For j = 1 To Table.Rows.Count
                    Table.Rows(j - 1)("通し組数") = f
                Next
                f = f + nihon(q1)

                For Each D As DataRow In Table.Rows
                    SQL.CommandText = "UPDATE T_エントリー情報 Set 通し組数 = '" & D("通し組数") & "' WHERE エントリー番号 = " & D("エントリー番号", DataRowVersion.Original)
                    SQL.ExecuteNonQuery()

                Next
                Table.Clear()

            Next

            Table.Clear()
            ' Programs are read in 競技順 order. g counts rows, so nihon(g) lines up with a row only
            ' when 競技順 runs 1, 2, 3 and so on without gaps.
            SQL.CommandText = "SELECT * FROM T_競技順" & " ORDER BY 競技順"
            Adapter.Fill(Table)

            Dim g As Integer = 1


            For i = 1 To Table.Rows.Count
                ' A 決勝 program is always recorded with 1 heat, whatever its entry count.
                If Table.Rows(i - 1)("予選決勝") = "決勝" Then
                    Table.Rows(i - 1)("組数") = 1
                Else
                    Table.Rows(i - 1)("組数") = nihon(g)
                End If
                g = g + 1
            Next

            For Each D As DataRow In Table.Rows
                SQL.CommandText = "UPDATE T_競技順 Set 組数 = " & D("組数") & " WHERE 競技順 = " & D("競技順", DataRowVersion.Original)
                SQL.ExecuteNonQuery()
            Next
            cn.Close()
            MessageBox.Show("班組処理が終了しました。", "班組終了", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

9000:
    End Sub

    ''' <summary>
    ''' Opens start-time setup only when programs exist.
    ''' </summary>
    Private Sub 競技開始時刻_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 競技開始時刻.Click
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
        SQL = cn.CreateCommand
        SQL2 = cn.CreateCommand
        Adapter = New OleDbDataAdapter(SQL)
        Dim Builder As New OleDbCommandBuilder(Adapter)
        SQL.CommandText = "SELECT COUNT(*) FROM T_競技順"
        cn.Open()
        If SQL.ExecuteScalar = 0 Then
            MessageBox.Show("競技順が設定されていません。先に競技順設定を行ってください。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            cn.Close()
            Exit Sub
        Else
            cn.Close()
            Me.Close()
            Dim F1 As New F_競技開始時刻
            F1.TopLevel = False
            F_水泳競技大会システム.Controls.Add(F1)
            F1.Show()
            F1.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' Stores the new form in F_結果入力.F_結果入力Instance before showing it, so code that reaches the
    ''' form through that member gets this same instance.
    ''' </summary>
    Private Sub 結果入力_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 結果入力.Click
        Me.Close()
        Dim F1 As New F_結果入力
        F_結果入力.F_結果入力Instance = F1
        F1.TopLevel = False
        F_水泳競技大会システム.Controls.Add(F1)
        F1.Show()
        F1.BringToFront()
    End Sub

    Private Sub リレーオーダー_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles リレーオーダー.Click
        Me.Close()
        Dim F1 As New F_リレーオーダー
        F1.TopLevel = False
        F_水泳競技大会システム.Controls.Add(F1)
        F1.Show()
        F1.BringToFront()
    End Sub

    ''' <summary>
    ''' Creates no command of its own: it uses SQL and cn as Load or another handler last set them.
    ''' A COUNT of non-null 組 equal to zero means no draw has been made.
    ''' </summary>
    Private Sub データ修正_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles データ修正.Click

        SQL.CommandText = "Select COUNT (組) FROM T_エントリー情報"
        cn.Open()
        If SQL.ExecuteScalar = 0 Then
            MessageBox.Show("班組が行われていません。先に班組を行ってください。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            cn.Close()
            Exit Sub
        Else
            cn.Close()
            Me.Close()
            Dim F1 As New F_エントリー情報
            F1.TopLevel = False
            F_水泳競技大会システム.Controls.Add(F1)
            F1.Show()
            F1.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' The print screens open with the menu still in place behind them, unlike the setup buttons,
    ''' which close it.
    ''' </summary>
    Private Sub 競技順印刷_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 競技順印刷.Click

        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
        SQL = cn.CreateCommand
        SQL2 = cn.CreateCommand
        Adapter = New OleDbDataAdapter(SQL)
        Dim Builder As New OleDbCommandBuilder(Adapter)
        SQL.CommandText = "SELECT COUNT(*) FROM T_競技順"
        cn.Open()
        If SQL.ExecuteScalar = 0 Then
            MessageBox.Show("競技順が設定されていません。先に競技順設定を行ってください。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            cn.Close()
            Exit Sub
        Else
            cn.Close()

            Dim F1 As New F_競技順印刷
            F1.TopLevel = False
            F_水泳競技大会システム.Controls.Add(F1)
            F1.Show()
            F1.BringToFront()
            F1.Activate()
        End If
    End Sub

    ''' <summary>
    ''' The program printout needs a draw, shown by at least one non-null 組.
    ''' </summary>
    Private Sub プログラム_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles プログラム.Click
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
        SQL = cn.CreateCommand
        SQL2 = cn.CreateCommand
        Adapter = New OleDbDataAdapter(SQL)
        Dim Builder As New OleDbCommandBuilder(Adapter)
        SQL.CommandText = "SELECT COUNT (組) FROM T_エントリー情報"
        cn.Open()
        If SQL.ExecuteScalar = 0 Then
            MessageBox.Show("班組が行われていません。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            cn.Close()
            Exit Sub
        Else
            cn.Close()
            Dim F1 As New F_プログラム印刷
            F1.TopLevel = False
            F_水泳競技大会システム.Controls.Add(F1)
            F1.Show()
            F1.BringToFront()

        End If

    End Sub



    ''' <summary>
    ''' The call-sheet printout has the same requirement: at least one entry with a heat.
    ''' </summary>
    Private Sub 招集用紙_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 招集用紙.Click
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
        SQL = cn.CreateCommand
        SQL2 = cn.CreateCommand
        Adapter = New OleDbDataAdapter(SQL)
        Dim Builder As New OleDbCommandBuilder(Adapter)
        SQL.CommandText = "SELECT COUNT (組) FROM T_エントリー情報"
        cn.Open()
        If SQL.ExecuteScalar = 0 Then
            MessageBox.Show("班組が行われていません。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            cn.Close()
            Exit Sub
        Else
            cn.Close()

            Dim F1 As New F_招集用紙印刷
            F1.TopLevel = False
            F_水泳競技大会システム.Controls.Add(F1)
            F1.Show()
            F1.BringToFront()
            F1.Activate()

        End If

    End Sub

    ''' <summary>
    ''' Before opening the ranking screen, writes each entry's rank by entry time within its
    ''' program. OPEN and '対象外' rows and rows with no entry time are skipped.
    ''' </summary>
    Private Sub エントリーランキング_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles エントリーランキング.Click
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
        SQL = cn.CreateCommand
        SQL2 = cn.CreateCommand
        Adapter = New OleDbDataAdapter(SQL)
        Dim Builder As New OleDbCommandBuilder(Adapter)
        SQL.CommandText = "SELECT COUNT (組) FROM T_エントリー情報"
        cn.Open()
        If SQL.ExecuteScalar = 0 Then
            MessageBox.Show("班組が行われていません。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            cn.Close()
            Exit Sub
        Else
            cn.Close()


            Dim q1 As Integer = 1
            Dim jyuni As Integer = 1

            SQL.CommandText = "SELECT Max(競技順) AS 競技順 FROM Q_競技順"
            cn.Open()
            Dim dr As OleDbDataReader = SQL.ExecuteReader
            dr.Read()
            Dim jyunnjyo_max As Integer = dr("競技順")
            dr.Close()

            For q1 = 1 To jyunnjyo_max
                Table.Clear()

                ' The same query fills Table and then feeds a reader. Rows are paired by position,
                ' so both must return them in the same order.
                SQL.CommandText = "SELECT * FROM T_エントリー情報 WHERE (IsNull(事由) Or (事由<>'OPEN' And 事由<>'対象外')) And エントリータイム IS NOT NULL And プログラムNo=" & q1 & "  ORDER BY エントリータイム"
                Adapter = New OleDbDataAdapter(SQL)
                Adapter.Fill(Table)
                dr = SQL.ExecuteReader
                jyuni = 1
                Dim jyuni2 As Integer = 1
                ' The first row starts a new rank unless its entry time equals this text.
                Dim timer As String = "99:99.99"
                Dim j As Integer = 1
                ' Equal times share the rank of the first row in the tie, and the next different
                ' time skips ahead: times A, A, B get ranks 1, 1, 3. jyuni counts rows, and jyuni2
                ' - 1 is the rank of the current tie group.
                Do While dr.Read = True
                    If timer = dr("エントリータイム") Then
                        Table.Rows(j - 1)("エントリー順位") = jyuni2 - 1
                        jyuni = jyuni + 1
                    Else
                        timer = dr("エントリータイム")
                        Table.Rows(j - 1)("エントリー順位") = jyuni
                        jyuni = jyuni + 1
                        jyuni2 = jyuni
                    End If
                    j = j + 1
                Loop
                dr.Close()

                For Each D As DataRow In Table.Rows
                    SQL.CommandText = "UPDATE T_エントリー情報 Set エントリー順位 = " & D("エントリー順位") & " WHERE エントリー番号 = " & D("エントリー番号", DataRowVersion.Original)
                    SQL.ExecuteNonQuery()

                Next
            Next
            cn.Close()
            Dim F1 As New F_エントリーランキング
            F1.TopLevel = False
            F_水泳競技大会システム.Controls.Add(F1)
            F1.Show()
            F1.BringToFront()
            F1.Activate()

        End If

    End Sub

    ''' <summary>
    ''' Recomputes 順位 and 得点 for all entries. First, each row with a 事由 gets a code (OPEN 9997, any
    ''' 失格 form 9998, 棄権 9999, any other reason 0), and every row gets 得点 0. Then, for each program
    ''' with a 得点番号, eligible rows with a goal time are ranked by goal time, and places 1 to 8
    ''' receive that scoring row's points. Leaves cn closed.
    ''' </summary>
    Public Sub Jyunnishori()
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
        SQL = cn.CreateCommand
        SQL2 = cn.CreateCommand
        Adapter = New OleDbDataAdapter(SQL)
        Dim Builder As New OleDbCommandBuilder(Adapter)
        cn.Open()
        Dim q1, q2, q3 As Integer
        q2 = 1
        q1 = 1

        Dim timer As String

        SQL.CommandText = "SELECT Max(競技順) AS 競技順 FROM Q_競技順"

        Dim dr As OleDbDataReader = SQL.ExecuteReader
        dr.Read()
        Dim jyunnjyo_max As Integer = dr("競技順")
        dr.Close()

        SQL.CommandText = "SELECT * FROM Q_エントリー情報"
        Adapter.Fill(Table)

        For q3 = 1 To Table.Rows.Count
            ' Rows with no 事由 keep the 順位 they were loaded with. They still get 得点 0 in the update
            ' below.
            If Not IsDBNull(Table.Rows(q3 - 1)("事由")) Then
                Select Case Table.Rows(q3 - 1)("事由")
                    Case "OPEN"
                        Table.Rows(q3 - 1)("順位") = 9997
                    Case "失格"
                        Table.Rows(q3 - 1)("順位") = 9998
                    Case "失格1"
                        Table.Rows(q3 - 1)("順位") = 9998
                    Case "失格2"
                        Table.Rows(q3 - 1)("順位") = 9998
                    Case "失格3"
                        Table.Rows(q3 - 1)("順位") = 9998
                    Case "失格4"
                        Table.Rows(q3 - 1)("順位") = 9998
                    Case "棄権"
                        Table.Rows(q3 - 1)("順位") = 9999
                    Case Else
                        Table.Rows(q3 - 1)("順位") = 0
                End Select

            End If
        Next
        For Each D As DataRow In Table.Rows
            SQL.CommandText = "UPDATE T_エントリー情報 Set 順位 = " & D("順位") & ",得点 = 0 WHERE エントリー番号 = " & D("エントリー番号", DataRowVersion.Original)
            SQL.ExecuteNonQuery()
        Next

        Dim tokuten(0) As Integer
        Dim ichii(0) As Integer
        Dim niii(0) As Integer
        Dim sanii(0) As Integer
        Dim yonii(0) As Integer
        Dim goii(0) As Integer
        Dim roku(0) As Integer
        Dim nanaii(0) As Integer
        Dim hachii(0) As Integer
        Dim number As Integer

        ' Scoring rows go into parallel arrays indexed from 1. number ends up as the count of
        ' scoring rows.
        SQL.CommandText = "SELECT * FROM T_得点設定"
        dr = SQL.ExecuteReader

        Do While dr.Read = True
            ReDim Preserve tokuten(q2)
            ReDim Preserve ichii(q2)
            ReDim Preserve niii(q2)
            ReDim Preserve sanii(q2)
            ReDim Preserve yonii(q2)
            ReDim Preserve goii(q2)
            ReDim Preserve roku(q2)
            ReDim Preserve nanaii(q2)
            ReDim Preserve hachii(q2)
            tokuten(q2) = dr("得点番号")
            ichii(q2) = dr("一位")
            niii(q2) = dr("二位")
            sanii(q2) = dr("三位")
            yonii(q2) = dr("四位")
            goii(q2) = dr("五位")
            roku(q2) = dr("六位")
            nanaii(q2) = dr("七位")
            hachii(q2) = dr("八位")
            q2 = q2 + 1
        Loop

        number = q2 - 1

        dr.Close()


        ' tk(1) to tk(8) hold the points for places 1 to 8 of the current program. Index 0 is
        ' unused.
        Dim tk(8) As Integer

        For q1 = 1 To jyunnjyo_max

            ' COUNT of 得点番号 is zero when the program has no scoring number. Such programs keep the
            ' codes and zero points from the first pass.
            SQL2.CommandText = "SELECT COUNT (得点番号) FROM T_競技順 WHERE 競技順 = " & q1
            If SQL2.ExecuteScalar <> 0 Then
                SQL2.CommandText = "SELECT 得点番号 FROM T_競技順 WHERE 競技順 = " & q1
                dr = SQL2.ExecuteReader
                dr.Read()
                ' Linear search for the scoring row whose 得点番号 equals the program's.
                For q2 = 1 To number
                    If dr("得点番号") = tokuten(q2) Then
                        tk(1) = ichii(q2)
                        tk(2) = niii(q2)
                        tk(3) = sanii(q2)
                        tk(4) = yonii(q2)
                        tk(5) = goii(q2)
                        tk(6) = roku(q2)
                        tk(7) = nanaii(q2)
                        tk(8) = hachii(q2)
                    End If
                Next

                dr.Close()

                Table.Clear()
                ' Eligible rows have no 事由, or one that is not OPEN, a 失格 form, 棄権 or '対象外', and
                ' must have a non-empty goal time. Sorting is on the goal-time text.
                SQL.CommandText = "Select * FROM T_エントリー情報 WHERE (IsNull(事由) Or (事由<>'OPEN' And 事由<>'失格' And 事由<>'失格1' And 事由<>'失格2' And 事由<>'失格3' And 事由<>'失格4' And 事由<>'棄権' And 事由<>'対象外')) And ゴールタイム IS NOT NULL And ゴールタイム <> '' And プログラムNo=" & q1 & "  ORDER BY ゴールタイム"
                Adapter = New OleDbDataAdapter(SQL)
                Adapter.Fill(Table)

                ' The reader runs the same query as the Fill above. Its rows pair with Table's
                ' rows by position.
                dr = SQL.ExecuteReader
                q2 = 1
                Dim jyuni2 As Integer = 1
                ' The first row starts a new place unless its goal time equals this text.
                timer = "   01.00"
                q3 = 1
                ' Ties share the first place of the group, and the next different time skips
                ' ahead: times A, A, B get places 1, 1, 3 and points tk(1), tk(1), tk(3). Places 9
                ' and beyond get no points here and keep 得点 0 from the first pass.
                Do While dr.Read = True
                    If timer = dr("ゴールタイム") Then
                        Table.Rows(q3 - 1)("順位") = jyuni2 - 1
                        q2 = q2 + 1
                        ' tk has indexes 0 to 8, so points are looked up only for places up to 8.
                        If jyuni2 - 1 < 9 Then
                            Table.Rows(q3 - 1)("得点") = tk(jyuni2 - 1)
                        End If
                    Else
                        timer = dr("ゴールタイム")
                        Table.Rows(q3 - 1)("順位") = q2
                        If q2 < 9 Then
                            Table.Rows(q3 - 1)("得点") = tk(q2)
                        End If
                        q2 = q2 + 1
                        jyuni2 = q2
                    End If
                    q3 = q3 + 1
                Loop
                dr.Close()

                For Each D As DataRow In Table.Rows
                    SQL.CommandText = "UPDATE T_エントリー情報 Set 順位 = " & D("順位") & ", 得点 = " & D("得点") & " WHERE エントリー番号 = " & D("エントリー番号", DataRowVersion.Original)
                    SQL.ExecuteNonQuery()

                Next
            End If
        Next
        cn.Close()
    End Sub

    ''' <summary>
    ''' Rebuilds T_得点表 from scratch. It writes one row per team (所属) and class with total points,
    ''' relay points and a count for each place 1 to 8, where a relay place counts 4 and an
    ''' individual place counts 1. Rows from 予選 and スイムオフ programs are left out. It reads 順位 and 得点
    ''' as currently stored, so those must be up to date first.
    ''' </summary>
    Public Sub Tokutennshori()
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
        SQL = cn.CreateCommand
        Adapter = New OleDbDataAdapter(SQL)
        Dim Builder As New OleDbCommandBuilder(Adapter)
        cn.Open()
        SQL2 = cn.CreateCommand
        Adapter2 = New OleDbDataAdapter(SQL2)
        Dim Builder2 As New OleDbCommandBuilder(Adapter2)
        ' Sorting by team, class and place keeps all rows of one team/class pair together, which
        ' the grouping below depends on.
        SQL.CommandText = "SELECT * FROM T_エントリー情報 WHERE 所属<>'' And 順位<=8 And 順位>=1 ORDER BY 所属,クラス区分,順位"
        Dim dr As OleDbDataReader = SQL.ExecuteReader
        Dim q2, q4 As Integer
        q2 = 1
        q4 = 1
        ' Index 0 stays empty, so the first row never matches a previous group. Groups then fill
        ' indexes 1 to q2 - 1.
        Dim sho(0) As String
        Dim hats(0) As Integer
        Dim goi(0) As Integer
        Dim yon(0) As Integer
        Dim ic(0) As Integer
        Dim ni(0) As Integer
        Dim san(0) As Integer
        Dim yo(0) As Integer
        Dim go(0) As Integer
        Dim ro(0) As Integer
        Dim na(0) As Integer
        Dim ha(0) As Integer
        Dim pnum(0) As Integer

        Do While dr.Read = True
            ReDim Preserve sho(q2)
            ReDim Preserve hats(q2)
            ReDim Preserve goi(q2)
            ReDim Preserve yon(q2)
            ReDim Preserve ic(q2)
            ReDim Preserve ni(q2)
            ReDim Preserve san(q2)
            ReDim Preserve yo(q2)
            ReDim Preserve go(q2)
            ReDim Preserve ro(q2)
            ReDim Preserve na(q2)
            ReDim Preserve ha(q2)
            ReDim Preserve pnum(q2)
            pnum(q2) = dr("プログラムNo")

            ' Looks up the row's program to find its round. Rows whose round is 予選 or スイムオフ add
            ' nothing.
            SQL2.CommandText = "SELECT * FROM Q_競技順 WHERE 競技順=" & pnum(q2)
            Dim d As OleDbDataReader = SQL2.ExecuteReader
            d.Read()
            If Not (d("予選決勝") = "予選" Or d("予選決勝") = "スイムオフ") Then
                ' A row with the same team and class as the group just filled adds to slot q2 - 1.
                ' Otherwise it opens a new group at q2, and q2 advances.
                If sho(q2 - 1) = dr("所属") And hats(q2 - 1) = dr("クラス区分") Then
                    goi(q2 - 1) = goi(q2 - 1) + dr("得点")
                    ' Relay points are also summed separately into yon, in addition to the total
                    ' in goi.
                    If dr("エントリー種目") = "フリーリレー" Or dr("エントリー種目") = "メドレーリレー" Then
                        yon(q2 - 1) = yon(q2 - 1) + dr("得点")
                    End If

                    If dr("エントリー種目") = "フリーリレー" Or dr("エントリー種目") = "メドレーリレー" Then
                        ' Relay places add 4 and individual places add 1. For example, one relay
                        ' win and two individual wins give ic = 6.
                        Select Case dr("順位")
                            Case 1
                                ic(q2 - 1) = ic(q2 - 1) + 4
                            Case 2
                                ni(q2 - 1) = ni(q2 - 1) + 4
                            Case 3
                                san(q2 - 1) = san(q2 - 1) + 4
                            Case 4
                                yo(q2 - 1) = yo(q2 - 1) + 4
                            Case 5
                                go(q2 - 1) = go(q2 - 1) + 4
                            Case 6
                                ro(q2 - 1) = ro(q2 - 1) + 4
                            Case 7
                                na(q2 - 1) = na(q2 - 1) + 4
                            Case 8
                                ha(q2 - 1) = ha(q2 - 1) + 4
                        End Select
                    Else
                        Select Case dr("順位")
                            Case 1
                                ic(q2 - 1) = ic(q2 - 1) + 1
                            Case 2
                                ni(q2 - 1) = ni(q2 - 1) + 1
                            Case 3
                                san(q2 - 1) = san(q2 - 1) + 1
                            Case 4
                                yo(q2 - 1) = yo(q2 - 1) + 1
                            Case 5
                                go(q2 - 1) = go(q2 - 1) + 1
                            Case 6
                                ro(q2 - 1) = ro(q2 - 1) + 1
                            Case 7
                                na(q2 - 1) = na(q2 - 1) + 1
                            Case 8
                                ha(q2 - 1) = ha(q2 - 1) + 1
                        End Select
                    End If
                Else
                    sho(q2) = dr("所属")
                    hats(q2) = dr("クラス区分")
                    goi(q2) = goi(q2) + dr("得点")
                    If dr("エントリー種目") = "フリーリレー" Or dr("エントリー種目") = "メドレーリレー" Then
                        yon(q2) = yon(q2) + dr("得点")
                    End If

                    If dr("エントリー種目") = "フリーリレー" Or dr("エントリー種目") = "メドレーリレー" Then
                        Select Case dr("順位")
                            Case 1
                                ic(q2) = ic(q2) + 4
                            Case 2
                                ni(q2) = ni(q2) + 4
                            Case 3
                                san(q2) = san(q2) + 4
                            Case 4
                                yo(q2) = yo(q2) + 4
                            Case 5
                                go(q2) = go(q2) + 4
                            Case 6
                                ro(q2) = ro(q2) + 4
                            Case 7
                                na(q2) = na(q2) + 4
                            Case 8
                                ha(q2) = ha(q2) + 4
                        End Select
                    Else
                        Select Case dr("順位")
                            Case 1
                                ic(q2) = ic(q2) + 1
                            Case 2
                                ni(q2) = ni(q2) + 1
                            Case 3
                                san(q2) = san(q2) + 1
                            Case 4
                                yo(q2) = yo(q2) + 1
                            Case 5
                                go(q2) = go(q2) + 1
                            Case 6
                                ro(q2) = ro(q2) + 1
                            Case 7
                                na(q2) = na(q2) + 1
                            Case 8
                                ha(q2) = ha(q2) + 1
                        End Select
                    End If
                    q2 = q2 + 1
                End If
            End If
            ' Closes the program lookup reader before the next row opens another on SQL2.
            d.Close()
        Loop

        dr.Close()

        ' Empties the table first, so T_得点表 reflects only this run.
        SQL.CommandText = "DELETE FROM T_得点表"
        SQL.ExecuteNonQuery()

        q4 = 1
        Do While q4 <= q2 - 1
            ' Positional INSERT. 所属 goes in through the ? parameter, and the class, the two totals
            ' and the eight place counts are joined into the text as numbers.
            SQL.CommandText = "INSERT INTO T_得点表 VALUES (?," & hats(q4) & "," & goi(q4) & "," & yon(q4) & "," & ic(q4) & "," & ni(q4) & "," & san(q4) & "," & yo(q4) & "," & go(q4) & "," & ro(q4) & "," & na(q4) & "," & ha(q4) & ")"
            SQL.Parameters.Clear()
            SQL.Parameters.AddWithValue("@所属", If(sho(q4), ""))
            SQL.ExecuteNonQuery()
            q4 = q4 + 1

        Loop
        SQL.Parameters.Clear()
        cn.Close()

    End Sub

    ''' <summary>
    ''' Result printing needs at least one non-null ゴールタイム.
    ''' </summary>
    Private Sub 競技結果_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 競技結果.Click
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
        SQL = cn.CreateCommand
        Adapter = New OleDbDataAdapter(SQL)
        Dim Builder As New OleDbCommandBuilder(Adapter)
        SQL.CommandText = "SELECT COUNT (ゴールタイム) FROM T_エントリー情報"
        cn.Open()
        If SQL.ExecuteScalar = 0 Then
            MessageBox.Show("競技結果が登録されていません。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            cn.Close()
            Exit Sub
        Else
            cn.Close()

            Dim F1 As New F_競技結果印刷
            F1.TopLevel = False
            F_水泳競技大会システム.Controls.Add(F1)
            F1.Show()
            F1.BringToFront()
            F1.Activate()
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds T_得点表 through Tokutennshori before the score form opens, so the form shows current
    ''' totals.
    ''' </summary>
    Private Sub 得点結果_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 得点結果.Click
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
        SQL = cn.CreateCommand
        Adapter = New OleDbDataAdapter(SQL)
        Dim Builder As New OleDbCommandBuilder(Adapter)

        SQL.CommandText = "SELECT COUNT (ゴールタイム) FROM T_エントリー情報"
        cn.Open()
        If SQL.ExecuteScalar = 0 Then
            MessageBox.Show("競技結果が登録されていません。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            cn.Close()
            Exit Sub
        Else
            ' cn must be closed here because Tokutennshori sets its ConnectionString and opens it
            ' again.
            cn.Close()

            Tokutennshori()
            Me.Close()
            Dim F1 As New F_得点結果
            F1.TopLevel = False
            F_水泳競技大会システム.Controls.Add(F1)
            F1.Show()
            F1.BringToFront()

        End If
    End Sub

    ''' <summary>
    ''' Certificate output also needs at least one recorded goal time.
    ''' </summary>
    Private Sub 賞状データ出力_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 賞状データ出力.Click
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
        SQL = cn.CreateCommand
        Adapter = New OleDbDataAdapter(SQL)
        Dim Builder As New OleDbCommandBuilder(Adapter)

        SQL.CommandText = "SELECT COUNT (ゴールタイム) FROM T_エントリー情報"
        cn.Open()
        If SQL.ExecuteScalar = 0 Then
            MessageBox.Show("競技結果が登録されていません。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            cn.Close()
            Exit Sub
        Else
            cn.Close()

            Me.Close()
            Dim F1 As New F_賞状印刷
            F1.TopLevel = False
            F_水泳競技大会システム.Controls.Add(F1)
            F1.Show()
            F1.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' Writes two sheets to a new Excel 97–2003 workbook through Jet's Excel driver: エントリー情報 with
    ''' the listed columns in entry-number order, and 得点表 as Tokutennshori last built it. This
    ''' handler does not rebuild 得点表.
    ''' </summary>
    Private Sub 競技結果出力_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 競技結果出力.Click
        Dim dlg As New SaveFileDialog
        dlg.FileName = "エントリー情報.xls"
        dlg.InitialDirectory = My.Settings.Path
        dlg.Filter = "Excelファイル(*.xls)|*.xls"
        dlg.FilterIndex = 2
        dlg.Title = "保存先を選択してください"
        dlg.RestoreDirectory = True
        dlg.OverwritePrompt = True
        dlg.CheckPathExists = True

        If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The existing file is removed after the overwrite prompt because SELECT … INTO
            ' creates each sheet and fails when the sheet already exists.
            If File.Exists(dlg.FileName) Then
                System.IO.File.Delete(dlg.FileName)
            End If
            ' A separate connection is used. The target workbook is named inside the SQL text, not
            ' in the connection string.
            Dim hdb As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & taikaipath
            Dim connection As New OleDbConnection
            connection.ConnectionString = hdb
            Dim excelCmd As New OleDbCommand
            excelCmd.Connection = connection
            Dim strSQL As String
            strSQL = "SELECT エントリー番号,氏名,フリガナ,クラス区分,学年,所属,エントリー距離,エントリー種目,エントリータイム,プログラムNo,組,レーン,ゴールタイム,途中正式時間,事由,大会新,一泳大会新,制限突破,第一泳者,第二泳者,第三泳者,第四泳者,順位,得点,Lap25m,Lap50m,Lap75m,Lap100m,Lap150m,Lap200m,Lap250m,Lap300m,Lap350m,Lap400m,Lap450m,Lap500m,Lap550m,Lap600m,Lap650m,Lap700m,Lap750m,Lap800m,Lap850m,Lap900m,Lap950m,Lap1000m,Lap1050m,Lap1100m,Lap1150m,Lap1200m,Lap1250m,Lap1300m,Lap1350m,Lap1400m,Lap1450m" & " INTO [Excel 8.0;Database=" & dlg.FileName & "].[エントリー情報]" & " FROM [T_エントリー情報] ORDER BY エントリー番号"
            excelCmd.CommandText = strSQL
            connection.Open()
            excelCmd.ExecuteNonQuery()
            excelCmd.CommandText = "SELECT * INTO [Excel 8.0;Database=" & dlg.FileName & "].[得点表]" & " FROM [T_得点表]"
            excelCmd.ExecuteNonQuery()
            connection.Close()
            MessageBox.Show("競技結果を出力しました。", "データ出力完了", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' This list and the one below open on top of the menu without closing it.
    ''' </summary>
    Private Sub 制限突破者一覧_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 制限突破者一覧.Click
        Dim F1 As New F_制限突破者一覧
        F1.TopLevel = False
        F_水泳競技大会システム.Controls.Add(F1)
        F1.Show()
        F1.BringToFront()
        F1.Activate()
    End Sub

    Private Sub 発生新記録_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 発生新記録.Click
        Dim F1 As New F_発生新記録
        F1.TopLevel = False
        F_水泳競技大会システム.Controls.Add(F1)
        F1.Show()
        F1.BringToFront()
        F1.Activate()
    End Sub

    ''' <summary>
    ''' Copies new meet records into T_競技順.大会記録. Whole-race records (大会新) are written for each
    ''' program's first flagged row with no comparison. First-leg relay records (一泳大会新) are mapped
    ''' to the matching individual program and written only when that program's stored record
    ''' compares greater, as text, than the split.
    ''' </summary>
    Private Sub 新記録更新_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 新記録更新.Click
        Dim counter, q4, sanka As Integer
        counter = 1
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
        SQL = cn.CreateCommand
        SQL2 = cn.CreateCommand
        SQL3 = cn.CreateCommand

        SQL.CommandText = "SELECT COUNT (*) FROM T_エントリー情報 WHERE 大会新='○' Or 一泳大会新='○'"
        cn.Open()
        If CInt(SQL.ExecuteScalar) = 0 Then
            MessageBox.Show("大会記録は発生していません。", "終了", MessageBoxButtons.OK, MessageBoxIcon.Information)
            cn.Close()
            Exit Sub
        Else
            ' q4 and sanka are the sizes of the two blocks of arrays filled below.
            SQL.CommandText = "SELECT COUNT (*) FROM T_エントリー情報 WHERE 大会新='○'"
            q4 = SQL.ExecuteScalar
            SQL.CommandText = "SELECT COUNT (*) FROM T_エントリー情報 WHERE 一泳大会新='○'"
            sanka = SQL.ExecuteScalar

            SQL.CommandText = "SELECT * FROM T_エントリー情報 WHERE 大会新='○' ORDER BY プログラムNo, ゴールタイム"

            ' Parallel arrays. Indexes 1 to q4 hold 大会新 rows, q4 + 1 stays empty with program 0,
            ' and indexes from q4 + 2 hold 一泳大会新 rows.
            Dim taikaiprogram(0) As Integer
            Dim jyunnjyo(0) As Integer
            Dim time_jyu(0) As String
            Dim time_kai(0) As String
            Dim shumoku(0) As String
            Dim kyori(0) As String
            Dim classnum(0) As Integer

            Dim tyuusokutyu As DialogResult = MessageBox.Show("競技結果の中に大会新記録があれば、その記録を登録します。" & vbCrLf & "以前の大会記録は消去されますが、構わないですか？", "大会新記録更新の確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

            If tyuusokutyu = Windows.Forms.DialogResult.Yes Then
                Dim dr As OleDbDataReader = SQL.ExecuteReader
                While dr.Read = True
                    ReDim Preserve taikaiprogram(counter)
                    ReDim Preserve jyunnjyo(counter)
                    ReDim Preserve time_jyu(counter)
                    ReDim Preserve time_kai(counter)
                    ReDim Preserve shumoku(counter)
                    ReDim Preserve kyori(counter)
                    ReDim Preserve classnum(counter)
                    taikaiprogram(counter) = dr("プログラムNo")
                    time_jyu(counter) = dr("ゴールタイム")
                    classnum(counter) = dr("クラス区分")
                    shumoku(counter) = ""
                    time_kai(counter) = ""
                    kyori(counter) = ""
                    counter = counter + 1

                End While

                Dim idx As Integer
                For idx = 1 To q4
                    ' Rows are sorted by program, then goal time, so the first row of each program
                    ' has its lowest time text. Index 0 holds program 0, so the first row is
                    ' always written.
                    If taikaiprogram(idx) <> taikaiprogram(idx - 1) Then
                        SQL2.CommandText = "UPDATE T_競技順 Set 大会記録 = ? WHERE 競技順 = " & taikaiprogram(idx)
                        SQL2.Parameters.Clear()
                        SQL2.Parameters.AddWithValue("@大会記録", If(time_jyu(idx), ""))
                        SQL2.ExecuteNonQuery()
                        SQL2.Parameters.Clear()
                    End If
                Next

                Dim dr2 As OleDbDataReader
                SQL3.CommandText = "SELECT * FROM T_エントリー情報 WHERE 一泳大会新='○' ORDER BY プログラムNo, ゴールタイム"
                dr2 = SQL3.ExecuteReader
                ' Skips one slot so the empty index q4 + 1, with program 0, separates the two
                ' blocks. The first first-leg row then always differs from the one before it.
                counter = counter + 1
                While dr2.Read = True
                    ReDim Preserve taikaiprogram(counter)
                    ReDim Preserve jyunnjyo(counter)
                    ReDim Preserve time_jyu(counter)
                    ReDim Preserve time_kai(counter)
                    ReDim Preserve shumoku(counter)
                    ReDim Preserve kyori(counter)
                    ReDim Preserve classnum(counter)

                    taikaiprogram(counter) = dr2("プログラムNo")
                    time_jyu(counter) = dr2("ゴールタイム")
                    classnum(counter) = dr2("クラス区分")

                    ' For a relay first-leg record, the split (途中正式時間) becomes the time. The leg
                    ' is freestyle for フリーリレー and backstroke for メドレーリレー, at a quarter of the
                    ' relay distance: 4×50m or 200m gives 50m.
                    If dr2("エントリー種目") = "フリーリレー" And dr2("一泳大会新") = "○" Then
                        shumoku(counter) = "自由形"
                        time_kai(counter) = dr2("途中正式時間")

                        Select Case dr2("エントリー距離")
                            Case "4×25m", "100m"
                                kyori(counter) = "25m"
                            Case "4×50m", "200m"
                                kyori(counter) = "50m"
                            Case "4×100m", "400m"
                                kyori(counter) = "100m"
                            Case "4×200m", "800m"
                                kyori(counter) = "200m"
                        End Select

                    ElseIf dr2("エントリー種目") = "メドレーリレー" And dr2("一泳大会新") = "○" Then

                        shumoku(counter) = "背泳ぎ"
                        time_kai(counter) = dr2("途中正式時間")
                        Select Case dr2("エントリー距離")
                            Case "4×25m", "100m"
                                kyori(counter) = "25m"
                            Case "4×50m", "200m"
                                kyori(counter) = "50m"
                            Case "4×100m", "400m"
                                kyori(counter) = "100m"
                        End Select
                    End If

                    ' ExecuteScalar returns the first column of the first matching row, and that
                    ' value is kept as the individual program's 競技順. This relies on 競技順 being the
                    ' first column of Q_競技順.
                    SQL2.CommandText = "SELECT * FROM Q_競技順 WHERE クラス番号=" & classnum(counter) & " AND 距離=? AND 種目=?"
                    SQL2.Parameters.Clear()
                    SQL2.Parameters.AddWithValue("@距離", If(kyori(counter), ""))
                    SQL2.Parameters.AddWithValue("@種目", If(shumoku(counter), ""))
                    jyunnjyo(counter) = SQL2.ExecuteScalar
                    SQL2.Parameters.Clear()
                    counter = counter + 1
                End While

                ' Only the first row of each relay program is checked. Both times are compared as
                ' strings, so they must use the same text format for the comparison to follow
                ' their values.
                For idx = q4 + 2 To q4 + sanka + 1
                    If taikaiprogram(idx) <> taikaiprogram(idx - 1) Then
                        SQL2.CommandText = "SELECT 大会記録 FROM Q_競技順 WHERE 競技順 = " & jyunnjyo(idx)
                        If CStr(SQL2.ExecuteScalar) > time_kai(idx) Then
                            SQL2.CommandText = "UPDATE T_競技順 Set 大会記録 = ? WHERE 競技順 = " & jyunnjyo(idx)
                            SQL2.Parameters.Clear()
                            SQL2.Parameters.AddWithValue("@大会記録", If(time_kai(idx), ""))
                            SQL2.ExecuteNonQuery()
                            SQL2.Parameters.Clear()
                        End If
                    End If
                Next


            Else
                MessageBox.Show("キャンセルしました。", "キャンセル", MessageBoxButtons.OK, MessageBoxIcon.Information)
                cn.Close()
                Exit Sub
            End If

            MessageBox.Show("大会記録を更新しました。", "更新処理終了", MessageBoxButtons.OK, MessageBoxIcon.Information)
            cn.Close()
        End If
    End Sub

    ''' <summary>
    ''' Final-heat drawing and place totals follow the plain pattern of closing the menu before
    ''' showing the screen.
    ''' </summary>
    Private Sub 決勝班組_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 決勝班組.Click
        Me.Close()
        Dim F1 As New F_決勝班組
        F1.TopLevel = False
        F_水泳競技大会システム.Controls.Add(F1)
        F1.Show()
        F1.BringToFront()
        F1.Activate()
    End Sub

    Private Sub 順位集計_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 順位集計.Click
        Me.Close()
        Dim F1 As New F_順位集計
        F1.TopLevel = False
        F_水泳競技大会システム.Controls.Add(F1)
        F1.Show()
        F1.BringToFront()
        F1.Activate()
    End Sub

    Private Sub マニュアル表示_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles マニュアル表示.Click
        ' Opens manual.pdf with the program associated with PDF files. The relative path is
        ' resolved against the current working directory.
        System.Diagnostics.Process.Start("manual.pdf")
    End Sub

End Class
