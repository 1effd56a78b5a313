Partial Public Class templateDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Q_エントリー情報Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property 第四泳者() As String
            Get
                Try 
                    Return CType(Me(Me.tableQ_エントリー情報.第四泳者Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Q_エントリー情報' にある列 '第四泳者' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_エントリー情報.第四泳者Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property 順位() As Short
            Get
                Try 
                    Return CType(Me(Me.tableQ_エントリー情報.順位Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Q_エントリー情報' にある列 '順位' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_エントリー情報.順位Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property 得点() As Short
            Get
                Try 
                    Return CType(Me(Me.tableQ_エントリー情報.得点Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Q_エントリー情報' にある列 '得点' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_エントリー情報.得点Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Lap25m() As String
            Get
                Try 
                    Return CType(Me(Me.tableQ_エントリー情報.Lap25mColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Q_エントリー情報' にある列 'Lap25m' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_エントリー情報.Lap25mColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Lap50m() As String
            Get
                Try 
                    Return CType(Me(Me.tableQ_エントリー情報.Lap50mColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Q_エントリー情報' にある列 'Lap50m' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_エントリー情報.Lap50mColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Lap75m() As String
            Get
                Try 
                    Return CType(Me(Me.tableQ_エントリー情報.Lap75mColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Q_エントリー情報' にある列 'Lap75m' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_エントリー情報.Lap75mColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Lap100m() As String
            Get
                Try 
                    Return CType(Me(Me.tableQ_エントリー情報.Lap100mColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Q_エントリー情報' にある列 'Lap100m' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_エントリー情報.Lap100mColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Lap150m() As String
            Get
                Try 
                    Return CType(Me(Me.tableQ_エントリー情報.Lap150mColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Q_エントリー情報' にある列 'Lap150m' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_エントリー情報.Lap150mColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Lap200m() As String
            Get
                Try 
                    Return CType(Me(Me.tableQ_エントリー情報.Lap200mColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Q_エントリー情報' にある列 'Lap200m' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_エントリー情報.Lap200mColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Lap250m() As String
            Get
                Try 
                    Return CType(Me(Me.tableQ_エントリー情報.Lap250mColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Q_エントリー情報' にある列 'Lap250m' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_エントリー情報.Lap250mColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Lap300m() As String
            Get
                Try 
                    Return CType(Me(Me.tableQ_エントリー情報.Lap300mColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Q_エントリー情報' にある列 'Lap300m' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_エントリー情報.Lap300mColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Lap350m() As String
            Get
                Try 
                    Return CType(Me(Me.tableQ_エントリー情報.Lap350mColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Q_エントリー情報' にある列 'Lap350m' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_エントリー情報.Lap350mColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Lap400m() As String
            Get
                Try 
                    Return CType(Me(Me.tableQ_エントリー情報.Lap400mColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Q_エントリー情報' にある列 'Lap400m' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_エントリー情報.Lap400mColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Lap450m() As String
            Get
                Try 
                    Return CType(Me(Me.tableQ_エントリー情報.Lap450mColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Q_エントリー情報' にある列 'Lap450m' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_エントリー情報.Lap450mColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Lap500m() As String
            Get
                Try 
                    Return CType(Me(Me.tableQ_エントリー情報.Lap500mColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Q_エントリー情報' にある列 'Lap500m' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_エントリー情報.Lap500mColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Lap550m() As String
            Get
                Try 
                    Return CType(Me(Me.tableQ_エントリー情報.Lap550mColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Q_エントリー情報' にある列 'Lap550m' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_エントリー情報.Lap550mColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Lap600m() As String
            Get
                Try 
                    Return CType(Me(Me.tableQ_エントリー情報.Lap600mColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Q_エントリー情報' にある列 'Lap600m' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_エントリー情報.Lap600mColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Lap650m() As String
            Get
                Try 
                    Return CType(Me(Me.tableQ_エントリー情報.Lap650mColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Q_エントリー情報' にある列 'Lap650m' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_エントリー情報.Lap650mColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Lap700m() As String
            Get
                Try 
                    Return CType(Me(Me.tableQ_エントリー情報.Lap700mColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Q_エントリー情報' にある列 'Lap700m' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_エントリー情報.Lap700mColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Lap750m() As String
            Get
                Try 
                    Return CType(Me(Me.tableQ_エントリー情報.Lap750mColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Q_エントリー情報' にある列 'Lap750m' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_エントリー情報.Lap750mColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Lap800m() As String
            Get
                Try 
                    Return CType(Me(Me.tableQ_エントリー情報.Lap800mColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Q_エントリー情報' にある列 'Lap800m' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_エントリー情報.Lap800mColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Lap850m() As String
            Get
                Try 
                    Return CType(Me(Me.tableQ_エントリー情報.Lap850mColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Q_エントリー情報' にある列 'Lap850m' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_エントリー情報.Lap850mColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Lap900m() As String
            Get
                Try 
                    Return CType(Me(Me.tableQ_エントリー情報.Lap900mColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Q_エントリー情報' にある列 'Lap900m' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_エントリー情報.Lap900mColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Lap950m() As String
            Get
                Try 
                    Return CType(Me(Me.tableQ_エントリー情報.Lap950mColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Q_エントリー情報' にある列 'Lap950m' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_エントリー情報.Lap950mColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Lap1000m() As String
            Get
                Try 
                    Return CType(Me(Me.tableQ_エントリー情報.Lap1000mColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Q_エントリー情報' にある列 'Lap1000m' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_エントリー情報.Lap1000mColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Lap1050m() As String
            Get
                Try 
                    Return CType(Me(Me.tableQ_エントリー情報.Lap1050mColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Q_エントリー情報' にある列 'Lap1050m' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_エントリー情報.Lap1050mColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Lap1100m() As String
            Get
                Try 
                    Return CType(Me(Me.tableQ_エントリー情報.Lap1100mColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Q_エントリー情報' にある列 'Lap1100m' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_エントリー情報.Lap1100mColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Lap1150m() As String
            Get
                Try 
                    Return CType(Me(Me.tableQ_エントリー情報.Lap1150mColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Q_エントリー情報' にある列 'Lap1150m' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_エントリー情報.Lap1150mColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Lap1200m() As String
            Get
                Try 
                    Return CType(Me(Me.tableQ_エントリー情報.Lap1200mColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Q_エントリー情報' にある列 'Lap1200m' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_エントリー情報.Lap1200mColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Lap1250m() As String
            Get
                Try 
                    Return CType(Me(Me.tableQ_エントリー情報.Lap1250mColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Q_エントリー情報' にある列 'Lap1250m' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_エントリー情報.Lap1250mColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Lap1300m() As String
            Get
                Try 
                    Return CType(Me(Me.tableQ_エントリー情報.Lap1300mColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Q_エントリー情報' にある列 'Lap1300m' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_エントリー情報.Lap1300mColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Lap1350m() As String
            Get
                Try 
                    Return CType(Me(Me.tableQ_エントリー情報.Lap1350mColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Q_エントリー情報' にある列 'Lap1350m' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_エントリー情報.Lap1350mColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Lap1400m() As String
            Get
                Try 
                    Return CType(Me(Me.tableQ_エントリー情報.Lap1400mColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Q_エントリー情報' にある列 'Lap1400m' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_エントリー情報.Lap1400mColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Lap1450m() As String
            Get
                Try 
                    Return CType(Me(Me.tableQ_エントリー情報.Lap1450mColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Q_エントリー情報' にある列 'Lap1450m' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_エントリー情報.Lap1450mColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property 競技順() As Short
            Get
                Try 
                    Return CType(Me(Me.tableQ_エントリー情報.競技順Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Q_エントリー情報' にある列 '競技順' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_エントリー情報.競技順Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Isエントリー番号Null() As Boolean
            Return Me.IsNull(Me.tableQ_エントリー情報.エントリー番号Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Setエントリー番号Null()
            Me(Me.tableQ_エントリー情報.エントリー番号Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Is氏名Null() As Boolean
            Return Me.IsNull(Me.tableQ_エントリー情報.氏名Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Set氏名Null()
            Me(Me.tableQ_エントリー情報.氏名Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsフリガナNull() As Boolean
            Return Me.IsNull(Me.tableQ_エントリー情報.フリガナColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetフリガナNull()
            Me(Me.tableQ_エントリー情報.フリガナColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
