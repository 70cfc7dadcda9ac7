Option Strict Off
Option Explicit On

Partial Public Class DataSet_印刷用
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T_データ管理DataTable
        Inherits Global.System.Data.TypedTableBase(Of T_データ管理Row)
        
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
            Me.column備考 = New Global.System.Data.DataColumn("備考", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column備考)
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
            Me.column追番 = New Global.System.Data.DataColumn("追番", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column追番)
            Me.columnスキャナー取り込み区分 = New Global.System.Data.DataColumn("スキャナー取り込み区分", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnスキャナー取り込み区分)
            Me.column保管フォルダ = New Global.System.Data.DataColumn("保管フォルダ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column保管フォルダ)
            Me.column画像縦横 = New Global.System.Data.DataColumn("画像縦横", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column画像縦横)
            Me.column文字項目01 = New Global.System.Data.DataColumn("文字項目01", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column文字項目01)
            Me.column文字項目02 = New Global.System.Data.DataColumn("文字項目02", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column文字項目02)
            Me.column文字項目03 = New Global.System.Data.DataColumn("文字項目03", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column文字項目03)
            Me.column文字項目04 = New Global.System.Data.DataColumn("文字項目04", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column文字項目04)
            Me.column文字項目05 = New Global.System.Data.DataColumn("文字項目05", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column文字項目05)
            Me.column文字項目06 = New Global.System.Data.DataColumn("文字項目06", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column文字項目06)
            Me.column文字項目07 = New Global.System.Data.DataColumn("文字項目07", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column文字項目07)
            Me.column文字項目08 = New Global.System.Data.DataColumn("文字項目08", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column文字項目08)
            Me.column文字項目09 = New Global.System.Data.DataColumn("文字項目09", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column文字項目09)
            Me.column文字項目10 = New Global.System.Data.DataColumn("文字項目10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column文字項目10)
            Me.column文字項目11 = New Global.System.Data.DataColumn("文字項目11", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column文字項目11)
            Me.column文字項目12 = New Global.System.Data.DataColumn("文字項目12", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column文字項目12)
            Me.column文字項目13 = New Global.System.Data.DataColumn("文字項目13", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column文字項目13)
            Me.column文字項目14 = New Global.System.Data.DataColumn("文字項目14", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column文字項目14)
            Me.column文字項目15 = New Global.System.Data.DataColumn("文字項目15", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column文字項目15)
            Me.column文字項目16 = New Global.System.Data.DataColumn("文字項目16", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column文字項目16)
            Me.column文字項目17 = New Global.System.Data.DataColumn("文字項目17", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column文字項目17)
            Me.column文字項目18 = New Global.System.Data.DataColumn("文字項目18", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column文字項目18)
            Me.column文字項目19 = New Global.System.Data.DataColumn("文字項目19", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column文字項目19)
            Me.column文字項目20 = New Global.System.Data.DataColumn("文字項目20", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column文字項目20)
            Me.column数字項目01 = New Global.System.Data.DataColumn("数字項目01", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column数字項目01)
            Me.column数字項目02 = New Global.System.Data.DataColumn("数字項目02", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column数字項目02)
            Me.column数字項目03 = New Global.System.Data.DataColumn("数字項目03", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column数字項目03)
            Me.column数字項目04 = New Global.System.Data.DataColumn("数字項目04", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column数字項目04)
            Me.column数字項目05 = New Global.System.Data.DataColumn("数字項目05", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column数字項目05)
            Me.column数字項目06 = New Global.System.Data.DataColumn("数字項目06", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column数字項目06)
            Me.column数字項目07 = New Global.System.Data.DataColumn("数字項目07", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column数字項目07)
            Me.column数字項目08 = New Global.System.Data.DataColumn("数字項目08", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column数字項目08)
            Me.column数字項目09 = New Global.System.Data.DataColumn("数字項目09", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column数字項目09)
            Me.column数字項目10 = New Global.System.Data.DataColumn("数字項目10", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column数字項目10)
            Me.columnチェック項目01 = New Global.System.Data.DataColumn("チェック項目01", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnチェック項目01)
            Me.columnチェック項目02 = New Global.System.Data.DataColumn("チェック項目02", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnチェック項目02)
            Me.columnチェック項目03 = New Global.System.Data.DataColumn("チェック項目03", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnチェック項目03)
            Me.columnチェック項目04 = New Global.System.Data.DataColumn("チェック項目04", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnチェック項目04)
            Me.columnチェック項目05 = New Global.System.Data.DataColumn("チェック項目05", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnチェック項目05)
            Me.columnチェック項目06 = New Global.System.Data.DataColumn("チェック項目06", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnチェック項目06)
            Me.columnチェック項目07 = New Global.System.Data.DataColumn("チェック項目07", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnチェック項目07)
            Me.columnチェック項目08 = New Global.System.Data.DataColumn("チェック項目08", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnチェック項目08)
            Me.columnチェック項目09 = New Global.System.Data.DataColumn("チェック項目09", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnチェック項目09)
            Me.columnチェック項目10 = New Global.System.Data.DataColumn("チェック項目10", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnチェック項目10)
            Me.column日付項目01 = New Global.System.Data.DataColumn("日付項目01", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column日付項目01)
            Me.column日付項目02 = New Global.System.Data.DataColumn("日付項目02", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column日付項目02)
            Me.column日付項目03 = New Global.System.Data.DataColumn("日付項目03", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column日付項目03)
            Me.column日付項目04 = New Global.System.Data.DataColumn("日付項目04", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column日付項目04)
            Me.column日付項目05 = New Global.System.Data.DataColumn("日付項目05", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column日付項目05)
            Me.column新規作成日 = New Global.System.Data.DataColumn("新規作成日", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column新規作成日)
            Me.column更新日 = New Global.System.Data.DataColumn("更新日", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column更新日)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnデータ管理ID}, true))
            Me.columnデータ管理ID.AllowDBNull = false
            Me.columnデータ管理ID.Unique = true
            Me.column説明.MaxLength = 255
            Me.column保管場所.MaxLength = 255
            Me.column備考.MaxLength = 255
            Me.column保管フォルダ.MaxLength = 255
            Me.column画像縦横.MaxLength = 50
            Me.column文字項目01.MaxLength = 255
            Me.column文字項目02.MaxLength = 255
            Me.column文字項目03.MaxLength = 255
            Me.column文字項目04.MaxLength = 255
            Me.column文字項目05.MaxLength = 255
            Me.column文字項目06.MaxLength = 255
            Me.column文字項目07.MaxLength = 255
            Me.column文字項目08.MaxLength = 255
            Me.column文字項目09.MaxLength = 255
            Me.column文字項目10.MaxLength = 255
            Me.column文字項目11.MaxLength = 255
            Me.column文字項目12.MaxLength = 255
            Me.column文字項目13.MaxLength = 255
            Me.column文字項目14.MaxLength = 255
            Me.column文字項目15.MaxLength = 255
            Me.column文字項目16.MaxLength = 255
            Me.column文字項目17.MaxLength = 255
            Me.column文字項目18.MaxLength = 255
            Me.column文字項目19.MaxLength = 255
            Me.column文字項目20.MaxLength = 255
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewT_データ管理Row() As T_データ管理Row
            Return CType(Me.NewRow,T_データ管理Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New T_データ管理Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(T_データ管理Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent T_データ管理RowChanged(Me, New T_データ管理RowChangeEvent(CType(e.Row,T_データ管理Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent T_データ管理RowChanging(Me, New T_データ管理RowChangeEvent(CType(e.Row,T_データ管理Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent T_データ管理RowDeleted(Me, New T_データ管理RowChangeEvent(CType(e.Row,T_データ管理Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent T_データ管理RowDeleting(Me, New T_データ管理RowChangeEvent(CType(e.Row,T_データ管理Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveT_データ管理Row(ByVal row As T_データ管理Row)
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
            attribute2.FixedValue = "T_データ管理DataTable"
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
    Partial Public Class Q_データ管理_印刷データDataTable
        Inherits Global.System.Data.TypedTableBase(Of Q_データ管理_印刷データRow)
        
        Private columnデータ管理ID As Global.System.Data.DataColumn
        
        Private columnデータ種類ID As Global.System.Data.DataColumn
        
        Private column説明 As Global.System.Data.DataColumn
        
        Private column保管場所 As Global.System.Data.DataColumn
        
        Private column追番 As Global.System.Data.DataColumn
        
        Private columnスキャナー取り込み区分 As Global.System.Data.DataColumn
        
        Private column画像縦横 As Global.System.Data.DataColumn
        
        Private column分類ID01 As Global.System.Data.DataColumn
        
        Private column分類ID02 As Global.System.Data.DataColumn
        
        Private column分類ID03 As Global.System.Data.DataColumn
        
        Private column分類ID04 As Global.System.Data.DataColumn
        
        Private column分類ID05 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Q_データ管理_印刷データ"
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
        Public ReadOnly Property データ管理IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnデータ管理ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property データ種類IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnデータ種類ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 説明Column() As Global.System.Data.DataColumn
            Get
                Return Me.column説明
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 保管場所Column() As Global.System.Data.DataColumn
            Get
                Return Me.column保管場所
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 追番Column() As Global.System.Data.DataColumn
            Get
                Return Me.column追番
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property スキャナー取り込み区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnスキャナー取り込み区分
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 画像縦横Column() As Global.System.Data.DataColumn
            Get
                Return Me.column画像縦横
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 分類ID01Column() As Global.System.Data.DataColumn
            Get
                Return Me.column分類ID01
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 分類ID02Column() As Global.System.Data.DataColumn
            Get
                Return Me.column分類ID02
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 分類ID03Column() As Global.System.Data.DataColumn
            Get
                Return Me.column分類ID03
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 分類ID04Column() As Global.System.Data.DataColumn
            Get
                Return Me.column分類ID04
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 分類ID05Column() As Global.System.Data.DataColumn
            Get
                Return Me.column分類ID05
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Default Public ReadOnly Property Item(ByVal index As Integer) As Q_データ管理_印刷データRow
            Get
                Return CType(Me.Rows(index),Q_データ管理_印刷データRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Q_データ管理_印刷データRowChanging As Q_データ管理_印刷データRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Q_データ管理_印刷データRowChanged As Q_データ管理_印刷データRowChangeEventHandler
        
    End Class
    
End Class
