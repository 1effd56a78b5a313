Partial Public Class F_結果入力
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves the heat shown with Lap_RowValidated's own check and UPDATE. A blank 組 or レーン, which
    ''' that check reports, keeps the heat on screen unsaved, as the race list does.
    ''' </summary>
    Private Function 組保存() As Boolean
        Lap_RowValidated(Lap, Nothing)
        Return Not CType(Lap.DataSource, DataTable).Rows.Cast(Of DataRow)().Any(Function(r) r("組").ToString = "" OrElse r("レーン").ToString = "")
    End Function

    ''' <summary>Shows heat kumino of race kyougino in the start list and the grid, as the race list does.</summary>
    Private Sub 組表示()
        SQL2.CommandText = "SELECT * FROM T_エントリー情報 WHERE プログラムNo = " + kyougino.ToString & " AND 組 = " & kumino & " ORDER BY レーン"
        Dim dt As DataTable = Lap.DataSource()
        dt.Clear()
        Adapter.Fill(dt)
        Me.スタートリスト.DataSource = dt
        Me.Lap.DataSource = dt
    End Sub

    ''' <summary>Saves the heat, moves to heat 組, sets the heat buttons by where it stands among kumisuu's heats, and shows it.</summary>
    Private Sub 組移動(組 As Integer)
        If Not 組保存() Then Return
        kumino = 組
        組数字.Text = kumino
        前組.Enabled = kumino > 1
        最初組.Enabled = kumino > 1
        次組.Enabled = kumino < kumisuu
        最終組.Enabled = kumino < kumisuu
        組表示()
    End Sub

    Private Sub 次組_Click(sender As Object, e As EventArgs) Handles 次組.Click
        組移動(kumino + 1)
    End Sub

    Private Sub 前組_Click(sender As Object, e As EventArgs) Handles 前組.Click
        組移動(kumino - 1)
    End Sub

    Private Sub 最初組_Click(sender As Object, e As EventArgs) Handles 最初組.Click
        組移動(1)
    End Sub

    Private Sub 最終組_Click(sender As Object, e As EventArgs) Handles 最終組.Click
        組移動(kumisuu)
    End Sub

    ''' <summary>Saves the heat and reads it again, so the start list and the grid show what is stored.</summary>
    Private Sub リロード_Click(sender As Object, e As EventArgs) Handles リロード.Click
        If Not 組保存() Then Return
        組表示()
    End Sub

    Private Sub 閉じる_Click(sender As Object, e As EventArgs) Handles 閉じる.Click
        If Not 組保存() Then Return
        Me.Close()
        Dim F2 As New F_メインメニュー
        F2.TopLevel = False
        F_水泳競技大会システム.Controls.Add(F2)
        F2.Show()
        F2.BringToFront()
    End Sub

    Private Sub 組2_GotFocus(sender As Object, e As EventArgs) Handles 組2.GotFocus, レーン2.GotFocus, 学年2.GotFocus, 氏名2.GotFocus, 所属2.GotFocus
        ' Selecting all on focus lets typed text replace the old value.
        sender.SelectAll()
    End Sub

    Private Sub 組2_KeyDown(sender As Object, e As KeyEventArgs) Handles 組2.KeyDown, レーン2.KeyDown, 学年2.KeyDown, 氏名2.KeyDown, 所属2.KeyDown
        ' Enter acts as Tab, moving to the next field; KeyPress keeps the key from the box itself.
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{Tab}")
        End If
    End Sub

    Private Sub 事由2_KeyDown(sender As Object, e As KeyEventArgs) Handles 事由2.KeyDown
        If e.KeyCode = Keys.Enter Then
            '行の移動
            Try
                スタートリスト.CurrentItemIndex = スタートリスト.CurrentItemIndex + 1
                スタートリスト.CurrentItem.Controls("事由2").Focus()
            Catch ex As Exception
            End Try
        End If
    End Sub
End Class
