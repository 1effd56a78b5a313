' Loads a tournament settings row from table T_大会情報 through Jet OLE DB into date pickers, text
' boxes, lane combo boxes and radio buttons, and writes the values back when 閉じる is clicked. The
' choices offered by the three 使用レーン数 combo boxes are derived from 会場レーン数, both at load and again
' whenever the user changes it. Saving runs up to three UPDATE statements on one open connection,
' none of which has a WHERE clause, so each applies to every row of the table. The form then
' closes and shows a new F_メインメニュー embedded inside F_水泳競技大会システム. Key handlers turn Enter into Tab
' so the user can step through the fields with Enter.
Imports System.Data.OleDb

Public Class F_基本情報設定

    Dim Adapter As OleDbDataAdapter

    ''' <summary>
    ''' Reads only the first row returned by SELECT * from the file named in taikaipath. The result
    ''' of Rd.Read() is not checked, so the table needs at least one row before the field reads
    ''' below can succeed.
    ''' </summary>
    Private Sub F_基本情報設定_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.StartPosition = FormStartPosition.CenterScreen
        Dim Con As New OleDb.OleDbConnection
        Dim Cm As OleDb.OleDbCommand
        Dim Rd As OleDb.OleDbDataReader

        Con.ConnectionString = _
                        "Provider=Microsoft.Jet.OLEDB.4.0; " & _
                        "Data Source=" & taikaipath

        Cm = Con.CreateCommand()

        Cm.CommandText = "SELECT * FROM T_大会情報"
        Con.Open()

        Rd = Cm.ExecuteReader()
        Rd.Read()

        Me.大会実施初日.Text = Rd("実施初日")

        Me.大会実施最終日.Text = Rd("実施最終日")

        Me.大会名.Text = Rd("大会名")

        Me.試合会場.Text = Rd("試合会場")

        ' The venue lane items are added before Text is set on the next line, so that the stored
        ' value can match one of them.
        Me.会場レーン数.Items.Add("5レーン")
        Me.会場レーン数.Items.Add("6レーン")
        Me.会場レーン数.Items.Add("7レーン")
        Me.会場レーン数.Items.Add("8レーン")
        Me.会場レーン数.Items.Add("9レーン")
        Me.会場レーン数.Items.Add("10レーン")

        ' Setting Text here can raise SelectedValueChanged, which runs
        ' 会場レーン数_会場レーン数_SelectedValueChanged and sets the three usage boxes to the venue count.
        ' The code below then rebuilds the lists and puts the stored values back, so a change to
        ' this order changes which values appear.
        Me.会場レーン数.Text = Rd("会場レーン数")


        Me.使用レーン数予選.Items.Clear()
        Me.使用レーン数タイム決勝.Items.Clear()
        Me.使用レーン数決勝.Items.Clear()

        ' The usage lists offer at most the three largest counts from 5 up to the venue count:
        ' 5→{5}, 6→{5,6}, 7→{5,6,7}, 8→{6,7,8}, 9→{7,8,9}, 10→{8,9,10}. If the stored text matches
        ' no case, all three lists stay empty.
        Select Case Me.会場レーン数.Text
            Case "5レーン"
                Me.使用レーン数予選.Items.Add("5レーン")
                Me.使用レーン数タイム決勝.Items.Add("5レーン")
                Me.使用レーン数決勝.Items.Add("5レーン")
            Case "6レーン"
                Me.使用レーン数予選.Items.Add("5レーン")
                Me.使用レーン数予選.Items.Add("6レーン")

                Me.使用レーン数タイム決勝.Items.Add("5レーン")
                Me.使用レーン数タイム決勝.Items.Add("6レーン")

                Me.使用レーン数決勝.Items.Add("5レーン")
                Me.使用レーン数決勝.Items.Add("6レーン")
            Case "7レーン"
                Me.使用レーン数予選.Items.Add("5レーン")
                Me.使用レーン数予選.Items.Add("6レーン")
                Me.使用レーン数予選.Items.Add("7レーン")

                Me.使用レーン数タイム決勝.Items.Add("5レーン")
                Me.使用レーン数タイム決勝.Items.Add("6レーン")
                Me.使用レーン数タイム決勝.Items.Add("7レーン")

                Me.使用レーン数決勝.Items.Add("5レーン")
                Me.使用レーン数決勝.Items.Add("6レーン")
                Me.使用レーン数決勝.Items.Add("7レーン")
            Case "8レーン"
                Me.使用レーン数予選.Items.Add("6レーン")
                Me.使用レーン数予選.Items.Add("7レーン")
                Me.使用レーン数予選.Items.Add("8レーン")

                Me.使用レーン数タイム決勝.Items.Add("6レーン")
                Me.使用レーン数タイム決勝.Items.Add("7レーン")
                Me.使用レーン数タイム決勝.Items.Add("8レーン")

                Me.使用レーン数決勝.Items.Add("6レーン")
                Me.使用レーン数決勝.Items.Add("7レーン")
                Me.使用レーン数決勝.Items.Add("8レーン")
            Case "9レーン"
                Me.使用レーン数予選.Items.Add("7レーン")
                Me.使用レーン数予選.Items.Add("8レーン")
                Me.使用レーン数予選.Items.Add("9レーン")

                Me.使用レーン数タイム決勝.Items.Add("7レーン")
                Me.使用レーン数タイム決勝.Items.Add("8レーン")
                Me.使用レーン数タイム決勝.Items.Add("9レーン")

                Me.使用レーン数決勝.Items.Add("7レーン")
                Me.使用レーン数決勝.Items.Add("8レーン")
                Me.使用レーン数決勝.Items.Add("9レーン")
            Case "10レーン"
                Me.使用レーン数予選.Items.Add("8レーン")
                Me.使用レーン数予選.Items.Add("9レーン")
                Me.使用レーン数予選.Items.Add("10レーン")

                Me.使用レーン数タイム決勝.Items.Add("8レーン")
                Me.使用レーン数タイム決勝.Items.Add("9レーン")
                Me.使用レーン数タイム決勝.Items.Add("10レーン")

                Me.使用レーン数決勝.Items.Add("8レーン")
                Me.使用レーン数決勝.Items.Add("9レーン")
                Me.使用レーン数決勝.Items.Add("10レーン")
        End Select

        ' The stored usage values are applied after the lists are filled, which overrides the
        ' defaults that the change handler may have set.
        Me.使用レーン数予選.Text = Rd("使用レーン数（予選）")

        Me.使用レーン数タイム決勝.Text = Rd("使用レーン数（タイム決勝）")

        Me.使用レーン数決勝.Text = Rd("使用レーン数（決勝）")

        ' Only 0 and -1 are mapped. Any other value leaves both zero-lane radio buttons as the
        ' designer set them. 閉じる_Click writes back the same two values.
        If Rd("ゼロレーン使用") = 0 Then
            Me.ゼロレーンなし.Checked = True
        ElseIf Rd("ゼロレーン使用") = -1 Then
            Me.ゼロレーンあり.Checked = True
        End If

        ' Only the values 1, 2 and 3 select a 計時対象 button. Any other value selects none of them.
        If Rd("記録ラップ") = 1 Then
            Me.計時対象1.Checked = True
        ElseIf Rd("記録ラップ") = 2 Then
            Me.計時対象2.Checked = True
        ElseIf Rd("記録ラップ") = 3 Then
            Me.計時対象3.Checked = True
        End If


        Con.Close()

        ' Turning off the IME on both date pickers keeps input-method composition from interfering
        ' with typing dates.
        Me.大会実施初日.ImeMode = Windows.Forms.ImeMode.Disable
        Me.大会実施最終日.ImeMode = Windows.Forms.ImeMode.Disable

    End Sub


    ''' <summary>
    ''' Rebuilds all three usage lists with the same mapping used at load, then defaults each one to
    ''' the venue count. For example, choosing "8レーン" gives the choices 6, 7 and 8 with 8 selected,
    ''' and any earlier usage choice is discarded.
    ''' </summary>
    Private Sub 会場レーン数_会場レーン数_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 会場レーン数.SelectedValueChanged
        Me.使用レーン数予選.Items.Clear()
        Me.使用レーン数タイム決勝.Items.Clear()
        Me.使用レーン数決勝.Items.Clear()

        Select Case Me.会場レーン数.Text
            Case "5レーン"
                Me.使用レーン数予選.Items.Add("5レーン")
                Me.使用レーン数タイム決勝.Items.Add("5レーン")
                Me.使用レーン数決勝.Items.Add("5レーン")
            Case "6レーン"
                Me.使用レーン数予選.Items.Add("5レーン")
                Me.使用レーン数予選.Items.Add("6レーン")

                Me.使用レーン数タイム決勝.Items.Add("5レーン")
                Me.使用レーン数タイム決勝.Items.Add("6レーン")

                Me.使用レーン数決勝.Items.Add("5レーン")
                Me.使用レーン数決勝.Items.Add("6レーン")
            Case "7レーン"
                Me.使用レーン数予選.Items.Add("5レーン")
                Me.使用レーン数予選.Items.Add("6レーン")
                Me.使用レーン数予選.Items.Add("7レーン")

                Me.使用レーン数タイム決勝.Items.Add("5レーン")
                Me.使用レーン数タイム決勝.Items.Add("6レーン")
                Me.使用レーン数タイム決勝.Items.Add("7レーン")

                Me.使用レーン数決勝.Items.Add("5レーン")
                Me.使用レーン数決勝.Items.Add("6レーン")
                Me.使用レーン数決勝.Items.Add("7レーン")
            Case "8レーン"
                Me.使用レーン数予選.Items.Add("6レーン")
                Me.使用レーン数予選.Items.Add("7レーン")
                Me.使用レーン数予選.Items.Add("8レーン")

                Me.使用レーン数タイム決勝.Items.Add("6レーン")
                Me.使用レーン数タイム決勝.Items.Add("7レーン")
                Me.使用レーン数タイム決勝.Items.Add("8レーン")

                Me.使用レーン数決勝.Items.Add("6レーン")
                Me.使用レーン数決勝.Items.Add("7レーン")
                Me.使用レーン数決勝.Items.Add("8レーン")
            Case "9レーン"
                Me.使用レーン数予選.Items.Add("7レーン")
                Me.使用レーン数予選.Items.Add("8レーン")
                Me.使用レーン数予選.Items.Add("9レーン")

                Me.使用レーン数タイム決勝.Items.Add("7レーン")
                Me.使用レーン数タイム決勝.Items.Add("8レーン")
                Me.使用レーン数タイム決勝.Items.Add("9レーン")

                Me.使用レーン数決勝.Items.Add("7レーン")
                Me.使用レーン数決勝.Items.Add("8レーン")
                Me.使用レーン数決勝.Items.Add("9レーン")
            Case "10レーン"
                Me.使用レーン数予選.Items.Add("8レーン")
                Me.使用レーン数予選.Items.Add("9レーン")
                Me.使用レーン数予選.Items.Add("10レーン")

                Me.使用レーン数タイム決勝.Items.Add("8レーン")
                Me.使用レーン数タイム決勝.Items.Add("9レーン")
                Me.使用レーン数タイム決勝.Items.Add("10レーン")

                Me.使用レーン数決勝.Items.Add("8レーン")
                Me.使用レーン数決勝.Items.Add("9レーン")
                Me.使用レーン数決勝.Items.Add("10レーン")
        End Select


        Me.使用レーン数予選.Text = Me.会場レーン数.Text

        Me.使用レーン数タイム決勝.Text = Me.会場レーン数.Text

        Me.使用レーン数決勝.Text = Me.会場レーン数.Text
    End Sub

    ''' <summary>
    ''' Saves every field, closes this form, and hosts a fresh main menu in the parent form.
    ''' </summary>
    Private Sub 閉じる_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 閉じる.Click
        Dim Con As New OleDb.OleDbConnection
        Dim Cm As OleDb.OleDbCommand
        Dim Rd As OleDb.OleDbDataReader


        Con.ConnectionString = _
            "Provider=Microsoft.Jet.OLEDB.4.0; " & _
            "Data Source=" & taikaipath

        Cm = Con.CreateCommand()

        ' Open is called before Try, so the Finally block only ever closes a connection that
        ' actually opened.
        Con.Open()
        Try


        ' OLE DB binds ? placeholders by position and ignores the parameter names. The
        ' AddWithValue calls below must therefore stay in the same order as the SET list. Every
        ' value is sent as the control's Text string.
        Cm.CommandText = _
            "UPDATE T_大会情報 " & _
            "SET 実施初日= ?" & _
            ",実施最終日= ?" & _
            ",大会名 = ?" & _
            ",試合会場 = ?" & _
            ",会場レーン数 = ?" & _
            ",使用レーン数（予選） = ?" & _
            ",使用レーン数（タイム決勝） = ?" & _
            ",使用レーン数（決勝） = ?"
        Cm.Parameters.AddWithValue("@実施初日", Me.大会実施初日.Text)
        Cm.Parameters.AddWithValue("@実施最終日", Me.大会実施最終日.Text)
        Cm.Parameters.AddWithValue("@大会名", Me.大会名.Text)
        Cm.Parameters.AddWithValue("@試合会場", Me.試合会場.Text)
        Cm.Parameters.AddWithValue("@会場レーン数", Me.会場レーン数.Text)
        Cm.Parameters.AddWithValue("@使用レーン数予選", Me.使用レーン数予選.Text)
        Cm.Parameters.AddWithValue("@使用レーン数タイム決勝", Me.使用レーン数タイム決勝.Text)
        Cm.Parameters.AddWithValue("@使用レーン数決勝", Me.使用レーン数決勝.Text)

        Cm.ExecuteNonQuery()
        ' Clearing the parameters leaves the following literal-only UPDATE statements with no
        ' parameters left over from the first statement.
        Cm.Parameters.Clear()


        If Me.ゼロレーンなし.Checked = True Then
            Cm.CommandText = "UPDATE T_大会情報 " & _
                             "SET ゼロレーン使用= 0"


        ElseIf Me.ゼロレーンあり.Checked = True Then
            Cm.CommandText = "UPDATE T_大会情報 " & _
                             "SET ゼロレーン使用= -1"

        End If

        ' The zero-lane UPDATE runs only when one of the two buttons is checked. Otherwise this
        ' column keeps its stored value.
        If Me.ゼロレーンなし.Checked OrElse Me.ゼロレーンあり.Checked Then Cm.ExecuteNonQuery()


        If Me.計時対象1.Checked = True Then
            Cm.CommandText = "UPDATE T_大会情報 " & _
                            "SET 記録ラップ= 1"
        ElseIf Me.計時対象2.Checked = True Then
            Cm.CommandText = "UPDATE T_大会情報 " & _
                             "SET 記録ラップ= 2"

        ElseIf Me.計時対象3.Checked = True Then
            Cm.CommandText = "UPDATE T_大会情報 " & _
                             "SET 記録ラップ= 3"
        End If

        Cm.ExecuteNonQuery()

        Finally
            Con.Close()
        End Try

        ' TopLevel must be False before a Form can be added to another control's Controls
        ' collection. BringToFront places the menu above the parent's other child controls.
        Me.Close()
        Dim F As New F_メインメニュー
        F.TopLevel = False
        F_水泳競技大会システム.Controls.Add(F)
        F.Show()
        F.BringToFront()

    End Sub

    ''' <summary>
    ''' Any change to the first day copies it into the last day. Editing the first day again
    ''' therefore resets the last day, so the last day has to be set after the first.
    ''' </summary>
    Private Sub 大会実施初日_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 大会実施初日.ValueChanged
        Me.大会実施最終日.Value = Me.大会実施初日.Value
    End Sub

    ''' <summary>
    ''' Clears the placeholder prompt when the box gains focus, then selects the whole text. The
    ''' selection call is made late-bound through sender, which is typed as Object. If the prompt is
    ''' left in place, that prompt string is what 閉じる_Click saves as 大会名.
    ''' </summary>
    Private Sub 大会名_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles 大会名.GotFocus
        If Me.大会名.Text = "大会名を入力してください" Then
            Me.大会名.Text = ""
        End If
        sender.SelectAll()
    End Sub

    ''' <summary>
    ''' Puts the prompt back whenever the box is left empty, so the box is not blank after it loses
    ''' focus.
    ''' </summary>
    Private Sub 大会名_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles 大会名.LostFocus
        If Me.大会名.Text = "" Then
            Me.大会名.Text = "大会名を入力してください"
        End If
    End Sub

    ''' <summary>
    ''' Uses the same placeholder scheme as 大会名, with its own prompt text, which 試合会場_LostFocus
    ''' restores.
    ''' </summary>
    Private Sub 試合会場_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles 試合会場.GotFocus
        If Me.試合会場.Text = "会場名を入力してください" Then
            Me.試合会場.Text = ""
        End If
        sender.SelectAll()
    End Sub

    Private Sub 試合会場_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles 試合会場.LostFocus
        If Me.試合会場.Text = "" Then
            Me.試合会場.Text = "会場名を入力してください"
        End If
    End Sub


    ''' <summary>
    ''' Turns Enter into Tab, which moves focus to the next control in tab order. The KeyPress
    ''' handler below then discards the character that Enter produces.
    ''' </summary>
    Private Sub 大会実施初日_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles 大会実施初日.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{Tab}")
        End If
    End Sub

    Private Sub 大会実施初日_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles 大会実施初日.KeyPress
        '「Enter」キーの時は処理しない
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
        End If
        'ESCキーの時も処理しない
        If e.KeyChar = ChrW(Keys.Escape) Then
            e.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' Same Enter-to-Tab step as the first-day picker, so Enter moves on from the last day too.
    ''' </summary>
    Private Sub 大会実施最終日_KeyDown(sender As Object, e As KeyEventArgs) Handles 大会実施最終日.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{Tab}")
        End If

    End Sub

    Private Sub 大会実施最終日_KeyPress(sender As Object, e As KeyPressEventArgs) Handles 大会実施最終日.KeyPress
        '「Enter」キーの時は処理しない
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
        End If
        'ESCキーの時も処理しない
        If e.KeyChar = ChrW(Keys.Escape) Then
            e.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' Unlike the picker handlers, this one also marks KeyDown as handled before sending Tab.
    ''' 大会名_KeyPress additionally discards the Enter character.
    ''' </summary>
    Private Sub 大会名_KeyDown(sender As Object, e As KeyEventArgs) Handles 大会名.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            SendKeys.Send("{Tab}")
        End If


    End Sub

    ''' <summary>
    ''' Same as 大会名_KeyDown. 試合会場_KeyPress discards the Enter and Escape characters.
    ''' </summary>
    Private Sub 試合会場_KeyDown(sender As Object, e As KeyEventArgs) Handles 試合会場.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            SendKeys.Send("{Tab}")
        End If

    End Sub


    ''' <summary>
    ''' Enter moves focus on from the combo box without changing the selection itself.
    ''' </summary>
    Private Sub 会場レーン数_KeyDown(sender As Object, e As KeyEventArgs) Handles 会場レーン数.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{Tab}")
        End If

    End Sub

    ''' <summary>
    ''' The same Enter-to-Tab step is given to each radio button and combo box down to 計時対象3, so
    ''' Enter can walk through the whole form.
    ''' </summary>
    Private Sub ゼロレーンなし_KeyDown(sender As Object, e As KeyEventArgs) Handles ゼロレーンなし.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{Tab}")
        End If

    End Sub

    Private Sub ゼロレーンあり_KeyDown(sender As Object, e As KeyEventArgs) Handles ゼロレーンあり.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{Tab}")
        End If
    End Sub

    ''' <summary>
    ''' Each usage combo box moves focus on with Enter. Its selection is still limited to the list
    ''' built from 会場レーン数.
    ''' </summary>
    Private Sub 使用レーン数予選_KeyDown(sender As Object, e As KeyEventArgs) Handles 使用レーン数予選.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{Tab}")
        End If

    End Sub

    Private Sub 使用レーン数タイム決勝_KeyDown(sender As Object, e As KeyEventArgs) Handles 使用レーン数タイム決勝.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{Tab}")
        End If
    End Sub

    Private Sub 使用レーン数決勝_KeyDown(sender As Object, e As KeyEventArgs) Handles 使用レーン数決勝.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{Tab}")
        End If

    End Sub

    ''' <summary>
    ''' Enter moves on from a timing button. The choice itself is saved only by 閉じる_Click.
    ''' </summary>
    Private Sub 計時対象1_KeyDown(sender As Object, e As KeyEventArgs) Handles 計時対象1.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{Tab}")
        End If

    End Sub

    Private Sub 計時対象2_KeyDown(sender As Object, e As KeyEventArgs) Handles 計時対象2.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{Tab}")
        End If

    End Sub

    Private Sub 計時対象3_KeyDown(sender As Object, e As KeyEventArgs) Handles 計時対象3.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{Tab}")
        End If
    End Sub

    ''' <summary>
    ''' Suppressing these characters keeps Enter and Escape from acting inside the text box while
    ''' KeyDown handles the focus move.
    ''' </summary>
    Private Sub 大会名_KeyPress(sender As Object, e As KeyPressEventArgs) Handles 大会名.KeyPress
        '「Enter」キーの時は処理しない
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
        End If
        'ESCキーの時も処理しない
        If e.KeyChar = ChrW(Keys.Escape) Then
            e.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' Same character suppression as 大会名_KeyPress, paired with 試合会場_KeyDown.
    ''' </summary>
    Private Sub 試合会場_KeyPress(sender As Object, e As KeyPressEventArgs) Handles 試合会場.KeyPress
        '「Enter」キーの時は処理しない
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
        End If
        'ESCキーの時も処理しない
        If e.KeyChar = ChrW(Keys.Escape) Then
            e.Handled = True
        End If

    End Sub

  
End Class
