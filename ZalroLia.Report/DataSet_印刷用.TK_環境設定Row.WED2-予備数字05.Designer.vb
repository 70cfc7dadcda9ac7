Partial Public Class DataSet_印刷用
    Inherits Global.System.Data.DataSet
    
    Partial Public Class TK_環境設定Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property WED2() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTK_環境設定.WED2Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'TK_環境設定' にある列 'WED2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTK_環境設定.WED2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property THU2() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTK_環境設定.THU2Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'TK_環境設定' にある列 'THU2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTK_環境設定.THU2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FRI2() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTK_環境設定.FRI2Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'TK_環境設定' にある列 'FRI2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTK_環境設定.FRI2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SAT2() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTK_環境設定.SAT2Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'TK_環境設定' にある列 'SAT2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTK_環境設定.SAT2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property システム管理DB() As String
            Get
                Try 
                    Return CType(Me(Me.tableTK_環境設定.システム管理DBColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'TK_環境設定' にある列 'システム管理DB' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTK_環境設定.システム管理DBColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 郵便番号マスターDB() As String
            Get
                Try 
                    Return CType(Me(Me.tableTK_環境設定.郵便番号マスターDBColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'TK_環境設定' にある列 '郵便番号マスターDB' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTK_環境設定.郵便番号マスターDBColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 履歴DB() As String
            Get
                Try 
                    Return CType(Me(Me.tableTK_環境設定.履歴DBColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'TK_環境設定' にある列 '履歴DB' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTK_環境設定.履歴DBColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 画像フォルダ() As String
            Get
                Try 
                    Return CType(Me(Me.tableTK_環境設定.画像フォルダColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'TK_環境設定' にある列 '画像フォルダ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTK_環境設定.画像フォルダColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 画像編集プログラム() As String
            Get
                Try 
                    Return CType(Me(Me.tableTK_環境設定.画像編集プログラムColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'TK_環境設定' にある列 '画像編集プログラム' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTK_環境設定.画像編集プログラムColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property コンピュータ名() As String
            Get
                Try 
                    Return CType(Me(Me.tableTK_環境設定.コンピュータ名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'TK_環境設定' にある列 'コンピュータ名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTK_環境設定.コンピュータ名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 画像履歴フォルダ() As String
            Get
                Try 
                    Return CType(Me(Me.tableTK_環境設定.画像履歴フォルダColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'TK_環境設定' にある列 '画像履歴フォルダ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTK_環境設定.画像履歴フォルダColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 印刷設定() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTK_環境設定.印刷設定Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'TK_環境設定' にある列 '印刷設定' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTK_環境設定.印刷設定Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 受信データフォルダ() As String
            Get
                Try 
                    Return CType(Me(Me.tableTK_環境設定.受信データフォルダColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'TK_環境設定' にある列 '受信データフォルダ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTK_環境設定.受信データフォルダColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 送信データフォルダ() As String
            Get
                Try 
                    Return CType(Me(Me.tableTK_環境設定.送信データフォルダColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'TK_環境設定' にある列 '送信データフォルダ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTK_環境設定.送信データフォルダColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 受信履歴データフォルダ() As String
            Get
                Try 
                    Return CType(Me(Me.tableTK_環境設定.受信履歴データフォルダColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'TK_環境設定' にある列 '受信履歴データフォルダ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTK_環境設定.受信履歴データフォルダColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 送信履歴データフォルダ() As String
            Get
                Try 
                    Return CType(Me(Me.tableTK_環境設定.送信履歴データフォルダColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'TK_環境設定' にある列 '送信履歴データフォルダ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTK_環境設定.送信履歴データフォルダColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 利用者ID() As String
            Get
                Try 
                    Return CType(Me(Me.tableTK_環境設定.利用者IDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'TK_環境設定' にある列 '利用者ID' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTK_環境設定.利用者IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property マスターDB() As String
            Get
                Try 
                    Return CType(Me(Me.tableTK_環境設定.マスターDBColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'TK_環境設定' にある列 'マスターDB' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTK_環境設定.マスターDBColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property インターネット送信DB_空() As String
            Get
                Try 
                    Return CType(Me(Me.tableTK_環境設定.インターネット送信DB_空Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'TK_環境設定' にある列 'インターネット送信DB_空' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTK_環境設定.インターネット送信DB_空Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property インターネット送信DB() As String
            Get
                Try 
                    Return CType(Me(Me.tableTK_環境設定.インターネット送信DBColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'TK_環境設定' にある列 'インターネット送信DB' の値は DBNull です。"& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableTK_環境設定.インターネット送信DBColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property システムフォルダ() As String
            Get
                Try 
                    Return CType(Me(Me.tableTK_環境設定.システムフォルダColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'TK_環境設定' にある列 'システムフォルダ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTK_環境設定.システムフォルダColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property メインDBフォルダ() As String
            Get
                Try 
                    Return CType(Me(Me.tableTK_環境設定.メインDBフォルダColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'TK_環境設定' にある列 'メインDBフォルダ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTK_環境設定.メインDBフォルダColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 予備文字01() As String
            Get
                Try 
                    Return CType(Me(Me.tableTK_環境設定.予備文字01Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'TK_環境設定' にある列 '予備文字01' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTK_環境設定.予備文字01Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 予備文字02() As String
            Get
                Try 
                    Return CType(Me(Me.tableTK_環境設定.予備文字02Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'TK_環境設定' にある列 '予備文字02' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTK_環境設定.予備文字02Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 予備文字03() As String
            Get
                Try 
                    Return CType(Me(Me.tableTK_環境設定.予備文字03Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'TK_環境設定' にある列 '予備文字03' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTK_環境設定.予備文字03Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 予備文字04() As String
            Get
                Try 
                    Return CType(Me(Me.tableTK_環境設定.予備文字04Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'TK_環境設定' にある列 '予備文字04' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTK_環境設定.予備文字04Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 予備文字05() As String
            Get
                Try 
                    Return CType(Me(Me.tableTK_環境設定.予備文字05Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'TK_環境設定' にある列 '予備文字05' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTK_環境設定.予備文字05Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 予備文字06() As String
            Get
                Try 
                    Return CType(Me(Me.tableTK_環境設定.予備文字06Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'TK_環境設定' にある列 '予備文字06' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTK_環境設定.予備文字06Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 予備文字07() As String
            Get
                Try 
                    Return CType(Me(Me.tableTK_環境設定.予備文字07Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'TK_環境設定' にある列 '予備文字07' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTK_環境設定.予備文字07Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 予備文字08() As String
            Get
                Try 
                    Return CType(Me(Me.tableTK_環境設定.予備文字08Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'TK_環境設定' にある列 '予備文字08' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTK_環境設定.予備文字08Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 予備文字09() As String
            Get
                Try 
                    Return CType(Me(Me.tableTK_環境設定.予備文字09Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'TK_環境設定' にある列 '予備文字09' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTK_環境設定.予備文字09Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 予備文字10() As String
            Get
                Try 
                    Return CType(Me(Me.tableTK_環境設定.予備文字10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'TK_環境設定' にある列 '予備文字10' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTK_環境設定.予備文字10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 予備数字01() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTK_環境設定.予備数字01Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'TK_環境設定' にある列 '予備数字01' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTK_環境設定.予備数字01Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 予備数字02() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTK_環境設定.予備数字02Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'TK_環境設定' にある列 '予備数字02' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTK_環境設定.予備数字02Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 予備数字03() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTK_環境設定.予備数字03Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'TK_環境設定' にある列 '予備数字03' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTK_環境設定.予備数字03Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 予備数字04() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTK_環境設定.予備数字04Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'TK_環境設定' にある列 '予備数字04' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTK_環境設定.予備数字04Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 予備数字05() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTK_環境設定.予備数字05Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'TK_環境設定' にある列 '予備数字05' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTK_環境設定.予備数字05Column) = value
            End Set
        End Property
        
    End Class
    
End Class
