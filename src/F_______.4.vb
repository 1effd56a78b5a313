' Shows the results report in two steps. The form's Load handler fills Table from Q_エントリー情報 and
' Table2 from Q_大会情報, then binds them to ReportViewer1 as DataSet1 and DataSet2. The viewer's own
' Load handler reads 記録ラップ from T_大会情報 to choose which embedded report definition the viewer uses.
' Both handlers share the cn connection and SQL command fields, and each sets the connection
' string, opens and closes the connection itself.
Imports Microsoft.Reporting.WinForms

Public Class F_競技結果印刷
    Dim Adapter As OleDb.OleDbDataAdapter
    Dim Adapter2 As OleDb.OleDbDataAdapter
    Dim Table As New DataTable
    Dim Table2 As New DataTable
    Dim cn As New OleDb.OleDbConnection
    Dim cn2 As New OleDb.OleDbConnection
    Dim SQL As OleDb.OleDbCommand
    Dim SQL2 As OleDb.OleDbCommand

    Private Sub F_競技結果_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' ウィンドウの表示位置を設定する
        Me.Location = New Point(300, 0)

        '印刷するデータセット・テーブル等々
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
        cn2.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath

        SQL = cn.CreateCommand
        Adapter = New OleDb.OleDbDataAdapter(SQL)
        Dim cmdBuilder As OleDb.OleDbCommandBuilder = New OleDb.OleDbCommandBuilder(Adapter)

        cn.Open()
        ' Rows whose エントリー種目 is 'リレーのみ' are dropped. The IsNull test keeps rows with no 事由,
        ' because comparing a null 事由 with '対象外' is not true and would otherwise filter them out.
        ' Rows tied on 順位 are ordered by ゴールタイム.
        SQL.CommandText = "SELECT * FROM Q_エントリー情報 WHERE エントリー種目<>'リレーのみ' And (IsNull(事由) Or 事由<>'対象外' ) ORDER BY 順位,ゴールタイム"
        Adapter.Fill(Table)
        cn.Close()

        SQL2 = cn2.CreateCommand
        Adapter2 = New OleDb.OleDbDataAdapter(SQL2)
        Dim cmdBuilder2 As OleDb.OleDbCommandBuilder = New OleDb.OleDbCommandBuilder(Adapter2)
        cn2.Open()
        SQL2.CommandText = "SELECT * FROM Q_大会情報"
        Adapter2.Fill(Table2)
        cn2.Close()
        ' Only cn2 is disposed here; cn is just closed, because ReportViewer1_Load opens it again.
        cn2.Dispose()

        ReportViewer1.LocalReport.DataSources.Clear()
        Dim Datasrc As New Microsoft.Reporting.WinForms.ReportDataSource("DataSet1", Table)
        Dim Datasrc2 As New Microsoft.Reporting.WinForms.ReportDataSource("DataSet2", Table2)

        ReportViewer1.LocalReport.DataSources.Add(Datasrc)
        ReportViewer1.LocalReport.DataSources.Add(Datasrc2)

        'レ ポートの表示
        ReportViewer1.RefreshReport()
        ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
    End Sub

    'ラップのレコードがある場合のみ、印刷する内容を選択する
    Private Sub ReportViewer1_Load(sender As Object, e As EventArgs) Handles ReportViewer1.Load
        Dim PrintOption As Object
        Dim rd As OleDb.OleDbDataReader

        'タイムトラの内容を見て、ラップがあるかどうかを確認する
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
        SQL = cn.CreateCommand
        SQL.CommandText = "SELECT * FROM T_大会情報"

        cn.Open()
        rd = SQL.ExecuteReader()
        ' Only the first row's 記録ラップ is used.
        rd.Read()          'データがあることは自明
        PrintOption = rd("記録ラップ")
        ' A null becomes an empty string, so the late-bound comparisons below get a string to
        ' compare and match neither branch.
        If IsDBNull(PrintOption) Then PrintOption = ""

        ' For example, "1" or "2" selects 競技結果12.rdlc and "3" selects 競技結果3.rdlc. Any other value,
        ' including the empty string, leaves ReportEmbeddedResource unchanged.
        If PrintOption = "1" OrElse PrintOption = "2" Then
            ReportViewer1.LocalReport.ReportEmbeddedResource = "水泳競技大会システム.競技結果12.rdlc"
        ElseIf PrintOption = "3" Then
            ReportViewer1.LocalReport.ReportEmbeddedResource = "水泳競技大会システム.競技結果3.rdlc"
        End If

        cn.Close()
        SQL.Dispose()
        cn.Dispose()
    End Sub

End Class
