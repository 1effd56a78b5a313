' When the form loads, it reads the ゼロレーン使用 value from the first T_大会情報 row in the Jet database at
' taikaipath and adds it to the ten lane labels; closing re-enables F_CT2000取込's プロジェクター出力
' control.
Imports System.ComponentModel
Imports System.Data.OleDb

Public Class F_プロジェクター出力

    Private Adapter As OleDbDataAdapter
    Private Table As New DataTable
    Private cn As New OleDbConnection
    Private SQL As OleDbCommand

    Private Sub F_プロジェクター出力_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        cn.ConnectionString = "Provider= Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath

        SQL = cn.CreateCommand
        Adapter = New OleDbDataAdapter(SQL)

        Dim cb As OleDbCommandBuilder = New OleDbCommandBuilder(Adapter)

        SQL.CommandText = "SELECT * FROM T_大会情報"
        cn.Open()
        Dim sdr As OleDbDataReader = SQL.ExecuteReader()

        ' Only the first row is read, and if the table is empty, the Item call throws.
        sdr.Read()

        Dim Zero As Integer
        Zero = sdr.Item("ゼロレーン使用")
        sdr.Close()
        cn.Close()

        ' With an integer operand, + adds numerically to the label text, so "1" plus 1 becomes
        ' "2", 0 leaves labels unchanged, and non-numeric text throws.
        Lane1.Text += Zero
        Lane2.Text += Zero
        Lane3.Text += Zero
        Lane4.Text += Zero
        Lane5.Text += Zero
        Lane6.Text += Zero
        Lane7.Text += Zero
        Lane8.Text += Zero
        Lane9.Text += Zero
        Lane10.Text += Zero

    End Sub

    Private Sub F_プロジェクター出力_Closing(sender As Object, e As CancelEventArgs) Handles MyBase.Closing
        F_CT2000取込.プロジェクター出力.Enabled = True
    End Sub
End Class
