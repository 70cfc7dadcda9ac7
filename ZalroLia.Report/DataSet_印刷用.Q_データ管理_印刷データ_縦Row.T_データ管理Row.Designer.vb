Option Strict Off
Option Explicit On

Partial Public Class DataSet_印刷用
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Q_データ管理_印刷データ_縦Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property スキャナー取り込み区分() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableQ_データ管理_印刷データ_縦.スキャナー取り込み区分Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Q_データ管理_印刷データ_縦' にある列 'スキャナー取り込み区分' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_データ管理_印刷データ_縦.スキャナー取り込み区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 画像縦横() As String
            Get
                Try 
                    Return CType(Me(Me.tableQ_データ管理_印刷データ_縦.画像縦横Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Q_データ管理_印刷データ_縦' にある列 '画像縦横' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_データ管理_印刷データ_縦.画像縦横Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 分類ID01() As Double
            Get
                Try 
                    Return CType(Me(Me.tableQ_データ管理_印刷データ_縦.分類ID01Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Q_データ管理_印刷データ_縦' にある列 '分類ID01' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_データ管理_印刷データ_縦.分類ID01Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 分類ID02() As Double
            Get
                Try 
                    Return CType(Me(Me.tableQ_データ管理_印刷データ_縦.分類ID02Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Q_データ管理_印刷データ_縦' にある列 '分類ID02' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_データ管理_印刷データ_縦.分類ID02Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 分類ID03() As Double
            Get
                Try 
                    Return CType(Me(Me.tableQ_データ管理_印刷データ_縦.分類ID03Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Q_データ管理_印刷データ_縦' にある列 '分類ID03' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_データ管理_印刷データ_縦.分類ID03Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 分類ID04() As Double
            Get
                Try 
                    Return CType(Me(Me.tableQ_データ管理_印刷データ_縦.分類ID04Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Q_データ管理_印刷データ_縦' にある列 '分類ID04' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_データ管理_印刷データ_縦.分類ID04Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 分類ID05() As Double
            Get
                Try 
                    Return CType(Me(Me.tableQ_データ管理_印刷データ_縦.分類ID05Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Q_データ管理_印刷データ_縦' にある列 '分類ID05' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_データ管理_印刷データ_縦.分類ID05Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isデータ種類IDNull() As Boolean
            Return Me.IsNull(Me.tableQ_データ管理_印刷データ_縦.データ種類IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setデータ種類IDNull()
            Me(Me.tableQ_データ管理_印刷データ_縦.データ種類IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is説明Null() As Boolean
            Return Me.IsNull(Me.tableQ_データ管理_印刷データ_縦.説明Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set説明Null()
            Me(Me.tableQ_データ管理_印刷データ_縦.説明Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is保管場所Null() As Boolean
            Return Me.IsNull(Me.tableQ_データ管理_印刷データ_縦.保管場所Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set保管場所Null()
            Me(Me.tableQ_データ管理_印刷データ_縦.保管場所Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is追番Null() As Boolean
            Return Me.IsNull(Me.tableQ_データ管理_印刷データ_縦.追番Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set追番Null()
            Me(Me.tableQ_データ管理_印刷データ_縦.追番Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isスキャナー取り込み区分Null() As Boolean
            Return Me.IsNull(Me.tableQ_データ管理_印刷データ_縦.スキャナー取り込み区分Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setスキャナー取り込み区分Null()
            Me(Me.tableQ_データ管理_印刷データ_縦.スキャナー取り込み区分Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is画像縦横Null() As Boolean
            Return Me.IsNull(Me.tableQ_データ管理_印刷データ_縦.画像縦横Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set画像縦横Null()
            Me(Me.tableQ_データ管理_印刷データ_縦.画像縦横Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is分類ID01Null() As Boolean
            Return Me.IsNull(Me.tableQ_データ管理_印刷データ_縦.分類ID01Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set分類ID01Null()
            Me(Me.tableQ_データ管理_印刷データ_縦.分類ID01Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is分類ID02Null() As Boolean
            Return Me.IsNull(Me.tableQ_データ管理_印刷データ_縦.分類ID02Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set分類ID02Null()
            Me(Me.tableQ_データ管理_印刷データ_縦.分類ID02Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is分類ID03Null() As Boolean
            Return Me.IsNull(Me.tableQ_データ管理_印刷データ_縦.分類ID03Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set分類ID03Null()
            Me(Me.tableQ_データ管理_印刷データ_縦.分類ID03Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is分類ID04Null() As Boolean
            Return Me.IsNull(Me.tableQ_データ管理_印刷データ_縦.分類ID04Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set分類ID04Null()
            Me(Me.tableQ_データ管理_印刷データ_縦.分類ID04Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is分類ID05Null() As Boolean
            Return Me.IsNull(Me.tableQ_データ管理_印刷データ_縦.分類ID05Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set分類ID05Null()
            Me(Me.tableQ_データ管理_印刷データ_縦.分類ID05Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class T_データ管理Row
        Inherits Global.System.Data.DataRow
        
        Private tableT_データ管理 As T_データ管理DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableT_データ管理 = CType(Me.Table,T_データ管理DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property データ管理ID() As Integer
            Get
                Return CType(Me(Me.tableT_データ管理.データ管理IDColumn),Integer)
            End Get
            Set
                Me(Me.tableT_データ管理.データ管理IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property データ種類ID() As Double
            Get
                Try 
                    Return CType(Me(Me.tableT_データ管理.データ種類IDColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_データ管理' にある列 'データ種類ID' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_データ管理.データ種類IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 説明() As String
            Get
                Try 
                    Return CType(Me(Me.tableT_データ管理.説明Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_データ管理' にある列 '説明' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_データ管理.説明Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 保管場所() As String
            Get
                Try 
                    Return CType(Me(Me.tableT_データ管理.保管場所Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_データ管理' にある列 '保管場所' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_データ管理.保管場所Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 備考() As String
            Get
                Try 
                    Return CType(Me(Me.tableT_データ管理.備考Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_データ管理' にある列 '備考' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_データ管理.備考Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 分類ID01() As Double
            Get
                Try 
                    Return CType(Me(Me.tableT_データ管理.分類ID01Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_データ管理' にある列 '分類ID01' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_データ管理.分類ID01Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 分類ID02() As Double
            Get
                Try 
                    Return CType(Me(Me.tableT_データ管理.分類ID02Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_データ管理' にある列 '分類ID02' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_データ管理.分類ID02Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 分類ID03() As Double
            Get
                Try 
                    Return CType(Me(Me.tableT_データ管理.分類ID03Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_データ管理' にある列 '分類ID03' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_データ管理.分類ID03Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 分類ID04() As Double
            Get
                Try 
                    Return CType(Me(Me.tableT_データ管理.分類ID04Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_データ管理' にある列 '分類ID04' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_データ管理.分類ID04Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 分類ID05() As Double
            Get
                Try 
                    Return CType(Me(Me.tableT_データ管理.分類ID05Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_データ管理' にある列 '分類ID05' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_データ管理.分類ID05Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 追番() As Double
            Get
                Try 
                    Return CType(Me(Me.tableT_データ管理.追番Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_データ管理' にある列 '追番' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_データ管理.追番Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property スキャナー取り込み区分() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableT_データ管理.スキャナー取り込み区分Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_データ管理' にある列 'スキャナー取り込み区分' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_データ管理.スキャナー取り込み区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 保管フォルダ() As String
            Get
                Try 
                    Return CType(Me(Me.tableT_データ管理.保管フォルダColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_データ管理' にある列 '保管フォルダ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_データ管理.保管フォルダColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 画像縦横() As String
            Get
                Try 
                    Return CType(Me(Me.tableT_データ管理.画像縦横Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_データ管理' にある列 '画像縦横' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_データ管理.画像縦横Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 文字項目01() As String
            Get
                Try 
                    Return CType(Me(Me.tableT_データ管理.文字項目01Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_データ管理' にある列 '文字項目01' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_データ管理.文字項目01Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 文字項目02() As String
            Get
                Try 
                    Return CType(Me(Me.tableT_データ管理.文字項目02Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_データ管理' にある列 '文字項目02' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_データ管理.文字項目02Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 文字項目03() As String
            Get
                Try 
                    Return CType(Me(Me.tableT_データ管理.文字項目03Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_データ管理' にある列 '文字項目03' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_データ管理.文字項目03Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 文字項目04() As String
            Get
                Try 
                    Return CType(Me(Me.tableT_データ管理.文字項目04Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_データ管理' にある列 '文字項目04' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_データ管理.文字項目04Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 文字項目05() As String
            Get
                Try 
                    Return CType(Me(Me.tableT_データ管理.文字項目05Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_データ管理' にある列 '文字項目05' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_データ管理.文字項目05Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 文字項目06() As String
            Get
                Try 
                    Return CType(Me(Me.tableT_データ管理.文字項目06Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_データ管理' にある列 '文字項目06' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_データ管理.文字項目06Column) = value
            End Set
        End Property
        
    End Class
    
End Class
