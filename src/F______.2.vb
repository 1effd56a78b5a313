''' <summary>
''' When the form opens, it loads every row of Q_競技順, sorted by 競技順, from the Jet database at the
''' path in taikaipath. It binds that table to ReportViewer1 under the data source name DataSet1,
''' which must match a dataset in the viewer's report. The connection is open only for the fill, and
''' the report is then refreshed and shown in print layout.
''' </summary>
Public Class F_競技順印刷
    Dim Adapter As OleDb.OleDbDataAdapter
    Dim Table As New DataTable
    Dim cn As New OleDb.OleDbConnection
    Dim SQL As OleDb.OleDbCommand

    Private Sub F_競技順印刷_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' ウィンドウの表示位置を設定する
        Me.Location = New Point(300, 0)

        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
        SQL = cn.CreateCommand
        Adapter = New OleDb.OleDbDataAdapter(SQL)
        Dim cmdBuilder As OleDb.OleDbCommandBuilder = New OleDb.OleDbCommandBuilder(Adapter)

        cn.Open()

        SQL.CommandText = "SELECT * FROM Q_競技順 ORDER BY 競技順"
        Adapter.Fill(Table)
        cn.Close()
        ReportViewer1.LocalReport.DataSources.Clear()
        Dim Datasrc As New Microsoft.Reporting.WinForms.ReportDataSource("DataSet1", Table)
        ReportViewer1.LocalReport.DataSources.Add(Datasrc)

        'レ ポートの表示
        ReportViewer1.RefreshReport()
        ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)

    End Sub
End Class
