Option Strict Off
Option Explicit On

Partial Public Class DataSet_印刷用
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Q_データ管理_印刷データDataTable
        Inherits Global.System.Data.TypedTableBase(Of Q_データ管理_印刷データRow)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Q_データ管理_印刷データRowDeleting As Q_データ管理_印刷データRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Q_データ管理_印刷データRowDeleted As Q_データ管理_印刷データRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddQ_データ管理_印刷データRow(ByVal row As Q_データ管理_印刷データRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddQ_データ管理_印刷データRow(ByVal データ管理ID As Integer, ByVal データ種類ID As Double, ByVal 説明 As String, ByVal 保管場所 As String, ByVal 追番 As Double, ByVal スキャナー取り込み区分 As Boolean, ByVal 画像縦横 As String, ByVal 分類ID01 As Double, ByVal 分類ID02 As Double, ByVal 分類ID03 As Double, ByVal 分類ID04 As Double, ByVal 分類ID05 As Double) As Q_データ管理_印刷データRow
            Dim rowQ_データ管理_印刷データRow As Q_データ管理_印刷データRow = CType(Me.NewRow,Q_データ管理_印刷データRow)
            Dim columnValuesArray() As Object = New Object() {データ管理ID, データ種類ID, 説明, 保管場所, 追番, スキャナー取り込み区分, 画像縦横, 分類ID01, 分類ID02, 分類ID03, 分類ID04, 分類ID05}
            rowQ_データ管理_印刷データRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowQ_データ管理_印刷データRow)
            Return rowQ_データ管理_印刷データRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByデータ管理ID(ByVal データ管理ID As Integer) As Q_データ管理_印刷データRow
            Return CType(Me.Rows.Find(New Object() {データ管理ID}),Q_データ管理_印刷データRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Q_データ管理_印刷データDataTable = CType(MyBase.Clone,Q_データ管理_印刷データDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Q_データ管理_印刷データDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnデータ管理ID = MyBase.Columns("データ管理ID")
            Me.columnデータ種類ID = MyBase.Columns("データ種類ID")
            Me.column説明 = MyBase.Columns("説明")
            Me.column保管場所 = MyBase.Columns("保管場所")
            Me.column追番 = MyBase.Columns("追番")
            Me.columnスキャナー取り込み区分 = MyBase.Columns("スキャナー取り込み区分")
            Me.column画像縦横 = MyBase.Columns("画像縦横")
            Me.column分類ID01 = MyBase.Columns("分類ID01")
            Me.column分類ID02 = MyBase.Columns("分類ID02")
            Me.column分類ID03 = MyBase.Columns("分類ID03")
            Me.column分類ID04 = MyBase.Columns("分類ID04")
            Me.column分類ID05 = MyBase.Columns("分類ID05")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnデータ管理ID = New Global.System.Data.DataColumn("データ管理ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnデータ管理ID)
            Me.columnデータ種類ID = New Global.System.Data.DataColumn("データ種類ID", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnデータ種類ID)
            Me.column説明 = New Global.System.Data.DataColumn("説明", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column説明)
            Me.column保管場所 = New Global.System.Data.DataColumn("保管場所", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column保管場所)
            Me.column追番 = New Global.System.Data.DataColumn("追番", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column追番)
            Me.columnスキャナー取り込み区分 = New Global.System.Data.DataColumn("スキャナー取り込み区分", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnスキャナー取り込み区分)
            Me.column画像縦横 = New Global.System.Data.DataColumn("画像縦横", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column画像縦横)
            Me.column分類ID01 = New Global.System.Data.DataColumn("分類ID01", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column分類ID01)
            Me.column分類ID02 = New Global.System.Data.DataColumn("分類ID02", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column分類ID02)
            Me.column分類ID03 = New Global.System.Data.DataColumn("分類ID03", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column分類ID03)
            Me.column分類ID04 = New Global.System.Data.DataColumn("分類ID04", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column分類ID04)
            Me.column分類ID05 = New Global.System.Data.DataColumn("分類ID05", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column分類ID05)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnデータ管理ID}, true))
            Me.columnデータ管理ID.AllowDBNull = false
            Me.columnデータ管理ID.Unique = true
            Me.column説明.MaxLength = 255
            Me.column保管場所.MaxLength = 255
            Me.column画像縦横.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewQ_データ管理_印刷データRow() As Q_データ管理_印刷データRow
            Return CType(Me.NewRow,Q_データ管理_印刷データRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Q_データ管理_印刷データRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Q_データ管理_印刷データRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent Q_データ管理_印刷データRowChanged(Me, New Q_データ管理_印刷データRowChangeEvent(CType(e.Row,Q_データ管理_印刷データRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent Q_データ管理_印刷データRowChanging(Me, New Q_データ管理_印刷データRowChangeEvent(CType(e.Row,Q_データ管理_印刷データRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent Q_データ管理_印刷データRowDeleted(Me, New Q_データ管理_印刷データRowChangeEvent(CType(e.Row,Q_データ管理_印刷データRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent Q_データ管理_印刷データRowDeleting(Me, New Q_データ管理_印刷データRowChangeEvent(CType(e.Row,Q_データ管理_印刷データRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveQ_データ管理_印刷データRow(ByVal row As Q_データ管理_印刷データRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DataSet_印刷用 = New DataSet_印刷用()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "Q_データ管理_印刷データDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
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
