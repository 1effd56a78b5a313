' Shows a print preview of the overall score tally. On load, it fills two tables: one from the
' score summary query and one from the tournament information query. Each table uses its own
' connection, command and adapter. It then binds them to the report viewer as two named data
' sources and refreshes the viewer in print layout.
Imports Microsoft.Reporting.WinForms
Imports System.Data.OleDb
Public Class F_得点結果印刷
    Dim Adapter As OleDbDataAdapter
    Dim Adapter2 As OleDbDataAdapter
    Dim Table As New DataTable
    Dim Table2 As New DataTable
    Dim SQL As OleDb.OleDbCommand
    Dim SQL2 As OleDb.OleDbCommand

    Dim cn As New OleDb.OleDbConnection
    Dim cn2 As New OleDb.OleDbConnection

    Private Sub F_得点結果印刷_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' データのテーブル一覧での表示位置を設定
        Location = New Point(300, 0)

        '接続文字を設定する

        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
        cn2.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath

        'SQLコマンドを使えるようにする
        SQL = cn.CreateCommand
        Adapter = New OleDb.OleDbDataAdapter(SQL)
        Dim Builder = New OleDb.OleDbCommandBuilder(Adapter)
        cn.Open()
        ' The command text is set after the adapter was built on this command, which works because
        ' Fill reads the text at call time.
        SQL.CommandText = "SELECT * FROM Q_総合得点集計表"
        Adapter.Fill(Table)
        cn.Close()


        'SQLコマンドを使えるようにする
        SQL2 = cn2.CreateCommand
        Adapter2 = New OleDb.OleDbDataAdapter(SQL2)
        Dim Builder2 = New OleDb.OleDbCommandBuilder(Adapter2)
        cn2.Open()
        SQL2.CommandText = "SELECT * FROM Q_大会情報"
        Adapter2.Fill(Table2)
        cn2.Close()


        'Reportに接続する
        Me.ReportViewer1.LocalReport.DataSources.Clear()

        ' The names must match the datasets defined in the report layout: the tally table feeds
        ' DataSet3 and the tournament information feeds DataSet2.
        Dim ds As New ReportDataSource("DataSet3", Table)
        Dim ds2 As New ReportDataSource("DataSet2", Table2)
        '複数の表を読み込む場合は都度Add
        '１つしか読み込まない場合でも行う
        Me.ReportViewer1.LocalReport.DataSources.Add(ds)
        Me.ReportViewer1.LocalReport.DataSources.Add(ds2)
        ' Both sources are added before RefreshReport, so the render sees both tables at once.
        Me.ReportViewer1.RefreshReport()
        ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
    End Sub

End Class
