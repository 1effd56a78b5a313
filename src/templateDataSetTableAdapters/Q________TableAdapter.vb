' Reads the rows of the OLE DB query Q_エントリー情報 into the typed table
' 水泳競技大会システム.templateDataSet.Q_エントリー情報DataTable. Fill loads into a table the caller supplies, and
' GetData returns a new one. The adapter, the connection and the command array are each built
' lazily by their property getters on first access, so callers never call the Init methods
' directly. Setting Connection or Transaction pushes the new value into every command that exists,
' so all commands share one connection and one transaction. Both Fill and GetData attach command 0
' as the adapter's SelectCommand before filling.
Namespace templateDataSetTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
     Partial Public Class Q_エントリー情報TableAdapter
        Inherits Global.System.ComponentModel.Component
        
        ''' <summary>
        ''' Holds only the table mapping from InitAdapter, because Fill and GetData attach the
        ''' SelectCommand on each call.
        ''' </summary>
        Private WithEvents _adapter As Global.System.Data.OleDb.OleDbDataAdapter
        
        ''' <summary>
        ''' Read through the Connection property, which creates this from settings when it is
        ''' Nothing; command 0 receives it when the command is built.
        ''' </summary>
        Private _connection As Global.System.Data.OleDb.OleDbConnection
        
        ''' <summary>
        ''' Nothing until the Transaction setter runs; the getter returns whatever was last set and
        ''' never creates one.
        ''' </summary>
        Private _transaction As Global.System.Data.OleDb.OleDbTransaction
        
        ''' <summary>
        ''' InitCommandCollection fills this with one command, the SELECT used by both Fill and
        ''' GetData.
        ''' </summary>
        Private _commandCollection() As Global.System.Data.OleDb.OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            ' With ClearBeforeFill defaulting to true, a repeated Fill replaces the table's rows
            ' rather than adding to them.
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.OleDb.OleDbDataAdapter
            Get
                ' Lazy creation means the Connection and Transaction setters can safely reach
                ' Adapter before any fill has happened.
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Property Connection() As Global.System.Data.OleDb.OleDbConnection
            Get
                ' The first read builds a connection from the stored connection string; it is
                ' created here but not opened.
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                ' InitAdapter assigns no insert, delete or update command, so these branches only
                ' run if another caller has set those commands through Adapter.
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                ' Reading CommandCollection may run InitCommandCollection, which reads
                ' Me.Connection; because _connection was already set above, a new command picks up
                ' the new value, and the loop then assigns it again.
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),Global.System.Data.OleDb.OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Property Transaction() As Global.System.Data.OleDb.OleDbTransaction
            Get
                Return Me._transaction
            End Get
            Set
                Me._transaction = value
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    ' No null check is needed here, because InitCommandCollection fills every slot
                    ' of its one-element array.
                    Me.CommandCollection(i).Transaction = Me._transaction
                    i = (i + 1)
                Loop
                ' The Adapter getter creates the adapter when it is missing, so the first test
                ' always passes; only the command checks decide whether a command is updated.
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.DeleteCommand) Is Nothing)) Then
                    Me.Adapter.DeleteCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.InsertCommand) Is Nothing)) Then
                    Me.Adapter.InsertCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.UpdateCommand) Is Nothing)) Then
                    Me.Adapter.UpdateCommand.Transaction = Me._transaction
                End If
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected ReadOnly Property CommandCollection() As Global.System.Data.OleDb.OleDbCommand()
            Get
                ' Building the commands reads Connection, so the first access here can also create
                ' the connection.
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter()
            ' "Table" is the name a data adapter gives the first result set by default, so the
            ' query's rows are routed to the dataset table Q_エントリー情報.
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "Q_エントリー情報"
            ' Every source column maps to a column of the same name, so a column renamed in the
            ' query must also be renamed here and in the typed table.
            tableMapping.ColumnMappings.Add("エントリー番号", "エントリー番号")
            tableMapping.ColumnMappings.Add("氏名", "氏名")
            tableMapping.ColumnMappings.Add("フリガナ", "フリガナ")
            tableMapping.ColumnMappings.Add("クラス区分", "クラス区分")
            tableMapping.ColumnMappings.Add("クラス区分名", "クラス区分名")
            tableMapping.ColumnMappings.Add("学年", "学年")
            tableMapping.ColumnMappings.Add("所属", "所属")
            tableMapping.ColumnMappings.Add("エントリー距離", "エントリー距離")
            tableMapping.ColumnMappings.Add("エントリー種目", "エントリー種目")
            tableMapping.ColumnMappings.Add("エントリータイム", "エントリータイム")
            tableMapping.ColumnMappings.Add("エントリー順位", "エントリー順位")
            tableMapping.ColumnMappings.Add("予選決勝", "予選決勝")
            tableMapping.ColumnMappings.Add("プログラムNo", "プログラムNo")
            tableMapping.ColumnMappings.Add("組", "組")
            tableMapping.ColumnMappings.Add("レーン", "レーン")
            tableMapping.ColumnMappings.Add("通し組数", "通し組数")
            tableMapping.ColumnMappings.Add("ゴールタイム", "ゴールタイム")
            tableMapping.ColumnMappings.Add("途中正式時間", "途中正式時間")
            tableMapping.ColumnMappings.Add("事由", "事由")
            tableMapping.ColumnMappings.Add("大会新", "大会新")
            tableMapping.ColumnMappings.Add("一泳大会新", "一泳大会新")
            tableMapping.ColumnMappings.Add("制限突破", "制限突破")
            tableMapping.ColumnMappings.Add("第一泳者", "第一泳者")
            tableMapping.ColumnMappings.Add("第二泳者", "第二泳者")
            tableMapping.ColumnMappings.Add("第三泳者", "第三泳者")
            tableMapping.ColumnMappings.Add("第四泳者", "第四泳者")
            tableMapping.ColumnMappings.Add("順位", "順位")
            tableMapping.ColumnMappings.Add("得点", "得点")
            ' The lap columns run 25, 50 and 75, then every 50 metres from 100 up to 1450, and the
            ' SELECT text lists them in the same order.
            tableMapping.ColumnMappings.Add("Lap25m", "Lap25m")
            tableMapping.ColumnMappings.Add("Lap50m", "Lap50m")
            tableMapping.ColumnMappings.Add("Lap75m", "Lap75m")
            tableMapping.ColumnMappings.Add("Lap100m", "Lap100m")
            tableMapping.ColumnMappings.Add("Lap150m", "Lap150m")
            tableMapping.ColumnMappings.Add("Lap200m", "Lap200m")
            tableMapping.ColumnMappings.Add("Lap250m", "Lap250m")
            tableMapping.ColumnMappings.Add("Lap300m", "Lap300m")
            tableMapping.ColumnMappings.Add("Lap350m", "Lap350m")
            tableMapping.ColumnMappings.Add("Lap400m", "Lap400m")
            tableMapping.ColumnMappings.Add("Lap450m", "Lap450m")
            tableMapping.ColumnMappings.Add("Lap500m", "Lap500m")
            tableMapping.ColumnMappings.Add("Lap550m", "Lap550m")
            tableMapping.ColumnMappings.Add("Lap600m", "Lap600m")
            tableMapping.ColumnMappings.Add("Lap650m", "Lap650m")
            tableMapping.ColumnMappings.Add("Lap700m", "Lap700m")
            tableMapping.ColumnMappings.Add("Lap750m", "Lap750m")
            tableMapping.ColumnMappings.Add("Lap800m", "Lap800m")
            tableMapping.ColumnMappings.Add("Lap850m", "Lap850m")
            tableMapping.ColumnMappings.Add("Lap900m", "Lap900m")
            tableMapping.ColumnMappings.Add("Lap950m", "Lap950m")
            tableMapping.ColumnMappings.Add("Lap1000m", "Lap1000m")
            tableMapping.ColumnMappings.Add("Lap1050m", "Lap1050m")
            tableMapping.ColumnMappings.Add("Lap1100m", "Lap1100m")
            tableMapping.ColumnMappings.Add("Lap1150m", "Lap1150m")
            tableMapping.ColumnMappings.Add("Lap1200m", "Lap1200m")
            tableMapping.ColumnMappings.Add("Lap1250m", "Lap1250m")
            tableMapping.ColumnMappings.Add("Lap1300m", "Lap1300m")
            tableMapping.ColumnMappings.Add("Lap1350m", "Lap1350m")
            tableMapping.ColumnMappings.Add("Lap1400m", "Lap1400m")
            tableMapping.ColumnMappings.Add("Lap1450m", "Lap1450m")
            tableMapping.ColumnMappings.Add("競技順", "競技順")
            ' Only this one mapping is registered; the adapter uses it to match result columns to
            ' the typed table's columns.
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.OleDb.OleDbConnection()
            ' The connection string comes from application settings. Fill opens a closed
            ' connection itself and closes it again, so the connection does not need to be opened
            ' here.
            Me._connection.ConnectionString = My.MySettings.Default.templateConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitCommandCollection()
            ' The bound 0 is an upper index, so the array holds exactly one command.
            Me._commandCollection = New Global.System.Data.OleDb.OleDbCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.OleDb.OleDbCommand()
            ' This goes through the Connection property rather than the field, so a missing
            ' connection is created before it is attached.
            Me._commandCollection(0).Connection = Me.Connection
            ' There is no WHERE or ORDER BY, so every row the query yields is loaded, in the order
            ' the provider returns it; the column list matches the table mapping name for name.
            Me._commandCollection(0).CommandText = "SELECT エントリー番号, 氏名, フリガナ, クラス区分, クラス区分名, 学年, 所属, エントリー距離, "& _ 
                "エントリー種目, エントリータイム, エントリー順位, 予選決勝, プログラムNo, 組, レーン, 通し"& _ 
                "組数, ゴールタイム, 途中正式時間, 事由, 大会新, 一泳大会新, 制限突破, 第一泳者, 第二泳者, 第三泳者, 第"& _ 
                "四泳者, 順位, 得点, Lap25m, Lap50m, Lap75m, Lap100m, Lap150m, Lap200m, Lap250m, Lap300m, Lap350m, Lap"& _ 
                "400m, Lap450m, Lap500m, Lap550m, Lap600m, Lap650m, Lap700m, Lap750m, Lap800m, Lap850m, Lap900m, Lap950"& _ 
                "m, Lap1000m, Lap1050m, Lap1100m, Lap1150m, Lap1200m, Lap1250m, Lap1300m, Lap1350m, Lap1400m, Lap1450m, 競"& _ 
                "技順 FROM Q_エントリー情報"
            ' Text means the string is sent as SQL rather than treated as a stored procedure or
            ' table name.
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As 水泳競技大会システム.templateDataSet.Q_エントリー情報DataTable) As Integer
            ' The SelectCommand is assigned on each call because the adapter is created without
            ' one.
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            ' When ClearBeforeFill is false, the rows already in dataTable are kept and the newly
            ' read rows are added to them.
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            ' The returned count is what the data adapter reports for this fill, for example 12
            ' when the query yields twelve rows into an empty table.
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overloads Overridable Function GetData() As 水泳競技大会システム.templateDataSet.Q_エントリー情報DataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            ' A fresh table is always used here, so ClearBeforeFill has no effect on GetData.
            Dim dataTable As 水泳競技大会システム.templateDataSet.Q_エントリー情報DataTable = New 水泳競技大会システム.templateDataSet.Q_エントリー情報DataTable()
            ' The row count from Fill is discarded; callers can read it from the returned table's
            ' Rows collection.
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class
    
End Namespace
