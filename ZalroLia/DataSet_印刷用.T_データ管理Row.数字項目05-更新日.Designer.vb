Option Strict Off
Option Explicit On

Partial Public Class DataSet_印刷用
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T_データ管理Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 数字項目05() As Double
            Get
                Try 
                    Return CType(Me(Me.tableT_データ管理.数字項目05Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_データ管理' にある列 '数字項目05' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_データ管理.数字項目05Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 数字項目06() As Double
            Get
                Try 
                    Return CType(Me(Me.tableT_データ管理.数字項目06Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_データ管理' にある列 '数字項目06' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_データ管理.数字項目06Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 数字項目07() As Double
            Get
                Try 
                    Return CType(Me(Me.tableT_データ管理.数字項目07Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_データ管理' にある列 '数字項目07' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_データ管理.数字項目07Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 数字項目08() As Double
            Get
                Try 
                    Return CType(Me(Me.tableT_データ管理.数字項目08Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_データ管理' にある列 '数字項目08' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_データ管理.数字項目08Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 数字項目09() As Double
            Get
                Try 
                    Return CType(Me(Me.tableT_データ管理.数字項目09Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_データ管理' にある列 '数字項目09' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_データ管理.数字項目09Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 数字項目10() As Double
            Get
                Try 
                    Return CType(Me(Me.tableT_データ管理.数字項目10Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_データ管理' にある列 '数字項目10' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_データ管理.数字項目10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property チェック項目01() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableT_データ管理.チェック項目01Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_データ管理' にある列 'チェック項目01' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_データ管理.チェック項目01Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property チェック項目02() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableT_データ管理.チェック項目02Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_データ管理' にある列 'チェック項目02' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_データ管理.チェック項目02Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property チェック項目03() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableT_データ管理.チェック項目03Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_データ管理' にある列 'チェック項目03' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_データ管理.チェック項目03Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property チェック項目04() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableT_データ管理.チェック項目04Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_データ管理' にある列 'チェック項目04' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_データ管理.チェック項目04Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property チェック項目05() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableT_データ管理.チェック項目05Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_データ管理' にある列 'チェック項目05' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_データ管理.チェック項目05Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property チェック項目06() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableT_データ管理.チェック項目06Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_データ管理' にある列 'チェック項目06' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_データ管理.チェック項目06Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property チェック項目07() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableT_データ管理.チェック項目07Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_データ管理' にある列 'チェック項目07' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_データ管理.チェック項目07Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property チェック項目08() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableT_データ管理.チェック項目08Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_データ管理' にある列 'チェック項目08' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_データ管理.チェック項目08Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property チェック項目09() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableT_データ管理.チェック項目09Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_データ管理' にある列 'チェック項目09' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_データ管理.チェック項目09Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property チェック項目10() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableT_データ管理.チェック項目10Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_データ管理' にある列 'チェック項目10' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_データ管理.チェック項目10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 日付項目01() As Date
            Get
                Try 
                    Return CType(Me(Me.tableT_データ管理.日付項目01Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_データ管理' にある列 '日付項目01' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_データ管理.日付項目01Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 日付項目02() As Date
            Get
                Try 
                    Return CType(Me(Me.tableT_データ管理.日付項目02Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_データ管理' にある列 '日付項目02' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_データ管理.日付項目02Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 日付項目03() As Date
            Get
                Try 
                    Return CType(Me(Me.tableT_データ管理.日付項目03Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_データ管理' にある列 '日付項目03' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_データ管理.日付項目03Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 日付項目04() As Date
            Get
                Try 
                    Return CType(Me(Me.tableT_データ管理.日付項目04Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_データ管理' にある列 '日付項目04' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_データ管理.日付項目04Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 日付項目05() As Date
            Get
                Try 
                    Return CType(Me(Me.tableT_データ管理.日付項目05Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_データ管理' にある列 '日付項目05' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_データ管理.日付項目05Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 新規作成日() As Date
            Get
                Try 
                    Return CType(Me(Me.tableT_データ管理.新規作成日Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_データ管理' にある列 '新規作成日' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_データ管理.新規作成日Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 更新日() As Date
            Get
                Try 
                    Return CType(Me(Me.tableT_データ管理.更新日Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_データ管理' にある列 '更新日' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_データ管理.更新日Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isデータ種類IDNull() As Boolean
            Return Me.IsNull(Me.tableT_データ管理.データ種類IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setデータ種類IDNull()
            Me(Me.tableT_データ管理.データ種類IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is説明Null() As Boolean
            Return Me.IsNull(Me.tableT_データ管理.説明Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set説明Null()
            Me(Me.tableT_データ管理.説明Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is保管場所Null() As Boolean
            Return Me.IsNull(Me.tableT_データ管理.保管場所Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set保管場所Null()
            Me(Me.tableT_データ管理.保管場所Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is備考Null() As Boolean
            Return Me.IsNull(Me.tableT_データ管理.備考Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set備考Null()
            Me(Me.tableT_データ管理.備考Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is分類ID01Null() As Boolean
            Return Me.IsNull(Me.tableT_データ管理.分類ID01Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set分類ID01Null()
            Me(Me.tableT_データ管理.分類ID01Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is分類ID02Null() As Boolean
            Return Me.IsNull(Me.tableT_データ管理.分類ID02Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set分類ID02Null()
            Me(Me.tableT_データ管理.分類ID02Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is分類ID03Null() As Boolean
            Return Me.IsNull(Me.tableT_データ管理.分類ID03Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set分類ID03Null()
            Me(Me.tableT_データ管理.分類ID03Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is分類ID04Null() As Boolean
            Return Me.IsNull(Me.tableT_データ管理.分類ID04Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set分類ID04Null()
            Me(Me.tableT_データ管理.分類ID04Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is分類ID05Null() As Boolean
            Return Me.IsNull(Me.tableT_データ管理.分類ID05Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set分類ID05Null()
            Me(Me.tableT_データ管理.分類ID05Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is追番Null() As Boolean
            Return Me.IsNull(Me.tableT_データ管理.追番Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set追番Null()
            Me(Me.tableT_データ管理.追番Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isスキャナー取り込み区分Null() As Boolean
            Return Me.IsNull(Me.tableT_データ管理.スキャナー取り込み区分Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setスキャナー取り込み区分Null()
            Me(Me.tableT_データ管理.スキャナー取り込み区分Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is保管フォルダNull() As Boolean
            Return Me.IsNull(Me.tableT_データ管理.保管フォルダColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set保管フォルダNull()
            Me(Me.tableT_データ管理.保管フォルダColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is画像縦横Null() As Boolean
            Return Me.IsNull(Me.tableT_データ管理.画像縦横Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set画像縦横Null()
            Me(Me.tableT_データ管理.画像縦横Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is文字項目01Null() As Boolean
            Return Me.IsNull(Me.tableT_データ管理.文字項目01Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set文字項目01Null()
            Me(Me.tableT_データ管理.文字項目01Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is文字項目02Null() As Boolean
            Return Me.IsNull(Me.tableT_データ管理.文字項目02Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set文字項目02Null()
            Me(Me.tableT_データ管理.文字項目02Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is文字項目03Null() As Boolean
            Return Me.IsNull(Me.tableT_データ管理.文字項目03Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set文字項目03Null()
            Me(Me.tableT_データ管理.文字項目03Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is文字項目04Null() As Boolean
            Return Me.IsNull(Me.tableT_データ管理.文字項目04Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set文字項目04Null()
            Me(Me.tableT_データ管理.文字項目04Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is文字項目05Null() As Boolean
            Return Me.IsNull(Me.tableT_データ管理.文字項目05Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set文字項目05Null()
            Me(Me.tableT_データ管理.文字項目05Column) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
