' Lists the meet database files named SWIMDATA*.mdb in a chosen folder and lets the user open,
' create or delete one. Load and the folder button both scan the folder with Dir and read the
' first T_大会情報 row of each file into 大会リスト. Picking an entry stores its path in the shared
' taikaipath and its name in My.Settings.Filename. Opening checks the 認証コード stamp, can upgrade the
' schema in place, and then swaps this form for F_メインメニュー inside F_水泳競技大会システム. New files are
' copied from template.mdb under the lowest free two-digit number.
Imports System.Data.OleDb
Imports System.IO
Public Class F_大会選択
    ''' <summary>
    ''' Connection shared by Load and the two open handlers; its ConnectionString is reset to each
    ''' file's path before every Open.
    ''' </summary>
    Dim cn As New OleDbConnection
    Dim SQL As OleDbCommand
    Dim SQL2 As OleDbCommand
    ''' <summary>
    ''' Open and delete stay disabled until 大会リスト_SelectedIndexChanged sees a selection.
    ''' </summary>
    Private Sub F_大会選択_Load(sender As Object, e As EventArgs) Handles Me.Load
        大会選択.Enabled = False
        大会削除.Enabled = False
        大会リスト.Items.Clear()
        ' A stored folder of C:\Windows is swapped for the user's Documents folder before
        ' scanning.
        If My.Settings.Path = "C:\Windows" Then
            My.Settings.Path = System.Environment.GetFolderPath(System.Environment.SpecialFolder.Personal)
        End If
        フォルダパス.Text = My.Settings.Path
        Dim Item() As String
        Dim ct As Integer = 1
        ReDim Preserve Item(1)
        ' Dir with a pattern returns the first match, and each Dir() call returns the next one or
        ' "" when none are left. With two files, Item(1) and Item(2) hold the names and the loop
        ' stops at ct = 3 on the empty Item(3), so the files are 1 to ct - 1.
        Item(1) = Dir(フォルダパス.Text & "\SWIMDATA*.mdb")
        Do Until Item(ct) = ""
            ct = ct + 1
            ReDim Preserve Item(ct + 1)
            Item(ct) = Dir()
        Loop
        大会リスト.Items.Clear()
        Dim i As Integer
        Dim DR As OleDb.OleDbDataReader
        For i = 1 To ct - 1
            taikaipath = フォルダパス.Text & "\" & Item(i)
            cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
            SQL = cn.CreateCommand
            SQL.CommandText = "SELECT * FROM T_大会情報"
            cn.Open()
            DR = SQL.ExecuteReader()
            DR.Read()
            大会リスト.Items.Add(Item(i) & "　　" & DR("実施初日") & "～" & DR("実施最終日") & "　　" & DR("大会名"))
            cn.Close()
        Next
    End Sub

    ''' <summary>
    ''' The file dialog stands in for a folder picker: CheckFileExists = False accepts the dummy
    ''' name SelectFolder, and GetDirectoryName keeps only the folder part of the result.
    ''' </summary>
    Private Sub パス設定_Click(sender As Object, e As EventArgs) Handles パス設定.Click
        Dim ofdg As New OpenFileDialog
        ofdg.FileName = "SelectFolder"
        ofdg.InitialDirectory = My.Settings.Path
        ofdg.Filter = "Folder|."
        ofdg.CheckFileExists = False
        ofdg.Title = "フォルダを指定してください"
        If (ofdg.ShowDialog = DialogResult.OK) Then
            フォルダパス.Text = Path.GetDirectoryName(ofdg.FileName)
        End If
        ' Runs even when the dialog is cancelled, so the current folder is saved again and
        ' rescanned.
        My.Settings.Path = フォルダパス.Text
        Dim Item() As String
        Dim ct As Integer = 1
        ReDim Preserve Item(1)
        Item(1) = Dir(フォルダパス.Text & "\SWIMDATA*.mdb")
        Do Until Item(ct) = ""
            ct = ct + 1
            ReDim Preserve Item(ct + 1)
            Item(ct) = Dir()
        Loop
        大会リスト.Items.Clear()
        ' These locals hide the class fields of the same names, so the shared cn is not touched
        ' here.
        Dim cn As New OleDbConnection
        Dim SQL As OleDbCommand
        Dim DR As OleDb.OleDbDataReader
        Dim i As Integer
        For i = 1 To ct - 1
            taikaipath = フォルダパス.Text & "\" & Item(i)
            cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
            SQL = cn.CreateCommand
            SQL.CommandText = "SELECT * FROM T_大会情報"
            cn.Open()
            DR = SQL.ExecuteReader()
            DR.Read()
            大会リスト.Items.Add(Item(i) & "　　" & DR("実施初日") & "～" & DR("実施最終日") & "　　" & DR("大会名"))
            cn.Close()
        Next
    End Sub

    Private Sub 大会リスト_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 大会リスト.SelectedIndexChanged
        If 大会リスト.SelectedItem = "" Then Exit Sub
        大会選択.Enabled = True
        大会削除.Enabled = True
        Dim Filename As String = 大会リスト.SelectedItem
        ' For SWIMDATA01.mdb the first 14 characters are the whole file name, so taikaipath
        ' becomes the folder plus that name.
        taikaipath = フォルダパス.Text & "\" & Filename.Substring(0, 14)
        My.Settings.Filename = Filename.Substring(0, 14)
    End Sub

    Private Sub 大会選択_Click(sender As Object, e As EventArgs) Handles 大会選択.Click
        cn.Close()
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
        SQL = cn.CreateCommand
        SQL2 = cn.CreateCommand
        SQL.CommandText = "SELECT * FROM T_大会情報"
        Dim DR As OleDb.OleDbDataReader
        cn.Open()
        DR = SQL.ExecuteReader()
        DR.Read()
        ' Only the first row of T_大会情報 is read; its stamp decides whether the file is opened as
        ' is, offered an upgrade, or refused.
        Dim 認証コード = DR("認証コード")
        If 認証コード = "SWIMDATA20200101" Then
            Dim msbres As DialogResult
            msbres = MessageBox.Show("この大会データはバージョン1.2.4以前のファイルです。バージョン1.3.0の大会データに変換しますか？(下位互換はありません)",
        "SWIMDATAバージョンアップ", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation,
        MessageBoxDefaultButton.Button2)
            'YesNoボタンがクリックされたとき
            If msbres = DialogResult.Yes Then
                ' SQL2 runs on the same open cn. It drops the 競技順 constraint, adds the auto-number
                ' column 識別番号 and five INT columns, 計算⑤ to 計算⑨.
                SQL2.CommandText = "ALTER TABLE T_競技順 DROP CONSTRAINT 競技順"
                SQL2.ExecuteNonQuery()
                SQL2.CommandText = "ALTER TABLE T_競技順 ADD COLUMN 識別番号 COUNTER UNIQUE"
                SQL2.ExecuteNonQuery()
                SQL2.CommandText = "ALTER TABLE T_総合順位計算順 ADD COLUMN 計算⑤ INT"
                SQL2.ExecuteNonQuery()
                SQL2.CommandText = "ALTER TABLE T_総合順位計算順 ADD COLUMN 計算⑥ INT"
                SQL2.ExecuteNonQuery()
                SQL2.CommandText = "ALTER TABLE T_総合順位計算順 ADD COLUMN 計算⑦ INT"
                SQL2.ExecuteNonQuery()
                SQL2.CommandText = "ALTER TABLE T_総合順位計算順 ADD COLUMN 計算⑧ INT"
                SQL2.ExecuteNonQuery()
                SQL2.CommandText = "ALTER TABLE T_総合順位計算順 ADD COLUMN 計算⑨ INT"
                SQL2.ExecuteNonQuery()
                ' The new stamp is written only after every ALTER succeeds, so a file whose
                ' upgrade throws partway keeps the old stamp.
                SQL2.CommandText = "UPDATE T_大会情報 Set 認証コード = 'SWIMDATA20250101'"
                SQL2.ExecuteNonQuery()
                MessageBox.Show("アップデートが完了しました。",
                "アップデート完了", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ElseIf msbres = DialogResult.No Then
                MessageBox.Show("アップデートをキャンセルしました。",
        "キャンセル", MessageBoxButtons.OK, MessageBoxIcon.Error)
                cn.Close()
                Exit Sub
            End If
        ElseIf 認証コード <> "SWIMDATA20250101" Then
            MessageBox.Show("このファイルは水泳競技大会システムの大会ファイルではありません。",
        "読み込みエラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            cn.Close()
            Exit Sub
        End If
        cn.Close()
        Dim Filename As String = 大会リスト.SelectedItem
        ' Substring(0, 11) keeps "SWIMDATA01." so that adding "ldb" names the Jet lock file that
        ' sits beside the database.
        Dim lpath As Boolean = File.Exists(フォルダパス.Text & "\" & Filename.Substring(0, 11) & "ldb")
        ' The form closes first; the menu is then added as a non-top-level child control of
        ' F_水泳競技大会システム.
        Me.Close()
        Dim FormMenu As New F_メインメニュー
        FormMenu.TopLevel = False
        F_水泳競技大会システム.Controls.Add(FormMenu)
        FormMenu.Show()
        FormMenu.BringToFront()

    End Sub

    ''' <summary>
    ''' Repeats 大会選択_Click. It relies on taikaipath already being set by the SelectedIndexChanged
    ''' event that the first click of the double-click raises.
    ''' </summary>
    Private Sub 大会リスト_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles 大会リスト.MouseDoubleClick
        If 大会リスト.SelectedItem = "" Then Exit Sub
        cn.Close()
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
        SQL = cn.CreateCommand
        SQL2 = cn.CreateCommand
        SQL.CommandText = "Select * FROM T_大会情報"
        Dim DR As OleDb.OleDbDataReader
        cn.Open()
        DR = SQL.ExecuteReader()
        DR.Read()
        Dim 認証コード = DR("認証コード")
        If 認証コード = "SWIMDATA20200101" Then
            Dim msbres As DialogResult
            msbres = MessageBox.Show("この大会データはバージョン1.2.4以前のファイルです。バージョン1.3.0の大会データに変換しますか？(下位互換はありません)",
        "SWIMDATAバージョンアップ", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation,
        MessageBoxDefaultButton.Button2)
            'YesNoボタンがクリックされたとき
            If msbres = DialogResult.Yes Then
                SQL2.CommandText = "ALTER TABLE T_競技順 DROP CONSTRAINT 競技順"
                SQL2.ExecuteNonQuery()
                SQL2.CommandText = "ALTER TABLE T_競技順 ADD COLUMN 識別番号 COUNTER UNIQUE"
                SQL2.ExecuteNonQuery()
                SQL2.CommandText = "ALTER TABLE T_総合順位計算順 ADD COLUMN 計算⑤ INT"
                SQL2.ExecuteNonQuery()
                SQL2.CommandText = "ALTER TABLE T_総合順位計算順 ADD COLUMN 計算⑥ INT"
                SQL2.ExecuteNonQuery()
                SQL2.CommandText = "ALTER TABLE T_総合順位計算順 ADD COLUMN 計算⑦ INT"
                SQL2.ExecuteNonQuery()
                SQL2.CommandText = "ALTER TABLE T_総合順位計算順 ADD COLUMN 計算⑧ INT"
                SQL2.ExecuteNonQuery()
                SQL2.CommandText = "ALTER TABLE T_総合順位計算順 ADD COLUMN 計算⑨ INT"
                SQL2.ExecuteNonQuery()
                SQL2.CommandText = "UPDATE T_大会情報 Set 認証コード = 'SWIMDATA20250101'"
                SQL2.ExecuteNonQuery()
                MessageBox.Show("アップデートが完了しました。",
                "アップデート完了", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ElseIf msbres = DialogResult.No Then
                MessageBox.Show("アップデートをキャンセルしました。",
        "キャンセル", MessageBoxButtons.OK, MessageBoxIcon.Error)
                cn.Close()
                Exit Sub
            End If
        ElseIf 認証コード <> "SWIMDATA20250101" Then
            MessageBox.Show("このファイルは水泳競技大会システムの大会ファイルではありません。",
        "読み込みエラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            cn.Close()
            Exit Sub
        End If
        cn.Close()
        Dim Filename As String = 大会リスト.SelectedItem
        Dim lpath As Boolean = File.Exists(フォルダパス.Text & "\" & Filename.Substring(0, 11) & "ldb")

        Me.Close()
        Dim FormMenu As New F_メインメニュー
        FormMenu.TopLevel = False
        F_水泳競技大会システム.Controls.Add(FormMenu)
        FormMenu.Show()
        FormMenu.BringToFront()
    End Sub

    Private Sub 終了_Click(sender As Object, e As EventArgs) Handles 終了.Click
        ' ct2000 is reset to 0 in the settings before the application exits.
        My.Settings.ct2000 = 0
        Application.Exit()
    End Sub

    Private Sub 新規大会作成_Click(sender As Object, e As EventArgs) Handles 新規大会作成.Click
        Dim taikaipath2 As String = My.Application.Info.DirectoryPath & "\template.mdb"
        Dim NewFileName As String = ""
        Dim ct As Integer
        Dim num As Integer
        Dim Item() As String
        Dim MName() As Integer
        ct = 1
        ReDim Preserve Item(1)
        ReDim Preserve MName(1)
        Item(1) = Dir(フォルダパス.Text & "\SWIMDATA*.mdb")
        If Item(1) <> "" Then
            ' Characters 9 and 10 of the name are the two-digit number after "SWIMDATA", converted
            ' implicitly to Integer.
            MName(1) = Mid(Item(1), 9, 2)
            num = 1
        Else
            num = 0
            ' With no files in the folder, num stays 0 and the new file becomes SWIMDATA01.mdb.
            GoTo n1
        End If
        Do
            ReDim Preserve MName(ct + 1)
            ReDim Preserve Item(ct + 1)
            ct = ct + 1
            Item(ct) = Dir()
        Loop Until Item(ct) = ""
        Dim i, j As Integer
        Dim k As String
        If ct - 1 >= 1 Then
            ' Bubble sort of the names in ascending order, so their numbers can be compared
            ' against 1, 2, 3 in turn.
            For j = 2 To ct - 1
                For i = ct - 1 To j Step -1
                    If Item(i) < Item(i - 1) Then
                        k = Item(i - 1)
                        Item(i - 1) = Item(i)
                        Item(i) = k
                    End If
                Next i
            Next j
            ' Finds the first gap in the numbering. For 01, 02, 04, the loop sets num = 2 at i =
            ' 2, stops at i = 3 because 4 ≠ 3, and the new file becomes 03.
            For i = 1 To ct - 1
                MName(i) = Mid(Item(i), 9, 2)
                If i = MName(i) Then
                    num = MName(i)
                Else
                    num = i - 1
                    Exit For
                End If
            Next i
        End If
n1:

        If num < 9 Then
            ' & binds more loosely than +, so num + 1 is added first. num = 4 gives "SWIMDATA" &
            ' "0" & 5, which is SWIMDATA05.mdb, and num = 9 falls to the next branch and gives
            ' SWIMDATA10.mdb.
            NewFileName = "SWIMDATA" & "0" & num + 1 & ".mdb"
        ElseIf num >= 9 AndAlso num < 99 Then
            NewFileName = "SWIMDATA" & num + 1 & ".mdb"
        ElseIf num >= 99 Then
            MessageBox.Show("大会ファイルは同一フォルダに99個までしか保存できません。" & vbNewLine & "別のフォルダにパスを設定するか，不要な大会ファイルを削除してから新規作成を行ってください。",
        "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' File.Copy does not overwrite by default; num + 1 is the first free number, so no file of
        ' that name exists yet.
        System.IO.File.Copy(taikaipath2, フォルダパス.Text & "\" & NewFileName)
        MessageBox.Show("大会を新規登録しました。（ファイル名" & NewFileName & "）" & vbNewLine & "【基本設定】で、大会実施日や大会名などを入力してください。",
            "新規大会作成", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Dim cn_new As New OleDbConnection
        Dim SQLnew As OleDbCommand
        Dim DRnew As OleDb.OleDbDataReader
        Dim newpath As String = フォルダパス.Text & "\" & NewFileName
        cn_new.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & newpath
        SQLnew = cn_new.CreateCommand
        cn_new.Open()
        ' OleDb parameters are positional, so the two "?" values fill 実施初日 and then 実施最終日 with
        ' today's date as text.
        SQLnew.CommandText = "UPDATE T_大会情報 Set 実施初日 = ?,実施最終日 = ?"
        SQLnew.Parameters.AddWithValue("?", CStr(Today()))
        SQLnew.Parameters.AddWithValue("?", CStr(Today()))
        SQLnew.ExecuteNonQuery()
        SQLnew.Parameters.Clear()
        SQLnew.CommandText = "SELECT * FROM T_大会情報"
        DRnew = SQLnew.ExecuteReader()
        DRnew.Read()
        大会リスト.Items.Add(NewFileName & "　　" & DRnew("実施初日") & "～" & DRnew("実施最終日") & "　　" & DRnew("大会名"))
        cn_new.Close()
    End Sub

    Private Sub フォルダパス_GotFocus(sender As Object, e As EventArgs) Handles フォルダパス.GotFocus
        フォルダパス.SelectAll()
    End Sub

    Private Sub 大会削除_Click(sender As Object, e As EventArgs) Handles 大会削除.Click
        Dim ressnc As DialogResult
        ressnc = MessageBox.Show("削除した場合，大会ファイルを復元することはできません。よろしいですか？",
        "削除の確認", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning)
        If ressnc = DialogResult.OK Then
            ' This deletes the file most recently chosen, which taikaipath holds.
            File.Delete(taikaipath)
            MessageBox.Show("削除しました。", "大会ファイル削除", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
            ' A fresh instance is embedded in the parent form, and its Load rescans the folder, so
            ' the deleted file no longer appears in the list.
            Dim FormMenu As New F_大会選択
            FormMenu.TopLevel = False
            F_水泳競技大会システム.Controls.Add(FormMenu)
            FormMenu.Show()
            FormMenu.BringToFront()
        Else
            Exit Sub
        End If
    End Sub

    Private Sub マニュアル表示_Click(sender As Object, e As EventArgs) Handles マニュアル表示.Click
        ' The relative name is resolved against the process's working directory.
        Process.Start("manual.pdf")
    End Sub
End Class
