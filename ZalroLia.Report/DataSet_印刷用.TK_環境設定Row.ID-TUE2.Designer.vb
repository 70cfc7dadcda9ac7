Partial Public Class DataSet_印刷用
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class TK_環境設定Row
        Inherits Global.System.Data.DataRow
        
        Private tableTK_環境設定 As TK_環境設定DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTK_環境設定 = CType(Me.Table,TK_環境設定DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tableTK_環境設定.IDColumn),Integer)
            End Get
            Set
                Me(Me.tableTK_環境設定.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property メインDB() As String
            Get
                Try 
                    Return CType(Me(Me.tableTK_環境設定.メインDBColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'TK_環境設定' にある列 'メインDB' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTK_環境設定.メインDBColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property プログラムDB() As String
            Get
                Try 
                    Return CType(Me(Me.tableTK_環境設定.プログラムDBColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'TK_環境設定' にある列 'プログラムDB' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTK_環境設定.プログラムDBColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property WORKDB() As String
            Get
                Try 
                    Return CType(Me(Me.tableTK_環境設定.WORKDBColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'TK_環境設定' にある列 'WORKDB' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTK_環境設定.WORKDBColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 環境DB() As String
            Get
                Try 
                    Return CType(Me(Me.tableTK_環境設定.環境DBColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'TK_環境設定' にある列 '環境DB' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTK_環境設定.環境DBColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property バックアップフォルダ() As String
            Get
                Try 
                    Return CType(Me(Me.tableTK_環境設定.バックアップフォルダColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'TK_環境設定' にある列 'バックアップフォルダ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTK_環境設定.バックアップフォルダColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property アイコンフォルダ() As String
            Get
                Try 
                    Return CType(Me(Me.tableTK_環境設定.アイコンフォルダColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'TK_環境設定' にある列 'アイコンフォルダ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTK_環境設定.アイコンフォルダColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SUN1() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTK_環境設定.SUN1Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'TK_環境設定' にある列 'SUN1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTK_環境設定.SUN1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MON1() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTK_環境設定.MON1Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'TK_環境設定' にある列 'MON1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTK_環境設定.MON1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TUE1() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTK_環境設定.TUE1Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'TK_環境設定' にある列 'TUE1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTK_環境設定.TUE1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property WED1() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTK_環境設定.WED1Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'TK_環境設定' にある列 'WED1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTK_環境設定.WED1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property THU1() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTK_環境設定.THU1Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'TK_環境設定' にある列 'THU1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTK_環境設定.THU1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FRI1() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTK_環境設定.FRI1Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'TK_環境設定' にある列 'FRI1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTK_環境設定.FRI1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SAT1() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTK_環境設定.SAT1Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'TK_環境設定' にある列 'SAT1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTK_環境設定.SAT1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SUN2() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTK_環境設定.SUN2Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'TK_環境設定' にある列 'SUN2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTK_環境設定.SUN2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MON2() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTK_環境設定.MON2Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'TK_環境設定' にある列 'MON2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTK_環境設定.MON2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TUE2() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTK_環境設定.TUE2Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'TK_環境設定' にある列 'TUE2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTK_環境設定.TUE2Column) = value
            End Set
        End Property
        
    End Class
    
End Class
