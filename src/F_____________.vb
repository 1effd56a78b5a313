' Loads the entries ranked within the limit chosen in the ranking dialog, along with the meet
' information, from the Jet database at taikaipath. Both tables are handed to a local report,
' which is shown in print layout. Each query runs over its own connection. The limit is read only
' here, when the form loads.
Imports Microsoft.Reporting.WinForms

Public Class F_エントリーランキング印刷

    Private Adapter As OleDb.OleDbDataAdapter
    Private Adapter2 As OleDb.OleDbDataAdapter
    Private Table As New DataTable
    Private Table2 As New DataTable
    Private cn As New OleDb.OleDbConnection
    Private cn2 As New OleDb.OleDbConnection
    Private SQL As OleDb.OleDbCommand
    Private SQL2 As OleDb.OleDbCommand

    Private Sub F_エントリーランキング印刷_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Location = New System.Drawing.Point(300, 0)

        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
        cn2.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath

        SQL = cn.CreateCommand
        Adapter = New OleDb.OleDbDataAdapter(SQL)
        Dim Builder As New OleDb.OleDbCommandBuilder(Adapter)
        cn.Open()
        ' OleDb binds parameters by position to ?, so the "@順位" name is not used. With a limit of
        ' 20, only rows ranked 1–20 are returned.
        SQL.CommandText = "SELECT * FROM Q_エントリー情報 WHERE エントリー順位 <= ? ORDER BY エントリー順位"
        SQL.Parameters.AddWithValue("@順位", My.Settings.hikitsugisuuchi)
        Adapter.Fill(Table)

        SQL2 = cn2.CreateCommand
        Adapter2 = New OleDb.OleDbDataAdapter(SQL2)
        Dim Builder2 As New OleDb.OleDbCommandBuilder(Adapter2)
        cn2.Open()
        SQL2.CommandText = "SELECT * FROM Q_大会情報"
        Adapter2.Fill(Table2)

        ' Removes any data sources bound earlier, so that only these two tables feed the report.
        ReportViewer1.LocalReport.DataSources.Clear()

        ' "DataSet1" and "DataSet2" must match the dataset names in the report definition.
        Dim rd1 As New ReportDataSource("DataSet1", Table)
        Dim rd2 As New ReportDataSource("DataSet2", Table2)


        ReportViewer1.LocalReport.DataSources.Add(rd1)
        ReportViewer1.LocalReport.DataSources.Add(rd2)

        ReportViewer1.RefreshReport()
        ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
        ' Fill leaves a connection open if it was opened beforehand, so both connections are
        ' closed here.
        cn.Close()
        cn2.Close()
    End Sub

End Class
