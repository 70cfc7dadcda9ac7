Namespace DataSet_印刷用TableAdapters
    
    Partial Public Class T_データ管理TableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update(ByVal データ種類ID As Global.System.Nullable(Of Double), ByVal 説明 As String, ByVal 保管場所 As String, ByVal 備考 As String, ByVal 分類ID01 As Global.System.Nullable(Of Double), ByVal 分類ID02 As Global.System.Nullable(Of Double), ByVal 分類ID03 As Global.System.Nullable(Of Double), ByVal 分類ID04 As Global.System.Nullable(Of Double), ByVal 分類ID05 As Global.System.Nullable(Of Double), ByVal 追番 As Global.System.Nullable(Of Double), ByVal スキャナー取り込み区分 As Boolean, ByVal 保管フォルダ As String, ByVal 画像縦横 As String, ByVal 文字項目01 As String, ByVal 文字項目02 As String, ByVal 文字項目03 As String, ByVal 文字項目04 As String, ByVal 文字項目05 As String, ByVal 文字項目06 As String, ByVal 文字項目07 As String, ByVal 文字項目08 As String, ByVal 文字項目09 As String, ByVal 文字項目10 As String, ByVal 文字項目11 As String, ByVal 文字項目12 As String, ByVal 文字項目13 As String, ByVal 文字項目14 As String, ByVal 文字項目15 As String, ByVal 文字項目16 As String, ByVal 文字項目17 As String, ByVal 文字項目18 As String, ByVal 文字項目19 As String, ByVal 文字項目20 As String, ByVal 数字項目01 As Global.System.Nullable(Of Double), ByVal 数字項目02 As Global.System.Nullable(Of Double), ByVal 数字項目03 As Global.System.Nullable(Of Double), ByVal 数字項目04 As Global.System.Nullable(Of Double), ByVal 数字項目05 As Global.System.Nullable(Of Double), ByVal 数字項目06 As Global.System.Nullable(Of Double), ByVal 数字項目07 As Global.System.Nullable(Of Double), ByVal 数字項目08 As Global.System.Nullable(Of Double), ByVal 数字項目09 As Global.System.Nullable(Of Double), ByVal 数字項目10 As Global.System.Nullable(Of Double), ByVal チェック項目01 As Boolean, ByVal チェック項目02 As Boolean, ByVal チェック項目03 As Boolean, ByVal チェック項目04 As Boolean, ByVal チェック項目05 As Boolean, ByVal チェック項目06 As Boolean, ByVal チェック項目07 As Boolean, ByVal チェック項目08 As Boolean, ByVal チェック項目09 As Boolean, ByVal チェック項目10 As Boolean, ByVal 日付項目01 As Global.System.Nullable(Of Date), ByVal 日付項目02 As Global.System.Nullable(Of Date), ByVal 日付項目03 As Global.System.Nullable(Of Date), ByVal 日付項目04 As Global.System.Nullable(Of Date), ByVal 日付項目05 As Global.System.Nullable(Of Date), ByVal 新規作成日 As Global.System.Nullable(Of Date), ByVal 更新日 As Global.System.Nullable(Of Date), ByVal Original_データ管理ID As Global.System.Nullable(Of Integer), ByVal Original_データ種類ID As Global.System.Nullable(Of Double), ByVal Original_説明 As String, ByVal Original_保管場所 As String, ByVal Original_備考 As String, ByVal Original_分類ID01 As Global.System.Nullable(Of Double), ByVal Original_分類ID02 As Global.System.Nullable(Of Double), ByVal Original_分類ID03 As Global.System.Nullable(Of Double), ByVal Original_分類ID04 As Global.System.Nullable(Of Double), ByVal Original_分類ID05 As Global.System.Nullable(Of Double), ByVal Original_追番 As Global.System.Nullable(Of Double), ByVal Original_スキャナー取り込み区分 As Boolean, ByVal Original_保管フォルダ As String, ByVal Original_画像縦横 As String, ByVal Original_文字項目01 As String, ByVal Original_文字項目02 As String, ByVal Original_文字項目03 As String, ByVal Original_文字項目04 As String, ByVal Original_文字項目05 As String, ByVal Original_文字項目06 As String, ByVal Original_文字項目07 As String, ByVal Original_文字項目08 As String, ByVal Original_文字項目09 As String, ByVal Original_文字項目10 As String, ByVal Original_文字項目11 As String, ByVal Original_文字項目12 As String, ByVal Original_文字項目13 As String, ByVal Original_文字項目14 As String, ByVal Original_文字項目15 As String, ByVal Original_文字項目16 As String, ByVal Original_文字項目17 As String, ByVal Original_文字項目18 As String, ByVal Original_文字項目19 As String, ByVal Original_文字項目20 As String, ByVal Original_数字項目01 As Global.System.Nullable(Of Double), ByVal Original_数字項目02 As Global.System.Nullable(Of Double), ByVal Original_数字項目03 As Global.System.Nullable(Of Double), ByVal Original_数字項目04 As Global.System.Nullable(Of Double), ByVal Original_数字項目05 As Global.System.Nullable(Of Double), ByVal Original_数字項目06 As Global.System.Nullable(Of Double), ByVal Original_数字項目07 As Global.System.Nullable(Of Double), ByVal Original_数字項目08 As Global.System.Nullable(Of Double), ByVal Original_数字項目09 As Global.System.Nullable(Of Double), ByVal Original_数字項目10 As Global.System.Nullable(Of Double), ByVal Original_チェック項目01 As Boolean, ByVal Original_チェック項目02 As Boolean, ByVal Original_チェック項目03 As Boolean, ByVal Original_チェック項目04 As Boolean, ByVal Original_チェック項目05 As Boolean, ByVal Original_チェック項目06 As Boolean, ByVal Original_チェック項目07 As Boolean, ByVal Original_チェック項目08 As Boolean, ByVal Original_チェック項目09 As Boolean, ByVal Original_チェック項目10 As Boolean, ByVal Original_日付項目01 As Global.System.Nullable(Of Date), ByVal Original_日付項目02 As Global.System.Nullable(Of Date), ByVal Original_日付項目03 As Global.System.Nullable(Of Date), ByVal Original_日付項目04 As Global.System.Nullable(Of Date), ByVal Original_日付項目05 As Global.System.Nullable(Of Date), ByVal Original_新規作成日 As Global.System.Nullable(Of Date), ByVal Original_更新日 As Global.System.Nullable(Of Date)) As Integer
            Return Me.Update(Original_データ管理ID, データ種類ID, 説明, 保管場所, 備考, 分類ID01, 分類ID02, 分類ID03, 分類ID04, 分類ID05, 追番, スキャナー取り込み区分, 保管フォルダ, 画像縦横, 文字項目01, 文字項目02, 文字項目03, 文字項目04, 文字項目05, 文字項目06, 文字項目07, 文字項目08, 文字項目09, 文字項目10, 文字項目11, 文字項目12, 文字項目13, 文字項目14, 文字項目15, 文字項目16, 文字項目17, 文字項目18, 文字項目19, 文字項目20, 数字項目01, 数字項目02, 数字項目03, 数字項目04, 数字項目05, 数字項目06, 数字項目07, 数字項目08, 数字項目09, 数字項目10, チェック項目01, チェック項目02, チェック項目03, チェック項目04, チェック項目05, チェック項目06, チェック項目07, チェック項目08, チェック項目09, チェック項目10, 日付項目01, 日付項目02, 日付項目03, 日付項目04, 日付項目05, 新規作成日, 更新日, Original_データ管理ID, Original_データ種類ID, Original_説明, Original_保管場所, Original_備考, Original_分類ID01, Original_分類ID02, Original_分類ID03, Original_分類ID04, Original_分類ID05, Original_追番, Original_スキャナー取り込み区分, Original_保管フォルダ, Original_画像縦横, Original_文字項目01, Original_文字項目02, Original_文字項目03, Original_文字項目04, Original_文字項目05, Original_文字項目06, Original_文字項目07, Original_文字項目08, Original_文字項目09, Original_文字項目10, Original_文字項目11, Original_文字項目12, Original_文字項目13, Original_文字項目14, Original_文字項目15, Original_文字項目16, Original_文字項目17, Original_文字項目18, Original_文字項目19, Original_文字項目20, Original_数字項目01, Original_数字項目02, Original_数字項目03, Original_数字項目04, Original_数字項目05, Original_数字項目06, Original_数字項目07, Original_数字項目08, Original_数字項目09, Original_数字項目10, Original_チェック項目01, Original_チェック項目02, Original_チェック項目03, Original_チェック項目04, Original_チェック項目05, Original_チェック項目06, Original_チェック項目07, Original_チェック項目08, Original_チェック項目09, Original_チェック項目10, Original_日付項目01, Original_日付項目02, Original_日付項目03, Original_日付項目04, Original_日付項目05, Original_新規作成日, Original_更新日)
        End Function
        
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class Q_データ管理_印刷データTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.System.Data.OleDb.OleDbDataAdapter
        
        Private _connection As Global.System.Data.OleDb.OleDbConnection
        
        Private _transaction As Global.System.Data.OleDb.OleDbTransaction
        
        Private _commandCollection() As Global.System.Data.OleDb.OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.OleDb.OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Property Connection() As Global.System.Data.OleDb.OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),Global.System.Data.OleDb.OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Property Transaction() As Global.System.Data.OleDb.OleDbTransaction
            Get
                Return Me._transaction
            End Get
            Set
                Me._transaction = value
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    Me.CommandCollection(i).Transaction = Me._transaction
                    i = (i + 1)
                Loop
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.DeleteCommand) Is Nothing)) Then
                    Me.Adapter.DeleteCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.InsertCommand) Is Nothing)) Then
                    Me.Adapter.InsertCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.UpdateCommand) Is Nothing)) Then
                    Me.Adapter.UpdateCommand.Transaction = Me._transaction
                End If
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected ReadOnly Property CommandCollection() As Global.System.Data.OleDb.OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "Q_データ管理_印刷データ"
            tableMapping.ColumnMappings.Add("データ管理ID", "データ管理ID")
            tableMapping.ColumnMappings.Add("データ種類ID", "データ種類ID")
            tableMapping.ColumnMappings.Add("説明", "説明")
            tableMapping.ColumnMappings.Add("保管場所", "保管場所")
            tableMapping.ColumnMappings.Add("追番", "追番")
            tableMapping.ColumnMappings.Add("スキャナー取り込み区分", "スキャナー取り込み区分")
            tableMapping.ColumnMappings.Add("画像縦横", "画像縦横")
            tableMapping.ColumnMappings.Add("分類ID01", "分類ID01")
            tableMapping.ColumnMappings.Add("分類ID02", "分類ID02")
            tableMapping.ColumnMappings.Add("分類ID03", "分類ID03")
            tableMapping.ColumnMappings.Add("分類ID04", "分類ID04")
            tableMapping.ColumnMappings.Add("分類ID05", "分類ID05")
            tableMapping.ColumnMappings.Add("グループ01", "グループ01")
            tableMapping.ColumnMappings.Add("グループ02", "グループ02")
            tableMapping.ColumnMappings.Add("グループ03", "グループ03")
            tableMapping.ColumnMappings.Add("グループ04", "グループ04")
            tableMapping.ColumnMappings.Add("グループ05", "グループ05")
            tableMapping.ColumnMappings.Add("グループ", "グループ")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.OleDb.OleDbConnection()
            Me._connection.ConnectionString = My.MySettings.Default.QUAVORO_ManagerConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.OleDb.OleDbCommand(1) {}
            Me._commandCollection(0) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT            データ管理ID, データ種類ID, 説明, 保管場所, 追番, スキャナー取り込み区分, 画像"& _ 
                "縦横, 分類ID01, 分類ID02, 分類ID03, 分類ID04, 分類ID05, グループ01, グループ02, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        "& _ 
                "グループ03, グループ04, グループ05, グループ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FROM              [Q_データ管理_印刷データ]"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT            グループ, グループ01, グループ02, グループ03, グループ04, グループ05, "& _ 
                "スキャナー取り込み区分, データ種類ID, データ管理ID, 保管場所, 分類ID01, 分類ID02, 分類ID03, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        "& _ 
                "分類ID04, 分類ID05, 画像縦横, 説明, 追番" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FROM              [Q_データ管理"& _ 
                "_印刷データ]" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "WHERE             (説明 = ?) AND (画像縦横 = ?) AND (分類ID01 = ?) AND (分類ID02 = ?) A"& _ 
                "ND (分類ID03 = ?) AND (分類ID04 = ?) AND (分類ID05 = ?) AND (グループ01 = ?) AND " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        "& _ 
                "(グループ02 = ?) AND (グループ03 = ?) AND (グループ04 = ?) AND (グループ05 = ?) AND (グ"& _ 
                "ループ = ?)"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("説明", Global.System.Data.OleDb.OleDbType.WChar, 255, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "説明", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("画像縦横", Global.System.Data.OleDb.OleDbType.WChar, 50, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "画像縦横", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("分類ID01", Global.System.Data.OleDb.OleDbType.[Double], 0, Global.System.Data.ParameterDirection.Input, CType(15,Byte), CType(0,Byte), "分類ID01", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("分類ID02", Global.System.Data.OleDb.OleDbType.[Double], 0, Global.System.Data.ParameterDirection.Input, CType(15,Byte), CType(0,Byte), "分類ID02", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("分類ID03", Global.System.Data.OleDb.OleDbType.[Double], 0, Global.System.Data.ParameterDirection.Input, CType(15,Byte), CType(0,Byte), "分類ID03", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("分類ID04", Global.System.Data.OleDb.OleDbType.[Double], 0, Global.System.Data.ParameterDirection.Input, CType(15,Byte), CType(0,Byte), "分類ID04", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("分類ID05", Global.System.Data.OleDb.OleDbType.[Double], 0, Global.System.Data.ParameterDirection.Input, CType(15,Byte), CType(0,Byte), "分類ID05", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("グループ01", Global.System.Data.OleDb.OleDbType.WChar, 255, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "グループ01", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("グループ02", Global.System.Data.OleDb.OleDbType.WChar, 255, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "グループ02", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("グループ03", Global.System.Data.OleDb.OleDbType.WChar, 255, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "グループ03", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("グループ04", Global.System.Data.OleDb.OleDbType.WChar, 255, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "グループ04", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("グループ05", Global.System.Data.OleDb.OleDbType.WChar, 255, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "グループ05", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("グループ", Global.System.Data.OleDb.OleDbType.WChar, 255, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "グループ", Global.System.Data.DataRowVersion.Current, false, Nothing))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As DataSet_印刷用.Q_データ管理_印刷データDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overloads Overridable Function GetData() As DataSet_印刷用.Q_データ管理_印刷データDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As DataSet_印刷用.Q_データ管理_印刷データDataTable = New DataSet_印刷用.Q_データ管理_印刷データDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillBy(ByVal dataTable As DataSet_印刷用.Q_データ管理_印刷データDataTable, ByVal 説明 As String, ByVal 画像縦横 As String, ByVal 分類ID01 As Global.System.Nullable(Of Decimal), ByVal 分類ID02 As Global.System.Nullable(Of Decimal), ByVal 分類ID03 As Global.System.Nullable(Of Decimal), ByVal 分類ID04 As Global.System.Nullable(Of Decimal), ByVal 分類ID05 As Global.System.Nullable(Of Decimal), ByVal グループ01 As String, ByVal グループ02 As String, ByVal グループ03 As String, ByVal グループ04 As String, ByVal グループ05 As String, ByVal グループ As String) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            If (説明 Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(説明,String)
            End If
            If (画像縦横 Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(画像縦横,String)
            End If
            If (分類ID01.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(2).Value = CType(分類ID01.Value,Decimal)
            Else
                Me.Adapter.SelectCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (分類ID02.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(3).Value = CType(分類ID02.Value,Decimal)
            Else
                Me.Adapter.SelectCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (分類ID03.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(4).Value = CType(分類ID03.Value,Decimal)
            Else
                Me.Adapter.SelectCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (分類ID04.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(5).Value = CType(分類ID04.Value,Decimal)
            Else
                Me.Adapter.SelectCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (分類ID05.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(6).Value = CType(分類ID05.Value,Decimal)
            Else
                Me.Adapter.SelectCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (グループ01 Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(7).Value = CType(グループ01,String)
            End If
            If (グループ02 Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(8).Value = CType(グループ02,String)
            End If
            If (グループ03 Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(9).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(9).Value = CType(グループ03,String)
            End If
            If (グループ04 Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(10).Value = CType(グループ04,String)
            End If
            If (グループ05 Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(11).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(11).Value = CType(グループ05,String)
            End If
            If (グループ Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(12).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(12).Value = CType(グループ,String)
            End If
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetDataBy(ByVal 説明 As String, ByVal 画像縦横 As String, ByVal 分類ID01 As Global.System.Nullable(Of Decimal), ByVal 分類ID02 As Global.System.Nullable(Of Decimal), ByVal 分類ID03 As Global.System.Nullable(Of Decimal), ByVal 分類ID04 As Global.System.Nullable(Of Decimal), ByVal 分類ID05 As Global.System.Nullable(Of Decimal), ByVal グループ01 As String, ByVal グループ02 As String, ByVal グループ03 As String, ByVal グループ04 As String, ByVal グループ05 As String, ByVal グループ As String) As DataSet_印刷用.Q_データ管理_印刷データDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            If (説明 Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(説明,String)
            End If
            If (画像縦横 Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(画像縦横,String)
            End If
            If (分類ID01.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(2).Value = CType(分類ID01.Value,Decimal)
            Else
                Me.Adapter.SelectCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (分類ID02.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(3).Value = CType(分類ID02.Value,Decimal)
            Else
                Me.Adapter.SelectCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (分類ID03.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(4).Value = CType(分類ID03.Value,Decimal)
            Else
                Me.Adapter.SelectCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (分類ID04.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(5).Value = CType(分類ID04.Value,Decimal)
            Else
                Me.Adapter.SelectCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (分類ID05.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(6).Value = CType(分類ID05.Value,Decimal)
            Else
                Me.Adapter.SelectCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (グループ01 Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(7).Value = CType(グループ01,String)
            End If
            If (グループ02 Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(8).Value = CType(グループ02,String)
            End If
            If (グループ03 Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(9).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(9).Value = CType(グループ03,String)
            End If
            If (グループ04 Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(10).Value = CType(グループ04,String)
            End If
            If (グループ05 Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(11).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(11).Value = CType(グループ05,String)
            End If
            If (グループ Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(12).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(12).Value = CType(グループ,String)
            End If
            Dim dataTable As DataSet_印刷用.Q_データ管理_印刷データDataTable = New DataSet_印刷用.Q_データ管理_印刷データDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class
    
End Namespace
