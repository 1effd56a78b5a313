Imports System.IO
Imports Mono.Data.Sqlite
Imports Program = 水泳競技大会システム

''' <summary>
''' The program started as a new user gets it: a fresh main window from the program's default
''' instance, with the settings at their defaults and the meet folder set to a new folder of the test's.
''' </summary>
Public Module App
    Public Folder As String

    Function Start() As F_水泳競技大会システム
        Program.My.MyProject.Forms.F_水泳競技大会システム = Nothing
        Messages.Clear()
        Answers.Clear()
        Errors.Clear()
        Folder = Path.Combine(Path.GetTempPath(), "swimtest-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Folder)
        Dim settings = Program.My.MySettings.Default
        settings.Authentication = 0
        settings.ct2000 = 0
        settings.Path = Folder
        settings.shoujyouPath = "C:\Windows"
        Dim main As F_水泳競技大会システム = Program.My.MyProject.Forms.F_水泳競技大会システム
        main.Show()
        Return main
    End Function

    ''' <summary>The screen of type T now shown in the main window, the frontmost of them.</summary>
    Function Screen(Of T As Form)() As T
        Return Program.My.MyProject.Forms.F_水泳競技大会システム.Controls.OfType(Of T)().First(Function(f) Not f.IsDisposed)
    End Function

    Function Shown(Of T As Form)() As Boolean
        Return Program.My.MyProject.Forms.F_水泳競技大会システム.Controls.OfType(Of T)().Any(Function(f) Not f.IsDisposed AndAlso f.Visible)
    End Function

    ''' <summary>Starts the program and takes the trial button, as every run does.</summary>
    Function StartAsTrial() As F_大会選択
        Start()
        Screen(Of F_初回認証)().体験版.PerformClick()
        Return Screen(Of F_大会選択)()
    End Function

    ''' <summary>Starts in trial mode, makes a new meet in the meet folder and opens it.</summary>
    Function OpenNewMeet() As F_メインメニュー
        Dim selection = StartAsTrial()
        selection.新規大会作成.PerformClick()
        selection.大会リスト.SelectedIndex = selection.大会リスト.Items.Count - 1
        selection.大会選択.PerformClick()
        Return Screen(Of F_メインメニュー)()
    End Function

    ''' <summary>Writes to the meet file directly, for what a test sets up beside the program.</summary>
    Sub Execute(sql As String, Optional file As String = Nothing)
        Using cn As New SqliteConnection("Data Source=" & If(file, Program.Module1.taikaipath).Replace("\", "/"))
            cn.Open()
            Using c As New SqliteCommand(sql, cn)
                c.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>Rows of the meet file, read directly.</summary>
    Function Rows(sql As String, Optional file As String = Nothing) As DataTable
        Using cn As New SqliteConnection("Data Source=" & If(file, Program.Module1.taikaipath).Replace("\", "/"))
            cn.Open()
            Dim table As New DataTable
            Using c As New SqliteCommand(sql, cn), r = c.ExecuteReader()
                table.Load(r)
            End Using
            Return table
        End Using
    End Function
End Module
