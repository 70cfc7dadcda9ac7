Partial Public Class DataSet_印刷用
    Inherits Global.System.Data.DataSet
    
    Partial Public Class TK_環境設定DataTable
        Inherits Global.System.Data.TypedTableBase(Of TK_環境設定Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnメインDB = New Global.System.Data.DataColumn("メインDB", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnメインDB)
            Me.columnプログラムDB = New Global.System.Data.DataColumn("プログラムDB", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnプログラムDB)
            Me.columnWORKDB = New Global.System.Data.DataColumn("WORKDB", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWORKDB)
            Me.column環境DB = New Global.System.Data.DataColumn("環境DB", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column環境DB)
            Me.columnバックアップフォルダ = New Global.System.Data.DataColumn("バックアップフォルダ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnバックアップフォルダ)
            Me.columnアイコンフォルダ = New Global.System.Data.DataColumn("アイコンフォルダ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnアイコンフォルダ)
            Me.columnSUN1 = New Global.System.Data.DataColumn("SUN1", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSUN1)
            Me.columnMON1 = New Global.System.Data.DataColumn("MON1", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMON1)
            Me.columnTUE1 = New Global.System.Data.DataColumn("TUE1", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTUE1)
            Me.columnWED1 = New Global.System.Data.DataColumn("WED1", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWED1)
            Me.columnTHU1 = New Global.System.Data.DataColumn("THU1", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTHU1)
            Me.columnFRI1 = New Global.System.Data.DataColumn("FRI1", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFRI1)
            Me.columnSAT1 = New Global.System.Data.DataColumn("SAT1", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSAT1)
            Me.columnSUN2 = New Global.System.Data.DataColumn("SUN2", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSUN2)
            Me.columnMON2 = New Global.System.Data.DataColumn("MON2", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMON2)
            Me.columnTUE2 = New Global.System.Data.DataColumn("TUE2", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTUE2)
            Me.columnWED2 = New Global.System.Data.DataColumn("WED2", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWED2)
            Me.columnTHU2 = New Global.System.Data.DataColumn("THU2", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTHU2)
            Me.columnFRI2 = New Global.System.Data.DataColumn("FRI2", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFRI2)
            Me.columnSAT2 = New Global.System.Data.DataColumn("SAT2", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSAT2)
            Me.columnシステム管理DB = New Global.System.Data.DataColumn("システム管理DB", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnシステム管理DB)
            Me.column郵便番号マスターDB = New Global.System.Data.DataColumn("郵便番号マスターDB", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column郵便番号マスターDB)
            Me.column履歴DB = New Global.System.Data.DataColumn("履歴DB", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column履歴DB)
            Me.column画像フォルダ = New Global.System.Data.DataColumn("画像フォルダ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column画像フォルダ)
            Me.column画像編集プログラム = New Global.System.Data.DataColumn("画像編集プログラム", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column画像編集プログラム)
            Me.columnコンピュータ名 = New Global.System.Data.DataColumn("コンピュータ名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnコンピュータ名)
            Me.column画像履歴フォルダ = New Global.System.Data.DataColumn("画像履歴フォルダ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column画像履歴フォルダ)
            Me.column印刷設定 = New Global.System.Data.DataColumn("印刷設定", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column印刷設定)
            Me.column受信データフォルダ = New Global.System.Data.DataColumn("受信データフォルダ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column受信データフォルダ)
            Me.column送信データフォルダ = New Global.System.Data.DataColumn("送信データフォルダ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column送信データフォルダ)
            Me.column受信履歴データフォルダ = New Global.System.Data.DataColumn("受信履歴データフォルダ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column受信履歴データフォルダ)
            Me.column送信履歴データフォルダ = New Global.System.Data.DataColumn("送信履歴データフォルダ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column送信履歴データフォルダ)
            Me.column利用者ID = New Global.System.Data.DataColumn("利用者ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column利用者ID)
            Me.columnマスターDB = New Global.System.Data.DataColumn("マスターDB", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnマスターDB)
            Me.columnインターネット送信DB_空 = New Global.System.Data.DataColumn("インターネット送信DB_空", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnインターネット送信DB_空)
            Me.columnインターネット送信DB = New Global.System.Data.DataColumn("インターネット送信DB", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnインターネット送信DB)
            Me.columnシステムフォルダ = New Global.System.Data.DataColumn("システムフォルダ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnシステムフォルダ)
            Me.columnメインDBフォルダ = New Global.System.Data.DataColumn("メインDBフォルダ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnメインDBフォルダ)
            Me.column予備文字01 = New Global.System.Data.DataColumn("予備文字01", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column予備文字01)
            Me.column予備文字02 = New Global.System.Data.DataColumn("予備文字02", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column予備文字02)
            Me.column予備文字03 = New Global.System.Data.DataColumn("予備文字03", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column予備文字03)
            Me.column予備文字04 = New Global.System.Data.DataColumn("予備文字04", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column予備文字04)
            Me.column予備文字05 = New Global.System.Data.DataColumn("予備文字05", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column予備文字05)
            Me.column予備文字06 = New Global.System.Data.DataColumn("予備文字06", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column予備文字06)
            Me.column予備文字07 = New Global.System.Data.DataColumn("予備文字07", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column予備文字07)
            Me.column予備文字08 = New Global.System.Data.DataColumn("予備文字08", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column予備文字08)
            Me.column予備文字09 = New Global.System.Data.DataColumn("予備文字09", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column予備文字09)
            Me.column予備文字10 = New Global.System.Data.DataColumn("予備文字10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column予備文字10)
            Me.column予備数字01 = New Global.System.Data.DataColumn("予備数字01", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column予備数字01)
            Me.column予備数字02 = New Global.System.Data.DataColumn("予備数字02", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column予備数字02)
            Me.column予備数字03 = New Global.System.Data.DataColumn("予備数字03", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column予備数字03)
            Me.column予備数字04 = New Global.System.Data.DataColumn("予備数字04", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column予備数字04)
            Me.column予備数字05 = New Global.System.Data.DataColumn("予備数字05", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column予備数字05)
            Me.column予備数字06 = New Global.System.Data.DataColumn("予備数字06", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column予備数字06)
            Me.column予備数字07 = New Global.System.Data.DataColumn("予備数字07", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column予備数字07)
            Me.column予備数字08 = New Global.System.Data.DataColumn("予備数字08", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column予備数字08)
            Me.column予備数字09 = New Global.System.Data.DataColumn("予備数字09", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column予備数字09)
            Me.column予備数字10 = New Global.System.Data.DataColumn("予備数字10", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column予備数字10)
            Me.column予備チェック01 = New Global.System.Data.DataColumn("予備チェック01", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column予備チェック01)
            Me.column予備チェック02 = New Global.System.Data.DataColumn("予備チェック02", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column予備チェック02)
            Me.column予備チェック03 = New Global.System.Data.DataColumn("予備チェック03", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column予備チェック03)
            Me.column予備チェック04 = New Global.System.Data.DataColumn("予備チェック04", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column予備チェック04)
            Me.column予備チェック05 = New Global.System.Data.DataColumn("予備チェック05", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column予備チェック05)
            Me.column予備日付01 = New Global.System.Data.DataColumn("予備日付01", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column予備日付01)
            Me.column予備日付02 = New Global.System.Data.DataColumn("予備日付02", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column予備日付02)
            Me.column予備日付03 = New Global.System.Data.DataColumn("予備日付03", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column予備日付03)
            Me.column予備日付04 = New Global.System.Data.DataColumn("予備日付04", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column予備日付04)
            Me.column予備日付05 = New Global.System.Data.DataColumn("予備日付05", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column予備日付05)
            Me.column環境DB_バックアップ用 = New Global.System.Data.DataColumn("環境DB_バックアップ用", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column環境DB_バックアップ用)
            Me.columnサーバー機利用 = New Global.System.Data.DataColumn("サーバー機利用", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnサーバー機利用)
            Me.columnエクスプローラ = New Global.System.Data.DataColumn("エクスプローラ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnエクスプローラ)
            Me.columnメモ帳 = New Global.System.Data.DataColumn("メモ帳", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnメモ帳)
            Me.columnエクセル = New Global.System.Data.DataColumn("エクセル", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnエクセル)
            Me.columnワード = New Global.System.Data.DataColumn("ワード", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnワード)
            Me.columnAccess = New Global.System.Data.DataColumn("Access", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccess)
            Me.columnプログラム = New Global.System.Data.DataColumn("プログラム", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnプログラム)
            Me.columnデータベース = New Global.System.Data.DataColumn("データベース", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnデータベース)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
            Me.columnメインDB.MaxLength = 100
            Me.columnプログラムDB.MaxLength = 100
            Me.columnWORKDB.MaxLength = 100
            Me.column環境DB.MaxLength = 100
            Me.columnバックアップフォルダ.MaxLength = 100
            Me.columnアイコンフォルダ.MaxLength = 100
            Me.columnシステム管理DB.MaxLength = 100
            Me.column郵便番号マスターDB.MaxLength = 100
            Me.column履歴DB.MaxLength = 100
            Me.column画像フォルダ.MaxLength = 50
            Me.column画像編集プログラム.MaxLength = 100
            Me.columnコンピュータ名.MaxLength = 50
            Me.column画像履歴フォルダ.MaxLength = 50
            Me.column受信データフォルダ.MaxLength = 50
            Me.column送信データフォルダ.MaxLength = 50
            Me.column受信履歴データフォルダ.MaxLength = 100
            Me.column送信履歴データフォルダ.MaxLength = 100
            Me.column利用者ID.MaxLength = 50
            Me.columnマスターDB.MaxLength = 100
            Me.columnインターネット送信DB_空.MaxLength = 100
            Me.columnインターネット送信DB.MaxLength = 100
            Me.columnシステムフォルダ.MaxLength = 100
            Me.columnメインDBフォルダ.MaxLength = 100
            Me.column予備文字01.MaxLength = 255
            Me.column予備文字02.MaxLength = 255
            Me.column予備文字03.MaxLength = 255
            Me.column予備文字04.MaxLength = 255
            Me.column予備文字05.MaxLength = 255
            Me.column予備文字06.MaxLength = 255
            Me.column予備文字07.MaxLength = 255
            Me.column予備文字08.MaxLength = 255
            Me.column予備文字09.MaxLength = 255
            Me.column予備文字10.MaxLength = 255
            Me.column環境DB_バックアップ用.MaxLength = 100
            Me.columnエクスプローラ.MaxLength = 255
            Me.columnメモ帳.MaxLength = 255
            Me.columnエクセル.MaxLength = 255
            Me.columnワード.MaxLength = 255
            Me.columnAccess.MaxLength = 255
            Me.columnプログラム.MaxLength = 255
            Me.columnデータベース.MaxLength = 255
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewTK_環境設定Row() As TK_環境設定Row
            Return CType(Me.NewRow,TK_環境設定Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TK_環境設定Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TK_環境設定Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent TK_環境設定RowChanged(Me, New TK_環境設定RowChangeEvent(CType(e.Row,TK_環境設定Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent TK_環境設定RowChanging(Me, New TK_環境設定RowChangeEvent(CType(e.Row,TK_環境設定Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent TK_環境設定RowDeleted(Me, New TK_環境設定RowChangeEvent(CType(e.Row,TK_環境設定Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent TK_環境設定RowDeleting(Me, New TK_環境設定RowChangeEvent(CType(e.Row,TK_環境設定Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveTK_環境設定Row(ByVal row As TK_環境設定Row)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As DataSet_印刷用 = New DataSet_印刷用
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "TK_環境設定DataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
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
    
End Class
