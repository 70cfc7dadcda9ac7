Option Strict Off
Option Explicit On

Partial Public Class DataSet_印刷用
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T_データ管理Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 文字項目07() As String
            Get
                Try 
                    Return CType(Me(Me.tableT_データ管理.文字項目07Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_データ管理' にある列 '文字項目07' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_データ管理.文字項目07Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 文字項目08() As String
            Get
                Try 
                    Return CType(Me(Me.tableT_データ管理.文字項目08Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_データ管理' にある列 '文字項目08' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_データ管理.文字項目08Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 文字項目09() As String
            Get
                Try 
                    Return CType(Me(Me.tableT_データ管理.文字項目09Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_データ管理' にある列 '文字項目09' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_データ管理.文字項目09Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 文字項目10() As String
            Get
                Try 
                    Return CType(Me(Me.tableT_データ管理.文字項目10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_データ管理' にある列 '文字項目10' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_データ管理.文字項目10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 文字項目11() As String
            Get
                Try 
                    Return CType(Me(Me.tableT_データ管理.文字項目11Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_データ管理' にある列 '文字項目11' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_データ管理.文字項目11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 文字項目12() As String
            Get
                Try 
                    Return CType(Me(Me.tableT_データ管理.文字項目12Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_データ管理' にある列 '文字項目12' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_データ管理.文字項目12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 文字項目13() As String
            Get
                Try 
                    Return CType(Me(Me.tableT_データ管理.文字項目13Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_データ管理' にある列 '文字項目13' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_データ管理.文字項目13Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 文字項目14() As String
            Get
                Try 
                    Return CType(Me(Me.tableT_データ管理.文字項目14Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_データ管理' にある列 '文字項目14' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_データ管理.文字項目14Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 文字項目15() As String
            Get
                Try 
                    Return CType(Me(Me.tableT_データ管理.文字項目15Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_データ管理' にある列 '文字項目15' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_データ管理.文字項目15Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 文字項目16() As String
            Get
                Try 
                    Return CType(Me(Me.tableT_データ管理.文字項目16Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_データ管理' にある列 '文字項目16' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_データ管理.文字項目16Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 文字項目17() As String
            Get
                Try 
                    Return CType(Me(Me.tableT_データ管理.文字項目17Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_データ管理' にある列 '文字項目17' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_データ管理.文字項目17Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 文字項目18() As String
            Get
                Try 
                    Return CType(Me(Me.tableT_データ管理.文字項目18Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_データ管理' にある列 '文字項目18' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_データ管理.文字項目18Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 文字項目19() As String
            Get
                Try 
                    Return CType(Me(Me.tableT_データ管理.文字項目19Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_データ管理' にある列 '文字項目19' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_データ管理.文字項目19Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 文字項目20() As String
            Get
                Try 
                    Return CType(Me(Me.tableT_データ管理.文字項目20Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_データ管理' にある列 '文字項目20' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_データ管理.文字項目20Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 数字項目01() As Double
            Get
                Try 
                    Return CType(Me(Me.tableT_データ管理.数字項目01Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_データ管理' にある列 '数字項目01' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_データ管理.数字項目01Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 数字項目02() As Double
            Get
                Try 
                    Return CType(Me(Me.tableT_データ管理.数字項目02Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_データ管理' にある列 '数字項目02' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_データ管理.数字項目02Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 数字項目03() As Double
            Get
                Try 
                    Return CType(Me(Me.tableT_データ管理.数字項目03Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_データ管理' にある列 '数字項目03' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_データ管理.数字項目03Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 数字項目04() As Double
            Get
                Try 
                    Return CType(Me(Me.tableT_データ管理.数字項目04Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_データ管理' にある列 '数字項目04' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_データ管理.数字項目04Column) = value
            End Set
        End Property
        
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
        
    End Class
    
End Class
