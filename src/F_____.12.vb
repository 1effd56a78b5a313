' Lists the events from the tournament's Access database through Jet OLE DB, lets the user pick
' one event and a target Excel workbook, then writes that event's placed results into the workbook
' and saves it. Load fills the list, and selecting a row stores the program number in a field that
' the export handler puts into its query. Before exporting, CheckFileUsing decides whether to
' attach to a workbook that is already open or to start Excel and open the file, and it sets
' fileexist for the handler. Jyunnishori recalculates ranks and points for every program from goal
' times and the points table, and writes them back to the entry table. All database work goes
' through the one connection cn and the command SQL.
Imports System.Data.OleDb
Imports excel = Microsoft.Office.Interop.Excel

Public Class F_賞状印刷
    ''' <summary>
    ''' Used only by Jyunnishori, which rebuilds it on SQL so that Fill runs whatever CommandText
    ''' SQL holds at that moment.
    ''' </summary>
    Dim Adapter As OleDbDataAdapter
    ''' <summary>
    ''' Jyunnishori fills this shared table, edits ranks and points in it, and then writes them
    ''' back.
    ''' </summary>
    Dim Table As New DataTable
    Dim cn As New OleDbConnection
    Dim SQL As OleDbCommand
    Dim SQL2 As OleDbCommand
    ''' <summary>
    ''' Program number of the selected list row, which the export query filters on.
    ''' </summary>
    Dim kyougino As Integer
    Dim shumoku As String
    Dim kyori As String
    Dim classname As String
    ''' <summary>
    ''' CheckFileUsing sets this to 1 only when the workbook path does not exist and to 0 otherwise;
    ''' the export handler reads it right after that call.
    ''' </summary>
    Dim fileexist As Integer 'ファイルの有無

    '-----------------------------------------------------------------------------------------------
    '　印刷データ出力画面
    '
    '　機能：Excelを開き印刷データを編集します。
    '
    '　戻値：
    '-----------------------------------------------------------------------------------------------

    Private Sub F_賞状印刷_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '接続文字列を設定する
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath

        'SQL文を設定する
        SQL = cn.CreateCommand

        'SQL文を変数にセットする---------------------------------------------------------------------------------------------------------------

        SQL.CommandText = "SELECT * FROM Q_競技順 ORDER BY 競技順"

        'オープンする
        cn.Open()

        '読み込み
        Dim DR As OleDbDataReader = SQL.ExecuteReader

        競技リスト.HeaderStyle = ColumnHeaderStyle.None 'ヘッダーを表示しない

        ' Counts the rows added so far, so Items(i) is always the item just added.
        Dim i As Integer = 0

        With 競技リスト
            .View = View.Details
            .Columns.Add("競技番号", 30, HorizontalAlignment.Left) 'フィールドの追加
            .Columns.Add("予選決勝", 80, HorizontalAlignment.Left) 'フィールドの追加
            .Columns.Add("クラス区分名", 100, HorizontalAlignment.Right) 'フィールドの追加
            .Columns.Add("距離", 100, HorizontalAlignment.Right) 'フィールドの追加
            .Columns.Add("種目", 100, HorizontalAlignment.Left) 'フィールドの追加

            While DR.Read
                ' The competition order becomes the item text, which the selection handler later
                ' converts with CInt.
                .Items.Add(DR("競技順"), i)
                ' Sub-items are added in this order so that the selection handler can read the
                ' class from index 2, distance from 3 and event from 4.
                .Items(i).SubItems.Add(DR("予選決勝"))
                .Items(i).SubItems.Add(DR("クラス区分名"))
                .Items(i).SubItems.Add(DR("距離"))
                .Items(i).SubItems.Add(DR("種目"))
                i = i + 1
            End While
        End With

        'クローズする
        cn.Close()

        ' A path still equal to "C:\Windows" counts as not set and is replaced with the user's
        ' Documents folder.
        If My.Settings.shoujyouPath = "C:\Windows" Then '未設定の場合はマイドキュメントにする
            My.Settings.shoujyouPath = System.Environment.GetFolderPath(Environment.SpecialFolder.Personal)
        End If
        Me.フォルダパス.Text = My.Settings.shoujyouPath

    End Sub

    Private Sub 競技リスト_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles 競技リスト.SelectedIndexChanged
        Dim LV_Item As ListViewItem
        ' When the selection is cleared, the fields keep the values of the last selected row.
        If 競技リスト.SelectedItems.Count <> 0 Then '行を選択した時
            Me.Excel出力.Enabled = True '印刷ボタンの使用を許可
            LV_Item = 競技リスト.SelectedItems(0)
            ' CInt raises an error if the item text is not numeric.
            kyougino = CInt(LV_Item.Text) 'プログラムNo.
            classname = CStr(LV_Item.SubItems(2).Text) 'クラス区分名
            shumoku = CStr(LV_Item.SubItems(4).Text) '種目
            kyori = CStr(LV_Item.SubItems(3).Text) '距離
        End If
    End Sub

    Private Sub 印刷プレビュー_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Excel出力.Click
        Dim oExcel As Excel.Application
        Dim oBook As Excel.Workbook
        Dim oSheet As Excel.Worksheet

        ' True means the file exists but could not be renamed, so it is taken to be held open, and
        ' GetObject attaches to that workbook instead of opening a second copy.
        If CheckFileUsing(My.Settings.shoujyouPath) Then 'Excelを開く
            'ファイルが既に開かれている場合
            oBook = GetObject(My.Settings.shoujyouPath) 'ブック
            ' Here the first sheet is taken by index, while the other branch looks it up by the
            ' name "Sheet1".
            oSheet = oBook.Worksheets(1) 'シートはindexかname
        Else
            'ファイルがない場合にはそのままエラーを返す
            If fileexist = 1 Then
                ' fileexist is 1 only when CheckFileUsing found no file, so the export stops
                ' before Excel is started.
                MessageBox.Show("指定されたファイルが存在しません。", "エラー終了", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If
            ' A new Excel instance is started and made visible. This method never quits it.
            oExcel = CreateObject("Excel.Application")
            oBook = oExcel.Workbooks.Open(My.Settings.shoujyouPath)
            oSheet = oBook.Worksheets("Sheet1")
            oExcel.Visible = True
        End If

        '接続文字列を設定する
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath

        'SQL文を設定する
        SQL = cn.CreateCommand

        'SQL文を変数にセットする---------------------------------------------------------------------------------------------------------------

        SQL.CommandText = "SELECT 順位,クラス区分名,エントリー距離,エントリー種目,氏名,所属,ゴールタイム,第一泳者,第二泳者,第三泳者,第四泳者,大会新 FROM Q_エントリー情報 WHERE プログラムNo =" & kyougino & " And 順位 > 0 And 順位 < 9 ORDER BY 順位"

        'オープンする
        cn.Open()

        'SQL文の実行
        Dim DR As OleDbDataReader = SQL.ExecuteReader

        'オリジナルExcelデータの場所を消す
        For i As Integer = 1 To 15
            ' Rows 1 to 15, columns 1 to 12, are blanked so that values from an earlier export do
            ' not stay under the new results.
            oSheet.Cells(i, 1).Value = ""
            oSheet.Cells(i, 2).Value = ""
            oSheet.Cells(i, 3).Value = ""
            oSheet.Cells(i, 4).Value = ""
            oSheet.Cells(i, 5).Value = ""
            oSheet.Cells(i, 6).Value = ""
            oSheet.Cells(i, 7).Value = ""
            oSheet.Cells(i, 8).Value = ""
            oSheet.Cells(i, 9).Value = ""
            oSheet.Cells(i, 10).Value = ""
            oSheet.Cells(i, 11).Value = ""
            oSheet.Cells(i, 12).Value = ""
        Next

        'データの表示
        Dim j As Integer = 1

        ' Each result goes to sheet row j, starting at 1, in SELECT column order. For example, two
        ' swimmers tied for third fill two consecutive rows, both with rank 3.
        Do While DR.Read

            '順位
            oSheet.Cells(j, 1).Value = DR!順位
            'クラス区分名
            oSheet.Cells(j, 2).Value = DR!クラス区分名
            '距離
            oSheet.Cells(j, 3).Value = DR!エントリー距離
            '種目
            oSheet.Cells(j, 4).Value = DR!エントリー種目
            '氏名
            oSheet.Cells(j, 5).Value = DR!氏名
            '所属名
            oSheet.Cells(j, 6).Value = DR!所属
            'タイム
            oSheet.Cells(j, 7).Value = DR!ゴールタイム
            '第一泳者
            oSheet.Cells(j, 8).Value = DR!第一泳者
            '第二泳者
            oSheet.Cells(j, 9).Value = DR!第二泳者
            '第三泳者
            oSheet.Cells(j, 10).Value = DR!第三泳者
            '第四泳者
            oSheet.Cells(j, 11).Value = DR!第四泳者
            '大会記録
            oSheet.Cells(j, 12).Value = DR!大会新

            j = j + 1

        Loop

        'データを書き込む上書き保存
        oBook.Save()

        ' Only the references are dropped here. The workbook and the Excel process stay open for
        ' the user.
        oSheet = Nothing
        oBook = Nothing

        'クローズする
        cn.Close()

        'メッセージボックスの表示
        MessageBox.Show("賞状データを出力しました。", "賞状データ出力", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
    End Sub

    ''' <summary>
    ''' This form is closed first. The main menu is then created as a non-top-level control inside
    ''' the main system form, so it shows in the same window.
    ''' </summary>
    Private Sub 閉じる_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 閉じる.Click
        Try
            Close()                                                         '今のフォームを閉じる
            Dim Form1 As New F_メインメニュー                               '次のフォームに渡す変数
            Form1.TopLevel = False
            F_水泳競技大会システム.Controls.Add(Form1)                       '次のフォームを開き、作用させる
            Form1.Show()
            Form1.BringToFront()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    '渡されたファイルが使用中の場合True、使用されていない場合やファイルがない場合Falseを返す
    Private Function CheckFileUsing(ByVal vstrFilePath As String) As Boolean
        ' Tests whether the file is in use by renaming it to name + ".BK" and back, for example
        ' "a.xls" to "a.xls.BK" to "a.xls". Any exception from either move counts as in use.
        Dim objFileInfo As System.IO.FileInfo
        Dim bolRet As Boolean

        Dim strFilename As String

        objFileInfo = New System.IO.FileInfo(vstrFilePath)
        ' The original name is kept because FileInfo.MoveTo updates the object to the new path, so
        ' Name would become the ".BK" name.
        strFilename = objFileInfo.Name

        'ファイルがない場合はエラーにする
        If objFileInfo.Exists = False Then
            ' A missing file returns False, the same as a free file, so the caller can tell them
            ' apart only through fileexist.
            fileexist = 1
            Return False
        End If

        Try
            'リネームしてロック確認
            objFileInfo.MoveTo(System.IO.Path.Combine(objFileInfo.DirectoryName, objFileInfo.Name & ".BK"))
            objFileInfo.MoveTo(System.IO.Path.Combine(objFileInfo.DirectoryName, strFilename))
            fileexist = 0
            bolRet = False
        Catch e As Exception
            fileexist = 0
            bolRet = True
        End Try

        Return bolRet
    End Function
    Private Sub パス設定_Click(sender As Object, e As EventArgs) Handles パス設定.Click
        ' The dialog starts in the folder from the Path setting, but the chosen file is stored in
        ' shoujyouPath. Only .xls files are offered.
        Dim ofd As OpenFileDialog = New OpenFileDialog()
        '最初に表示されるディレクトリおよびファイルフィルターを指定します
        ofd.FileName = ""
        ofd.InitialDirectory = My.Settings.Path
        ofd.Filter = "Excelファイル(*.xls)|*.xls"
        ofd.Title = "出力先のExcelファイルを選択してください"
        'ダイアログを表示する
        If ofd.ShowDialog() = DialogResult.OK Then
            'OKボタンがクリックされたとき、選択されたファイル名を表示する
            My.Settings.shoujyouPath = ofd.FileName
            フォルダパス.Text = ofd.FileName
        End If
    End Sub

    ''' <summary>
    ''' Selects the whole path on focus so the user can see or copy it at once.
    ''' </summary>
    Private Sub フォルダパス_GotFocus(sender As Object, e As EventArgs) Handles フォルダパス.GotFocus
        フォルダパス.SelectAll()
    End Sub


    ''' <summary>
    ''' Recomputes rank and points for every entry. It first marks reason codes and zeroes points,
    ''' then loads the points table into parallel arrays, and finally ranks each scored program by
    ''' goal time.
    ''' </summary>
    Sub Jyunnishori()

        '接続文字列を設定する
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath

        'SQL文を設定する
        SQL = cn.CreateCommand
        SQL2 = cn.CreateCommand
        Adapter = New OleDbDataAdapter(SQL)
        Dim CB As New OleDbCommandBuilder(Adapter)

        'オープンする
        cn.Open()

        Dim ID As Integer
        Dim ID2 As Integer

        ID = 1
        ID2 = 1

        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim doujyun As Integer '同タイム時の順位
        Dim Max_プログラム_競技順 As Integer

        Dim DR As OleDbDataReader

        Dim k_番号() As Integer
        Dim ICHI() As Integer
        Dim NI() As Integer
        Dim SAN() As Integer
        Dim YON() As Integer
        Dim GO() As Integer
        Dim ROKU() As Integer
        Dim NANA() As Integer
        Dim HACHI() As Integer

        'プログラムの最大値を取得してMax_プログラム_競技順に入れる。
        SQL.CommandText = "SELECT Max(競技順) AS 競技順 FROM Q_競技順"
        ' Reads the highest competition order, which bounds the program loop below.
        DR = SQL.ExecuteReader
        DR.Read()
        Max_プログラム_競技順 = CInt(DR!競技順)
        DR.Close()

        '順位・得点を全部0にする
        SQL.CommandText = ("SELECT * FROM Q_エントリー情報")
        Adapter.Fill(Table)

        For i = 1 To Table.Rows.Count
            '事由が入力されていれば
            If IsDBNull(Table.Rows(i - 1).Item("事由")) = False Then
                ' OPEN becomes rank 9997, every 失格 variant 9998 and 棄権 9999. Any other reason
                ' becomes 0, and rows with a null reason keep their stored rank.
                Select Case Table.Rows(i - 1).Item("事由")
                    Case "OPEN" : Table.Rows(i - 1).Item("順位") = 9997
                    Case "失格" : Table.Rows(i - 1).Item("順位") = 9998
                    Case "失格1" : Table.Rows(i - 1).Item("順位") = 9998
                    Case "失格2" : Table.Rows(i - 1).Item("順位") = 9998
                    Case "失格3" : Table.Rows(i - 1).Item("順位") = 9998
                    Case "失格4" : Table.Rows(i - 1).Item("順位") = 9998
                    Case "棄権" : Table.Rows(i - 1).Item("順位") = 9999
                    Case Else : Table.Rows(i - 1).Item("順位") = 0 '予選の場合を考慮して
                End Select
            End If
        Next i
        For Each DR1 As DataRow In Table.Rows
            ' Writes the rank and sets points to 0 for every entry, matching each row by its
            ' original entry number.
            SQL.CommandText = "UPDATE T_エントリー情報 Set 順位 = " & DR1!順位 & ",得点 = 0 WHERE エントリー番号 = " & DR1("エントリー番号", DataRowVersion.Original)
            SQL.ExecuteNonQuery()
        Next
        ' Each array starts with a single slot 0 that stays unused, so the points-table rows are
        ' stored from index 1.
        ReDim Preserve k_番号(0)
        ReDim Preserve ICHI(0)
        ReDim Preserve NI(0)
        ReDim Preserve SAN(0)
        ReDim Preserve YON(0)
        ReDim Preserve GO(0)
        ReDim Preserve ROKU(0)
        ReDim Preserve NANA(0)
        ReDim Preserve HACHI(0)

        '得点表の中身をまるっと取得
        SQL.CommandText = "SELECT * FROM T_得点設定"
        DR = SQL.ExecuteReader

        While DR.Read

            ' Each array grows by one slot per points-table row. After the loop ID is the row
            ' count plus one, so k holds the row count.
            ReDim Preserve k_番号(ID)
            ReDim Preserve ICHI(ID)
            ReDim Preserve NI(ID)
            ReDim Preserve SAN(ID)
            ReDim Preserve YON(ID)
            ReDim Preserve GO(ID)
            ReDim Preserve ROKU(ID)
            ReDim Preserve NANA(ID)
            ReDim Preserve HACHI(ID)

            k_番号(ID) = DR!得点番号
            ICHI(ID) = DR!一位
            NI(ID) = DR!二位
            SAN(ID) = DR!三位
            YON(ID) = DR!四位
            GO(ID) = DR!五位
            ROKU(ID) = DR!六位
            NANA(ID) = DR!七位
            HACHI(ID) = DR!八位

            ID = ID + 1

        End While
        k = (ID - 1)
        DR.Close()

        ' KEN(1) to KEN(8) hold the points for places 1 to 8 of the program being ranked.
        Dim KEN(8) As Integer
        'Max_プログラム_競技順分ループ
        For i = 1 To Max_プログラム_競技順
            'i番目の競技順に得点番号があるか確認する
            SQL2.CommandText = "SELECT COUNT (得点番号) FROM T_競技順 WHERE 競技順 = " & CStr(i)
            ' Programs with no points number in T_競技順 are skipped and keep the ranks written
            ' during the reset.
            If SQL2.ExecuteScalar <> 0 Then


                '現在の得点番号に対応する値を一時退避
                SQL2.CommandText = "SELECT 得点番号 FROM T_競技順 WHERE 競技順 = " & CStr(i)
                DR = SQL2.ExecuteReader
                DR.Read()
                For ID2 = 1 To k
                    ' Linear search of the points arrays. If several rows share the number, the
                    ' last one found supplies the values.
                    If DR!得点番号 = k_番号(ID2) Then
                        KEN(1) = ICHI(ID2)
                        KEN(2) = NI(ID2)
                        KEN(3) = SAN(ID2)
                        KEN(4) = YON(ID2)
                        KEN(5) = GO(ID2)
                        KEN(6) = ROKU(ID2)
                        KEN(7) = NANA(ID2)
                        KEN(8) = HACHI(ID2)
                    End If
                Next
                DR.Close()


                'i番目のエントリー情報を取得する
                Table.Clear()
                ' Excludes the reason codes and 対象外, requires a non-empty goal time, and sorts by
                ' goal time as stored. Times compare as text, for example "   01.00".
                SQL.CommandText = "Select * FROM T_エントリー情報 WHERE (IsNull(事由) Or (事由<>'OPEN' And 事由<>'失格' And 事由<>'失格1' And 事由<>'失格2' And 事由<>'失格3' And 事由<>'失格4' And 事由<>'棄権' And 事由<>'対象外')) And ゴールタイム IS NOT NULL And ゴールタイム <> '' And プログラムNo=" & CStr(i) & "  ORDER BY ゴールタイム"
                Adapter = New OleDbDataAdapter(SQL)
                ' The Table and the reader run the same query in the same order, so reader row ID2
                ' matches Table row ID2 - 1.
                Adapter.Fill(Table)
                DR = SQL.ExecuteReader
                j = 1
                doujyun = 1
                Dim tz_Zero As String
                ' tz_Zero holds the previous row's goal time, which the loop compares against to
                ' detect ties.
                tz_Zero = "   01.00"
                ID2 = 1

                While DR.Read
                    '同タイムなら
                    If tz_Zero = DR!ゴールタイム Then
                        ' A tie takes doujyun - 1, the rank of the first row in its group, while j
                        ' still advances. Times 30.00, 30.00 and 31.00 give ranks 1, 1 and 3, with
                        ' points KEN(1), KEN(1) and KEN(3).
                        Table.Rows(ID2 - 1).Item("順位") = doujyun - 1
                        j = j + 1
                        If doujyun - 1 < 9 Then
                            Table.Rows(ID2 - 1).Item("得点") = KEN(doujyun - 1)
                        End If
                    Else
                        tz_Zero = DR!ゴールタイム
                        Table.Rows(ID2 - 1).Item("順位") = j
                        ' Only places 1 to 8 get points. Lower places keep the 0 written during
                        ' the reset.
                        If j < 9 Then
                            Table.Rows(ID2 - 1).Item("得点") = KEN(j)
                        End If
                        j = j + 1
                        doujyun = j
                    End If

                    ID2 = ID2 + 1
                End While
                DR.Close()

                '上書き
                For Each DR2 As DataRow In Table.Rows
                    ' Writes the new rank and points back for every ranked row of this program.
                    SQL.CommandText = "UPDATE T_エントリー情報 Set 順位 = " & DR2!順位 & ", 得点 = " & DR2!得点 & " WHERE エントリー番号 = " & DR2("エントリー番号", DataRowVersion.Original)
                    SQL.ExecuteNonQuery()
                Next
            End If
        Next i
        'クローズする

        cn.Close()
    End Sub
End Class
