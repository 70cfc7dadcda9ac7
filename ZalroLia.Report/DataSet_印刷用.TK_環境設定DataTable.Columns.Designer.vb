Partial Public Class DataSet_印刷用
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class TK_環境設定DataTable
        Inherits Global.System.Data.TypedTableBase(Of TK_環境設定Row)
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnメインDB As Global.System.Data.DataColumn
        
        Private columnプログラムDB As Global.System.Data.DataColumn
        
        Private columnWORKDB As Global.System.Data.DataColumn
        
        Private column環境DB As Global.System.Data.DataColumn
        
        Private columnバックアップフォルダ As Global.System.Data.DataColumn
        
        Private columnアイコンフォルダ As Global.System.Data.DataColumn
        
        Private columnSUN1 As Global.System.Data.DataColumn
        
        Private columnMON1 As Global.System.Data.DataColumn
        
        Private columnTUE1 As Global.System.Data.DataColumn
        
        Private columnWED1 As Global.System.Data.DataColumn
        
        Private columnTHU1 As Global.System.Data.DataColumn
        
        Private columnFRI1 As Global.System.Data.DataColumn
        
        Private columnSAT1 As Global.System.Data.DataColumn
        
        Private columnSUN2 As Global.System.Data.DataColumn
        
        Private columnMON2 As Global.System.Data.DataColumn
        
        Private columnTUE2 As Global.System.Data.DataColumn
        
        Private columnWED2 As Global.System.Data.DataColumn
        
        Private columnTHU2 As Global.System.Data.DataColumn
        
        Private columnFRI2 As Global.System.Data.DataColumn
        
        Private columnSAT2 As Global.System.Data.DataColumn
        
        Private columnシステム管理DB As Global.System.Data.DataColumn
        
        Private column郵便番号マスターDB As Global.System.Data.DataColumn
        
        Private column履歴DB As Global.System.Data.DataColumn
        
        Private column画像フォルダ As Global.System.Data.DataColumn
        
        Private column画像編集プログラム As Global.System.Data.DataColumn
        
        Private columnコンピュータ名 As Global.System.Data.DataColumn
        
        Private column画像履歴フォルダ As Global.System.Data.DataColumn
        
        Private column印刷設定 As Global.System.Data.DataColumn
        
        Private column受信データフォルダ As Global.System.Data.DataColumn
        
        Private column送信データフォルダ As Global.System.Data.DataColumn
        
        Private column受信履歴データフォルダ As Global.System.Data.DataColumn
        
        Private column送信履歴データフォルダ As Global.System.Data.DataColumn
        
        Private column利用者ID As Global.System.Data.DataColumn
        
        Private columnマスターDB As Global.System.Data.DataColumn
        
        Private columnインターネット送信DB_空 As Global.System.Data.DataColumn
        
        Private columnインターネット送信DB As Global.System.Data.DataColumn
        
        Private columnシステムフォルダ As Global.System.Data.DataColumn
        
        Private columnメインDBフォルダ As Global.System.Data.DataColumn
        
        Private column予備文字01 As Global.System.Data.DataColumn
        
        Private column予備文字02 As Global.System.Data.DataColumn
        
        Private column予備文字03 As Global.System.Data.DataColumn
        
        Private column予備文字04 As Global.System.Data.DataColumn
        
        Private column予備文字05 As Global.System.Data.DataColumn
        
        Private column予備文字06 As Global.System.Data.DataColumn
        
        Private column予備文字07 As Global.System.Data.DataColumn
        
        Private column予備文字08 As Global.System.Data.DataColumn
        
        Private column予備文字09 As Global.System.Data.DataColumn
        
        Private column予備文字10 As Global.System.Data.DataColumn
        
        Private column予備数字01 As Global.System.Data.DataColumn
        
        Private column予備数字02 As Global.System.Data.DataColumn
        
        Private column予備数字03 As Global.System.Data.DataColumn
        
        Private column予備数字04 As Global.System.Data.DataColumn
        
        Private column予備数字05 As Global.System.Data.DataColumn
        
        Private column予備数字06 As Global.System.Data.DataColumn
        
        Private column予備数字07 As Global.System.Data.DataColumn
        
        Private column予備数字08 As Global.System.Data.DataColumn
        
        Private column予備数字09 As Global.System.Data.DataColumn
        
        Private column予備数字10 As Global.System.Data.DataColumn
        
        Private column予備チェック01 As Global.System.Data.DataColumn
        
        Private column予備チェック02 As Global.System.Data.DataColumn
        
        Private column予備チェック03 As Global.System.Data.DataColumn
        
        Private column予備チェック04 As Global.System.Data.DataColumn
        
        Private column予備チェック05 As Global.System.Data.DataColumn
        
        Private column予備日付01 As Global.System.Data.DataColumn
        
        Private column予備日付02 As Global.System.Data.DataColumn
        
        Private column予備日付03 As Global.System.Data.DataColumn
        
        Private column予備日付04 As Global.System.Data.DataColumn
        
        Private column予備日付05 As Global.System.Data.DataColumn
        
        Private column環境DB_バックアップ用 As Global.System.Data.DataColumn
        
        Private columnサーバー機利用 As Global.System.Data.DataColumn
        
        Private columnエクスプローラ As Global.System.Data.DataColumn
        
        Private columnメモ帳 As Global.System.Data.DataColumn
        
        Private columnエクセル As Global.System.Data.DataColumn
        
        Private columnワード As Global.System.Data.DataColumn
        
        Private columnAccess As Global.System.Data.DataColumn
        
        Private columnプログラム As Global.System.Data.DataColumn
        
        Private columnデータベース As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "TK_環境設定"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property メインDBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnメインDB
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property プログラムDBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnプログラムDB
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property WORKDBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWORKDB
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 環境DBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column環境DB
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property バックアップフォルダColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnバックアップフォルダ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property アイコンフォルダColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnアイコンフォルダ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SUN1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSUN1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MON1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMON1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TUE1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTUE1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property WED1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnWED1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property THU1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTHU1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FRI1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFRI1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SAT1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSAT1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SUN2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSUN2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MON2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMON2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TUE2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTUE2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property WED2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnWED2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property THU2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTHU2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FRI2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFRI2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SAT2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSAT2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property システム管理DBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnシステム管理DB
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 郵便番号マスターDBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column郵便番号マスターDB
            End Get
        End Property
        
    End Class
    
End Class
