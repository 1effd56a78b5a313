' Sets up a results-entry form when it loads. It first reads the event order from the database at
' taikaipath into 競技リスト. It then fills the shared Table with the entries for one program number
' and heat, ordered by lane. That table is shown three ways: through bindings on the repeater's
' template controls, as rows of the スタートリスト repeater, and in the Lap grid, where only column 14
' and columns 27 to 58 stay visible. The shared connection cn is opened before reading and filling
' and is closed once the grid is configured. Two String-typed properties expose the Enabled state
' of the two import buttons.
Imports System.Data.OleDb
Partial Public Class F_結果入力
    Inherits System.Windows.Forms.Form

    Friend WithEvents Lap As DataGridView
    Friend WithEvents 取込フォーム起動 As Button
    Friend WithEvents CT2000取込 As Button
    Friend WithEvents 競技リスト As ListView
    Friend WithEvents 氏名 As TextBox
    Friend WithEvents 所属 As TextBox
    Friend WithEvents 制限突破 As TextBox
    Friend WithEvents 一泳大会新 As TextBox
    Friend WithEvents ゴールタイム As Label
    Friend WithEvents 途中正式時間 As TextBox
    Friend WithEvents エントリータイム As Label
    Friend WithEvents エントリー番号 As Label
    Friend WithEvents 組 As TextBox
    Friend WithEvents 事由 As ComboBox
    Friend WithEvents 学年 As TextBox
    Friend WithEvents レーン As TextBox
    Friend WithEvents ItemTemplate As Microsoft.VisualBasic.PowerPacks.DataRepeaterItem
    Friend WithEvents スタートリスト As Microsoft.VisualBasic.PowerPacks.DataRepeater
    Friend WithEvents エントリー番号2 As Label
    Friend WithEvents 第4泳者2 As System.Windows.Forms.TextBox
    Friend WithEvents 第3泳者2 As System.Windows.Forms.TextBox
    Friend WithEvents 第2泳者2 As System.Windows.Forms.TextBox
    Friend WithEvents 第1泳者2 As System.Windows.Forms.TextBox
    Friend WithEvents 氏名2 As System.Windows.Forms.TextBox
    Friend WithEvents 所属2 As System.Windows.Forms.TextBox
    Friend WithEvents ゴールタイム大会新2 As System.Windows.Forms.TextBox
    Friend WithEvents 制限突破2 As System.Windows.Forms.TextBox
    Friend WithEvents 一泳大会新2 As System.Windows.Forms.TextBox
    Friend WithEvents エントリータイム2 As System.Windows.Forms.Label
    Friend WithEvents 組2 As System.Windows.Forms.TextBox
    Friend WithEvents 事由2 As System.Windows.Forms.ComboBox
    Friend WithEvents 学年2 As System.Windows.Forms.TextBox
    Friend WithEvents レーン2 As System.Windows.Forms.TextBox
    Friend WithEvents 途中正式時間2 As System.Windows.Forms.TextBox
    Friend WithEvents ゴールタイム2 As System.Windows.Forms.TextBox

    Private Adapter As OleDbDataAdapter
    Private SQL As OleDbCommand
    Private SQL2 As OleDbCommand
    Private dataReader As OleDbDataReader
    ''' <summary>
    ''' kyougino and kumino are the program number and heat concatenated into the entry query; Load
    ''' starts them at 0 and 1.
    ''' </summary>
    Dim kyougino As Integer
    Dim kumino As Integer

    ''' <summary>
    ''' Holds one shared reference to a form instance; the setter only stores the reference and does
    ''' not create or show a form.
    ''' </summary>
    Private Shared _f_結果入力Instance As F_結果入力

    Public Shared Property F_結果入力Instance As F_結果入力
        Get
            Return _f_結果入力Instance
        End Get
        Set(ByVal Value As F_結果入力)
            _f_結果入力Instance = Value
        End Set
    End Property
    ''' <summary>
    ''' Because the property is String-typed, the Boolean Enabled value is converted to text on read
    ''' (e.g. "True") and from text on write.
    ''' </summary>
    Property 取り込みフォーム As String
        Get
            Return 取込フォーム起動.Enabled
        End Get
        Set(ByVal Value As String)
            取込フォーム起動.Enabled = Value
        End Set
    End Property
    ''' <summary>
    ''' Uses the same String-to-Boolean conversion as 取り込みフォーム, but for the CT2000取込 button.
    ''' </summary>
    Property CT2000取り込み As String
        Get
            Return CT2000取込.Enabled
        End Get
        Set(ByVal Value As String)
            CT2000取込.Enabled = Value
        End Set
    End Property

    Private Sub F_結果入力_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        kyougino = 0
        kumino = 1

        ' The import-form button is enabled only when the ct2000 setting is 0; any other value
        ' disables it.
        If My.Settings.ct2000 = 0 Then
            取込フォーム起動.Enabled = True
        Else
            取込フォーム起動.Enabled = False
        End If
        ' The connection string is rebuilt on every load, so it uses whatever taikaipath holds at
        ' that moment.
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & taikaipath
        SQL = cn.CreateCommand()
        SQL.CommandText = "SELECT * FROM Q_競技順 ORDER BY 競技順"

        cn.Open()

        Dim dataReader = SQL.ExecuteReader()
        Dim i As Integer

        競技リスト.HeaderStyle = ColumnHeaderStyle.None
        i = 0

        With 競技リスト
            .View = View.Details '明細
            .Columns.Add("競技番号", 30, HorizontalAlignment.Left)
            .Columns.Add("予選決勝", 80, HorizontalAlignment.Left)
            .Columns.Add("クラス区分名", 100, HorizontalAlignment.Right)
            .Columns.Add("距離", 100, HorizontalAlignment.Right)
            .Columns.Add("種目", 100, HorizontalAlignment.Left)
            ' A width of 0 keeps クラス番号 in each item's subitems without showing it.
            .Columns.Add("クラス番号", 0, HorizontalAlignment.Left)

            Do While dataReader.Read() = True
                ' The second argument to Add is an image index, not a position. Items.Item(i)
                ' still reaches the row just added, because items are appended in order and i
                ' counts them.
                .Items.Add(dataReader.Item("競技順"), i) 'アイテム追加
                .Items.Item(i).SubItems.Add(dataReader.Item("予選決勝")) 'サブアイテム追加
                .Items.Item(i).SubItems.Add(dataReader.Item("クラス区分名"))
                .Items.Item(i).SubItems.Add(dataReader.Item("距離"))
                .Items.Item(i).SubItems.Add(dataReader.Item("種目"))
                .Items.Item(i).SubItems.Add(dataReader.Item("クラス番号")) 'サブアイテム追加
                i = i + 1
            Loop
        End With

        SQL2 = cn.CreateCommand()

        Adapter = New OleDbDataAdapter(SQL2)
        ' The command builder derives update statements from the adapter's SELECT, so edits in
        ' Table can be written back through Adapter.
        Dim builder As New OleDbCommandBuilder(Adapter)
        ' The grid is bound before the fill, so it shows whatever rows Fill adds to Table.
        Lap.DataSource = Table

        ' With the starting values, this loads the entries for program 0, heat 1.
        SQL2.CommandText = "SELECT * FROM Q_エントリー情報 WHERE プログラムNo = " & kyougino & " AND 組 = " & kumino & " ORDER BY レーン"
        Adapter.Fill(Table)

        ' These bindings are on the repeater's template controls, which スタートリスト repeats once per
        ' row of Table.
        Dim bind5 As Binding = エントリー番号2.DataBindings.Add("Text", Table, "エントリー番号")
        Dim bind11 As Binding = 氏名2.DataBindings.Add("Text", Table, "氏名")
        Dim bind6 As Binding = 組2.DataBindings.Add("Text", Table, "組")
        Dim bind7 As Binding = レーン2.DataBindings.Add("Text", Table, "レーン")
        Dim bind10 As Binding = 所属2.DataBindings.Add("Text", Table, "所属")
        Dim bind12 As Binding = 学年2.DataBindings.Add("Text", Table, "学年")
        Dim bind2 As Binding = エントリータイム2.DataBindings.Add("Text", Table, "エントリータイム")
        Dim bind3 As Binding = ゴールタイム2.DataBindings.Add("Text", Table, "ゴールタイム")
        Dim bind4 As Binding = 途中正式時間2.DataBindings.Add("Text", Table, "途中正式時間")
        Dim bind22 As Binding = 事由2.DataBindings.Add("Text", Table, "事由")
        Dim bind16 As Binding = ゴールタイム大会新2.DataBindings.Add("Text", Table, "大会新")
        Dim bind20 As Binding = 一泳大会新2.DataBindings.Add("Text", Table, "一泳大会新")
        Dim bind18 As Binding = 制限突破2.DataBindings.Add("Text", Table, "制限突破")
        Dim bind8 As Binding = 第1泳者2.DataBindings.Add("Text", Table, "第一泳者")
        Dim bind9 As Binding = 第2泳者2.DataBindings.Add("Text", Table, "第二泳者")
        Dim bind14 As Binding = 第3泳者2.DataBindings.Add("Text", Table, "第三泳者")
        Dim bind15 As Binding = 第4泳者2.DataBindings.Add("Text", Table, "第四泳者")

        スタートリスト.DataSource = Table

        ' The column indexes depend on the column order of Q_エントリー情報. Column 14 stays visible and
        ' frozen, so it remains in view while scrolling across columns 27 to 58.
        Lap.Columns(14).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        For Each c As DataGridViewColumn In Lap.Columns
            c.SortMode = DataGridViewColumnSortMode.NotSortable
        Next

        Lap.Columns(14).Width = 40
        Lap.Columns(14).Frozen = True

        ' Together with the next loop and the line hiding column 59, this leaves only column 14
        ' and columns 27 to 58 visible.
        For i = 0 To 13
            Lap.Columns(i).Visible = False
        Next

        For i = 15 To 26
            Lap.Columns(i).Visible = False
        Next
        Lap.Columns(59).Visible = False
        For i = 27 To 58
            Lap.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            Lap.Columns(i).Width = 70
        Next
        Lap.RowTemplate.Height = 28
        Lap.Columns(14).ReadOnly = True
        Lap.Columns(14).DefaultCellStyle.BackColor = Color.LightSteelBlue

        Lap.AllowUserToResizeColumns = False
        Lap.AllowUserToResizeRows = False

        ' The connection is closed only after the reader and the fill are done. The selection of
        ' the first list item that follows requires Q_競技順 to return at least one row.
        cn.Close()


        組2.ImeMode = ImeMode.Disable
        レーン2.ImeMode = ImeMode.Disable
        学年2.ImeMode = ImeMode.Disable

        競技リスト.Items(0).Focused = True
        競技リスト.Items(0).Selected = True

    End Sub

End Class
