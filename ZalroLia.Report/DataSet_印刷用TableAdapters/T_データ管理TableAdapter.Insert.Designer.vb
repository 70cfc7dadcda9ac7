Namespace DataSet_印刷用TableAdapters
    
    Partial Public Class T_データ管理TableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert( _
                    ByVal データ管理ID As Global.System.Nullable(Of Integer),  _
                    ByVal データ種類ID As Global.System.Nullable(Of Double),  _
                    ByVal 説明 As String,  _
                    ByVal 保管場所 As String,  _
                    ByVal 備考 As String,  _
                    ByVal 分類ID01 As Global.System.Nullable(Of Double),  _
                    ByVal 分類ID02 As Global.System.Nullable(Of Double),  _
                    ByVal 分類ID03 As Global.System.Nullable(Of Double),  _
                    ByVal 分類ID04 As Global.System.Nullable(Of Double),  _
                    ByVal 分類ID05 As Global.System.Nullable(Of Double),  _
                    ByVal 追番 As Global.System.Nullable(Of Double),  _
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
                    ByVal 数字項目01 As Global.System.Nullable(Of Double),  _
                    ByVal 数字項目02 As Global.System.Nullable(Of Double),  _
                    ByVal 数字項目03 As Global.System.Nullable(Of Double),  _
                    ByVal 数字項目04 As Global.System.Nullable(Of Double),  _
                    ByVal 数字項目05 As Global.System.Nullable(Of Double),  _
                    ByVal 数字項目06 As Global.System.Nullable(Of Double),  _
                    ByVal 数字項目07 As Global.System.Nullable(Of Double),  _
                    ByVal 数字項目08 As Global.System.Nullable(Of Double),  _
                    ByVal 数字項目09 As Global.System.Nullable(Of Double),  _
                    ByVal 数字項目10 As Global.System.Nullable(Of Double),  _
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
                    ByVal 日付項目01 As Global.System.Nullable(Of Date),  _
                    ByVal 日付項目02 As Global.System.Nullable(Of Date),  _
                    ByVal 日付項目03 As Global.System.Nullable(Of Date),  _
                    ByVal 日付項目04 As Global.System.Nullable(Of Date),  _
                    ByVal 日付項目05 As Global.System.Nullable(Of Date),  _
                    ByVal 新規作成日 As Global.System.Nullable(Of Date),  _
                    ByVal 更新日 As Global.System.Nullable(Of Date)) As Integer
            If (データ管理ID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(データ管理ID.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (データ種類ID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(データ種類ID.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (説明 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(説明,String)
            End If
            If (保管場所 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(保管場所,String)
            End If
            If (備考 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(備考,String)
            End If
            If (分類ID01.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(分類ID01.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (分類ID02.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(分類ID02.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (分類ID03.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(分類ID03.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (分類ID04.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(分類ID04.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (分類ID05.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(分類ID05.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (追番.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(追番.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.InsertCommand.Parameters(11).Value = CType(スキャナー取り込み区分,Boolean)
            If (保管フォルダ Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(保管フォルダ,String)
            End If
            If (画像縦横 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(画像縦横,String)
            End If
            If (文字項目01 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(文字項目01,String)
            End If
            If (文字項目02 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(文字項目02,String)
            End If
            If (文字項目03 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(文字項目03,String)
            End If
            If (文字項目04 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(文字項目04,String)
            End If
            If (文字項目05 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(文字項目05,String)
            End If
            If (文字項目06 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(文字項目06,String)
            End If
            If (文字項目07 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(文字項目07,String)
            End If
            If (文字項目08 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(文字項目08,String)
            End If
            If (文字項目09 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(文字項目09,String)
            End If
            If (文字項目10 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(文字項目10,String)
            End If
            If (文字項目11 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(24).Value = CType(文字項目11,String)
            End If
            If (文字項目12 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(25).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(25).Value = CType(文字項目12,String)
            End If
            If (文字項目13 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(26).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(26).Value = CType(文字項目13,String)
            End If
            If (文字項目14 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(27).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(27).Value = CType(文字項目14,String)
            End If
            If (文字項目15 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(28).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(28).Value = CType(文字項目15,String)
            End If
            If (文字項目16 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(29).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(29).Value = CType(文字項目16,String)
            End If
            If (文字項目17 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(30).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(30).Value = CType(文字項目17,String)
            End If
            If (文字項目18 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(31).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(31).Value = CType(文字項目18,String)
            End If
            If (文字項目19 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(32).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(32).Value = CType(文字項目19,String)
            End If
            If (文字項目20 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(33).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(33).Value = CType(文字項目20,String)
            End If
            If (数字項目01.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(34).Value = CType(数字項目01.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(34).Value = Global.System.DBNull.Value
            End If
            If (数字項目02.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(35).Value = CType(数字項目02.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(35).Value = Global.System.DBNull.Value
            End If
            If (数字項目03.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(36).Value = CType(数字項目03.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(36).Value = Global.System.DBNull.Value
            End If
            If (数字項目04.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(37).Value = CType(数字項目04.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            If (数字項目05.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(38).Value = CType(数字項目05.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(38).Value = Global.System.DBNull.Value
            End If
            If (数字項目06.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(39).Value = CType(数字項目06.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(39).Value = Global.System.DBNull.Value
            End If
            If (数字項目07.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(40).Value = CType(数字項目07.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(40).Value = Global.System.DBNull.Value
            End If
            If (数字項目08.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(41).Value = CType(数字項目08.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(41).Value = Global.System.DBNull.Value
            End If
            If (数字項目09.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(42).Value = CType(数字項目09.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(42).Value = Global.System.DBNull.Value
            End If
            If (数字項目10.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(43).Value = CType(数字項目10.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(43).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.InsertCommand.Parameters(44).Value = CType(チェック項目01,Boolean)
            Me.Adapter.InsertCommand.Parameters(45).Value = CType(チェック項目02,Boolean)
            Me.Adapter.InsertCommand.Parameters(46).Value = CType(チェック項目03,Boolean)
            Me.Adapter.InsertCommand.Parameters(47).Value = CType(チェック項目04,Boolean)
            Me.Adapter.InsertCommand.Parameters(48).Value = CType(チェック項目05,Boolean)
            Me.Adapter.InsertCommand.Parameters(49).Value = CType(チェック項目06,Boolean)
            Me.Adapter.InsertCommand.Parameters(50).Value = CType(チェック項目07,Boolean)
            Me.Adapter.InsertCommand.Parameters(51).Value = CType(チェック項目08,Boolean)
            Me.Adapter.InsertCommand.Parameters(52).Value = CType(チェック項目09,Boolean)
            Me.Adapter.InsertCommand.Parameters(53).Value = CType(チェック項目10,Boolean)
            If (日付項目01.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(54).Value = CType(日付項目01.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(54).Value = Global.System.DBNull.Value
            End If
            If (日付項目02.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(55).Value = CType(日付項目02.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(55).Value = Global.System.DBNull.Value
            End If
            If (日付項目03.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(56).Value = CType(日付項目03.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(56).Value = Global.System.DBNull.Value
            End If
            If (日付項目04.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(57).Value = CType(日付項目04.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(57).Value = Global.System.DBNull.Value
            End If
            If (日付項目05.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(58).Value = CType(日付項目05.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(58).Value = Global.System.DBNull.Value
            End If
            If (新規作成日.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(59).Value = CType(新規作成日.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(59).Value = Global.System.DBNull.Value
            End If
            If (更新日.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(60).Value = CType(更新日.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(60).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
        End Function
    End Class
    
End Namespace
