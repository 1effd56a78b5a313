Option Strict Off
Option Explicit On

Partial Public Class templateDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Q_エントリー情報DataTable
        Inherits Global.System.Data.TypedTableBase(Of Q_エントリー情報Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Lap400mColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLap400m
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Lap450mColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLap450m
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Lap500mColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLap500m
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Lap550mColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLap550m
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Lap600mColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLap600m
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Lap650mColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLap650m
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Lap700mColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLap700m
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Lap750mColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLap750m
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Lap800mColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLap800m
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Lap850mColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLap850m
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Lap900mColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLap900m
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Lap950mColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLap950m
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Lap1000mColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLap1000m
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Lap1050mColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLap1050m
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Lap1100mColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLap1100m
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Lap1150mColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLap1150m
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Lap1200mColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLap1200m
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Lap1250mColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLap1250m
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Lap1300mColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLap1300m
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Lap1350mColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLap1350m
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Lap1400mColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLap1400m
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Lap1450mColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLap1450m
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property 競技順Column() As Global.System.Data.DataColumn
            Get
                Return Me.column競技順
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As Q_エントリー情報Row
            Get
                Return CType(Me.Rows(index),Q_エントリー情報Row)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddQ_エントリー情報Row(ByVal row As Q_エントリー情報Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddQ_エントリー情報Row( _
                    ByVal エントリー番号 As Short,  _
                    ByVal 氏名 As String,  _
                    ByVal フリガナ As String,  _
                    ByVal クラス区分 As Short,  _
                    ByVal クラス区分名 As String,  _
                    ByVal 学年 As Short,  _
                    ByVal 所属 As String,  _
                    ByVal エントリー距離 As String,  _
                    ByVal エントリー種目 As String,  _
                    ByVal エントリータイム As String,  _
                    ByVal エントリー順位 As Short,  _
                    ByVal 予選決勝 As String,  _
                    ByVal プログラムNo As Short,  _
                    ByVal 組 As Short,  _
                    ByVal レーン As Short,  _
                    ByVal 通し組数 As Short,  _
                    ByVal ゴールタイム As String,  _
                    ByVal 途中正式時間 As String,  _
                    ByVal 事由 As String,  _
                    ByVal 大会新 As String,  _
                    ByVal 一泳大会新 As String,  _
                    ByVal 制限突破 As String,  _
                    ByVal 第一泳者 As String,  _
                    ByVal 第二泳者 As String,  _
                    ByVal 第三泳者 As String,  _
                    ByVal 第四泳者 As String,  _
                    ByVal 順位 As Short,  _
                    ByVal 得点 As Short,  _
                    ByVal Lap25m As String,  _
                    ByVal Lap50m As String,  _
                    ByVal Lap75m As String,  _
                    ByVal Lap100m As String,  _
                    ByVal Lap150m As String,  _
                    ByVal Lap200m As String,  _
                    ByVal Lap250m As String,  _
                    ByVal Lap300m As String,  _
                    ByVal Lap350m As String,  _
                    ByVal Lap400m As String,  _
                    ByVal Lap450m As String,  _
                    ByVal Lap500m As String,  _
                    ByVal Lap550m As String,  _
                    ByVal Lap600m As String,  _
                    ByVal Lap650m As String,  _
                    ByVal Lap700m As String,  _
                    ByVal Lap750m As String,  _
                    ByVal Lap800m As String,  _
                    ByVal Lap850m As String,  _
                    ByVal Lap900m As String,  _
                    ByVal Lap950m As String,  _
                    ByVal Lap1000m As String,  _
                    ByVal Lap1050m As String,  _
                    ByVal Lap1100m As String,  _
                    ByVal Lap1150m As String,  _
                    ByVal Lap1200m As String,  _
                    ByVal Lap1250m As String,  _
                    ByVal Lap1300m As String,  _
                    ByVal Lap1350m As String,  _
                    ByVal Lap1400m As String,  _
                    ByVal Lap1450m As String,  _
                    ByVal 競技順 As Short) As Q_エントリー情報Row
            Dim rowQ_エントリー情報Row As Q_エントリー情報Row = CType(Me.NewRow,Q_エントリー情報Row)
            Dim columnValuesArray() As Object = New Object() {エントリー番号, 氏名, フリガナ, クラス区分, クラス区分名, 学年, 所属, エントリー距離, エントリー種目, エントリータイム, エントリー順位, 予選決勝, プログラムNo, 組, レーン, 通し組数, ゴールタイム, 途中正式時間, 事由, 大会新, 一泳大会新, 制限突破, 第一泳者, 第二泳者, 第三泳者, 第四泳者, 順位, 得点, Lap25m, Lap50m, Lap75m, Lap100m, Lap150m, Lap200m, Lap250m, Lap300m, Lap350m, Lap400m, Lap450m, Lap500m, Lap550m, Lap600m, Lap650m, Lap700m, Lap750m, Lap800m, Lap850m, Lap900m, Lap950m, Lap1000m, Lap1050m, Lap1100m, Lap1150m, Lap1200m, Lap1250m, Lap1300m, Lap1350m, Lap1400m, Lap1450m, 競技順}
            rowQ_エントリー情報Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowQ_エントリー情報Row)
            Return rowQ_エントリー情報Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Q_エントリー情報DataTable = CType(MyBase.Clone,Q_エントリー情報DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Q_エントリー情報DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnエントリー番号 = MyBase.Columns("エントリー番号")
            Me.column氏名 = MyBase.Columns("氏名")
            Me.columnフリガナ = MyBase.Columns("フリガナ")
            Me.columnクラス区分 = MyBase.Columns("クラス区分")
            Me.columnクラス区分名 = MyBase.Columns("クラス区分名")
            Me.column学年 = MyBase.Columns("学年")
            Me.column所属 = MyBase.Columns("所属")
            Me.columnエントリー距離 = MyBase.Columns("エントリー距離")
            Me.columnエントリー種目 = MyBase.Columns("エントリー種目")
            Me.columnエントリータイム = MyBase.Columns("エントリータイム")
            Me.columnエントリー順位 = MyBase.Columns("エントリー順位")
            Me.column予選決勝 = MyBase.Columns("予選決勝")
            Me.columnプログラムNo = MyBase.Columns("プログラムNo")
            Me.column組 = MyBase.Columns("組")
            Me.columnレーン = MyBase.Columns("レーン")
            Me.column通し組数 = MyBase.Columns("通し組数")
            Me.columnゴールタイム = MyBase.Columns("ゴールタイム")
            Me.column途中正式時間 = MyBase.Columns("途中正式時間")
            Me.column事由 = MyBase.Columns("事由")
            Me.column大会新 = MyBase.Columns("大会新")
            Me.column一泳大会新 = MyBase.Columns("一泳大会新")
            Me.column制限突破 = MyBase.Columns("制限突破")
            Me.column第一泳者 = MyBase.Columns("第一泳者")
            Me.column第二泳者 = MyBase.Columns("第二泳者")
            Me.column第三泳者 = MyBase.Columns("第三泳者")
            Me.column第四泳者 = MyBase.Columns("第四泳者")
            Me.column順位 = MyBase.Columns("順位")
            Me.column得点 = MyBase.Columns("得点")
            Me.columnLap25m = MyBase.Columns("Lap25m")
            Me.columnLap50m = MyBase.Columns("Lap50m")
            Me.columnLap75m = MyBase.Columns("Lap75m")
            Me.columnLap100m = MyBase.Columns("Lap100m")
            Me.columnLap150m = MyBase.Columns("Lap150m")
            Me.columnLap200m = MyBase.Columns("Lap200m")
            Me.columnLap250m = MyBase.Columns("Lap250m")
            Me.columnLap300m = MyBase.Columns("Lap300m")
            Me.columnLap350m = MyBase.Columns("Lap350m")
            Me.columnLap400m = MyBase.Columns("Lap400m")
            Me.columnLap450m = MyBase.Columns("Lap450m")
            Me.columnLap500m = MyBase.Columns("Lap500m")
            Me.columnLap550m = MyBase.Columns("Lap550m")
            Me.columnLap600m = MyBase.Columns("Lap600m")
            Me.columnLap650m = MyBase.Columns("Lap650m")
            Me.columnLap700m = MyBase.Columns("Lap700m")
            Me.columnLap750m = MyBase.Columns("Lap750m")
            Me.columnLap800m = MyBase.Columns("Lap800m")
            Me.columnLap850m = MyBase.Columns("Lap850m")
            Me.columnLap900m = MyBase.Columns("Lap900m")
            Me.columnLap950m = MyBase.Columns("Lap950m")
            Me.columnLap1000m = MyBase.Columns("Lap1000m")
            Me.columnLap1050m = MyBase.Columns("Lap1050m")
            Me.columnLap1100m = MyBase.Columns("Lap1100m")
            Me.columnLap1150m = MyBase.Columns("Lap1150m")
            Me.columnLap1200m = MyBase.Columns("Lap1200m")
            Me.columnLap1250m = MyBase.Columns("Lap1250m")
            Me.columnLap1300m = MyBase.Columns("Lap1300m")
            Me.columnLap1350m = MyBase.Columns("Lap1350m")
            Me.columnLap1400m = MyBase.Columns("Lap1400m")
            Me.columnLap1450m = MyBase.Columns("Lap1450m")
            Me.column競技順 = MyBase.Columns("競技順")
        End Sub
        
    End Class
    
End Class
