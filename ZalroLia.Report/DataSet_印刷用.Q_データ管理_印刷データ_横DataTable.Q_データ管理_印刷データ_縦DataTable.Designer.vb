Partial Public Class DataSet_印刷用
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Q_データ管理_印刷データ_横DataTable
        Inherits Global.System.Data.TypedTableBase(Of Q_データ管理_印刷データ_横Row)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Q_データ管理_印刷データ_横RowDeleted As Q_データ管理_印刷データ_横RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddQ_データ管理_印刷データ_横Row(ByVal row As Q_データ管理_印刷データ_横Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddQ_データ管理_印刷データ_横Row(ByVal データ管理ID As Integer, ByVal データ種類ID As Double, ByVal 説明 As String, ByVal 保管場所 As String, ByVal 追番 As Double, ByVal スキャナー取り込み区分 As Boolean, ByVal 画像縦横 As String, ByVal 分類ID01 As Double, ByVal 分類ID02 As Double, ByVal 分類ID03 As Double, ByVal 分類ID04 As Double, ByVal 分類ID05 As Double) As Q_データ管理_印刷データ_横Row
            Dim rowQ_データ管理_印刷データ_横Row As Q_データ管理_印刷データ_横Row = CType(Me.NewRow,Q_データ管理_印刷データ_横Row)
            Dim columnValuesArray() As Object = New Object() {データ管理ID, データ種類ID, 説明, 保管場所, 追番, スキャナー取り込み区分, 画像縦横, 分類ID01, 分類ID02, 分類ID03, 分類ID04, 分類ID05}
            rowQ_データ管理_印刷データ_横Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowQ_データ管理_印刷データ_横Row)
            Return rowQ_データ管理_印刷データ_横Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByデータ管理ID(ByVal データ管理ID As Integer) As Q_データ管理_印刷データ_横Row
            Return CType(Me.Rows.Find(New Object() {データ管理ID}),Q_データ管理_印刷データ_横Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Q_データ管理_印刷データ_横DataTable = CType(MyBase.Clone,Q_データ管理_印刷データ_横DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Q_データ管理_印刷データ_横DataTable()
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
        Public Function NewQ_データ管理_印刷データ_横Row() As Q_データ管理_印刷データ_横Row
            Return CType(Me.NewRow,Q_データ管理_印刷データ_横Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Q_データ管理_印刷データ_横Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Q_データ管理_印刷データ_横Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent Q_データ管理_印刷データ_横RowChanged(Me, New Q_データ管理_印刷データ_横RowChangeEvent(CType(e.Row,Q_データ管理_印刷データ_横Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent Q_データ管理_印刷データ_横RowChanging(Me, New Q_データ管理_印刷データ_横RowChangeEvent(CType(e.Row,Q_データ管理_印刷データ_横Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent Q_データ管理_印刷データ_横RowDeleted(Me, New Q_データ管理_印刷データ_横RowChangeEvent(CType(e.Row,Q_データ管理_印刷データ_横Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent Q_データ管理_印刷データ_横RowDeleting(Me, New Q_データ管理_印刷データ_横RowChangeEvent(CType(e.Row,Q_データ管理_印刷データ_横Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveQ_データ管理_印刷データ_横Row(ByVal row As Q_データ管理_印刷データ_横Row)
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
            attribute2.FixedValue = "Q_データ管理_印刷データ_横DataTable"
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
    Partial Public Class Q_データ管理_印刷データ_縦DataTable
        Inherits Global.System.Data.TypedTableBase(Of Q_データ管理_印刷データ_縦Row)
        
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
            Me.TableName = "Q_データ管理_印刷データ_縦"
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As Q_データ管理_印刷データ_縦Row
            Get
                Return CType(Me.Rows(index),Q_データ管理_印刷データ_縦Row)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Q_データ管理_印刷データ_縦RowChanging As Q_データ管理_印刷データ_縦RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Q_データ管理_印刷データ_縦RowChanged As Q_データ管理_印刷データ_縦RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Q_データ管理_印刷データ_縦RowDeleting As Q_データ管理_印刷データ_縦RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Q_データ管理_印刷データ_縦RowDeleted As Q_データ管理_印刷データ_縦RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddQ_データ管理_印刷データ_縦Row(ByVal row As Q_データ管理_印刷データ_縦Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddQ_データ管理_印刷データ_縦Row(ByVal データ管理ID As Integer, ByVal データ種類ID As Double, ByVal 説明 As String, ByVal 保管場所 As String, ByVal 追番 As Double, ByVal スキャナー取り込み区分 As Boolean, ByVal 画像縦横 As String, ByVal 分類ID01 As Double, ByVal 分類ID02 As Double, ByVal 分類ID03 As Double, ByVal 分類ID04 As Double, ByVal 分類ID05 As Double) As Q_データ管理_印刷データ_縦Row
            Dim rowQ_データ管理_印刷データ_縦Row As Q_データ管理_印刷データ_縦Row = CType(Me.NewRow,Q_データ管理_印刷データ_縦Row)
            Dim columnValuesArray() As Object = New Object() {データ管理ID, データ種類ID, 説明, 保管場所, 追番, スキャナー取り込み区分, 画像縦横, 分類ID01, 分類ID02, 分類ID03, 分類ID04, 分類ID05}
            rowQ_データ管理_印刷データ_縦Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowQ_データ管理_印刷データ_縦Row)
            Return rowQ_データ管理_印刷データ_縦Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByデータ管理ID(ByVal データ管理ID As Integer) As Q_データ管理_印刷データ_縦Row
            Return CType(Me.Rows.Find(New Object() {データ管理ID}),Q_データ管理_印刷データ_縦Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Q_データ管理_印刷データ_縦DataTable = CType(MyBase.Clone,Q_データ管理_印刷データ_縦DataTable)
            cln.InitVars
            Return cln
        End Function
        
    End Class
    
End Class
