' Handles result entry in the start-list view. When the reason chosen in the start list's current
' item changes, the reason is copied into columns 17 to 20 of the current row of the Lap grid, and
' the record marks beside the entry are recomputed. Each mark comes from comparing a time string
' against a record label on the form, with a placeholder value when a label is empty. Several text
' boxes in the current item swallow Enter and Escape. The context-menu items copy, paste and
' delete by sending keystrokes to whichever control has focus.
Partial Public Class F_結果入力
    Inherits System.Windows.Forms.Form

#Region "結果入力（スタートリスト方式）"

    ''' <summary>
    ''' The target row comes from Lap.CurrentCell, so this assumes the grid's current row belongs to
    ''' the start list's current item. If no cell is current, reading RowIndex throws.
    ''' </summary>
    Private Sub 事由2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 事由2.SelectedIndexChanged
        Dim rowidx As Integer
        rowidx = Lap.CurrentCell.RowIndex
        ' Every case writes the reason into column 17. OPEN, 失格, 失格1, 棄権 and 対象外 also clear
        ' columns 18 to 20. 失格2, 失格3 and 失格4 leave column 19 as it is and recompute the split-time
        ' mark instead.
        Select Case スタートリスト.CurrentItem.Controls("事由2").Text
            Case "OPEN"

                'レコードグリッドへコピー
                Lap.Rows(rowidx).Cells(17).Value = "OPEN"
                Lap.Rows(rowidx).Cells(18).Value = ""
                Lap.Rows(rowidx).Cells(19).Value = ""
                Lap.Rows(rowidx).Cells(20).Value = ""

            Case "失格"

                'レコードグリッドへコピー
                Lap.Rows(rowidx).Cells(17).Value = "失格"
                Lap.Rows(rowidx).Cells(18).Value = ""
                Lap.Rows(rowidx).Cells(19).Value = ""
                Lap.Rows(rowidx).Cells(20).Value = ""

            Case "失格1"
                'レコードグリッドへコピー
                Lap.Rows(rowidx).Cells(17).Value = "失格1"
                Lap.Rows(rowidx).Cells(18).Value = ""
                Lap.Rows(rowidx).Cells(19).Value = ""
                Lap.Rows(rowidx).Cells(20).Value = ""

            Case "失格2"
                'レコードグリッドへコピー
                Lap.Rows(rowidx).Cells(17).Value = "失格2"
                Lap.Rows(rowidx).Cells(18).Value = ""
                Lap.Rows(rowidx).Cells(20).Value = ""

                ' Under 失格2 the split time still counts, so its record mark is worked out again
                ' from the current item's split time.
                Dim 途中正式時間値 As String
                Dim 一泳大会新ラベル_Text As String
                途中正式時間値 = スタートリスト.CurrentItem.Controls("途中正式時間2").Text
                ' An empty label becomes "    5.00". Its leading spaces sort before any digit, so
                ' against a time that starts with a digit the >= test below is false and no mark
                ' is set.
                If 一泳大会新ラベル.Text Is DBNull.Value Or 一泳大会新ラベル.Text = "" Then
                    一泳大会新ラベル_Text = "    5.00"
                Else
                    一泳大会新ラベル_Text = 一泳大会新ラベル.Text
                End If
                ' This reason list leaves out 失格2 to 失格4, so inside this case the Else branch is
                ' taken and the mark depends only on the two times.
                If 途中正式時間.Text Is DBNull.Value _
                    Or スタートリスト.CurrentItem.Controls("事由2").Text = "OPEN" _
                    Or スタートリスト.CurrentItem.Controls("事由2").Text = "失格" _
                    Or スタートリスト.CurrentItem.Controls("事由2").Text = "失格1" _
                    Or スタートリスト.CurrentItem.Controls("事由2").Text = "棄権" _
                    Or スタートリスト.CurrentItem.Controls("事由2").Text = "対象外" Then

                    スタートリスト.CurrentItem.Controls("一泳大会新2").Text = ""
                Else
                    ' The times are compared as strings, character by character, so both must
                    ' share one format and width. For example, label "1:05.20" against split
                    ' "1:04.80" first differs at '5' versus '4', so >= is true and "○" is shown.
                    ' An empty split time never gets a mark.
                    If 一泳大会新ラベル_Text >= 途中正式時間値 And 途中正式時間値 <> "" Then
                        スタートリスト.CurrentItem.Controls("一泳大会新2").Text = "○"

                    Else
                        スタートリスト.CurrentItem.Controls("一泳大会新2").Text = ""
                    End If
                End If


            ' Same split-time recomputation as 失格2, and column 19 is again kept.
            Case "失格3"
                'レコードグリッドへコピー
                Lap.Rows(rowidx).Cells(17).Value = "失格3"
                Lap.Rows(rowidx).Cells(18).Value = ""
                Lap.Rows(rowidx).Cells(20).Value = ""

                Dim 途中正式時間値 As String
                Dim 一泳大会新ラベル_Text As String
                途中正式時間値 = スタートリスト.CurrentItem.Controls("途中正式時間2").Text
                If 一泳大会新ラベル.Text Is DBNull.Value Or 一泳大会新ラベル.Text = "" Then
                    一泳大会新ラベル_Text = "    5.00"
                Else
                    一泳大会新ラベル_Text = 一泳大会新ラベル.Text
                End If
                If 途中正式時間.Text Is DBNull.Value _
                    Or スタートリスト.CurrentItem.Controls("事由2").Text = "OPEN" _
                    Or スタートリスト.CurrentItem.Controls("事由2").Text = "失格" _
                    Or スタートリスト.CurrentItem.Controls("事由2").Text = "失格1" _
                    Or スタートリスト.CurrentItem.Controls("事由2").Text = "棄権" _
                    Or スタートリスト.CurrentItem.Controls("事由2").Text = "対象外" Then

                    スタートリスト.CurrentItem.Controls("一泳大会新2").Text = ""
                Else
                    If 一泳大会新ラベル_Text >= 途中正式時間値 And 途中正式時間値 <> "" Then
                        スタートリスト.CurrentItem.Controls("一泳大会新2").Text = "○"


                    Else
                        スタートリスト.CurrentItem.Controls("一泳大会新2").Text = ""


                    End If
                End If
            ' Same split-time recomputation as 失格2, and column 19 is again kept.
            Case "失格4"
                'レコードグリッドへコピー
                Lap.Rows(rowidx).Cells(17).Value = "失格4"
                Lap.Rows(rowidx).Cells(18).Value = ""
                Lap.Rows(rowidx).Cells(20).Value = ""

                Dim 途中正式時間値 As String
                Dim 一泳大会新ラベル_Text As String
                途中正式時間値 = スタートリスト.CurrentItem.Controls("途中正式時間2").Text
                If 一泳大会新ラベル.Text Is DBNull.Value Or 一泳大会新ラベル.Text = "" Then
                    一泳大会新ラベル_Text = "    5.00"
                Else
                    一泳大会新ラベル_Text = 一泳大会新ラベル.Text
                End If
                If 途中正式時間.Text Is DBNull.Value _
                    Or スタートリスト.CurrentItem.Controls("事由2").Text = "OPEN" _
                    Or スタートリスト.CurrentItem.Controls("事由2").Text = "失格" _
                    Or スタートリスト.CurrentItem.Controls("事由2").Text = "失格1" _
                    Or スタートリスト.CurrentItem.Controls("事由2").Text = "棄権" _
                    Or スタートリスト.CurrentItem.Controls("事由2").Text = "対象外" Then

                    スタートリスト.CurrentItem.Controls("一泳大会新2").Text = ""
                Else
                    If 一泳大会新ラベル_Text >= 途中正式時間値 And 途中正式時間値 <> "" Then
                        スタートリスト.CurrentItem.Controls("一泳大会新2").Text = "○"


                    Else
                        スタートリスト.CurrentItem.Controls("一泳大会新2").Text = ""


                    End If
                End If
            Case "棄権"

                'レコードグリッドへコピー
                Lap.Rows(rowidx).Cells(17).Value = "棄権"
                Lap.Rows(rowidx).Cells(18).Value = ""
                Lap.Rows(rowidx).Cells(19).Value = ""
                Lap.Rows(rowidx).Cells(20).Value = ""

            Case "対象外"
                Lap.Rows(rowidx).Cells(17).Value = "対象外"
                Lap.Rows(rowidx).Cells(18).Value = ""
                Lap.Rows(rowidx).Cells(19).Value = ""
                Lap.Rows(rowidx).Cells(20).Value = ""

            ' No reason means the swim counts in full. The goal time is checked against the meet
            ' record, the limit-break record and the entry-limit record, and then the split time
            ' is checked against its own record.
            Case ""

                'レコードグリッドへコピー
                Lap.Rows(rowidx).Cells(17).Value = ""

                Dim ゴールタイム値 As String
                Dim 大会新ラベル_Text As String
                Dim 参加制限記録ラベル_Text As String
                Dim 制限突破記録ラベル_Text As String

                ゴールタイム値 = スタートリスト.CurrentItem.Controls("ゴールタイム2").Text
                If 大会新ラベル.Text Is DBNull.Value Or 大会新ラベル.Text = "" Then
                    大会新ラベル_Text = "    5.00"
                Else
                    大会新ラベル_Text = 大会新ラベル.Text
                End If

                ' An empty entry-limit label becomes "99:99.99". That compares greater than a time
                ' such as "1:02.34", so the over-limit prompt below is not raised.
                If 参加制限記録ラベル.Text Is DBNull.Value Or 参加制限記録ラベル.Text = "" Then
                    参加制限記録ラベル_Text = "99:99.99"
                Else
                    参加制限記録ラベル_Text = 参加制限記録ラベル.Text
                End If

                If 制限突破記録ラベル.Text Is DBNull.Value Or 制限突破記録ラベル.Text = "" Then
                    制限突破記録ラベル_Text = "    5.00"
                Else
                    制限突破記録ラベル_Text = 制限突破記録ラベル.Text
                End If

                ' In this case 事由2 is empty, so only the first condition can hold. Otherwise both
                ' goal-time marks are evaluated from the times.
                If ゴールタイム.Text Is DBNull.Value _
                    Or スタートリスト.CurrentItem.Controls("事由2").Text = "OPEN" _
                    Or スタートリスト.CurrentItem.Controls("事由2").Text = "失格" _
                    Or スタートリスト.CurrentItem.Controls("事由2").Text = "失格1" _
                    Or スタートリスト.CurrentItem.Controls("事由2").Text = "失格2" _
                    Or スタートリスト.CurrentItem.Controls("事由2").Text = "失格3" _
                    Or スタートリスト.CurrentItem.Controls("事由2").Text = "失格4" _
                    Or スタートリスト.CurrentItem.Controls("事由2").Text = "棄権" _
                    Or スタートリスト.CurrentItem.Controls("事由2").Text = "対象外" Then

                    スタートリスト.CurrentItem.Controls("ゴールタイム大会新2").Text = ""
                    スタートリスト.CurrentItem.Controls("制限突破2").Text = ""

                Else
                    ' A goal time at or below the meet record gets "○", using the same string
                    ' comparison as the split-time mark. For example, "1:03.10" against record
                    ' "1:03.50" first differs at '1' versus '5'.
                    If 大会新ラベル_Text >= ゴールタイム値 And ゴールタイム値 <> "" Then
                        スタートリスト.CurrentItem.Controls("ゴールタイム大会新2").Text = "○"
                    Else
                        スタートリスト.CurrentItem.Controls("ゴールタイム大会新2").Text = ""
                    End If
                    ' The same test is run against the limit-break record, which is independent of
                    ' the meet-record mark.
                    If 制限突破記録ラベル_Text >= ゴールタイム値 And ゴールタイム値 <> "" Then
                        スタートリスト.CurrentItem.Controls("制限突破2").Text = "○"
                    Else
                        スタートリスト.CurrentItem.Controls("制限突破2").Text = ""
                    End If
                    ' A goal time slower than the entry-limit record asks whether to make the
                    ' entrant OPEN. Answering Yes changes 事由2's text, and the split-time check
                    ' below reads that text again, so 一泳大会新2 is then cleared.
                    If 参加制限記録ラベル_Text < ゴールタイム値 And ゴールタイム値 <> "" Then
                        If MessageBox.Show(スタートリスト.CurrentItem.Controls("レーン2").Text _
                                        & "レーンの選手(チーム）参加制限記録をオーバーしています。この選手を得点対象外（オープン参加）にしていいですか？" _
                                        , "参加制限記録オーバー", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                            スタートリスト.CurrentItem.Controls("事由2").Text = "OPEN"
                        End If

                    End If
                End If

                ' This runs after the goal-time checks, so it sees any OPEN set by the prompt
                ' above.
                Dim 途中正式時間値 As String
                Dim 一泳大会新ラベル_Text As String
                途中正式時間値 = スタートリスト.CurrentItem.Controls("途中正式時間2").Text
                If 一泳大会新ラベル.Text Is DBNull.Value Or 一泳大会新ラベル.Text = "" Then
                    一泳大会新ラベル_Text = "    5.00"
                Else
                    一泳大会新ラベル_Text = 一泳大会新ラベル.Text
                End If
                If 途中正式時間.Text Is DBNull.Value _
                    Or スタートリスト.CurrentItem.Controls("事由2").Text = "OPEN" _
                    Or スタートリスト.CurrentItem.Controls("事由2").Text = "失格" _
                    Or スタートリスト.CurrentItem.Controls("事由2").Text = "失格1" _
                    Or スタートリスト.CurrentItem.Controls("事由2").Text = "棄権" _
                    Or スタートリスト.CurrentItem.Controls("事由2").Text = "対象外" Then

                    スタートリスト.CurrentItem.Controls("一泳大会新2").Text = ""
                Else
                    If 一泳大会新ラベル_Text >= 途中正式時間値 And 途中正式時間値 <> "" Then
                        スタートリスト.CurrentItem.Controls("一泳大会新2").Text = "○"

                    Else
                        スタートリスト.CurrentItem.Controls("一泳大会新2").Text = ""
                    End If
                End If

        End Select
        ' Focus goes back to the Lap grid after every reason change, whichever case ran.
        Lap.Focus()
    End Sub

    ''' <summary>
    ''' Enter and Escape are marked as handled so the text box does no further processing of them.
    ''' All other characters pass through unchanged.
    ''' </summary>
    Private Sub 組2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles 組2.KeyPress
        Const ENTER As Char = Chr(13)
        Const ESC As Char = Chr(27)

        If e.KeyChar = ENTER Then
            e.Handled = True
        End If
        If e.KeyChar = ESC Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Swallows Enter and Escape in the same way as the 組2 handler.
    ''' </summary>
    Private Sub レーン2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles レーン2.KeyPress
        Const ENTER As Char = Chr(13)
        Const ESC As Char = Chr(27)

        If e.KeyChar = ENTER Then
            e.Handled = True
        End If
        If e.KeyChar = ESC Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Swallows Enter and Escape in the same way as the 組2 handler.
    ''' </summary>
    Private Sub 学年2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles 学年2.KeyPress
        Const ENTER As Char = Chr(13)
        Const ESC As Char = Chr(27)

        If e.KeyChar = ENTER Then
            e.Handled = True
        End If
        If e.KeyChar = ESC Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Swallows Enter and Escape in the same way as the 組2 handler.
    ''' </summary>
    Private Sub 氏名2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles 氏名2.KeyPress
        Const ENTER As Char = Chr(13)
        Const ESC As Char = Chr(27)

        If e.KeyChar = ENTER Then
            e.Handled = True
        End If
        If e.KeyChar = ESC Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Swallows Enter and Escape in the same way as the 組2 handler.
    ''' </summary>
    Private Sub 所属2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles 所属2.KeyPress
        Const ENTER As Char = Chr(13)
        Const ESC As Char = Chr(27)

        If e.KeyChar = ENTER Then
            e.Handled = True
        End If
        If e.KeyChar = ESC Then
            e.Handled = True
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Copying is done by sending Ctrl+C as a keystroke. It therefore acts on whichever control has
    ''' focus when the keystroke is processed, not on a fixed control.
    ''' </summary>
    Private Sub コピーCToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles コピーCToolStripMenuItem.Click
        SendKeys.Send("^{C}")
    End Sub

    Private Sub 貼り付けPToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles 貼り付けPToolStripMenuItem.Click
        ' Pastes by sending Ctrl+V, so the text lands in the focused control.
        SendKeys.Send("^{V}")

    End Sub

    Private Sub 削除DToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles 削除DToolStripMenuItem.Click
        ' Sends the Delete key, so removal follows the focused control's own Delete behaviour.
        SendKeys.Send("{Delete}")
    End Sub

End Class
