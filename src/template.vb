Imports System.Data.OleDb
Partial Public Class template

    Private Sub Me_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Fills the tournament picker before the form is first shown.
        Call LoadComboBox_トーナメント名称(ComboBox_トーナメント選択)

    End Sub

    ''' <summary>
    ''' Lists the 大会名 of every meet file (SWIMDATA*.mdb) in the meet folder, reading the first row of
    ''' each file's T_大会情報 as F_大会選択 does.
    ''' </summary>
    Private Sub LoadComboBox_トーナメント名称(cb As ComboBox)
        Dim cn As New OleDbConnection
        Dim SQL As OleDbCommand
        Dim DR As OleDbDataReader
        cb.Items.Clear()
        Dim Item As String = Dir(My.Settings.Path & "\SWIMDATA*.mdb")
        Do Until Item = ""
            cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & My.Settings.Path & "\" & Item
            SQL = cn.CreateCommand
            SQL.CommandText = "SELECT * FROM T_大会情報"
            cn.Open()
            DR = SQL.ExecuteReader()
            DR.Read()
            cb.Items.Add(DR("大会名"))
            cn.Close()
            Item = Dir()
        Loop
    End Sub
End Class
