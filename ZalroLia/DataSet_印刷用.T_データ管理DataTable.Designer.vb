Partial Public Class DataSet_印刷用
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T_データ管理DataTable
        Inherits Global.System.Data.TypedTableBase(Of T_データ管理Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property 文字項目19Column() As Global.System.Data.DataColumn
            Get
                Return Me.column文字項目19
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property 文字項目20Column() As Global.System.Data.DataColumn
            Get
                Return Me.column文字項目20
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property 数字項目01Column() As Global.System.Data.DataColumn
            Get
                Return Me.column数字項目01
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property 数字項目02Column() As Global.System.Data.DataColumn
            Get
                Return Me.column数字項目02
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property 数字項目03Column() As Global.System.Data.DataColumn
            Get
                Return Me.column数字項目03
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property 数字項目04Column() As Global.System.Data.DataColumn
            Get
                Return Me.column数字項目04
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property 数字項目05Column() As Global.System.Data.DataColumn
            Get
                Return Me.column数字項目05
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property 数字項目06Column() As Global.System.Data.DataColumn
            Get
                Return Me.column数字項目06
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property 数字項目07Column() As Global.System.Data.DataColumn
            Get
                Return Me.column数字項目07
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property 数字項目08Column() As Global.System.Data.DataColumn
            Get
                Return Me.column数字項目08
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property 数字項目09Column() As Global.System.Data.DataColumn
            Get
                Return Me.column数字項目09
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property 数字項目10Column() As Global.System.Data.DataColumn
            Get
                Return Me.column数字項目10
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property チェック項目01Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnチェック項目01
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property チェック項目02Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnチェック項目02
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property チェック項目03Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnチェック項目03
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property チェック項目04Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnチェック項目04
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property チェック項目05Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnチェック項目05
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property チェック項目06Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnチェック項目06
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property チェック項目07Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnチェック項目07
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property チェック項目08Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnチェック項目08
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property チェック項目09Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnチェック項目09
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property チェック項目10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnチェック項目10
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property 日付項目01Column() As Global.System.Data.DataColumn
            Get
                Return Me.column日付項目01
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property 日付項目02Column() As Global.System.Data.DataColumn
            Get
                Return Me.column日付項目02
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property 日付項目03Column() As Global.System.Data.DataColumn
            Get
                Return Me.column日付項目03
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property 日付項目04Column() As Global.System.Data.DataColumn
            Get
                Return Me.column日付項目04
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property 日付項目05Column() As Global.System.Data.DataColumn
            Get
                Return Me.column日付項目05
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property 新規作成日Column() As Global.System.Data.DataColumn
            Get
                Return Me.column新規作成日
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property 更新日Column() As Global.System.Data.DataColumn
            Get
                Return Me.column更新日
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Default Public ReadOnly Property Item(ByVal index As Integer) As T_データ管理Row
            Get
                Return CType(Me.Rows(index),T_データ管理Row)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overloads Sub AddT_データ管理Row(ByVal row As T_データ管理Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overloads Function AddT_データ管理Row( _
                    ByVal データ管理ID As Integer,  _
                    ByVal データ種類ID As Double,  _
                    ByVal 説明 As String,  _
                    ByVal 保管場所 As String,  _
                    ByVal 備考 As String,  _
                    ByVal 分類ID01 As Double,  _
                    ByVal 分類ID02 As Double,  _
                    ByVal 分類ID03 As Double,  _
                    ByVal 分類ID04 As Double,  _
                    ByVal 分類ID05 As Double,  _
                    ByVal 追番 As Double,  _
                    ByVal スキャナー取り込み区分 As Boolean,  _
                    ByVal 保管フォルダ As String,  _
                    ByVal 画像縦横 As String,  _
                    ByVal 文字項目01 As String,  _
                    ByVal 文字項目02 As String,  _
                    ByVal 文字項目03 As String,  _
                    ByVal 文字項目04 As String,  _
                    ByVal 文字項目05 As String,  _
                    ByVal 文字項目06 As String,  _
                    ByVal 文字項目07 As String,  _
                    ByVal 文字項目08 As String,  _
                    ByVal 文字項目09 As String,  _
                    ByVal 文字項目10 As String,  _
                    ByVal 文字項目11 As String,  _
                    ByVal 文字項目12 As String,  _
                    ByVal 文字項目13 As String,  _
                    ByVal 文字項目14 As String,  _
                    ByVal 文字項目15 As String,  _
                    ByVal 文字項目16 As String,  _
                    ByVal 文字項目17 As String,  _
                    ByVal 文字項目18 As String,  _
                    ByVal 文字項目19 As String,  _
                    ByVal 文字項目20 As String,  _
                    ByVal 数字項目01 As Double,  _
                    ByVal 数字項目02 As Double,  _
                    ByVal 数字項目03 As Double,  _
                    ByVal 数字項目04 As Double,  _
                    ByVal 数字項目05 As Double,  _
                    ByVal 数字項目06 As Double,  _
                    ByVal 数字項目07 As Double,  _
                    ByVal 数字項目08 As Double,  _
                    ByVal 数字項目09 As Double,  _
                    ByVal 数字項目10 As Double,  _
                    ByVal チェック項目01 As Boolean,  _
                    ByVal チェック項目02 As Boolean,  _
                    ByVal チェック項目03 As Boolean,  _
                    ByVal チェック項目04 As Boolean,  _
                    ByVal チェック項目05 As Boolean,  _
                    ByVal チェック項目06 As Boolean,  _
                    ByVal チェック項目07 As Boolean,  _
                    ByVal チェック項目08 As Boolean,  _
                    ByVal チェック項目09 As Boolean,  _
                    ByVal チェック項目10 As Boolean,  _
                    ByVal 日付項目01 As Date,  _
                    ByVal 日付項目02 As Date,  _
                    ByVal 日付項目03 As Date,  _
                    ByVal 日付項目04 As Date,  _
                    ByVal 日付項目05 As Date,  _
                    ByVal 新規作成日 As Date,  _
                    ByVal 更新日 As Date) As T_データ管理Row
            Dim rowT_データ管理Row As T_データ管理Row = CType(Me.NewRow,T_データ管理Row)
            Dim columnValuesArray() As Object = New Object() {データ管理ID, データ種類ID, 説明, 保管場所, 備考, 分類ID01, 分類ID02, 分類ID03, 分類ID04, 分類ID05, 追番, スキャナー取り込み区分, 保管フォルダ, 画像縦横, 文字項目01, 文字項目02, 文字項目03, 文字項目04, 文字項目05, 文字項目06, 文字項目07, 文字項目08, 文字項目09, 文字項目10, 文字項目11, 文字項目12, 文字項目13, 文字項目14, 文字項目15, 文字項目16, 文字項目17, 文字項目18, 文字項目19, 文字項目20, 数字項目01, 数字項目02, 数字項目03, 数字項目04, 数字項目05, 数字項目06, 数字項目07, 数字項目08, 数字項目09, 数字項目10, チェック項目01, チェック項目02, チェック項目03, チェック項目04, チェック項目05, チェック項目06, チェック項目07, チェック項目08, チェック項目09, チェック項目10, 日付項目01, 日付項目02, 日付項目03, 日付項目04, 日付項目05, 新規作成日, 更新日}
            rowT_データ管理Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowT_データ管理Row)
            Return rowT_データ管理Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function FindByデータ管理ID(ByVal データ管理ID As Integer) As T_データ管理Row
            Return CType(Me.Rows.Find(New Object() {データ管理ID}),T_データ管理Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As T_データ管理DataTable = CType(MyBase.Clone,T_データ管理DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New T_データ管理DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub InitVars()
            Me.columnデータ管理ID = MyBase.Columns("データ管理ID")
            Me.columnデータ種類ID = MyBase.Columns("データ種類ID")
            Me.column説明 = MyBase.Columns("説明")
            Me.column保管場所 = MyBase.Columns("保管場所")
            Me.column備考 = MyBase.Columns("備考")
            Me.column分類ID01 = MyBase.Columns("分類ID01")
            Me.column分類ID02 = MyBase.Columns("分類ID02")
            Me.column分類ID03 = MyBase.Columns("分類ID03")
            Me.column分類ID04 = MyBase.Columns("分類ID04")
            Me.column分類ID05 = MyBase.Columns("分類ID05")
            Me.column追番 = MyBase.Columns("追番")
            Me.columnスキャナー取り込み区分 = MyBase.Columns("スキャナー取り込み区分")
            Me.column保管フォルダ = MyBase.Columns("保管フォルダ")
            Me.column画像縦横 = MyBase.Columns("画像縦横")
            Me.column文字項目01 = MyBase.Columns("文字項目01")
            Me.column文字項目02 = MyBase.Columns("文字項目02")
            Me.column文字項目03 = MyBase.Columns("文字項目03")
            Me.column文字項目04 = MyBase.Columns("文字項目04")
            Me.column文字項目05 = MyBase.Columns("文字項目05")
            Me.column文字項目06 = MyBase.Columns("文字項目06")
            Me.column文字項目07 = MyBase.Columns("文字項目07")
            Me.column文字項目08 = MyBase.Columns("文字項目08")
            Me.column文字項目09 = MyBase.Columns("文字項目09")
            Me.column文字項目10 = MyBase.Columns("文字項目10")
            Me.column文字項目11 = MyBase.Columns("文字項目11")
            Me.column文字項目12 = MyBase.Columns("文字項目12")
            Me.column文字項目13 = MyBase.Columns("文字項目13")
            Me.column文字項目14 = MyBase.Columns("文字項目14")
            Me.column文字項目15 = MyBase.Columns("文字項目15")
            Me.column文字項目16 = MyBase.Columns("文字項目16")
            Me.column文字項目17 = MyBase.Columns("文字項目17")
            Me.column文字項目18 = MyBase.Columns("文字項目18")
            Me.column文字項目19 = MyBase.Columns("文字項目19")
            Me.column文字項目20 = MyBase.Columns("文字項目20")
            Me.column数字項目01 = MyBase.Columns("数字項目01")
            Me.column数字項目02 = MyBase.Columns("数字項目02")
            Me.column数字項目03 = MyBase.Columns("数字項目03")
            Me.column数字項目04 = MyBase.Columns("数字項目04")
            Me.column数字項目05 = MyBase.Columns("数字項目05")
            Me.column数字項目06 = MyBase.Columns("数字項目06")
            Me.column数字項目07 = MyBase.Columns("数字項目07")
            Me.column数字項目08 = MyBase.Columns("数字項目08")
            Me.column数字項目09 = MyBase.Columns("数字項目09")
            Me.column数字項目10 = MyBase.Columns("数字項目10")
            Me.columnチェック項目01 = MyBase.Columns("チェック項目01")
            Me.columnチェック項目02 = MyBase.Columns("チェック項目02")
            Me.columnチェック項目03 = MyBase.Columns("チェック項目03")
            Me.columnチェック項目04 = MyBase.Columns("チェック項目04")
            Me.columnチェック項目05 = MyBase.Columns("チェック項目05")
            Me.columnチェック項目06 = MyBase.Columns("チェック項目06")
            Me.columnチェック項目07 = MyBase.Columns("チェック項目07")
            Me.columnチェック項目08 = MyBase.Columns("チェック項目08")
            Me.columnチェック項目09 = MyBase.Columns("チェック項目09")
            Me.columnチェック項目10 = MyBase.Columns("チェック項目10")
            Me.column日付項目01 = MyBase.Columns("日付項目01")
            Me.column日付項目02 = MyBase.Columns("日付項目02")
            Me.column日付項目03 = MyBase.Columns("日付項目03")
            Me.column日付項目04 = MyBase.Columns("日付項目04")
            Me.column日付項目05 = MyBase.Columns("日付項目05")
            Me.column新規作成日 = MyBase.Columns("新規作成日")
            Me.column更新日 = MyBase.Columns("更新日")
        End Sub
        
    End Class
    
End Class
