''' <summary>
''' Shows a printable event programme in the report viewer, built from the entry data and from the
''' venue's lane count stored in the tournament database. The form's Load handler reads every entry
''' row, sorted by programme number, heat and lane, into a table and binds it to the report. The
''' viewer's Load handler reads the tournament settings and picks the embedded report layout for
''' that lane count. Holding Shift selects the カナ variant of the layout. Both handlers reuse the
''' same connection and command fields.
''' </summary>
Public Class F_プログラム印刷
    Private Adapter As System.Data.OleDb.OleDbDataAdapter
    Private Table As New DataTable
    Private cn As New System.Data.OleDb.OleDbConnection
    Private SQL As System.Data.OleDb.OleDbCommand

    Private Sub F_プログラム印刷_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Location = New Point(300, 0)
        ' Points the shared connection at the Jet database file whose path is held in taikaipath.
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
        SQL = cn.CreateCommand

        Adapter = New System.Data.OleDb.OleDbDataAdapter(SQL)
        Dim CB As System.Data.OleDb.OleDbCommandBuilder = New System.Data.OleDb.OleDbCommandBuilder(Adapter)

        cn.Open()
        ' The sort order by programme number, then heat (組), then lane (レーン) is the order in which
        ' rows reach the report.
        SQL.CommandText = "SELECT * FROM Q_エントリー情報 ORDER BY プログラムNo,組,レーン"
        Adapter.Fill(Table)
        cn.Close()

        ReportViewer1.LocalReport.DataSources.Clear()

        ' The name "DataSet1" must match the dataset name declared inside the report layout, or
        ' the report gets no data.
        Dim datasource As New Microsoft.Reporting.WinForms.ReportDataSource("DataSet1", Table)
        ReportViewer1.LocalReport.DataSources.Add(datasource)
        ReportViewer1.RefreshReport()
        ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)

    End Sub

    Private Sub ReportViewer1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReportViewer1.Load

        Dim レーン数 As Object
        Dim rdrD As System.Data.OleDb.OleDbDataReader
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
        SQL = cn.CreateCommand
        SQL.CommandText = "SELECT * FROM T_大会情報"
        cn.Open()
        rdrD = SQL.ExecuteReader()
        ' Only the first row of the tournament table is read. If that table has no rows, the
        ' lookup of 会場レーン数 below fails.
        rdrD.Read()

        ' Control.ModifierKeys is read when this event fires. Holding Shift at that moment picks
        ' the カナ layouts; for example, "8レーン" with Shift gives プログラム8カナ.rdlc.
        If (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
            レーン数 = rdrD("会場レーン数")

            ' The value is compared to each exact text, from "5レーン" to "10レーン". Any other value
            ' leaves the report layout unchanged.
            Select Case レーン数
                '５レーンの場合
                Case "5レーン"
                    Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "水泳競技大会システム.プログラム5カナ.rdlc"
                    '６レーンの場合
                Case "6レーン"
                    Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "水泳競技大会システム.プログラム6カナ.rdlc"
                    '７レーンの場合
                Case "7レーン"
                    Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "水泳競技大会システム.プログラム7カナ.rdlc"
                    '８レーンの場合
                Case "8レーン"
                    Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "水泳競技大会システム.プログラム8カナ.rdlc"
                    '９レーンの場合
                Case "9レーン"
                    Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "水泳競技大会システム.プログラム9カナ.rdlc"
                    '１０レーンの場合
                Case "10レーン"
                    Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "水泳競技大会システム.プログラム10カナ.rdlc"
            End Select
        Else
            レーン数 = rdrD("会場レーン数")

            Select Case レーン数
                '５レーンの場合
                Case "5レーン"
                    Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "水泳競技大会システム.プログラム5.rdlc"
                    '６レーンの場合
                Case "6レーン"
                    Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "水泳競技大会システム.プログラム6.rdlc"
                    '７レーンの場合
                Case "7レーン"
                    Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "水泳競技大会システム.プログラム7.rdlc"
                    '８レーンの場合
                Case "8レーン"
                    Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "水泳競技大会システム.プログラム8.rdlc"
                    '９レーンの場合
                Case "9レーン"
                    Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "水泳競技大会システム.プログラム9.rdlc"
                    '１０レーンの場合
                Case "10レーン"
                    Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "水泳競技大会システム.プログラム10.rdlc"

            End Select
        End If

        cn.Close()
        SQL.Dispose()
        cn.Dispose()

    End Sub
End Class
