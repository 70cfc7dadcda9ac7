Option Strict Off
Option Explicit On

Partial Public Class DataSet_印刷用
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Q_データ管理_印刷データDataTable
        Inherits Global.System.Data.TypedTableBase(Of Q_データ管理_印刷データRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Q_データ管理_印刷データRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Q_データ管理_印刷データRowChangedEvent) Is Nothing) Then
                RaiseEvent Q_データ管理_印刷データRowChanged(Me, New Q_データ管理_印刷データRowChangeEvent(CType(e.Row,Q_データ管理_印刷データRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Q_データ管理_印刷データRowChangingEvent) Is Nothing) Then
                RaiseEvent Q_データ管理_印刷データRowChanging(Me, New Q_データ管理_印刷データRowChangeEvent(CType(e.Row,Q_データ管理_印刷データRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Q_データ管理_印刷データRowDeletedEvent) Is Nothing) Then
                RaiseEvent Q_データ管理_印刷データRowDeleted(Me, New Q_データ管理_印刷データRowChangeEvent(CType(e.Row,Q_データ管理_印刷データRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Q_データ管理_印刷データRowDeletingEvent) Is Nothing) Then
                RaiseEvent Q_データ管理_印刷データRowDeleting(Me, New Q_データ管理_印刷データRowChangeEvent(CType(e.Row,Q_データ管理_印刷データRow), e.Action))
            End If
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
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class Q_データ管理_印刷データ_横Row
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
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Q_データ管理_印刷データ_横' にある列 'スキャナー取り込み区分' の値は DBNull です" & _
                            "。", e)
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 分類ID01() As Double
            Get
                Try 
                    Return CType(Me(Me.tableQ_データ管理_印刷データ_横.分類ID01Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Q_データ管理_印刷データ_横' にある列 '分類ID01' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_データ管理_印刷データ_横.分類ID01Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 分類ID02() As Double
            Get
                Try 
                    Return CType(Me(Me.tableQ_データ管理_印刷データ_横.分類ID02Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Q_データ管理_印刷データ_横' にある列 '分類ID02' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_データ管理_印刷データ_横.分類ID02Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 分類ID03() As Double
            Get
                Try 
                    Return CType(Me(Me.tableQ_データ管理_印刷データ_横.分類ID03Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Q_データ管理_印刷データ_横' にある列 '分類ID03' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_データ管理_印刷データ_横.分類ID03Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 分類ID04() As Double
            Get
                Try 
                    Return CType(Me(Me.tableQ_データ管理_印刷データ_横.分類ID04Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Q_データ管理_印刷データ_横' にある列 '分類ID04' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_データ管理_印刷データ_横.分類ID04Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 分類ID05() As Double
            Get
                Try 
                    Return CType(Me(Me.tableQ_データ管理_印刷データ_横.分類ID05Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Q_データ管理_印刷データ_横' にある列 '分類ID05' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_データ管理_印刷データ_横.分類ID05Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isデータ種類IDNull() As Boolean
            Return Me.IsNull(Me.tableQ_データ管理_印刷データ_横.データ種類IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setデータ種類IDNull()
            Me(Me.tableQ_データ管理_印刷データ_横.データ種類IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is説明Null() As Boolean
            Return Me.IsNull(Me.tableQ_データ管理_印刷データ_横.説明Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set説明Null()
            Me(Me.tableQ_データ管理_印刷データ_横.説明Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is保管場所Null() As Boolean
            Return Me.IsNull(Me.tableQ_データ管理_印刷データ_横.保管場所Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set保管場所Null()
            Me(Me.tableQ_データ管理_印刷データ_横.保管場所Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is追番Null() As Boolean
            Return Me.IsNull(Me.tableQ_データ管理_印刷データ_横.追番Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set追番Null()
            Me(Me.tableQ_データ管理_印刷データ_横.追番Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isスキャナー取り込み区分Null() As Boolean
            Return Me.IsNull(Me.tableQ_データ管理_印刷データ_横.スキャナー取り込み区分Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setスキャナー取り込み区分Null()
            Me(Me.tableQ_データ管理_印刷データ_横.スキャナー取り込み区分Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is画像縦横Null() As Boolean
            Return Me.IsNull(Me.tableQ_データ管理_印刷データ_横.画像縦横Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set画像縦横Null()
            Me(Me.tableQ_データ管理_印刷データ_横.画像縦横Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is分類ID01Null() As Boolean
            Return Me.IsNull(Me.tableQ_データ管理_印刷データ_横.分類ID01Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set分類ID01Null()
            Me(Me.tableQ_データ管理_印刷データ_横.分類ID01Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is分類ID02Null() As Boolean
            Return Me.IsNull(Me.tableQ_データ管理_印刷データ_横.分類ID02Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set分類ID02Null()
            Me(Me.tableQ_データ管理_印刷データ_横.分類ID02Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is分類ID03Null() As Boolean
            Return Me.IsNull(Me.tableQ_データ管理_印刷データ_横.分類ID03Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set分類ID03Null()
            Me(Me.tableQ_データ管理_印刷データ_横.分類ID03Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is分類ID04Null() As Boolean
            Return Me.IsNull(Me.tableQ_データ管理_印刷データ_横.分類ID04Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set分類ID04Null()
            Me(Me.tableQ_データ管理_印刷データ_横.分類ID04Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is分類ID05Null() As Boolean
            Return Me.IsNull(Me.tableQ_データ管理_印刷データ_横.分類ID05Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set分類ID05Null()
            Me(Me.tableQ_データ管理_印刷データ_横.分類ID05Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class Q_データ管理_印刷データ_縦Row
        Inherits Global.System.Data.DataRow
        
        Private tableQ_データ管理_印刷データ_縦 As Q_データ管理_印刷データ_縦DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableQ_データ管理_印刷データ_縦 = CType(Me.Table,Q_データ管理_印刷データ_縦DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property データ管理ID() As Integer
            Get
                Return CType(Me(Me.tableQ_データ管理_印刷データ_縦.データ管理IDColumn),Integer)
            End Get
            Set
                Me(Me.tableQ_データ管理_印刷データ_縦.データ管理IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property データ種類ID() As Double
            Get
                Try 
                    Return CType(Me(Me.tableQ_データ管理_印刷データ_縦.データ種類IDColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Q_データ管理_印刷データ_縦' にある列 'データ種類ID' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_データ管理_印刷データ_縦.データ種類IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 説明() As String
            Get
                Try 
                    Return CType(Me(Me.tableQ_データ管理_印刷データ_縦.説明Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Q_データ管理_印刷データ_縦' にある列 '説明' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_データ管理_印刷データ_縦.説明Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 保管場所() As String
            Get
                Try 
                    Return CType(Me(Me.tableQ_データ管理_印刷データ_縦.保管場所Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Q_データ管理_印刷データ_縦' にある列 '保管場所' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_データ管理_印刷データ_縦.保管場所Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 追番() As Double
            Get
                Try 
                    Return CType(Me(Me.tableQ_データ管理_印刷データ_縦.追番Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Q_データ管理_印刷データ_縦' にある列 '追番' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableQ_データ管理_印刷データ_縦.追番Column) = value
            End Set
        End Property
        
    End Class
    
End Class
