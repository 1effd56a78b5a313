' Imports CT-2000 timing data into the result-entry grid and sets the record marks for each lane.
' The click handler reads up to ten rows of lap times and the venue's lane count. It then fills
' each grid row: position masks held in form text boxes decide where split, first-leg and goal
' times go, and threshold labels decide the record, first-leg record and limit-break marks. For
' the current grid row it also copies times into the start list's current item. The two
' TextChanged handlers repeat the same mark rules on that item's controls.
Imports System.Data.OleDb.OleDbConnection
Imports System.Data.OleDb.OleDbCommand
Imports Microsoft.VisualBasic.PowerPacks


Partial Public Class F_結果入力
    Inherits System.Windows.Forms.Form

    '共通変数


    Private Sub CT2000取込_Click(sender As Object, e As EventArgs) Handles CT2000取込.Click
        'CT-2000起動確認
        If My.Settings.ct2000 = 0 Then
            ' A setting of zero means the CT-2000 import form is not running, so no data is read.
            MessageBox.Show("CT-2000取込フォームが起動されていません。", "キャンセル", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ''★自動計時データ取込
        '自動計時機
        Dim k As Integer

        '自動記録計取込

        '自動計測データ取込（自動記録計用）
        Dim w_jidouc(55) As String
        Dim NO, CH, I As Integer
        Dim ch2(10) As Integer
        ' Lap2(n, c) holds lap c of the n-th imported row; index 0 is unused in both dimensions.
        Dim Lap2(10, 30) As String


        NO = 1
        CH = 1
        ' The connection is opened before Try, so a failed open never reaches the Finally close.
        cn.Open()
        Try
        SQL = cn.CreateCommand
        SQL.CommandText = "SELECT * FROM T_ct2000取り込み" _
        & " ORDER BY CH"
        Dim DR = SQL.ExecuteReader

        While DR.Read
            ' At most ten rows are kept, matching the sizes of ch2 and Lap2, and any further rows
            ' are ignored.
            If NO = 11 Then
                Exit While
            End If
            ch2(NO) = DR.Item("CH")

            For CH = 1 To 30
                ' A null lap is stored as an empty string, so the array never holds null.
                If IsDBNull(DR.Item("Lap" & CH)) Then
                    Lap2(NO, CH) = ""
                Else
                    Lap2(NO, CH) = DR.Item("Lap" & CH)
                End If
            Next CH
            NO = NO + 1 'データ数
        End While
        DR.Close()


        '大会情報

        SQL = cn.CreateCommand
        SQL.CommandText = "SELECT * FROM T_大会情報"
        Dim DR2 = SQL.ExecuteReader
        DR2.Read()

        ' Maps the venue's lane-count text to the number of grid rows to fill. Any other text
        ' leaves k at 0, and the lane loop then does nothing.
        Select Case CStr(DR2.Item("会場レーン数"))
            Case "5レーン"
                k = 5
            Case "6レーン"
                k = 6
            Case "7レーン"
                k = 7
            Case "8レーン"
                k = 8
            Case "9レーン"
                k = 9
            Case "10レーン"
                k = 10
        End Select
        DR2.Close()

        NO = 1


        '大会新記録値を取得
        Dim Daikaisinki As String
        If 大会新ラベル.Text Is DBNull.Value Or 大会新ラベル.Text = "" Then
            ' Thresholds are eight-character, right-aligned strings, so they order like times only
            ' against times in the same layout. For example, "    5.00" >= "   58.12" is false
            ' because its fourth character, a space, sorts below "5".
            Daikaisinki = "    5.00"
        Else
            Daikaisinki = 大会新ラベル.Text
        End If

        '参加制限記録値を取得

        Dim sankaseigenMAX As String
        If 参加制限記録ラベル.Text Is DBNull.Value Or 参加制限記録ラベル.Text = "" Then
            ' "99:99.99" is the ceiling used when no entry limit is shown. A time exceeds it only
            ' if it sorts above it character by character.
            sankaseigenMAX = "99:99.99"
        Else
            sankaseigenMAX = 参加制限記録ラベル.Text
        End If


        '制限突破値を取得
        Dim seigenDaikaisinki As String
        If 制限突破記録ラベル.Text Is DBNull.Value Or 制限突破記録ラベル.Text = "" Then
            seigenDaikaisinki = "    5.00"
        Else
            seigenDaikaisinki = 制限突破記録ラベル.Text
        End If

        Dim Ichieidaikaisinki As String

        If 一泳大会新ラベル.Text Is DBNull.Value Or 一泳大会新ラベル.Text = "" Then
            Ichieidaikaisinki = "    5.00"
        Else
            Ichieidaikaisinki = 一泳大会新ラベル.Text
        End If



        Lap.Focus()


        ' Grid row NO-1 gets the NO-th imported row. Rows are matched by their order in the CH
        ' sort, not by the CH value itself.
        For NO = 1 To k

            ''********自動計時用
            Dim RD = 1

            '''自動記録計タイム入力関数（レーン数繰り返し）

            For I = 1 To 32

                '一泳ラップタイム入力
                If Mid(途中Lap情報.Text, I, 1) = "1" Then

                    ' Each "1" in the split mask takes the next imported lap, in order, into
                    ' column I+26. For example, the mask "0101" puts lap 1 in cell 28 and lap 2 in
                    ' cell 30, leaving RD at 3. Lap2 holds 30 laps, so the mask can contain at
                    ' most 30 ones.
                    Lap.Rows(NO - 1).Cells(I + 26).Value = Module1.Timehenkann(Lap2(NO, RD))

                    RD = RD + 1
                End If

                If 一泳タイムLap情報.Text Is DBNull.Value Or 一泳タイムLap情報.Text = "" Then
                Else
                    If I = 一泳タイムLap情報.Text Then


                        Lap.Rows(NO - 1).Cells(16).Value = Module1.Timehenkann(Lap2(NO, RD - 1))
                        '途中正式タイムの事由
                        If (NO - 1) = Lap.CurrentCell.RowIndex Then
                            スタートリスト.CurrentItem.Controls("途中正式時間2").Text = Module1.Timehenkann(Lap2(NO, RD - 1))
                        End If
                        '途中正式タイムの事由
                        If Module1.Timehenkann(Lap2(NO, RD - 1)) Is DBNull.Value Or _
                         Lap.Rows(NO - 1).Cells(17).Value.ToString = "OPEN" Or _
                          Lap.Rows(NO - 1).Cells(17).Value.ToString = "失格" Or _
                           Lap.Rows(NO - 1).Cells(17).Value.ToString = "失格1" Or _
                            Lap.Rows(NO - 1).Cells(17).Value.ToString = "棄権" Or _
                             Lap.Rows(NO - 1).Cells(17).Value.ToString = "対象外" Then
                            ' These statuses mean the row is excluded from scoring, so the
                            ' first-leg record mark is cleared.
                            Lap.Rows(NO - 1).Cells(19).Value = ""

                        ElseIf Ichieidaikaisinki >= Module1.Timehenkann(Lap2(NO, RD - 1)) _
                            And Module1.Timehenkann(Lap2(NO, RD - 1)) <> "" Then
                            Lap.Rows(NO - 1).Cells(19).Value = "○"

                        Else : Lap.Rows(NO - 1).Cells(19).Value = ""

                        End If
                    End If

                End If
                ' The goal time takes Lap2(NO, RD), the lap after the last one placed. For
                ' example, with ones at positions 2 and 4 and the goal at 6, RD is 3, so the third
                ' lap goes into cell 58.
                If I = ゴールタイムLap情報.Text Then
                    Lap.Rows(NO - 1).Cells(58).Value = Module1.Timehenkann(Lap2(NO, RD))
                    'スタートリスト　ゴールタイムの事由（はじめの１回だけのはずなので｝
                    If (NO - 1) = Lap.CurrentCell.RowIndex Then
                        スタートリスト.CurrentItem.Controls("ゴールタイム2").Text = Module1.Timehenkann(Lap2(NO, RD))
                    End If
                    'ゴールタイムの事由
                    If Module1.Timehenkann(Lap2(NO, RD)) Is DBNull.Value Or _
                     Lap.Rows(NO - 1).Cells(17).Value.ToString = "OPEN" Or _
                      Lap.Rows(NO - 1).Cells(17).Value.ToString = "失格" Or _
                       Lap.Rows(NO - 1).Cells(17).Value.ToString = "失格1" Or _
                        Lap.Rows(NO - 1).Cells(17).Value.ToString = "失格2" Or _
                         Lap.Rows(NO - 1).Cells(17).Value.ToString = "失格3" Or _
                          Lap.Rows(NO - 1).Cells(17).Value.ToString = "失格4" Or _
                           Lap.Rows(NO - 1).Cells(17).Value.ToString = "棄権" Or _
                            Lap.Rows(NO - 1).Cells(17).Value.ToString = "対象外" Then
                        Lap.Rows(NO - 1).Cells(18).Value = ""
                        ' For excluded rows, the GoTo skips the record, limit-break and
                        ' entry-limit checks and continues with the next mask position.
                        GoTo suivant
                    End If
                    '大会新
                    If Daikaisinki >= Module1.Timehenkann(Lap2(NO, RD)) _
                    And Module1.Timehenkann(Lap2(NO, RD)) <> "" Then
                        Lap.Rows(NO - 1).Cells(18).Value = "○"
                    Else
                        Lap.Rows(NO - 1).Cells(18).Value = ""
                    End If
                    '制限突破
                    If seigenDaikaisinki >= Module1.Timehenkann(Lap2(NO, RD)) _
                    And Module1.Timehenkann(Lap2(NO, RD)) <> "" Then
                        ' Cell 20 gets the limit-break mark, using the same string comparison as
                        ' the record mark in cell 18.
                        Lap.Rows(NO - 1).Cells(20).Value = "○"
                    Else
                        Lap.Rows(NO - 1).Cells(20).Value = ""
                    End If
                    '参加制限記録
                    If sankaseigenMAX < Module1.Timehenkann(Lap2(NO, RD)) _
                     And Module1.Timehenkann(Lap2(NO, RD)) <> "" Then

                        ' Over the entry limit, the user decides for each lane. Yes changes the
                        ' status in cell 17 to OPEN; No leaves the row unchanged.
                        If MessageBox.Show(Lap.Rows(NO - 1).Cells(14).Value & "レーンの選手(チーム）参加制限記録をオーバーしています。この選手を得点対象外（オープン参加）にしていいですか？", "参加制限記録オーバー", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                            '選択行の成績の事由
                            Lap.Rows(NO - 1).Cells(17).Value = "OPEN"
                        End If
                    End If

                End If
suivant:
            Next

        Next
        Finally
            ' Closing here releases the connection even when a read or a grid update throws.
            cn.Close()
        End Try

    End Sub

    Private Sub ゴールタイム2_TextChanged(sender As Object, e As EventArgs) Handles ゴールタイム2.TextChanged
        ' The time is read from the start list's current item, not from sender.
        Dim Goaltime As String = スタートリスト.CurrentItem.Controls("ゴールタイム2").Text

        Dim Daikaisinki As String
        If 大会新ラベル.Text Is DBNull.Value Or 大会新ラベル.Text = "" Then
            Daikaisinki = "    5.00"
        Else
            Daikaisinki = 大会新ラベル.Text
        End If

        '参加制限記録値を取得

        Dim sankaseigenMAX As String
        If 参加制限記録ラベル.Text Is DBNull.Value Or 参加制限記録ラベル.Text = "" Then
            sankaseigenMAX = "99:99.99"
        Else
            sankaseigenMAX = 参加制限記録ラベル.Text
        End If

        '制限突破値を取得
        Dim seigenDaikaisinki As String
        If 制限突破記録ラベル.Text Is DBNull.Value Or 制限突破記録ラベル.Text = "" Then
            seigenDaikaisinki = "    5.00"
        Else
            seigenDaikaisinki = 制限突破記録ラベル.Text
        End If
        ' The guard tests ゴールタイム, without the 2, while the marks are written to the current item's
        ' controls. Excluded statuses clear both marks and skip the entry-limit prompt.
        If ゴールタイム.Text Is DBNull.Value Or
          スタートリスト.CurrentItem.Controls("事由2").Text = "OPEN" Or
          スタートリスト.CurrentItem.Controls("事由2").Text = "失格" Or
           スタートリスト.CurrentItem.Controls("事由2").Text = "棄権" Or
            スタートリスト.CurrentItem.Controls("事由2").Text = "対象外" Then

            スタートリスト.CurrentItem.Controls("ゴールタイム大会新2").Text = ""
            スタートリスト.CurrentItem.Controls("制限突破2").Text = ""
            Exit Sub
        End If
        ' An empty goal time never gets a mark, whatever the threshold.
        If Daikaisinki >= Goaltime And Goaltime <> "" Then
            スタートリスト.CurrentItem.Controls("ゴールタイム大会新2").Text = "○"
        Else
            スタートリスト.CurrentItem.Controls("ゴールタイム大会新2").Text = ""
        End If
        '制限突破↓
        If seigenDaikaisinki >= Goaltime And Goaltime <> "" Then
            スタートリスト.CurrentItem.Controls("制限突破2").Text = "○"
        Else
            スタートリスト.CurrentItem.Controls("制限突破2").Text = ""
        End If


        ' Setting 事由2 to OPEN here does not clear the marks already set above.
        If sankaseigenMAX < Goaltime And Goaltime <> "" Then
            If MessageBox.Show(スタートリスト.CurrentItem.Controls("レーン2").Text & "レーンの選手(チーム）参加制限記録をオーバーしています。この選手を得点対象外（オープン参加）にしていいですか？", "参加制限記録オーバー", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                '選択行の成績の事由
                スタートリスト.CurrentItem.Controls("事由2").Text = "OPEN"
            End If

        End If
    End Sub

    Private Sub 途中正式時間2_TextChanged(sender As Object, e As EventArgs) Handles 途中正式時間2.TextChanged
        ' Like the goal handler, this reads the current item's control rather than sender.
        Dim taimuKan As String = スタートリスト.CurrentItem.Controls("途中正式時間2").Text

        Dim Ichieidaikaisinki As String

        ' The first-leg threshold falls back to the same padded default as the other record
        ' thresholds.
        If 一泳大会新ラベル.Text Is DBNull.Value Or 一泳大会新ラベル.Text = "" Then
            Ichieidaikaisinki = "    5.00"
        Else
            Ichieidaikaisinki = 一泳大会新ラベル.Text
        End If
        '泳法大会新

        If 途中正式時間.Text Is DBNull.Value Or
        スタートリスト.CurrentItem.Controls("事由2").Text = "OPEN" Or
        スタートリスト.CurrentItem.Controls("事由2").Text = "失格" Or
        スタートリスト.CurrentItem.Controls("事由2").Text = "失格1" Or
         スタートリスト.CurrentItem.Controls("事由2").Text = "棄権" Or
          スタートリスト.CurrentItem.Controls("事由2").Text = "対象外" Then

            スタートリスト.CurrentItem.Controls("一泳大会新2").Text = ""

            ' Excluded statuses leave only the first-leg record mark cleared.
            Exit Sub
        End If


        ' The mark is set when the first-leg time sorts at or below the threshold and is not
        ' empty.
        If Ichieidaikaisinki >= taimuKan And taimuKan <> "" Then
            スタートリスト.CurrentItem.Controls("一泳大会新2").Text = "○"
        Else
            スタートリスト.CurrentItem.Controls("一泳大会新2").Text = ""
        End If

    End Sub

End Class
