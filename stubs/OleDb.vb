' Stand-in for the Jet 4.0 engine behind System.Data.OleDb, which cannot be had here (Mono's own
' OleDb is not implemented). A meet file (*.mdb) is an SQLite database, reached through
' Mono.Data.Sqlite. The Jet SQL that the program sends is taken as Jet takes it, and Jet's Excel 8.0
' driver reads and writes .xls workbooks through NPOI.
Imports System.Data.Common
Imports System.Globalization
Imports System.IO
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite
Imports NPOI.HSSF.UserModel
Imports NPOI.SS.UserModel

Namespace Global.System.Data.OleDb

    Public NotInheritable Class OleDbConnection
        Inherits DbConnection

        Private _connectionString As String = ""
        Private _state As ConnectionState = ConnectionState.Closed
        Friend Sqlite As SqliteConnection

        Public Sub New()
        End Sub

        Public Overrides Property ConnectionString As String
            Get
                Return _connectionString
            End Get
            Set(value As String)
                If _state <> ConnectionState.Closed Then Throw New InvalidOperationException("接続が開いているため、ConnectionString は変更できません。")
                _connectionString = If(value, "")
            End Set
        End Property

        Private Function Part(name As String) As String
            Dim builder As New DbConnectionStringBuilder With {.ConnectionString = _connectionString}
            Return If(builder.ContainsKey(name), CStr(builder(name)).Trim(), "")
        End Function

        ''' <summary>The file named by Data Source, with Windows separators turned into "/".</summary>
        Friend ReadOnly Property FilePath As String
            Get
                Return Part("Data Source").Replace("\", "/")
            End Get
        End Property

        Friend ReadOnly Property IsExcel As Boolean
            Get
                Return Part("Extended Properties").StartsWith("Excel", StringComparison.OrdinalIgnoreCase)
            End Get
        End Property

        Public Overrides Sub Open()
            If _state = ConnectionState.Open Then Throw New InvalidOperationException("接続は既に開いています。")
            ' A missing file raises FileNotFoundException here, where the real provider raises
            ' OleDbException. An Excel connection keeps no handle open, and each query reopens the
            ' workbook.
            If Not File.Exists(FilePath) Then Throw New FileNotFoundException("ファイル '" & Part("Data Source") & "' が見つかりませんでした。", FilePath)
            If Not IsExcel Then
                Sqlite = New SqliteConnection("Data Source=" & FilePath)
                Sqlite.Open()
            End If
            _state = ConnectionState.Open
        End Sub

        Public Overrides Sub Close()
            If Sqlite IsNot Nothing Then Sqlite.Dispose()
            Sqlite = Nothing
            _state = ConnectionState.Closed
        End Sub

        Public Shadows Function CreateCommand() As OleDbCommand
            Return New OleDbCommand With {.Connection = Me}
        End Function

        Protected Overrides Function CreateDbCommand() As DbCommand
            Return CreateCommand()
        End Function

        Public Overrides ReadOnly Property State As ConnectionState
            Get
                Return _state
            End Get
        End Property

        Public Overrides ReadOnly Property Database As String
            Get
                Return ""
            End Get
        End Property

        Public Overrides ReadOnly Property DataSource As String
            Get
                Return Part("Data Source")
            End Get
        End Property

        Public Overrides ReadOnly Property ServerVersion As String
            Get
                Return "04.00.0000"
            End Get
        End Property

        Public Overrides Sub ChangeDatabase(databaseName As String)
            Throw New NotSupportedException()
        End Sub

        ''' <summary>
        ''' Transactions are refused with NotSupportedException, unlike the real OleDbConnection,
        ''' whose Jet provider supports BeginTransaction.
        ''' </summary>
        Protected Overrides Function BeginDbTransaction(isolationLevel As IsolationLevel) As DbTransaction
            Throw New NotSupportedException()
        End Function
    End Class

    Public NotInheritable Class OleDbTransaction
        Inherits DbTransaction

        Private Sub New()
        End Sub

        Protected Overrides ReadOnly Property DbConnection As DbConnection
            Get
                Return Nothing
            End Get
        End Property

        Public Overrides ReadOnly Property IsolationLevel As IsolationLevel
            Get
                Return IsolationLevel.ReadCommitted
            End Get
        End Property

        ''' <summary>
        ''' Commit and Rollback do nothing, and the connection reads as Nothing, unlike the real
        ''' class. The private constructor and the refusing BeginDbTransaction keep any instance
        ''' from being made.
        ''' </summary>
        Public Overrides Sub Commit()
        End Sub

        Public Overrides Sub Rollback()
        End Sub
    End Class

    Public NotInheritable Class OleDbParameter
        Inherits DbParameter

        Public Overrides Property DbType As DbType
        Public Overrides Property Direction As ParameterDirection = ParameterDirection.Input
        Public Overrides Property IsNullable As Boolean
        Public Overrides Property ParameterName As String = ""
        Public Overrides Property Size As Integer
        Public Overrides Property SourceColumn As String = ""
        Public Overrides Property SourceColumnNullMapping As Boolean
        Public Overrides Property SourceVersion As DataRowVersion = DataRowVersion.Current
        Public Overrides Property Value As Object

        Public Overrides Sub ResetDbType()
        End Sub
    End Class

    ''' <summary>Parameters are bound by position to the "?" marks of the text; names are ignored, as in Jet.</summary>
    Public NotInheritable Class OleDbParameterCollection
        Inherits DbParameterCollection

        Private ReadOnly _items As New List(Of OleDbParameter)

        Public Function AddWithValue(parameterName As String, value As Object) As OleDbParameter
            Dim p As New OleDbParameter With {.ParameterName = parameterName, .Value = value}
            _items.Add(p)
            Return p
        End Function

        Public Overrides Function Add(value As Object) As Integer
            _items.Add(DirectCast(value, OleDbParameter))
            Return _items.Count - 1
        End Function

        Public Overrides Sub AddRange(values As Array)
            For Each v As Object In values
                Add(v)
            Next
        End Sub

        Public Overrides Sub Clear()
            _items.Clear()
        End Sub

        Public Overrides Function Contains(value As Object) As Boolean
            Return _items.Contains(TryCast(value, OleDbParameter))
        End Function

        Public Overrides Function Contains(value As String) As Boolean
            Return IndexOf(value) >= 0
        End Function

        Public Overrides Sub CopyTo(array As Array, index As Integer)
            DirectCast(_items, ICollection).CopyTo(array, index)
        End Sub

        Public Overrides ReadOnly Property Count As Integer
            Get
                Return _items.Count
            End Get
        End Property

        Public Overrides Function GetEnumerator() As IEnumerator
            Return _items.GetEnumerator()
        End Function

        Protected Overrides Function GetParameter(index As Integer) As DbParameter
            Return _items(index)
        End Function

        Protected Overrides Function GetParameter(parameterName As String) As DbParameter
            Return _items(IndexOf(parameterName))
        End Function

        Public Overrides Function IndexOf(value As Object) As Integer
            Return _items.IndexOf(TryCast(value, OleDbParameter))
        End Function

        Public Overrides Function IndexOf(parameterName As String) As Integer
            Return _items.FindIndex(Function(p) p.ParameterName = parameterName)
        End Function

        Public Overrides Sub Insert(index As Integer, value As Object)
            _items.Insert(index, DirectCast(value, OleDbParameter))
        End Sub

        Public Overrides Sub Remove(value As Object)
            _items.Remove(DirectCast(value, OleDbParameter))
        End Sub

        Public Overrides Sub RemoveAt(index As Integer)
            _items.RemoveAt(index)
        End Sub

        Public Overrides Sub RemoveAt(parameterName As String)
            _items.RemoveAt(IndexOf(parameterName))
        End Sub

        Protected Overrides Sub SetParameter(index As Integer, value As DbParameter)
            _items(index) = DirectCast(value, OleDbParameter)
        End Sub

        Protected Overrides Sub SetParameter(parameterName As String, value As DbParameter)
            _items(IndexOf(parameterName)) = DirectCast(value, OleDbParameter)
        End Sub

        Public Overrides ReadOnly Property SyncRoot As Object
            Get
                Return _items
            End Get
        End Property
    End Class

    Public NotInheritable Class OleDbCommand
        Inherits DbCommand

        Private ReadOnly _parameters As New OleDbParameterCollection

        Public Overrides Property CommandText As String = ""
        Public Overrides Property CommandTimeout As Integer = 30
        Public Overrides Property CommandType As CommandType = CommandType.Text
        Public Overrides Property DesignTimeVisible As Boolean
        Public Overrides Property UpdatedRowSource As UpdateRowSource = UpdateRowSource.Both
        Public Shadows Property Connection As OleDbConnection
        Public Shadows Property Transaction As OleDbTransaction

        Protected Overrides Property DbConnection As DbConnection
            Get
                Return Connection
            End Get
            Set(value As DbConnection)
                Connection = DirectCast(value, OleDbConnection)
            End Set
        End Property

        Protected Overrides Property DbTransaction As DbTransaction
            Get
                Return Transaction
            End Get
            Set(value As DbTransaction)
                Transaction = DirectCast(value, OleDbTransaction)
            End Set
        End Property

        Public Shadows ReadOnly Property Parameters As OleDbParameterCollection
            Get
                Return _parameters
            End Get
        End Property

        Protected Overrides ReadOnly Property DbParameterCollection As DbParameterCollection
            Get
                Return _parameters
            End Get
        End Property

        Protected Overrides Function CreateDbParameter() As DbParameter
            Return New OleDbParameter
        End Function

        Public Overrides Sub Cancel()
        End Sub

        Public Overrides Sub Prepare()
        End Sub

        Private Function OpenConnection() As OleDbConnection
            If Connection Is Nothing OrElse Connection.State <> ConnectionState.Open Then
                Throw New InvalidOperationException("接続が開いていません。")
            End If
            Return Connection
        End Function

        Public Overrides Function ExecuteNonQuery() As Integer
            Dim cn As OleDbConnection = OpenConnection()
            ' A Jet SELECT ... INTO [Excel 8.0;Database=...].[sheet] FROM ... is split in two. The
            ' column list and FROM clause run as a query on the open connection, and the rows
            ' become a new sheet of that workbook. The count returned is the number of rows
            ' written.
            Dim into As Match = Regex.Match(CommandText, "^\s*SELECT\s+(.+?)\s+INTO\s+\[Excel 8\.0;Database=(.+?)\]\.\[(.+?)\]\s+(FROM\s.+)$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            If into.Success Then
                Dim rows As DataTable = Query(cn, "SELECT " & into.Groups(1).Value & " " & into.Groups(4).Value, CommandBehavior.Default).Rows
                ExcelSheet.Write(into.Groups(2).Value.Replace("\", "/"), into.Groups(3).Value, rows)
                Return rows.Rows.Count
            End If
            Using c As SqliteCommand = Prepared(cn, JetDdl(CommandText))
                Return c.ExecuteNonQuery()
            End Using
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Dim rows As DataTable = Query(OpenConnection(), CommandText, CommandBehavior.Default).Rows
            If rows.Rows.Count = 0 OrElse rows.Columns.Count = 0 Then Return Nothing
            Return rows.Rows(0)(0)
        End Function

        Public Shadows Function ExecuteReader() As OleDbDataReader
            Return ExecuteReader(CommandBehavior.Default)
        End Function

        Public Shadows Function ExecuteReader(behavior As CommandBehavior) As OleDbDataReader
            Dim result As QueryResult = Query(OpenConnection(), CommandText, behavior)
            Return New OleDbDataReader(result.Rows, result.Schema)
        End Function

        Protected Overrides Function ExecuteDbDataReader(behavior As CommandBehavior) As DbDataReader
            Return ExecuteReader(behavior)
        End Function

        Private Structure QueryResult
            Dim Rows As DataTable
            Dim Schema As DataTable
        End Structure

        ''' <summary>Runs a SELECT and reads all of its rows at once, typed by the columns' declared types.</summary>
        Private Function Query(cn As OleDbConnection, text As String, behavior As CommandBehavior) As QueryResult
            Dim result As QueryResult
            If cn.IsExcel Then
                result.Rows = ExcelSheet.Read(cn.FilePath, Regex.Match(text, "\[(.+)\$\]").Groups(1).Value)
                Return result
            End If
            result.Rows = New DataTable
            Using c As SqliteCommand = Prepared(cn, text), r As SqliteDataReader = c.ExecuteReader()
                ' With KeyInfo the SQLite schema table is kept, and its DataType column is
                ' overwritten below with the types JetType chose, so GetSchemaTable agrees with
                ' GetFieldType.
                If (behavior And CommandBehavior.KeyInfo) <> 0 Then result.Schema = r.GetSchemaTable()
                Dim declared(r.FieldCount - 1) As String
                For i As Integer = 0 To r.FieldCount - 1
                    declared(i) = r.GetDataTypeName(i).ToUpperInvariant()
                    Dim name As String = r.GetName(i)
                    ' Duplicate result names are renamed by appending "1", so a third "Name"
                    ' becomes "Name11". The real OleDbDataReader reports duplicates unchanged.
                    While result.Rows.Columns.Contains(name)
                        name &= "1"
                    End While
                    result.Rows.Columns.Add(name, JetType(declared(i)))
                Next
                If result.Schema IsNot Nothing Then
                    For i As Integer = 0 To r.FieldCount - 1
                        result.Schema.Rows(i)("DataType") = result.Rows.Columns(i).DataType
                    Next
                End If
                While r.Read()
                    Dim values(r.FieldCount - 1) As Object
                    For i As Integer = 0 To r.FieldCount - 1
                        values(i) = JetValue(r, i, result.Rows.Columns(i).DataType)
                    Next
                    result.Rows.Rows.Add(values)
                End While
            End Using
            result.Rows.AcceptChanges()
            Return result
        End Function

        ''' <summary>
        ''' Only declarations starting SMALLINT, INT, DATETIME, VARCHAR or TEXT get a typed column,
        ''' and StartsWith sends INTEGER to Integer too. Any other declared type gives Object,
        ''' unlike Jet, which types every column.
        ''' </summary>
        Private Shared Function JetType(declared As String) As Type
            If declared.StartsWith("SMALLINT") Then Return GetType(Short)
            If declared.StartsWith("INT") Then Return GetType(Integer)
            If declared.StartsWith("DATETIME") Then Return GetType(DateTime)
            If declared.StartsWith("VARCHAR") OrElse declared.StartsWith("TEXT") Then Return GetType(String)
            Return GetType(Object)
        End Function

        ''' <summary>
        ''' A Date/Time value is stored as the text it was given: the ISO form, the date or time text of
        ''' the current culture, or a duration such as "0:02:00", which comes back on 1899-12-30, as Jet
        ''' returns a time without a date.
        ''' </summary>
        Private Shared Function JetValue(r As SqliteDataReader, i As Integer, type As Type) As Object
            If r.IsDBNull(i) Then Return DBNull.Value
            If type Is GetType(DateTime) Then
                Dim text As String = r.GetString(i)
                Dim time As TimeSpan
                If Regex.IsMatch(text, "^\d{1,2}:\d{2}(:\d{2})?$") AndAlso TimeSpan.TryParse(text, CultureInfo.InvariantCulture, time) Then
                    Return New DateTime(1899, 12, 30).Add(time)
                End If
                Dim d As DateTime
                If DateTime.TryParseExact(text, {"yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd"}, CultureInfo.InvariantCulture, DateTimeStyles.None, d) Then Return d
                If DateTime.TryParse(text, CultureInfo.CurrentCulture, DateTimeStyles.None, d) Then Return d
                Return DateTime.Parse(text, CultureInfo.GetCultureInfo("ja-JP"))
            End If
            Dim value As Object = r.GetValue(i)
            If type Is GetType(Object) Then
                ' An untyped column turns an SQLite Long that fits in 32 bits into Integer, so 42L
                ' gives 42 as Integer, while 3000000000 stays Long.
                If TypeOf value Is Long AndAlso CLng(value) >= Integer.MinValue AndAlso CLng(value) <= Integer.MaxValue Then Return CInt(value)
                Return value
            End If
            ' An empty string read into a typed, non-string column gives DBNull instead of
            ' reaching ChangeType.
            If TypeOf value Is String AndAlso type IsNot GetType(String) AndAlso CStr(value) = "" Then Return DBNull.Value
            Return Convert.ChangeType(value, type, CultureInfo.InvariantCulture)
        End Function

        ''' <summary>Jet SQL as SQLite takes it, with each "?" bound to the parameter in the same place.</summary>
        Private Function Prepared(cn As OleDbConnection, text As String) As SqliteCommand
            text = Regex.Replace(text, "^\s*DELETE\s+\*\s+FROM", "DELETE FROM", RegexOptions.IgnoreCase)
            text = Regex.Replace(text, "\bIsNull\s*\(([^()]*)\)", "($1 IS NULL)", RegexOptions.IgnoreCase)
            Dim c As New SqliteCommand(cn.Sqlite)
            Dim marks As Integer = 0
            ' Each "?" outside a single-quoted literal is replaced in order by @p0, @p1 and so on,
            ' while a "?" inside '...' stays text. Parameter names play no part, and parameters
            ' beyond the last mark are left unused.
            c.CommandText = Regex.Replace(text, "'[^']*'|\?",
                Function(m As Match) As String
                    If m.Value <> "?" Then Return m.Value
                    ' Too few values raises InvalidOperationException here, where Jet raises
                    ' OleDbException for a missing parameter value.
                    If marks >= _parameters.Count Then Throw New InvalidOperationException("1 つ以上の必要なパラメーターの値が設定されていません。")
                    c.Parameters.Add(New SqliteParameter("@p" & marks, JetParameter(_parameters(marks).Value)))
                    marks += 1
                    Return "@p" & (marks - 1)
                End Function)
            Return c
        End Function

        Private Shared Function JetParameter(value As Object) As Object
            If value Is Nothing Then Throw New InvalidOperationException("パラメーターに値が設定されていません。")
            If TypeOf value Is DateTime Then Return CDate(value).ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
            If TypeOf value Is Boolean Then Return If(CBool(value), -1, 0)
            Return value
        End Function

        ''' <summary>
        ''' Jet DDL of the old-file upgrade: a named constraint is an index of that name, and a COUNTER
        ''' column added to a table numbers its rows as Jet does.
        ''' </summary>
        Private Shared Function JetDdl(text As String) As String
            Dim m As Match = Regex.Match(text, "^\s*ALTER\s+TABLE\s+(\S+)\s+DROP\s+CONSTRAINT\s+(\S+)\s*$", RegexOptions.IgnoreCase)
            If m.Success Then Return "DROP INDEX " & m.Groups(2).Value
            m = Regex.Match(text, "^\s*ALTER\s+TABLE\s+(\S+)\s+ADD\s+COLUMN\s+(\S+)\s+COUNTER\s+UNIQUE\s*$", RegexOptions.IgnoreCase)
            If m.Success Then
                Dim table As String = m.Groups(1).Value, column As String = m.Groups(2).Value
                Return "ALTER TABLE " & table & " ADD COLUMN " & column & " INTEGER; UPDATE " & table & " SET " & column & " = rowid; CREATE UNIQUE INDEX " & column & " ON " & table & " (" & column & ")"
            End If
            Return text
        End Function
    End Class

    ''' <summary>The rows of a query, read at once; the reader keeps no hold on the connection.</summary>
    Public NotInheritable Class OleDbDataReader
        Inherits DbDataReader

        Private ReadOnly _rows As DataTableReader
        Private ReadOnly _schema As DataTable

        Friend Sub New(rows As DataTable, schema As DataTable)
            _rows = rows.CreateDataReader()
            _schema = schema
        End Sub

        Public Overrides Function Read() As Boolean
            Return _rows.Read()
        End Function

        Default Public Overrides ReadOnly Property Item(name As String) As Object
            Get
                Return _rows(name)
            End Get
        End Property

        Default Public Overrides ReadOnly Property Item(ordinal As Integer) As Object
            Get
                Return _rows(ordinal)
            End Get
        End Property

        Public Overrides Function GetSchemaTable() As DataTable
            Return If(_schema, _rows.GetSchemaTable())
        End Function

        Public Overrides Sub Close()
            _rows.Close()
        End Sub

        Public Overrides ReadOnly Property IsClosed As Boolean
            Get
                Return _rows.IsClosed
            End Get
        End Property

        Public Overrides ReadOnly Property FieldCount As Integer
            Get
                Return _rows.FieldCount
            End Get
        End Property

        Public Overrides ReadOnly Property HasRows As Boolean
            Get
                Return _rows.HasRows
            End Get
        End Property

        Public Overrides ReadOnly Property Depth As Integer
            Get
                Return 0
            End Get
        End Property

        Public Overrides ReadOnly Property RecordsAffected As Integer
            Get
                Return -1
            End Get
        End Property

        Public Overrides Function NextResult() As Boolean
            Return False
        End Function

        Public Overrides Function GetName(ordinal As Integer) As String
            Return _rows.GetName(ordinal)
        End Function

        Public Overrides Function GetOrdinal(name As String) As Integer
            Return _rows.GetOrdinal(name)
        End Function

        Public Overrides Function GetFieldType(ordinal As Integer) As Type
            Return _rows.GetFieldType(ordinal)
        End Function

        Public Overrides Function GetDataTypeName(ordinal As Integer) As String
            Return _rows.GetDataTypeName(ordinal)
        End Function

        Public Overrides Function GetValue(ordinal As Integer) As Object
            Return _rows.GetValue(ordinal)
        End Function

        Public Overrides Function GetValues(values() As Object) As Integer
            Return _rows.GetValues(values)
        End Function

        Public Overrides Function IsDBNull(ordinal As Integer) As Boolean
            Return _rows.IsDBNull(ordinal)
        End Function

        Public Overrides Function GetBoolean(ordinal As Integer) As Boolean
            Return _rows.GetBoolean(ordinal)
        End Function

        Public Overrides Function GetByte(ordinal As Integer) As Byte
            Return _rows.GetByte(ordinal)
        End Function

        Public Overrides Function GetBytes(ordinal As Integer, dataOffset As Long, buffer() As Byte, bufferOffset As Integer, length As Integer) As Long
            Return _rows.GetBytes(ordinal, dataOffset, buffer, bufferOffset, length)
        End Function

        Public Overrides Function GetChar(ordinal As Integer) As Char
            Return _rows.GetChar(ordinal)
        End Function

        Public Overrides Function GetChars(ordinal As Integer, dataOffset As Long, buffer() As Char, bufferOffset As Integer, length As Integer) As Long
            Return _rows.GetChars(ordinal, dataOffset, buffer, bufferOffset, length)
        End Function

        Public Overrides Function GetDateTime(ordinal As Integer) As DateTime
            Return _rows.GetDateTime(ordinal)
        End Function

        Public Overrides Function GetDecimal(ordinal As Integer) As Decimal
            Return _rows.GetDecimal(ordinal)
        End Function

        Public Overrides Function GetDouble(ordinal As Integer) As Double
            Return _rows.GetDouble(ordinal)
        End Function

        Public Overrides Function GetFloat(ordinal As Integer) As Single
            Return _rows.GetFloat(ordinal)
        End Function

        Public Overrides Function GetGuid(ordinal As Integer) As Guid
            Return _rows.GetGuid(ordinal)
        End Function

        Public Overrides Function GetInt16(ordinal As Integer) As Short
            Return _rows.GetInt16(ordinal)
        End Function

        Public Overrides Function GetInt32(ordinal As Integer) As Integer
            Return _rows.GetInt32(ordinal)
        End Function

        Public Overrides Function GetInt64(ordinal As Integer) As Long
            Return _rows.GetInt64(ordinal)
        End Function

        Public Overrides Function GetString(ordinal As Integer) As String
            Return _rows.GetString(ordinal)
        End Function

        Public Overrides Function GetEnumerator() As IEnumerator
            Return DirectCast(_rows, IEnumerable).GetEnumerator()
        End Function
    End Class

    Public NotInheritable Class OleDbDataAdapter
        Inherits DbDataAdapter

        Public Event RowUpdating As EventHandler(Of RowUpdatingEventArgs)

        Public Sub New()
        End Sub

        Public Sub New(selectCommand As OleDbCommand)
            Me.SelectCommand = selectCommand
        End Sub

        Public Shadows Property SelectCommand As OleDbCommand
            Get
                Return DirectCast(MyBase.SelectCommand, OleDbCommand)
            End Get
            Set(value As OleDbCommand)
                MyBase.SelectCommand = value
            End Set
        End Property

        Public Shadows Property InsertCommand As OleDbCommand
            Get
                Return DirectCast(MyBase.InsertCommand, OleDbCommand)
            End Get
            Set(value As OleDbCommand)
                MyBase.InsertCommand = value
            End Set
        End Property

        Public Shadows Property UpdateCommand As OleDbCommand
            Get
                Return DirectCast(MyBase.UpdateCommand, OleDbCommand)
            End Get
            Set(value As OleDbCommand)
                MyBase.UpdateCommand = value
            End Set
        End Property

        Public Shadows Property DeleteCommand As OleDbCommand
            Get
                Return DirectCast(MyBase.DeleteCommand, OleDbCommand)
            End Get
            Set(value As OleDbCommand)
                MyBase.DeleteCommand = value
            End Set
        End Property

        Protected Overrides Sub OnRowUpdating(value As RowUpdatingEventArgs)
            RaiseEvent RowUpdating(Me, value)
        End Sub
    End Class

    ''' <summary>Builds the INSERT, UPDATE and DELETE of an adapter's table from its SELECT, with "?" marks.</summary>
    Public NotInheritable Class OleDbCommandBuilder
        Inherits DbCommandBuilder

        Public Sub New(adapter As OleDbDataAdapter)
            DataAdapter = adapter
        End Sub

        Protected Overrides Sub ApplyParameterInfo(parameter As DbParameter, row As DataRow, statementType As StatementType, whereClause As Boolean)
        End Sub

        Protected Overrides Function GetParameterName(parameterOrdinal As Integer) As String
            Return "p" & parameterOrdinal
        End Function

        Protected Overrides Function GetParameterName(parameterName As String) As String
            Return parameterName
        End Function

        Protected Overrides Function GetParameterPlaceholder(parameterOrdinal As Integer) As String
            Return "?"
        End Function

        Protected Overrides Sub SetRowUpdatingHandler(adapter As DbDataAdapter)
            If adapter Is DataAdapter Then
                RemoveHandler DirectCast(adapter, OleDbDataAdapter).RowUpdating, AddressOf OnRowUpdating
            Else
                AddHandler DirectCast(adapter, OleDbDataAdapter).RowUpdating, AddressOf OnRowUpdating
            End If
        End Sub

        Private Sub OnRowUpdating(sender As Object, e As RowUpdatingEventArgs)
            RowUpdatingHandler(e)
        End Sub
    End Class

    ''' <summary>Jet's Excel 8.0 driver: one sheet of an .xls workbook as a table, the first row holding the column names.</summary>
    Friend Module ExcelSheet

        Function Read(path As String, sheetName As String) As DataTable
            Dim table As New DataTable(sheetName)
            Dim sheet As ISheet
            Using stream As New FileStream(path, FileMode.Open, FileAccess.Read)
                sheet = New HSSFWorkbook(stream).GetSheet(sheetName)
            End Using
            If sheet Is Nothing Then Throw New InvalidOperationException("'" & sheetName & "$' が見つかりませんでした。")
            Dim header As IRow = sheet.GetRow(sheet.FirstRowNum)
            If header Is Nothing Then Return table
            Dim formatter As New DataFormatter(CultureInfo.InvariantCulture)
            ' A column is Double only when every non-blank cell below the header is numeric,
            ' scanning all rows, whereas Jet's Excel driver guesses from the first rows. Any text
            ' cell makes the whole column String, read as formatted text.
            Dim numeric(header.LastCellNum - 1) As Boolean
            For c As Integer = 0 To header.LastCellNum - 1
                numeric(c) = True
                For r As Integer = sheet.FirstRowNum + 1 To sheet.LastRowNum
                    Dim cell As ICell = sheet.GetRow(r)?.GetCell(c)
                    If cell IsNot Nothing AndAlso cell.CellType <> CellType.Blank AndAlso cell.CellType <> CellType.Numeric Then numeric(c) = False
                Next
                table.Columns.Add(formatter.FormatCellValue(header.GetCell(c)), If(numeric(c), GetType(Double), GetType(String)))
            Next
            For r As Integer = sheet.FirstRowNum + 1 To sheet.LastRowNum
                Dim values(table.Columns.Count - 1) As Object
                For c As Integer = 0 To table.Columns.Count - 1
                    Dim cell As ICell = sheet.GetRow(r)?.GetCell(c)
                    If cell Is Nothing OrElse cell.CellType = CellType.Blank Then
                        values(c) = DBNull.Value
                    ElseIf numeric(c) Then
                        values(c) = cell.NumericCellValue
                    Else
                        values(c) = formatter.FormatCellValue(cell)
                    End If
                Next
                table.Rows.Add(values)
            Next
            table.AcceptChanges()
            Return table
        End Function

        Sub Write(path As String, sheetName As String, rows As DataTable)
            Dim book As HSSFWorkbook
            If File.Exists(path) Then
                Using stream As New FileStream(path, FileMode.Open, FileAccess.Read)
                    book = New HSSFWorkbook(stream)
                End Using
            Else
                book = New HSSFWorkbook()
            End If
            ' An existing sheet of that name stops the write before anything is saved. Otherwise
            ' the whole workbook is rewritten with the new sheet added, and null values leave
            ' their cell absent, which Read gives back as DBNull.
            If book.GetSheet(sheetName) IsNot Nothing Then Throw New InvalidOperationException("テーブル '" & sheetName & "' は既に存在します。")
            Dim sheet As ISheet = book.CreateSheet(sheetName)
            Dim header As IRow = sheet.CreateRow(0)
            For c As Integer = 0 To rows.Columns.Count - 1
                header.CreateCell(c).SetCellValue(rows.Columns(c).ColumnName)
            Next
            For r As Integer = 0 To rows.Rows.Count - 1
                Dim line As IRow = sheet.CreateRow(r + 1)
                For c As Integer = 0 To rows.Columns.Count - 1
                    Dim value As Object = rows.Rows(r)(c)
                    If IsDBNull(value) Then Continue For
                    If TypeOf value Is String Then
                        line.CreateCell(c).SetCellValue(CStr(value))
                    ElseIf TypeOf value Is DateTime Then
                        line.CreateCell(c).SetCellValue(CDate(value))
                    Else
                        line.CreateCell(c).SetCellValue(Convert.ToDouble(value))
                    End If
                Next
            Next
            Using stream As New FileStream(path, FileMode.Create, FileAccess.Write)
                book.Write(stream)
            End Using
        End Sub
    End Module
End Namespace
