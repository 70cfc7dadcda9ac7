Option Strict Off
Option Explicit On

Partial Public Class DataSet_印刷用
    Inherits Global.System.Data.DataSet
    
    Partial Public Class TK_環境設定Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 予備数字06() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTK_環境設定.予備数字06Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'TK_環境設定' にある列 '予備数字06' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTK_環境設定.予備数字06Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 予備数字07() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTK_環境設定.予備数字07Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'TK_環境設定' にある列 '予備数字07' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTK_環境設定.予備数字07Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 予備数字08() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTK_環境設定.予備数字08Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'TK_環境設定' にある列 '予備数字08' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTK_環境設定.予備数字08Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 予備数字09() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTK_環境設定.予備数字09Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'TK_環境設定' にある列 '予備数字09' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTK_環境設定.予備数字09Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 予備数字10() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTK_環境設定.予備数字10Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'TK_環境設定' にある列 '予備数字10' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTK_環境設定.予備数字10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 予備チェック01() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTK_環境設定.予備チェック01Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'TK_環境設定' にある列 '予備チェック01' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTK_環境設定.予備チェック01Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 予備チェック02() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTK_環境設定.予備チェック02Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'TK_環境設定' にある列 '予備チェック02' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTK_環境設定.予備チェック02Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 予備チェック03() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTK_環境設定.予備チェック03Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'TK_環境設定' にある列 '予備チェック03' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTK_環境設定.予備チェック03Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 予備チェック04() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTK_環境設定.予備チェック04Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'TK_環境設定' にある列 '予備チェック04' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTK_環境設定.予備チェック04Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 予備チェック05() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTK_環境設定.予備チェック05Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'TK_環境設定' にある列 '予備チェック05' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTK_環境設定.予備チェック05Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 予備日付01() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTK_環境設定.予備日付01Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'TK_環境設定' にある列 '予備日付01' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTK_環境設定.予備日付01Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 予備日付02() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTK_環境設定.予備日付02Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'TK_環境設定' にある列 '予備日付02' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTK_環境設定.予備日付02Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 予備日付03() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTK_環境設定.予備日付03Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'TK_環境設定' にある列 '予備日付03' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTK_環境設定.予備日付03Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 予備日付04() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTK_環境設定.予備日付04Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'TK_環境設定' にある列 '予備日付04' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTK_環境設定.予備日付04Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 予備日付05() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTK_環境設定.予備日付05Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'TK_環境設定' にある列 '予備日付05' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTK_環境設定.予備日付05Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 環境DB_バックアップ用() As String
            Get
                Try 
                    Return CType(Me(Me.tableTK_環境設定.環境DB_バックアップ用Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'TK_環境設定' にある列 '環境DB_バックアップ用' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTK_環境設定.環境DB_バックアップ用Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サーバー機利用() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTK_環境設定.サーバー機利用Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'TK_環境設定' にある列 'サーバー機利用' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTK_環境設定.サーバー機利用Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property エクスプローラ() As String
            Get
                Try 
                    Return CType(Me(Me.tableTK_環境設定.エクスプローラColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'TK_環境設定' にある列 'エクスプローラ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTK_環境設定.エクスプローラColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property メモ帳() As String
            Get
                Try 
                    Return CType(Me(Me.tableTK_環境設定.メモ帳Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'TK_環境設定' にある列 'メモ帳' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTK_環境設定.メモ帳Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property エクセル() As String
            Get
                Try 
                    Return CType(Me(Me.tableTK_環境設定.エクセルColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'TK_環境設定' にある列 'エクセル' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTK_環境設定.エクセルColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ワード() As String
            Get
                Try 
                    Return CType(Me(Me.tableTK_環境設定.ワードColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'TK_環境設定' にある列 'ワード' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTK_環境設定.ワードColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Access() As String
            Get
                Try 
                    Return CType(Me(Me.tableTK_環境設定.AccessColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'TK_環境設定' にある列 'Access' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTK_環境設定.AccessColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property プログラム() As String
            Get
                Try 
                    Return CType(Me(Me.tableTK_環境設定.プログラムColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'TK_環境設定' にある列 'プログラム' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTK_環境設定.プログラムColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property データベース() As String
            Get
                Try 
                    Return CType(Me(Me.tableTK_環境設定.データベースColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'TK_環境設定' にある列 'データベース' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTK_環境設定.データベースColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsメインDBNull() As Boolean
            Return Me.IsNull(Me.tableTK_環境設定.メインDBColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetメインDBNull()
            Me(Me.tableTK_環境設定.メインDBColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsプログラムDBNull() As Boolean
            Return Me.IsNull(Me.tableTK_環境設定.プログラムDBColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetプログラムDBNull()
            Me(Me.tableTK_環境設定.プログラムDBColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsWORKDBNull() As Boolean
            Return Me.IsNull(Me.tableTK_環境設定.WORKDBColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetWORKDBNull()
            Me(Me.tableTK_環境設定.WORKDBColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is環境DBNull() As Boolean
            Return Me.IsNull(Me.tableTK_環境設定.環境DBColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set環境DBNull()
            Me(Me.tableTK_環境設定.環境DBColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsバックアップフォルダNull() As Boolean
            Return Me.IsNull(Me.tableTK_環境設定.バックアップフォルダColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetバックアップフォルダNull()
            Me(Me.tableTK_環境設定.バックアップフォルダColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsアイコンフォルダNull() As Boolean
            Return Me.IsNull(Me.tableTK_環境設定.アイコンフォルダColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetアイコンフォルダNull()
            Me(Me.tableTK_環境設定.アイコンフォルダColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSUN1Null() As Boolean
            Return Me.IsNull(Me.tableTK_環境設定.SUN1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSUN1Null()
            Me(Me.tableTK_環境設定.SUN1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsMON1Null() As Boolean
            Return Me.IsNull(Me.tableTK_環境設定.MON1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetMON1Null()
            Me(Me.tableTK_環境設定.MON1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTUE1Null() As Boolean
            Return Me.IsNull(Me.tableTK_環境設定.TUE1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTUE1Null()
            Me(Me.tableTK_環境設定.TUE1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsWED1Null() As Boolean
            Return Me.IsNull(Me.tableTK_環境設定.WED1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetWED1Null()
            Me(Me.tableTK_環境設定.WED1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTHU1Null() As Boolean
            Return Me.IsNull(Me.tableTK_環境設定.THU1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTHU1Null()
            Me(Me.tableTK_環境設定.THU1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsFRI1Null() As Boolean
            Return Me.IsNull(Me.tableTK_環境設定.FRI1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetFRI1Null()
            Me(Me.tableTK_環境設定.FRI1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSAT1Null() As Boolean
            Return Me.IsNull(Me.tableTK_環境設定.SAT1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSAT1Null()
            Me(Me.tableTK_環境設定.SAT1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSUN2Null() As Boolean
            Return Me.IsNull(Me.tableTK_環境設定.SUN2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSUN2Null()
            Me(Me.tableTK_環境設定.SUN2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsMON2Null() As Boolean
            Return Me.IsNull(Me.tableTK_環境設定.MON2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetMON2Null()
            Me(Me.tableTK_環境設定.MON2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTUE2Null() As Boolean
            Return Me.IsNull(Me.tableTK_環境設定.TUE2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTUE2Null()
            Me(Me.tableTK_環境設定.TUE2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsWED2Null() As Boolean
            Return Me.IsNull(Me.tableTK_環境設定.WED2Column)
        End Function
        
    End Class
    
End Class
