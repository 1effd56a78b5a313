Partial Public Class F_結果入力
    Inherits System.Windows.Forms.Form

    '競技リスト選択時
    Private Sub 競技リスト_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles 競技リスト.SelectedIndexChanged
        ' Resets the heat number so the grid reloads the new event starting from heat 1, because
        ' the reload query at the end filters on 組 = kumino.
        kumino = 1

        ' The Count is used as a Boolean, so zero selected items skips the whole handler;
        ' SelectedIndexChanged also fires when the old item is deselected, and nothing is saved or
        ' loaded then.
        If 競技リスト.SelectedItems.Count Then
            ' The Jet provider is pointed at the file in taikaipath again on every selection,
            ' before any command is created from the connection.
            cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath

            ' One command object serves both the UPDATEs that save the previous heat and the
            ' SELECTs that load the new event.
            SQL = cn.CreateCommand
            ' dt is the table still bound to the Lap grid, so it holds the heat of the previously
            ' selected event; its edits are written back before the grid is refilled.
            Dim dt As DataTable = Lap.DataSource()

            '入力チェック
            Dim m As Integer
            ' Any blank 組 stops the handler before anything is written, leaving the grid on the
            ' old event. The row shown is 1-based: a blank in dt.Rows(2) is reported as row 3.
            For i = 0 To dt.Rows.Count - 1 Step 1
                m = i + 1
                If dt.Rows(i).Item("組").ToString = "" Then
                    MessageBox.Show("組が入力されていない箇所（" & m & "行）があります。修正を行ってください。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return
                End If
            Next

            ' Lanes are checked the same way. 組 and レーン are concatenated unquoted into the UPDATE,
            ' so a blank value would leave "組 = ," with nothing after the equals sign.
            For j = 0 To dt.Rows.Count - 1 Step 1
                m = j + 1
                If dt.Rows(j).Item("レーン").ToString = "" Then
                    MessageBox.Show("レーンが入力されていない箇所（" & m & "行）があります。修正を行ってください。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return
                End If
            Next

            Dim dr As DataRow
            Try
                ' Only rows in the Modified state are written; rows in the Added, Deleted or
                ' Unchanged state issue no statement here.
                For Each dr In dt.Rows
                    Dim state = dr.RowState
                    If state = DataRowState.Modified Then '行の状態が変化した行
                        ' 学年 goes into the SQL as an unquoted number. A DBNull would concatenate
                        ' as nothing, so this branch writes the literal NULL instead.
                        If IsDBNull(dr.Item("学年")) Then
                            ' Text columns pass through クォート処理 so that an apostrophe cannot end
                            ' the literal. The WHERE uses the Original version of エントリー番号, so the
                            ' row is still matched if the key cell was edited in the grid.
                            SQL.CommandText = "UPDATE T_エントリー情報 Set 氏名 = '" & クォート処理(dr.Item("氏名")) & "',学年 = NULL " _
                                    & ",所属 = '" & クォート処理(dr.Item("所属")) & "',組 = " & dr.Item("組") & ",レーン = " & dr.Item("レーン") & ",ゴールタイム = '" & クォート処理(dr.Item("ゴールタイム")) _
                                    & "',途中正式時間 = '" & クォート処理(dr.Item("途中正式時間")) & "',事由 = '" & クォート処理(dr.Item("事由")) & "',大会新 = '" & クォート処理(dr.Item("大会新")) & "',一泳大会新 = '" & クォート処理(dr.Item("一泳大会新")) _
                                    & "',制限突破 = '" & クォート処理(dr.Item("制限突破")) & "',Lap25m = '" & クォート処理(dr.Item("Lap25m")) & "',Lap50m = '" & クォート処理(dr.Item("Lap50m")) & "',Lap75m = '" & クォート処理(dr.Item("Lap75m")) _
                                    & "',Lap100m = '" & クォート処理(dr.Item("Lap100m")) & "',Lap150m = '" & クォート処理(dr.Item("Lap150m")) & "',Lap200m = '" & クォート処理(dr.Item("Lap200m")) & "',Lap250m = '" & クォート処理(dr.Item("Lap250m")) _
                                    & "',Lap300m = '" & クォート処理(dr.Item("Lap300m")) & "',Lap350m = '" & クォート処理(dr.Item("Lap350m")) & "',Lap400m = '" & クォート処理(dr.Item("Lap400m")) & "',Lap450m = '" & クォート処理(dr.Item("Lap450m")) _
                                    & "',Lap500m = '" & クォート処理(dr.Item("Lap500m")) & "',Lap550m = '" & クォート処理(dr.Item("Lap550m")) & "',Lap600m = '" & クォート処理(dr.Item("Lap600m")) & "',Lap650m = '" & クォート処理(dr.Item("Lap650m")) _
                                    & "',Lap700m = '" & クォート処理(dr.Item("Lap700m")) & "',Lap750m = '" & クォート処理(dr.Item("Lap750m")) & "',Lap800m = '" & クォート処理(dr.Item("Lap800m")) & "',Lap850m = '" & クォート処理(dr.Item("Lap850m")) _
                                    & "',Lap900m = '" & クォート処理(dr.Item("Lap900m")) & "',Lap950m = '" & クォート処理(dr.Item("Lap950m")) & "',Lap1000m = '" & クォート処理(dr.Item("Lap1000m")) & "',Lap1050m = '" & クォート処理(dr.Item("Lap1050m")) _
                                    & "',Lap1100m = '" & クォート処理(dr.Item("Lap1100m")) & "',Lap1150m = '" & クォート処理(dr.Item("Lap1150m")) & "',Lap1200m = '" & クォート処理(dr.Item("Lap1200m")) & "',Lap1250m = '" & クォート処理(dr.Item("Lap1250m")) _
                                    & "',Lap1300m = '" & クォート処理(dr.Item("Lap1300m")) & "',Lap1350m = '" & クォート処理(dr.Item("Lap1350m")) & "',Lap1400m = '" & クォート処理(dr.Item("Lap1400m")) _
                                    & "',Lap1450m = '" & クォート処理(dr.Item("Lap1450m")) & "' WHERE エントリー番号 = " & dr.Item("エントリー番号", DataRowVersion.Original)

                        Else
                            ' This is the same statement with 学年 written as an unquoted number.
                            SQL.CommandText = "UPDATE T_エントリー情報 Set 氏名 = '" & クォート処理(dr.Item("氏名")) & "',学年 = " & dr.Item("学年") _
                                & ",所属 = '" & クォート処理(dr.Item("所属")) & "',組 = " & dr.Item("組") & ",レーン = " & dr.Item("レーン") & ",ゴールタイム = '" & クォート処理(dr.Item("ゴールタイム")) _
                                & "',途中正式時間 = '" & クォート処理(dr.Item("途中正式時間")) & "',事由 = '" & クォート処理(dr.Item("事由")) & "',大会新 = '" & クォート処理(dr.Item("大会新")) & "',一泳大会新 = '" & クォート処理(dr.Item("一泳大会新")) _
                                & "',制限突破 = '" & クォート処理(dr.Item("制限突破")) & "',Lap25m = '" & クォート処理(dr.Item("Lap25m")) & "',Lap50m = '" & クォート処理(dr.Item("Lap50m")) & "',Lap75m = '" & クォート処理(dr.Item("Lap75m")) _
                                & "',Lap100m = '" & クォート処理(dr.Item("Lap100m")) & "',Lap150m = '" & クォート処理(dr.Item("Lap150m")) & "',Lap200m = '" & クォート処理(dr.Item("Lap200m")) & "',Lap250m = '" & クォート処理(dr.Item("Lap250m")) _
                                & "',Lap300m = '" & クォート処理(dr.Item("Lap300m")) & "',Lap350m = '" & クォート処理(dr.Item("Lap350m")) & "',Lap400m = '" & クォート処理(dr.Item("Lap400m")) & "',Lap450m = '" & クォート処理(dr.Item("Lap450m")) _
                                & "',Lap500m = '" & クォート処理(dr.Item("Lap500m")) & "',Lap550m = '" & クォート処理(dr.Item("Lap550m")) & "',Lap600m = '" & クォート処理(dr.Item("Lap600m")) & "',Lap650m = '" & クォート処理(dr.Item("Lap650m")) _
                                & "',Lap700m = '" & クォート処理(dr.Item("Lap700m")) & "',Lap750m = '" & クォート処理(dr.Item("Lap750m")) & "',Lap800m = '" & クォート処理(dr.Item("Lap800m")) & "',Lap850m = '" & クォート処理(dr.Item("Lap850m")) _
                                & "',Lap900m = '" & クォート処理(dr.Item("Lap900m")) & "',Lap950m = '" & クォート処理(dr.Item("Lap950m")) & "',Lap1000m = '" & クォート処理(dr.Item("Lap1000m")) & "',Lap1050m = '" & クォート処理(dr.Item("Lap1050m")) _
                                & "',Lap1100m = '" & クォート処理(dr.Item("Lap1100m")) & "',Lap1150m = '" & クォート処理(dr.Item("Lap1150m")) & "',Lap1200m = '" & クォート処理(dr.Item("Lap1200m")) & "',Lap1250m = '" & クォート処理(dr.Item("Lap1250m")) _
                                & "',Lap1300m = '" & クォート処理(dr.Item("Lap1300m")) & "',Lap1350m = '" & クォート処理(dr.Item("Lap1350m")) & "',Lap1400m = '" & クォート処理(dr.Item("Lap1400m")) _
                                & "',Lap1450m = '" & クォート処理(dr.Item("Lap1450m")) & "' WHERE エントリー番号 = " & dr.Item("エントリー番号", DataRowVersion.Original)
                        End If

                        ' The connection is opened and closed around each row. Because of this it
                        ' is closed again when the loop ends, and the read section below can open
                        ' it.
                        cn.Open()
                        SQL.ExecuteNonQuery()
                        cn.Close()
                    End If
                Next
            Catch ex As Exception
                ' The loop stops at the first failing row. Rows already executed stay written,
                ' since each is its own statement with no transaction. The rest are lost when dt
                ' is cleared and refilled below, which is what the message tells the user.
                MessageBox.Show(ex.Message & vbCrLf & "エラー発生後の編集内容は破棄されます。未入力のセルがないか、データの形式に誤りがないかなどを確認しながら、再度編集作業を行ってください。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' An exception from ExecuteNonQuery leaves the connection open, so it is closed
                ' here.
                cn.Close()
            End Try

            ' Subitem positions are fixed: the item text is the program number, 2 is the class
            ' name, 3 the distance, 4 the stroke and 5 the class number.
            Dim dr2 As ListViewItem = 競技リスト.SelectedItems(0)
            kyougino = dr2.Text
            classname = dr2.SubItems(2).Text
            shumoku = dr2.SubItems(4).Text
            kyori = dr2.SubItems(3).Text
            classno = dr2.SubItems(5).Text

            ' Relay events show the extra record labels and retitle the name column as the team
            ' name; every other event hides them.
            If shumoku = "メドレーリレー" Or shumoku = "フリーリレー" Then
                Label16.Visible = True
                一泳大会新ラベル.Visible = True
                Label13.Visible = True
                Label12.Visible = True
                Label8.Visible = True
                Label18.Visible = True
                Label19.Visible = True
                Label21.Visible = True
                Label4.Text = "チ ー ム 名"
            Else
                ' The 1500m branch and the other non-relay branch set exactly the same label
                ' state.
                If kyori = "1500m" Then
                    Label16.Visible = False
                    一泳大会新ラベル.Visible = False
                    Label13.Visible = False
                    Label12.Visible = False
                    Label8.Visible = False
                    Label18.Visible = False
                    Label19.Visible = False
                    Label21.Visible = False
                    Label4.Text = "氏　　名"
                Else
                    Label16.Visible = False
                    一泳大会新ラベル.Visible = False
                    Label13.Visible = False
                    Label12.Visible = False
                    Label8.Visible = False
                    Label18.Visible = False
                    Label19.Visible = False
                    Label21.Visible = False
                    Label4.Text = "氏　　名"
                End If
            End If
            一泳タイムLap情報.Text = ""

            ' This connection stays open for every read below and is closed only after the grid is
            ' refilled.
            cn.Open()
            ' kyougino is concatenated unquoted, so 競技順 is compared as a number.
            SQL.CommandText = "SELECT * FROM Q_競技順 WHERE 競技順 = " & kyougino
            dataReader = SQL.ExecuteReader
            ' The result of Read is not checked, so the event is expected to have a row in Q_競技順.
            dataReader.Read()
            ' kumisuu decides which heat-navigation buttons are enabled further down.
            kumisuu = dataReader.Item("組数")
            ' Each record label is assigned only when the column is non-null; otherwise it keeps
            ' the text from the previously shown event.
            If Not IsDBNull(dataReader.Item("大会記録")) Then
                大会新ラベル.Text = dataReader.Item("大会記録")
            End If
            If Not IsDBNull(dataReader.Item("参加制限記録")) Then
                参加制限記録ラベル.Text = dataReader.Item("参加制限記録")
            End If
            If Not IsDBNull(dataReader.Item("制限突破記録")) Then
                制限突破記録ラベル.Text = dataReader.Item("制限突破記録")
            End If
            dataReader.Close()


            ' For relays, the first leg's distance and stroke are derived to look up the first
            ' swimmer's record. For example, a medley relay of "400m" or "4×100m" gives 背泳ぎ over
            ' 100m, a quarter of the total distance.
            Dim haikiF As String = ""
            Dim ippei As String = ""
            If shumoku = "メドレーリレー" Then
                ippei = "背泳ぎ"
                Select Case kyori
                    Case "100m", "4×25m"
                        haikiF = "25m"
                    Case "200m", "4×50m"
                        haikiF = "50m"
                    Case "400m", "4×100m"
                        haikiF = "100m"
                    Case "800m", "4×200m"
                        haikiF = "200m"
                End Select
            ElseIf shumoku = "フリーリレー" Then
                ippei = "自由形"
                Select Case kyori
                    Case "100m", "4×25m"
                        haikiF = "25m"
                    Case "200m", "4×50m"
                        haikiF = "50m"
                    Case "400m", "4×100m"
                        haikiF = "100m"
                    Case "800m", "4×200m"
                        haikiF = "200m"
                End Select
            Else
                ippei = ""
                haikiF = ""
            End If

            ' Any exception in this lookup clears the label. That includes Item on a reader with
            ' no matching row and assigning a null record to Text.
            If shumoku = "メドレーリレー" Or shumoku = "フリーリレー" Then
                Try
                    SQL.CommandText = "SELECT * FROM Q_競技順 WHERE クラス区分名='" & classname & "' AND 距離='" & haikiF & "' AND 種目='" & ippei & "'"
                    dataReader = SQL.ExecuteReader
                    dataReader.Read()
                    一泳大会新ラベル.Text = dataReader.Item("大会記録")
                Catch ex As Exception
                    一泳大会新ラベル.Text = ""
                End Try
            Else
                一泳大会新ラベル.Text = ""
            End If

            ' For non-relays this closes the reader already closed above; Close on a closed data
            ' reader has no effect.
            dataReader.Close()

            ' Only the first row of T_大会情報 is read; its 記録ラップ value (1, 2 or 3) picks how many
            ' split columns are shown.
            SQL.CommandText = "SELECT * FROM T_大会情報"
            dataReader = SQL.ExecuteReader
            dataReader.Read()
            ' 途中Lap情報 is a 31-character mask in which character n controls grid column n + 26 (see
            ' the loop below). Mode 1 hides every split column.
            Select Case dataReader.Item("記録ラップ")
                Case 1
                    途中Lap情報.Text = "0000000000000000000000000000000"
                Case 2

                    ' Mode 2 shows a single split at the end of the first leg, and 一泳タイムLap情報
                    ' stores the 1-based mask position of that split. For example, "4×100m" sets
                    ' position 4 and the value 4.
                    If shumoku = "フリーリレー" Or shumoku = "メドレーリレー" Then
                        Select Case kyori
                            Case "100m", "4×25m"
                                途中Lap情報.Text = "1000000000000000000000000000000"
                                一泳タイムLap情報.Text = 1
                            Case "200m", "4×50m"
                                途中Lap情報.Text = "0100000000000000000000000000000"
                                一泳タイムLap情報.Text = 2
                            Case "400m", "4×100m"
                                途中Lap情報.Text = "0001000000000000000000000000000"
                                一泳タイムLap情報.Text = 4
                            Case "800m", "4×200m"
                                途中Lap情報.Text = "0000010000000000000000000000000"
                                一泳タイムLap情報.Text = 6
                        End Select
                    ElseIf kyori = "1500m" And shumoku = "自由形" Then
                        途中Lap情報.Text = "0000000000000000010000000000000"
                        一泳タイムLap情報.Text = 18
                    Else
                        途中Lap情報.Text = "0000000000000000000000000000000"
                    End If
                ' Mode 3 shows many splits. For "200m", the mask "01011…" sets positions 2, 4 and
                ' 5.
                Case 3
                    Select Case kyori
                        Case "25m", "50m"
                            途中Lap情報.Text = "0000000000000000000000000000000"
                        Case "100m", "4×25m"
                            ' The 100m relays and the individual medley also show positions 1 and
                            ' 3, while other 100m events show only position 2.
                            If shumoku = "フリーリレー" Or shumoku = "メドレーリレー" Or shumoku = "個人メドレー" Then
                                途中Lap情報.Text = "1110000000000000000000000000000"
                            Else
                                途中Lap情報.Text = "0100000000000000000000000000000"
                            End If
                            If shumoku = "フリーリレー" Or shumoku = "メドレーリレー" Then
                                一泳タイムLap情報.Text = 1
                            End If
                        Case "200m", "4×50m"
                            途中Lap情報.Text = "0101100000000000000000000000000"
                            If shumoku = "フリーリレー" Or shumoku = "メドレーリレー" Then
                                一泳タイムLap情報.Text = 2
                            End If
                        Case "400m", "4×100m"
                            途中Lap情報.Text = "0101111110000000000000000000000"
                            If shumoku = "フリーリレー" Or shumoku = "メドレーリレー" Then
                                一泳タイムLap情報.Text = 4
                            End If
                        Case "800m", "4×200m"
                            途中Lap情報.Text = "0101111111111111100000000000000"
                            If shumoku = "フリーリレー" Or shumoku = "メドレーリレー" Then
                                一泳タイムLap情報.Text = 6
                            End If
                        ' In mode 3 the first-leg value 18 is set for any 1500m event, while mode
                        ' 2 sets it only for 自由形.
                        Case "1500m"
                            途中Lap情報.Text = "0101111111111111111111111111111"
                            一泳タイムLap情報.Text = 18
                    End Select
            End Select
            ' A distance or mode matched by no Case leaves 途中Lap情報 with the previous event's mask;
            ' only 一泳タイムLap情報 was cleared above.
            dataReader.Close()

            ' The goal position uses the same numbering as the mask: 25m is 1, 100m is 4, then one
            ' step per further 50m, so 200m is 6, 400m is 10 and 1500m is 32, one past the 31 mask
            ' positions.
            Select Case kyori
                Case "25m"
                    ゴールタイムLap情報.Text = 1
                Case "50m"
                    ゴールタイムLap情報.Text = 2
                Case "100m", "4×25m"
                    ゴールタイムLap情報.Text = 4
                Case "200m", "4×50m"
                    ゴールタイムLap情報.Text = 6
                Case "400m", "4×100m"
                    ゴールタイムLap情報.Text = 10
                Case "800m", "4×200m"
                    ゴールタイムLap情報.Text = 18
                Case "1500m"
                    ゴールタイムLap情報.Text = 32
            End Select

            ' l runs from 27 to 57, so l − 26 walks mask positions 1 to 31. A character other than
            ' "0" or "1" leaves that column's visibility unchanged.
            For l As Integer = 27 To 57 Step 1
                If Mid(途中Lap情報.Text, l - 26, 1) = "0" Then
                    Lap.Columns(l).Visible = False
                ElseIf Mid(途中Lap情報.Text, l - 26, 1) = "1" Then
                    Lap.Columns(l).Visible = True
                End If
            Next

            前組.Enabled = False
            最初組.Enabled = False

            ' With several heats, next and last are enabled. With exactly one heat they are
            ' disabled. With zero heats the page shows 0 and reload and import are disabled too,
            ' while adding a heat is allowed in every case.
            If kumisuu > 1 Then
                次組.Enabled = True
                最終組.Enabled = True
                組数字.Text = 1
                ' CT2000 import is offered only when the ct2000 user setting equals 1.
                If My.Settings.ct2000 = 1 Then
                    CT2000取込.Enabled = True
                Else
                    CT2000取込.Enabled = False
                End If
                リロード.Enabled = True
                組追加.Enabled = True
            ElseIf kumisuu = 1 Then
                次組.Enabled = False
                最終組.Enabled = False
                組数字.Text = 1
                If My.Settings.ct2000 = 1 Then
                    CT2000取込.Enabled = True
                Else
                    CT2000取込.Enabled = False
                End If
                リロード.Enabled = True
                組追加.Enabled = True
            Else
                次組.Enabled = False
                最終組.Enabled = False
                組数字.Text = 0
                CT2000取込.Enabled = False
                リロード.Enabled = False
                組追加.Enabled = True
            End If

            ' The new query goes into SQL2, not SQL. It loads heat kumino (1) of the selected
            ' program, ordered by lane.
            SQL2.CommandText = "SELECT * FROM T_エントリー情報 WHERE プログラムNo = " + kyougino.ToString & " AND 組 = " & kumino & " ORDER BY レーン"
            ' The same DataTable object is cleared in place and refilled. Any unsaved edits,
            ' including those left after a save error, are dropped here.
            dt.Clear()
            Adapter.Fill(dt)
            ' Both grids are bound to this one table, so an edit in either appears in the other
            ' and is saved by the loop above on the next event change.
            Me.スタートリスト.DataSource = dt
            Me.Lap.DataSource = dt
            ' This closes the connection opened for the reads.
            cn.Close()

        End If
    End Sub

    ''' <summary>
    ''' Apostrophes are doubled so the value can sit inside a single-quoted SQL literal; for example
    ''' a'b becomes a''b. A DBNull field converts to an empty string.
    ''' </summary>
    Private Function クォート処理(ByVal v As Object) As String
        Return v.ToString().Replace("'", "''")
    End Function

End Class
