Partial Public Class DataSet_印刷用
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class Q_データ管理_印刷データ_横Row
        Inherits Global.System.Data.DataRow
        
        Private tableQ_データ管理_印刷データ_横 As Q_データ管理_印刷データ_横DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableQ_データ管理_印刷データ_横 = CType(Me.Table,Q_データ管理_印刷データ_横DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property データ管理ID() As Integer
            Get
                Return CType(Me(Me.tableQ_データ管理_印刷データ_横.データ管理IDColumn),Integer)
            End Get
            Set
                Me(Me.tableQ_データ管理_印刷データ_横.データ管理IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property データ種類ID() As Double
            Get
                Try 
                    Return CType(Me(Me.tableQ_データ管理_印刷データ_横.データ種類IDColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Q_データ管理_印刷データ_横' にある列 'データ種類ID' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_データ管理_印刷データ_横.データ種類IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 説明() As String
            Get
                Try 
                    Return CType(Me(Me.tableQ_データ管理_印刷データ_横.説明Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Q_データ管理_印刷データ_横' にある列 '説明' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_データ管理_印刷データ_横.説明Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 保管場所() As String
            Get
                Try 
                    Return CType(Me(Me.tableQ_データ管理_印刷データ_横.保管場所Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Q_データ管理_印刷データ_横' にある列 '保管場所' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_データ管理_印刷データ_横.保管場所Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 追番() As Double
            Get
                Try 
                    Return CType(Me(Me.tableQ_データ管理_印刷データ_横.追番Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Q_データ管理_印刷データ_横' にある列 '追番' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_データ管理_印刷データ_横.追番Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property スキャナー取り込み区分() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableQ_データ管理_印刷データ_横.スキャナー取り込み区分Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Q_データ管理_印刷データ_横' にある列 'スキャナー取り込み区分' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_データ管理_印刷データ_横.スキャナー取り込み区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 画像縦横() As String
            Get
                Try 
                    Return CType(Me(Me.tableQ_データ管理_印刷データ_横.画像縦横Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Q_データ管理_印刷データ_横' にある列 '画像縦横' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_データ管理_印刷データ_横.画像縦横Column) = value
            End Set
        End Property
        
    End Class
    
End Class
