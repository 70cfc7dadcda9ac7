Partial Public Class DataSet_印刷用
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Q_データ管理_印刷データRow
        Inherits Global.System.Data.DataRow
        
        Private tableQ_データ管理_印刷データ As Q_データ管理_印刷データDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 説明() As String
            Get
                Try 
                    Return CType(Me(Me.tableQ_データ管理_印刷データ.説明Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Q_データ管理_印刷データ' にある列 '説明' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_データ管理_印刷データ.説明Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 保管場所() As String
            Get
                Try 
                    Return CType(Me(Me.tableQ_データ管理_印刷データ.保管場所Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Q_データ管理_印刷データ' にある列 '保管場所' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_データ管理_印刷データ.保管場所Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 追番() As Double
            Get
                Try 
                    Return CType(Me(Me.tableQ_データ管理_印刷データ.追番Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Q_データ管理_印刷データ' にある列 '追番' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_データ管理_印刷データ.追番Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property スキャナー取り込み区分() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableQ_データ管理_印刷データ.スキャナー取り込み区分Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Q_データ管理_印刷データ' にある列 'スキャナー取り込み区分' の値は DBNul"& _ 
                            "l です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_データ管理_印刷データ.スキャナー取り込み区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 画像縦横() As String
            Get
                Try 
                    Return CType(Me(Me.tableQ_データ管理_印刷データ.画像縦横Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Q_データ管理_印刷データ' にある列 '画像縦横' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_データ管理_印刷データ.画像縦横Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 分類ID01() As Double
            Get
                Try 
                    Return CType(Me(Me.tableQ_データ管理_印刷データ.分類ID01Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Q_データ管理_印刷データ' にある列 '分類ID01' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_データ管理_印刷データ.分類ID01Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 分類ID02() As Double
            Get
                Try 
                    Return CType(Me(Me.tableQ_データ管理_印刷データ.分類ID02Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Q_データ管理_印刷データ' にある列 '分類ID02' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_データ管理_印刷データ.分類ID02Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 分類ID03() As Double
            Get
                Try 
                    Return CType(Me(Me.tableQ_データ管理_印刷データ.分類ID03Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Q_データ管理_印刷データ' にある列 '分類ID03' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_データ管理_印刷データ.分類ID03Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 分類ID04() As Double
            Get
                Try 
                    Return CType(Me(Me.tableQ_データ管理_印刷データ.分類ID04Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Q_データ管理_印刷データ' にある列 '分類ID04' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_データ管理_印刷データ.分類ID04Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 分類ID05() As Double
            Get
                Try 
                    Return CType(Me(Me.tableQ_データ管理_印刷データ.分類ID05Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Q_データ管理_印刷データ' にある列 '分類ID05' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_データ管理_印刷データ.分類ID05Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isデータ種類IDNull() As Boolean
            Return Me.IsNull(Me.tableQ_データ管理_印刷データ.データ種類IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setデータ種類IDNull()
            Me(Me.tableQ_データ管理_印刷データ.データ種類IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is説明Null() As Boolean
            Return Me.IsNull(Me.tableQ_データ管理_印刷データ.説明Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set説明Null()
            Me(Me.tableQ_データ管理_印刷データ.説明Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is保管場所Null() As Boolean
            Return Me.IsNull(Me.tableQ_データ管理_印刷データ.保管場所Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set保管場所Null()
            Me(Me.tableQ_データ管理_印刷データ.保管場所Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is追番Null() As Boolean
            Return Me.IsNull(Me.tableQ_データ管理_印刷データ.追番Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set追番Null()
            Me(Me.tableQ_データ管理_印刷データ.追番Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isスキャナー取り込み区分Null() As Boolean
            Return Me.IsNull(Me.tableQ_データ管理_印刷データ.スキャナー取り込み区分Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setスキャナー取り込み区分Null()
            Me(Me.tableQ_データ管理_印刷データ.スキャナー取り込み区分Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is画像縦横Null() As Boolean
            Return Me.IsNull(Me.tableQ_データ管理_印刷データ.画像縦横Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set画像縦横Null()
            Me(Me.tableQ_データ管理_印刷データ.画像縦横Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is分類ID01Null() As Boolean
            Return Me.IsNull(Me.tableQ_データ管理_印刷データ.分類ID01Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set分類ID01Null()
            Me(Me.tableQ_データ管理_印刷データ.分類ID01Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is分類ID02Null() As Boolean
            Return Me.IsNull(Me.tableQ_データ管理_印刷データ.分類ID02Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set分類ID02Null()
            Me(Me.tableQ_データ管理_印刷データ.分類ID02Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is分類ID03Null() As Boolean
            Return Me.IsNull(Me.tableQ_データ管理_印刷データ.分類ID03Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set分類ID03Null()
            Me(Me.tableQ_データ管理_印刷データ.分類ID03Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is分類ID04Null() As Boolean
            Return Me.IsNull(Me.tableQ_データ管理_印刷データ.分類ID04Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set分類ID04Null()
            Me(Me.tableQ_データ管理_印刷データ.分類ID04Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is分類ID05Null() As Boolean
            Return Me.IsNull(Me.tableQ_データ管理_印刷データ.分類ID05Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set分類ID05Null()
            Me(Me.tableQ_データ管理_印刷データ.分類ID05Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
End Class
