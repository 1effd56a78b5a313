Option Strict Off
Option Explicit On

Partial Public Class templateDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Q_エントリー情報DataTable
        Inherits Global.System.Data.TypedTableBase(Of Q_エントリー情報Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnエントリー番号 = New Global.System.Data.DataColumn("エントリー番号", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnエントリー番号)
            Me.column氏名 = New Global.System.Data.DataColumn("氏名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column氏名)
            Me.columnフリガナ = New Global.System.Data.DataColumn("フリガナ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnフリガナ)
            Me.columnクラス区分 = New Global.System.Data.DataColumn("クラス区分", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnクラス区分)
            Me.columnクラス区分名 = New Global.System.Data.DataColumn("クラス区分名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnクラス区分名)
            Me.column学年 = New Global.System.Data.DataColumn("学年", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column学年)
            Me.column所属 = New Global.System.Data.DataColumn("所属", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column所属)
            Me.columnエントリー距離 = New Global.System.Data.DataColumn("エントリー距離", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnエントリー距離)
            Me.columnエントリー種目 = New Global.System.Data.DataColumn("エントリー種目", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnエントリー種目)
            Me.columnエントリータイム = New Global.System.Data.DataColumn("エントリータイム", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnエントリータイム)
            Me.columnエントリー順位 = New Global.System.Data.DataColumn("エントリー順位", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnエントリー順位)
            Me.column予選決勝 = New Global.System.Data.DataColumn("予選決勝", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column予選決勝)
            Me.columnプログラムNo = New Global.System.Data.DataColumn("プログラムNo", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnプログラムNo)
            Me.column組 = New Global.System.Data.DataColumn("組", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column組)
            Me.columnレーン = New Global.System.Data.DataColumn("レーン", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnレーン)
            Me.column通し組数 = New Global.System.Data.DataColumn("通し組数", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column通し組数)
            Me.columnゴールタイム = New Global.System.Data.DataColumn("ゴールタイム", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnゴールタイム)
            Me.column途中正式時間 = New Global.System.Data.DataColumn("途中正式時間", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column途中正式時間)
            Me.column事由 = New Global.System.Data.DataColumn("事由", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column事由)
            Me.column大会新 = New Global.System.Data.DataColumn("大会新", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column大会新)
            Me.column一泳大会新 = New Global.System.Data.DataColumn("一泳大会新", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column一泳大会新)
            Me.column制限突破 = New Global.System.Data.DataColumn("制限突破", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column制限突破)
            Me.column第一泳者 = New Global.System.Data.DataColumn("第一泳者", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column第一泳者)
            Me.column第二泳者 = New Global.System.Data.DataColumn("第二泳者", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column第二泳者)
            Me.column第三泳者 = New Global.System.Data.DataColumn("第三泳者", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column第三泳者)
            Me.column第四泳者 = New Global.System.Data.DataColumn("第四泳者", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column第四泳者)
            Me.column順位 = New Global.System.Data.DataColumn("順位", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column順位)
            Me.column得点 = New Global.System.Data.DataColumn("得点", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column得点)
            Me.columnLap25m = New Global.System.Data.DataColumn("Lap25m", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLap25m)
            Me.columnLap50m = New Global.System.Data.DataColumn("Lap50m", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLap50m)
            Me.columnLap75m = New Global.System.Data.DataColumn("Lap75m", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLap75m)
            Me.columnLap100m = New Global.System.Data.DataColumn("Lap100m", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLap100m)
            Me.columnLap150m = New Global.System.Data.DataColumn("Lap150m", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLap150m)
            Me.columnLap200m = New Global.System.Data.DataColumn("Lap200m", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLap200m)
            Me.columnLap250m = New Global.System.Data.DataColumn("Lap250m", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLap250m)
            Me.columnLap300m = New Global.System.Data.DataColumn("Lap300m", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLap300m)
            Me.columnLap350m = New Global.System.Data.DataColumn("Lap350m", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLap350m)
            Me.columnLap400m = New Global.System.Data.DataColumn("Lap400m", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLap400m)
            Me.columnLap450m = New Global.System.Data.DataColumn("Lap450m", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLap450m)
            Me.columnLap500m = New Global.System.Data.DataColumn("Lap500m", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLap500m)
            Me.columnLap550m = New Global.System.Data.DataColumn("Lap550m", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLap550m)
            Me.columnLap600m = New Global.System.Data.DataColumn("Lap600m", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLap600m)
            Me.columnLap650m = New Global.System.Data.DataColumn("Lap650m", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLap650m)
            Me.columnLap700m = New Global.System.Data.DataColumn("Lap700m", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLap700m)
            Me.columnLap750m = New Global.System.Data.DataColumn("Lap750m", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLap750m)
            Me.columnLap800m = New Global.System.Data.DataColumn("Lap800m", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLap800m)
            Me.columnLap850m = New Global.System.Data.DataColumn("Lap850m", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLap850m)
            Me.columnLap900m = New Global.System.Data.DataColumn("Lap900m", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLap900m)
            Me.columnLap950m = New Global.System.Data.DataColumn("Lap950m", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLap950m)
            Me.columnLap1000m = New Global.System.Data.DataColumn("Lap1000m", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLap1000m)
            Me.columnLap1050m = New Global.System.Data.DataColumn("Lap1050m", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLap1050m)
            Me.columnLap1100m = New Global.System.Data.DataColumn("Lap1100m", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLap1100m)
            Me.columnLap1150m = New Global.System.Data.DataColumn("Lap1150m", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLap1150m)
            Me.columnLap1200m = New Global.System.Data.DataColumn("Lap1200m", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLap1200m)
            Me.columnLap1250m = New Global.System.Data.DataColumn("Lap1250m", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLap1250m)
            Me.columnLap1300m = New Global.System.Data.DataColumn("Lap1300m", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLap1300m)
            Me.columnLap1350m = New Global.System.Data.DataColumn("Lap1350m", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLap1350m)
            Me.columnLap1400m = New Global.System.Data.DataColumn("Lap1400m", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLap1400m)
            Me.columnLap1450m = New Global.System.Data.DataColumn("Lap1450m", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLap1450m)
            Me.column競技順 = New Global.System.Data.DataColumn("競技順", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column競技順)
            Me.column氏名.MaxLength = 50
            Me.columnフリガナ.MaxLength = 50
            Me.columnクラス区分名.MaxLength = 50
            Me.column所属.MaxLength = 50
            Me.columnエントリー距離.MaxLength = 50
            Me.columnエントリー種目.MaxLength = 50
            Me.columnエントリータイム.MaxLength = 8
            Me.column予選決勝.MaxLength = 50
            Me.columnゴールタイム.MaxLength = 8
            Me.column途中正式時間.MaxLength = 8
            Me.column事由.MaxLength = 255
            Me.column大会新.MaxLength = 255
            Me.column一泳大会新.MaxLength = 255
            Me.column制限突破.MaxLength = 255
            Me.column第一泳者.MaxLength = 50
            Me.column第二泳者.MaxLength = 50
            Me.column第三泳者.MaxLength = 50
            Me.column第四泳者.MaxLength = 50
            Me.columnLap25m.MaxLength = 8
            Me.columnLap50m.MaxLength = 8
            Me.columnLap75m.MaxLength = 8
            Me.columnLap100m.MaxLength = 8
            Me.columnLap150m.MaxLength = 8
            Me.columnLap200m.MaxLength = 8
            Me.columnLap250m.MaxLength = 8
            Me.columnLap300m.MaxLength = 8
            Me.columnLap350m.MaxLength = 8
            Me.columnLap400m.MaxLength = 8
            Me.columnLap450m.MaxLength = 8
            Me.columnLap500m.MaxLength = 8
            Me.columnLap550m.MaxLength = 8
            Me.columnLap600m.MaxLength = 8
            Me.columnLap650m.MaxLength = 8
            Me.columnLap700m.MaxLength = 8
            Me.columnLap750m.MaxLength = 8
            Me.columnLap800m.MaxLength = 8
            Me.columnLap850m.MaxLength = 8
            Me.columnLap900m.MaxLength = 8
            Me.columnLap950m.MaxLength = 8
            Me.columnLap1000m.MaxLength = 8
            Me.columnLap1050m.MaxLength = 8
            Me.columnLap1100m.MaxLength = 8
            Me.columnLap1150m.MaxLength = 8
            Me.columnLap1200m.MaxLength = 8
            Me.columnLap1250m.MaxLength = 8
            Me.columnLap1300m.MaxLength = 8
            Me.columnLap1350m.MaxLength = 8
            Me.columnLap1400m.MaxLength = 8
            Me.columnLap1450m.MaxLength = 8
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewQ_エントリー情報Row() As Q_エントリー情報Row
            Return CType(Me.NewRow,Q_エントリー情報Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Q_エントリー情報Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Q_エントリー情報Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Q_エントリー情報RowChangedEvent) Is Nothing) Then
                RaiseEvent Q_エントリー情報RowChanged(Me, New Q_エントリー情報RowChangeEvent(CType(e.Row,Q_エントリー情報Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Q_エントリー情報RowChangingEvent) Is Nothing) Then
                RaiseEvent Q_エントリー情報RowChanging(Me, New Q_エントリー情報RowChangeEvent(CType(e.Row,Q_エントリー情報Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Q_エントリー情報RowDeletedEvent) Is Nothing) Then
                RaiseEvent Q_エントリー情報RowDeleted(Me, New Q_エントリー情報RowChangeEvent(CType(e.Row,Q_エントリー情報Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Q_エントリー情報RowDeletingEvent) Is Nothing) Then
                RaiseEvent Q_エントリー情報RowDeleting(Me, New Q_エントリー情報RowChangeEvent(CType(e.Row,Q_エントリー情報Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemoveQ_エントリー情報Row(ByVal row As Q_エントリー情報Row)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As templateDataSet = New templateDataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "Q_エントリー情報DataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class Q_競技順DataTable
        Inherits Global.System.Data.TypedTableBase(Of Q_競技順Row)
        
        Private column競技順 As Global.System.Data.DataColumn
        
        Private columnクラス番号 As Global.System.Data.DataColumn
        
        Private columnクラス区分名 As Global.System.Data.DataColumn
        
        Private column予選決勝 As Global.System.Data.DataColumn
        
        Private column距離 As Global.System.Data.DataColumn
        
        Private column種目 As Global.System.Data.DataColumn
        
        Private column組数 As Global.System.Data.DataColumn
        
        Private column開催日 As Global.System.Data.DataColumn
        
        Private column指定開始時刻 As Global.System.Data.DataColumn
        
        Private column開始時刻 As Global.System.Data.DataColumn
        
        Private column大会記録 As Global.System.Data.DataColumn
        
        Private column参加制限記録 As Global.System.Data.DataColumn
        
        Private column制限突破記録 As Global.System.Data.DataColumn
        
        Private column順序 As Global.System.Data.DataColumn
        
        Private column得点番号 As Global.System.Data.DataColumn
        
        Private column得点名称 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Q_競技順"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property 競技順Column() As Global.System.Data.DataColumn
            Get
                Return Me.column競技順
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property クラス番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnクラス番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property クラス区分名Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnクラス区分名
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property 予選決勝Column() As Global.System.Data.DataColumn
            Get
                Return Me.column予選決勝
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property 距離Column() As Global.System.Data.DataColumn
            Get
                Return Me.column距離
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property 種目Column() As Global.System.Data.DataColumn
            Get
                Return Me.column種目
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property 組数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column組数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property 開催日Column() As Global.System.Data.DataColumn
            Get
                Return Me.column開催日
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property 指定開始時刻Column() As Global.System.Data.DataColumn
            Get
                Return Me.column指定開始時刻
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property 開始時刻Column() As Global.System.Data.DataColumn
            Get
                Return Me.column開始時刻
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property 大会記録Column() As Global.System.Data.DataColumn
            Get
                Return Me.column大会記録
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property 参加制限記録Column() As Global.System.Data.DataColumn
            Get
                Return Me.column参加制限記録
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property 制限突破記録Column() As Global.System.Data.DataColumn
            Get
                Return Me.column制限突破記録
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property 順序Column() As Global.System.Data.DataColumn
            Get
                Return Me.column順序
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property 得点番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column得点番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property 得点名称Column() As Global.System.Data.DataColumn
            Get
                Return Me.column得点名称
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As Q_競技順Row
            Get
                Return CType(Me.Rows(index),Q_競技順Row)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event Q_競技順RowChanging As Q_競技順RowChangeEventHandler
        
    End Class
    
End Class
