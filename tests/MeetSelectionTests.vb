Imports System.IO
Imports Program = 水泳競技大会システム

''' <summary>
''' Drives the meet selection screen through its buttons and checks the meet files on disk, the
''' listing text, the saved settings and which screen ends up shown.
''' </summary>
Public Class MeetSelectionTests

    <Fact>
    Sub 新しい大会は次の番号で作られて一覧に載り_選んで開くとメインメニューになる()
        Ui.Run(Sub()
                   Dim selection = App.StartAsTrial()
                   ' Each click makes the next free numbered file, so two clicks on an empty
                   ' folder give SWIMDATA01 and SWIMDATA02.
                   selection.新規大会作成.PerformClick()
                   selection.新規大会作成.PerformClick()
                   Assert.True(File.Exists(Path.Combine(App.Folder, "SWIMDATA01.mdb")))
                   Assert.True(File.Exists(Path.Combine(App.Folder, "SWIMDATA02.mdb")))
                   Assert.Equal(2, selection.大会リスト.Items.Count)
                   ' The listing joins file name and first day with two full-width spaces; a fresh
                   ' file's 実施初日 is the day it was made, so Today is expected, and StartsWith
                   ' leaves room for whatever follows.
                   Assert.StartsWith("SWIMDATA02.mdb　　" & CStr(Today), CStr(selection.大会リスト.Items(1)))
                   Dim first As DataRow = App.Rows("SELECT CAST(実施初日 AS TEXT) AS 実施初日, 認証コード FROM T_大会情報", Path.Combine(App.Folder, "SWIMDATA01.mdb")).Rows(0)
                   Assert.Equal(CStr(Today), first("実施初日"))
                   ' A newly made file already carries this 認証コード, the same value an old-format
                   ' file is converted to below.
                   Assert.Equal("SWIMDATA20250101", first("認証コード"))
                   selection.大会リスト.SelectedIndex = 0
                   selection.大会選択.PerformClick()
                   Assert.True(App.Shown(Of F_メインメニュー)())
                   Assert.False(App.Shown(Of F_大会選択)())
                   ' Backslashes in the stored path become slashes before comparing, so the check
                   ' holds whichever separator the program wrote, against a path built here by
                   ' Path.Combine.
                   Assert.Equal(Path.Combine(App.Folder, "SWIMDATA01.mdb"), Program.Module1.taikaipath.Replace("\", "/"))
               End Sub)
    End Sub

    <Fact>
    Sub 大会ファイルが一つでも01からの空き番号で作る()
        Ui.Run(Sub()
                   App.Start()
                   ' The file is copied in before the selection screen opens, leaving number 01
                   ' free while 02 is taken.
                   File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "template.mdb"), Path.Combine(App.Folder, "SWIMDATA02.mdb"))
                   App.Screen(Of F_初回認証)().体験版.PerformClick()
                   App.Screen(Of F_大会選択)().新規大会作成.PerformClick()
                   ' The new file takes the lowest free number, 01, not one past the highest
                   ' existing number.
                   Assert.True(File.Exists(Path.Combine(App.Folder, "SWIMDATA01.mdb")))
               End Sub)
    End Sub

    <Fact>
    Sub パス設定で選んだフォルダの大会が名前と日付つきで並ぶ()
        Ui.Run(Sub()
                   Dim selection = App.StartAsTrial()
                   Dim other As String = Path.Combine(App.Folder, "other")
                   Directory.CreateDirectory(other)
                   File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "template.mdb"), Path.Combine(other, "SWIMDATA03.mdb"))
                   App.Execute("UPDATE T_大会情報 SET 大会名 = '春季大会', 実施初日 = '2026-04-01 00:00:00', 実施最終日 = '2026-04-02 00:00:00'", Path.Combine(other, "SWIMDATA03.mdb"))
                   ' The queued answer is what the folder picker returns; it names an entry inside
                   ' other, and the assertions show its folder becomes the meet folder.
                   Ui.Answers.Enqueue(Path.Combine(other, "SelectFolder"))
                   selection.パス設定.PerformClick()
                   Assert.Equal(other, selection.フォルダパス.Text)
                   Assert.Equal(other, Program.My.MySettings.Default.Path)
                   ' Changing the meet folder is expected to leave shoujyouPath reading
                   ' C:\Windows.
                   Assert.Equal("C:\Windows", Program.My.MySettings.Default.shoujyouPath)
                   ' Each listing line is file name, first day～last day and meet name, separated
                   ' by two full-width spaces; Assert.Single shows only the file of the chosen
                   ' folder is listed.
                   Assert.Equal("SWIMDATA03.mdb　　" & CStr(#4/1/2026#) & "～" & CStr(#4/2/2026#) & "　　春季大会", Assert.Single(selection.大会リスト.Items.Cast(Of String)()))
               End Sub)
    End Sub

    <Fact>
    Sub 大会削除は確かめてからファイルを消す()
        Ui.Run(Sub()
                   Dim selection = App.StartAsTrial()
                   selection.新規大会作成.PerformClick()
                   ' The selection made here, before the second file is created, is what the later
                   ' delete acts on: SWIMDATA01 goes while SWIMDATA02 stays.
                   selection.大会リスト.SelectedIndex = 0
                   selection.新規大会作成.PerformClick()
                   ' A Cancel answer to the confirmation keeps the file; the second click has
                   ' nothing queued and goes ahead with the delete.
                   Ui.Answers.Enqueue(DialogResult.Cancel)
                   selection.大会削除.PerformClick()
                   Assert.True(File.Exists(Path.Combine(App.Folder, "SWIMDATA01.mdb")))
                   selection.大会削除.PerformClick()
                   Assert.False(File.Exists(Path.Combine(App.Folder, "SWIMDATA01.mdb")))
                   Assert.StartsWith("SWIMDATA02.mdb", Assert.Single(App.Screen(Of F_大会選択)().大会リスト.Items.Cast(Of String)()))
               End Sub)
    End Sub

    ''' <summary>Turns a meet file into the layout of the old version: no 識別番号, a unique 競技順, four 計算 columns.</summary>
    Private Shared Sub MakeOldFormat(file As String)
        ' Two events with no 識別番号 and a unique index on 競技順 give the conversion rows to number and
        ' an index to remove; the 認証コード is set to the older value checked before and after
        ' conversion.
        App.Execute("DROP TABLE T_競技順; CREATE TABLE T_競技順 (競技順 SMALLINT, クラス番号 SMALLINT, 予選決勝 VARCHAR(50), 距離 VARCHAR(50), 種目 VARCHAR(50), 組数 SMALLINT, 開催日 DATETIME, 指定開始時刻 DATETIME, 開始時刻 DATETIME, 大会記録 VARCHAR(8), 参加制限記録 VARCHAR(8), 制限突破記録 VARCHAR(8), 順序 VARCHAR(50), 得点番号 SMALLINT);" &
                    "CREATE UNIQUE INDEX 競技順 ON T_競技順 (競技順);" &
                    "INSERT INTO T_競技順 (競技順, 予選決勝) VALUES (1, '予選'); INSERT INTO T_競技順 (競技順, 予選決勝) VALUES (2, '決勝');" &
                    "DROP TABLE T_総合順位計算順; CREATE TABLE T_総合順位計算順 (計算順 SMALLINT PRIMARY KEY, 名称 VARCHAR(50), 計算① SMALLINT, 計算② SMALLINT, 計算③ SMALLINT, 計算④ SMALLINT);" &
                    "UPDATE T_大会情報 SET 認証コード = 'SWIMDATA20200101'", file)
    End Sub

    <Fact>
    Sub 古い形の大会ファイルは変換してから開き_断れば開かない()
        Ui.Run(Sub()
                   Dim selection = App.StartAsTrial()
                   selection.新規大会作成.PerformClick()
                   Dim file As String = Path.Combine(App.Folder, "SWIMDATA01.mdb")
                   MakeOldFormat(file)
                   selection.大会リスト.SelectedIndex = 0
                   ' Answering No to the conversion prompt leaves the file untouched, shown by its
                   ' unchanged 認証コード, and the main menu does not open.
                   Ui.Answers.Enqueue(DialogResult.No)
                   selection.大会選択.PerformClick()
                   Assert.Equal("アップデートをキャンセルしました。", Ui.Messages.Last())
                   Assert.False(App.Shown(Of F_メインメニュー)())
                   Assert.Equal("SWIMDATA20200101", App.Rows("SELECT 認証コード FROM T_大会情報", file).Rows(0)(0))

                   ' With no answer queued the prompt is accepted; conversion rewrites the 認証コード,
                   ' numbers 識別番号 1 and 2 in 競技順 order, and opens the menu.
                   selection.大会選択.PerformClick()
                   Assert.Equal("アップデートが完了しました。", Ui.Messages.Last())
                   Assert.True(App.Shown(Of F_メインメニュー)())
                   Assert.Equal("SWIMDATA20250101", App.Rows("SELECT 認証コード FROM T_大会情報", file).Rows(0)(0))
                   Assert.Equal({1L, 2L}, App.Rows("SELECT 識別番号 FROM T_競技順 ORDER BY 競技順", file).Rows.Cast(Of DataRow)().Select(Function(r) CLng(r(0))).ToArray())
                   ' A second row with 競技順 1 now goes in, so conversion removed the unique index
                   ' on 競技順.
                   App.Execute("INSERT INTO T_競技順 (競技順, 識別番号) VALUES (1, 3)", file)
                   ' The 計算順 table grows from the six columns made above to eleven.
                   Assert.Equal(11, App.Rows("SELECT * FROM T_総合順位計算順", file).Columns.Count)
               End Sub)
    End Sub

    <Fact>
    Sub 大会ファイルでないものは開かない()
        Ui.Run(Sub()
                   Dim selection = App.StartAsTrial()
                   selection.新規大会作成.PerformClick()
                   ' Any 認証コード other than the expected one gets the file rejected with a message
                   ' instead of opened.
                   App.Execute("UPDATE T_大会情報 SET 認証コード = 'OTHER'", Path.Combine(App.Folder, "SWIMDATA01.mdb"))
                   selection.大会リスト.SelectedIndex = 0
                   selection.大会選択.PerformClick()
                   Assert.Equal("このファイルは水泳競技大会システムの大会ファイルではありません。", Ui.Messages.Last())
                   Assert.False(App.Shown(Of F_メインメニュー)())
               End Sub)
    End Sub
End Class

''' <summary>
''' Checks what the main menu shows for an opened meet and that closing it leads back to meet
''' selection.
''' </summary>
Public Class MainMenuTests

    <Fact>
    Sub メインメニューは大会名と期間と体験版を示し_閉じるで大会選択に戻る()
        Ui.Run(Sub()
                   Dim selection = App.StartAsTrial()
                   selection.新規大会作成.PerformClick()
                   App.Execute("UPDATE T_大会情報 SET 大会名 = '夏季大会', 実施初日 = '2026-07-20 00:00:00', 実施最終日 = '2026-07-21 00:00:00'", Path.Combine(App.Folder, "SWIMDATA01.mdb"))
                   selection.大会リスト.SelectedIndex = 0
                   selection.大会選択.PerformClick()
                   Dim menu = App.Screen(Of F_メインメニュー)()
                   Assert.Equal("夏季大会", menu.大会名.Text)
                   Assert.Equal(CStr(#7/20/2026#), menu.大会実施初日.Text)
                   Assert.Equal(CStr(#7/21/2026#), menu.大会実施最終日.Text)
                   ' Label3 is expected visible for a meet opened in trial mode.
                   Assert.True(menu.Label3.Visible)
                   menu.閉じる.PerformClick()
                   Assert.False(App.Shown(Of F_メインメニュー)())
                   Assert.True(App.Shown(Of F_大会選択)())
               End Sub)
    End Sub
End Class
