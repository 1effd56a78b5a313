' Shows a print preview of call sheets built from the tournament database. The form's Load handler
' fills a table with entry rows and binds it to the report viewer. The viewer's own Load handler
' reads the venue lane count and uses it to pick which embedded report layout to render. Both
' handlers reuse the same connection and command fields, with the connection string built from
' taikaipath.
Imports Microsoft.Reporting.WinForms
Imports System.Data.OleDb
Public Class F_招集用紙印刷
    Dim Adapter As OleDbDataAdapter
    Dim Table As New DataTable
    Dim SQL As OleDb.OleDbCommand

    Dim cn As New OleDb.OleDbConnection

    Private Sub F_招集用紙印刷_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' データのテーブル一覧での表示位置を設定
        Location = New Point(300, 0)

        '接続文字を設定する

        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath

        'SQLコマンドを使えるようにする
        SQL = cn.CreateCommand
        Adapter = New OleDb.OleDbDataAdapter(SQL)
        Dim Builder = New OleDb.OleDbCommandBuilder(Adapter)
        cn.Open()
        ' Sorting by program number, heat and lane hands the rows to the report in the order they
        ' are laid out on the sheets.
        SQL.CommandText = "SELECT * FROM Q_エントリー情報 ORDER BY プログラムNo,組,レーン"
        Adapter.Fill(Table)
        cn.Close()

        'Reportに接続する
        Me.ReportViewer1.LocalReport.DataSources.Clear()

        ' "DataSet1" must match the dataset name defined inside the selected .rdlc layout, or the
        ' report receives no rows.
        Dim ds As New ReportDataSource("DataSet1", Table)
        '複数の表を読み込む場合は都度Add
        '１つしか読み込まない場合でも行う
        Me.ReportViewer1.LocalReport.DataSources.Add(ds)
        Me.ReportViewer1.RefreshReport()
        ' Print layout makes the preview show page boundaries as they will be printed.
        ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
    End Sub

    Private Sub ReportViewer1_Load(sender As Object, e As EventArgs) Handles ReportViewer1.Load

        '接続文字を設定する
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath

        'SQLコマンドを使えるようにする
        SQL = cn.CreateCommand
        SQL.CommandText = "SELECT * FROM T_大会情報"

        cn.Open()
        Dim dr As OleDbDataReader = SQL.ExecuteReader
        ' Only the first row of T_大会情報 is read, and its 会場レーン数 text decides the layout.
        dr.Read()

        ' Each text value from 5レーン to 10レーン maps to the layout with the same number, e.g. 8レーン
        ' selects 招集用紙8.rdlc. Any other value leaves ReportEmbeddedResource as it was.
        Select Case dr.Item("会場レーン数")
            Case "5レーン"
                ReportViewer1.LocalReport.ReportEmbeddedResource = "水泳競技大会システム.招集用紙5.rdlc"
            Case "6レーン"
                ReportViewer1.LocalReport.ReportEmbeddedResource = "水泳競技大会システム.招集用紙6.rdlc"
            Case "7レーン"
                ReportViewer1.LocalReport.ReportEmbeddedResource = "水泳競技大会システム.招集用紙7.rdlc"
            Case "8レーン"
                ReportViewer1.LocalReport.ReportEmbeddedResource = "水泳競技大会システム.招集用紙8.rdlc"
            Case "9レーン"
                ReportViewer1.LocalReport.ReportEmbeddedResource = "水泳競技大会システム.招集用紙9.rdlc"
            Case "10レーン"
                ReportViewer1.LocalReport.ReportEmbeddedResource = "水泳競技大会システム.招集用紙10.rdlc"
        End Select

        cn.Close()
        SQL.Dispose()
        cn.Dispose()
    End Sub
End Class
