' Builds a report of the Q_エントリー情報 rows whose 制限突破 column is '○', read from the database at
' taikaipath, together with the rows of Q_大会情報, and shows both through ReportViewer1. Each query
' has its own connection, opened only for its Fill and closed right after. All of this runs once,
' in the Load handler.
Imports System.Data.OleDb
Public Class F_制限突破者一覧
    Dim Adapter As OleDbDataAdapter
    Dim Adapter2 As OleDbDataAdapter
    Dim Table As New DataTable
    Dim Table2 As New DataTable
    Dim cn As New OleDbConnection
    Dim cn2 As New OleDbConnection
    Dim SQL As OleDbCommand
    Dim SQL2 As OleDbCommand

    Private Sub F_制限突破者一覧_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.Location = New Point(300, 0)

        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
        cn2.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath

        SQL = cn.CreateCommand
        Adapter = New OleDbDataAdapter(SQL)
        Dim builder As OleDbCommandBuilder = New OleDbCommandBuilder(Adapter)
        cn.Open()

        ' Holding Shift as the list opens sorts by 所属 first, then goal time within each; otherwise
        ' the sort is by goal time alone.
        If (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
            SQL.CommandText = "SELECT * FROM Q_エントリー情報 WHERE 制限突破= '○' ORDER BY 所属,ゴールタイム"
        Else
            SQL.CommandText = "SELECT * FROM Q_エントリー情報 WHERE 制限突破= '○' ORDER BY ゴールタイム"
        End If

        Adapter.Fill(Table)
        cn.Close()

        SQL2 = cn2.CreateCommand
        Adapter2 = New OleDbDataAdapter(SQL2)
        Dim builder2 As OleDbCommandBuilder = New OleDbCommandBuilder(Adapter2)
        cn2.Open()
        SQL2.CommandText = "SELECT * FROM Q_大会情報"
        Adapter2.Fill(Table2)
        cn2.Close()

        ReportViewer1.LocalReport.DataSources.Clear()
        ' These names must match the dataset names in the report definition, or the report cannot
        ' bind the tables.
        Dim RDS As New Microsoft.Reporting.WinForms.ReportDataSource("DataSet1", Table)
        Dim RDS2 As New Microsoft.Reporting.WinForms.ReportDataSource("DataSet2", Table2)

        ReportViewer1.LocalReport.DataSources.Add(RDS)
        ReportViewer1.LocalReport.DataSources.Add(RDS2)
        ReportViewer1.RefreshReport()
        ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)

    End Sub


End Class
