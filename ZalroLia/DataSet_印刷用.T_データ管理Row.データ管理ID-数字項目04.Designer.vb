Partial Public Class DataSet_印刷用
    Inherits Global.System.Data.DataSet
    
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
        
    End Class
    
End Class
