''' <summary>
''' On load, it fills two tables from the Jet database at taikaipath and feeds both to
''' ReportViewer1. Table gets the Q_エントリー情報 rows where 大会新 or 一泳大会新 equals '○', ordered by ゴールタイム,
''' and Table2 gets all of Q_大会情報. They are registered as DataSet1 and DataSet2 after any earlier
''' sources are cleared, so each name appears once. Each table has its own connection and adapter,
''' and both connections stay open until after the report is refreshed and set to print layout.
''' </summary>
Public Class F_発生新記録
    Dim Adapter As OleDb.OleDbDataAdapter
    Dim Adapter2 As OleDb.OleDbDataAdapter
    Dim Table As New DataTable
    Dim Table2 As New DataTable
    Dim cn As New OleDb.OleDbConnection
    Dim cn2 As New OleDb.OleDbConnection
    Dim SQL As OleDb.OleDbCommand
    Dim SQL2 As OleDb.OleDbCommand

    Private Sub F_発生新記録_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' ウィンドウの表示位置を設定する
        Me.Location = New Point(300, 0)

        '印刷するデータセット・テーブル等々
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
        cn2.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath

        SQL = cn.CreateCommand
        Adapter = New OleDb.OleDbDataAdapter(SQL)
        Dim cmdBuilder As OleDb.OleDbCommandBuilder = New OleDb.OleDbCommandBuilder(Adapter)

        cn.Open()
        SQL.CommandText = "SELECT * FROM Q_エントリー情報 WHERE 大会新= '○' OR 一泳大会新= '○' ORDER BY ゴールタイム"
        Adapter.Fill(Table)

        SQL2 = cn2.CreateCommand
        Adapter2 = New OleDb.OleDbDataAdapter(SQL2)
        Dim cmdBuilder2 As OleDb.OleDbCommandBuilder = New OleDb.OleDbCommandBuilder(Adapter2)
        cn2.Open()
        SQL2.CommandText = "SELECT * FROM Q_大会情報"
        Adapter2.Fill(Table2)


        ReportViewer1.LocalReport.DataSources.Clear()
        Dim Datasrc As New Microsoft.Reporting.WinForms.ReportDataSource("DataSet1", Table)
        Dim Datasrc2 As New Microsoft.Reporting.WinForms.ReportDataSource("DataSet2", Table2)

        ReportViewer1.LocalReport.DataSources.Add(Datasrc)
        ReportViewer1.LocalReport.DataSources.Add(Datasrc2)

        'レ ポートの表示
        ReportViewer1.RefreshReport()
        ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
        cn.Close()
        cn2.Close()
    End Sub
End Class
