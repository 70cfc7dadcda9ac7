Option Strict Off
Option Explicit On

Namespace DataSet_印刷用TableAdapters
    
    Partial Public Class TK_環境設定TableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overridable Overloads Function Insert(ByVal ID As Global.System.Nullable(Of Integer), ByVal メインDB As String, ByVal プログラムDB As String, ByVal WORKDB As String, ByVal 環境DB As String, ByVal バックアップフォルダ As String, ByVal アイコンフォルダ As String, ByVal SUN1 As Global.System.Nullable(Of Date), ByVal MON1 As Global.System.Nullable(Of Date), ByVal TUE1 As Global.System.Nullable(Of Date), ByVal WED1 As Global.System.Nullable(Of Date), ByVal THU1 As Global.System.Nullable(Of Date), ByVal FRI1 As Global.System.Nullable(Of Date), ByVal SAT1 As Global.System.Nullable(Of Date), ByVal SUN2 As Global.System.Nullable(Of Date), ByVal MON2 As Global.System.Nullable(Of Date), ByVal TUE2 As Global.System.Nullable(Of Date), ByVal WED2 As Global.System.Nullable(Of Date), ByVal THU2 As Global.System.Nullable(Of Date), ByVal FRI2 As Global.System.Nullable(Of Date), ByVal SAT2 As Global.System.Nullable(Of Date), ByVal システム管理DB As String, ByVal 郵便番号マスターDB As String, ByVal 履歴DB As String, ByVal 画像フォルダ As String, ByVal 画像編集プログラム As String, ByVal コンピュータ名 As String, ByVal 画像履歴フォルダ As String, ByVal 印刷設定 As Global.System.Nullable(Of Integer), ByVal 受信データフォルダ As String, ByVal 送信データフォルダ As String, ByVal 受信履歴データフォルダ As String, ByVal 送信履歴データフォルダ As String, ByVal 利用者ID As String, ByVal マスターDB As String, ByVal インターネット送信DB_空 As String, ByVal インターネット送信DB As String, ByVal システムフォルダ As String, ByVal メインDBフォルダ As String, ByVal 予備文字01 As String, ByVal 予備文字02 As String, ByVal 予備文字03 As String, ByVal 予備文字04 As String, ByVal 予備文字05 As String, ByVal 予備文字06 As String, ByVal 予備文字07 As String, ByVal 予備文字08 As String, ByVal 予備文字09 As String, ByVal 予備文字10 As String, ByVal 予備数字01 As Global.System.Nullable(Of Double), ByVal 予備数字02 As Global.System.Nullable(Of Double), ByVal 予備数字03 As Global.System.Nullable(Of Double), ByVal 予備数字04 As Global.System.Nullable(Of Double), ByVal 予備数字05 As Global.System.Nullable(Of Double), ByVal 予備数字06 As Global.System.Nullable(Of Double), ByVal 予備数字07 As Global.System.Nullable(Of Double), ByVal 予備数字08 As Global.System.Nullable(Of Double), ByVal 予備数字09 As Global.System.Nullable(Of Double), ByVal 予備数字10 As Global.System.Nullable(Of Double), ByVal 予備チェック01 As Boolean, ByVal 予備チェック02 As Boolean, ByVal 予備チェック03 As Boolean, ByVal 予備チェック04 As Boolean, ByVal 予備チェック05 As Boolean, ByVal 予備日付01 As Global.System.Nullable(Of Date), ByVal 予備日付02 As Global.System.Nullable(Of Date), ByVal 予備日付03 As Global.System.Nullable(Of Date), ByVal 予備日付04 As Global.System.Nullable(Of Date), ByVal 予備日付05 As Global.System.Nullable(Of Date), ByVal 環境DB_バックアップ用 As String, ByVal サーバー機利用 As Boolean, ByVal エクスプローラ As String, ByVal メモ帳 As String, ByVal エクセル As String, ByVal ワード As String, ByVal Access As String, ByVal プログラム As String, ByVal データベース As String) As Integer
            If (ID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(ID.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (Not (メインDB) Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(メインDB,String)
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (Not (プログラムDB) Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(プログラムDB,String)
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (Not (WORKDB) Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(WORKDB,String)
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (Not (環境DB) Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(環境DB,String)
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (Not (バックアップフォルダ) Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(バックアップフォルダ,String)
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (Not (アイコンフォルダ) Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(アイコンフォルダ,String)
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (SUN1.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(SUN1.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (MON1.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(MON1.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (TUE1.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(TUE1.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (WED1.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(WED1.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (THU1.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(THU1.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (FRI1.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(FRI1.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (SAT1.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(SAT1.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (SUN2.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(SUN2.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (MON2.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(MON2.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            If (TUE2.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(TUE2.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (WED2.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(WED2.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (THU2.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(THU2.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (FRI2.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(FRI2.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (SAT2.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(SAT2.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (Not (システム管理DB) Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(システム管理DB,String)
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (Not (郵便番号マスターDB) Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(郵便番号マスターDB,String)
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
            End If
            If (Not (履歴DB) Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(履歴DB,String)
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
            End If
            If (Not (画像フォルダ) Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(24).Value = CType(画像フォルダ,String)
            Else
                Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
            End If
            If (Not (画像編集プログラム) Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(25).Value = CType(画像編集プログラム,String)
            Else
                Me.Adapter.InsertCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (Not (コンピュータ名) Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(26).Value = CType(コンピュータ名,String)
            Else
                Me.Adapter.InsertCommand.Parameters(26).Value = Global.System.DBNull.Value
            End If
            If (Not (画像履歴フォルダ) Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(27).Value = CType(画像履歴フォルダ,String)
            Else
                Me.Adapter.InsertCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (印刷設定.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(28).Value = CType(印刷設定.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (Not (受信データフォルダ) Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(29).Value = CType(受信データフォルダ,String)
            Else
                Me.Adapter.InsertCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (Not (送信データフォルダ) Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(30).Value = CType(送信データフォルダ,String)
            Else
                Me.Adapter.InsertCommand.Parameters(30).Value = Global.System.DBNull.Value
            End If
            If (Not (受信履歴データフォルダ) Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(31).Value = CType(受信履歴データフォルダ,String)
            Else
                Me.Adapter.InsertCommand.Parameters(31).Value = Global.System.DBNull.Value
            End If
            If (Not (送信履歴データフォルダ) Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(32).Value = CType(送信履歴データフォルダ,String)
            Else
                Me.Adapter.InsertCommand.Parameters(32).Value = Global.System.DBNull.Value
            End If
            If (Not (利用者ID) Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(33).Value = CType(利用者ID,String)
            Else
                Me.Adapter.InsertCommand.Parameters(33).Value = Global.System.DBNull.Value
            End If
            If (Not (マスターDB) Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(34).Value = CType(マスターDB,String)
            Else
                Me.Adapter.InsertCommand.Parameters(34).Value = Global.System.DBNull.Value
            End If
            If (Not (インターネット送信DB_空) Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(35).Value = CType(インターネット送信DB_空,String)
            Else
                Me.Adapter.InsertCommand.Parameters(35).Value = Global.System.DBNull.Value
            End If
            If (Not (インターネット送信DB) Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(36).Value = CType(インターネット送信DB,String)
            Else
                Me.Adapter.InsertCommand.Parameters(36).Value = Global.System.DBNull.Value
            End If
            If (Not (システムフォルダ) Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(37).Value = CType(システムフォルダ,String)
            Else
                Me.Adapter.InsertCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            If (Not (メインDBフォルダ) Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(38).Value = CType(メインDBフォルダ,String)
            Else
                Me.Adapter.InsertCommand.Parameters(38).Value = Global.System.DBNull.Value
            End If
            If (Not (予備文字01) Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(39).Value = CType(予備文字01,String)
            Else
                Me.Adapter.InsertCommand.Parameters(39).Value = Global.System.DBNull.Value
            End If
            If (Not (予備文字02) Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(40).Value = CType(予備文字02,String)
            Else
                Me.Adapter.InsertCommand.Parameters(40).Value = Global.System.DBNull.Value
            End If
            If (Not (予備文字03) Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(41).Value = CType(予備文字03,String)
            Else
                Me.Adapter.InsertCommand.Parameters(41).Value = Global.System.DBNull.Value
            End If
            If (Not (予備文字04) Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(42).Value = CType(予備文字04,String)
            Else
                Me.Adapter.InsertCommand.Parameters(42).Value = Global.System.DBNull.Value
            End If
            If (Not (予備文字05) Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(43).Value = CType(予備文字05,String)
            Else
                Me.Adapter.InsertCommand.Parameters(43).Value = Global.System.DBNull.Value
            End If
            If (Not (予備文字06) Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(44).Value = CType(予備文字06,String)
            Else
                Me.Adapter.InsertCommand.Parameters(44).Value = Global.System.DBNull.Value
            End If
            If (Not (予備文字07) Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(45).Value = CType(予備文字07,String)
            Else
                Me.Adapter.InsertCommand.Parameters(45).Value = Global.System.DBNull.Value
            End If
            If (Not (予備文字08) Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(46).Value = CType(予備文字08,String)
            Else
                Me.Adapter.InsertCommand.Parameters(46).Value = Global.System.DBNull.Value
            End If
            If (Not (予備文字09) Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(47).Value = CType(予備文字09,String)
            Else
                Me.Adapter.InsertCommand.Parameters(47).Value = Global.System.DBNull.Value
            End If
            If (Not (予備文字10) Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(48).Value = CType(予備文字10,String)
            Else
                Me.Adapter.InsertCommand.Parameters(48).Value = Global.System.DBNull.Value
            End If
            If (予備数字01.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(49).Value = CType(予備数字01.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(49).Value = Global.System.DBNull.Value
            End If
            If (予備数字02.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(50).Value = CType(予備数字02.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(50).Value = Global.System.DBNull.Value
            End If
            If (予備数字03.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(51).Value = CType(予備数字03.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(51).Value = Global.System.DBNull.Value
            End If
            If (予備数字04.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(52).Value = CType(予備数字04.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(52).Value = Global.System.DBNull.Value
            End If
            If (予備数字05.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(53).Value = CType(予備数字05.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(53).Value = Global.System.DBNull.Value
            End If
            If (予備数字06.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(54).Value = CType(予備数字06.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(54).Value = Global.System.DBNull.Value
            End If
            If (予備数字07.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(55).Value = CType(予備数字07.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(55).Value = Global.System.DBNull.Value
            End If
            If (予備数字08.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(56).Value = CType(予備数字08.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(56).Value = Global.System.DBNull.Value
            End If
            If (予備数字09.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(57).Value = CType(予備数字09.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(57).Value = Global.System.DBNull.Value
            End If
            If (予備数字10.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(58).Value = CType(予備数字10.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(58).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.InsertCommand.Parameters(59).Value = CType(予備チェック01,Boolean)
            Me.Adapter.InsertCommand.Parameters(60).Value = CType(予備チェック02,Boolean)
            Me.Adapter.InsertCommand.Parameters(61).Value = CType(予備チェック03,Boolean)
            Me.Adapter.InsertCommand.Parameters(62).Value = CType(予備チェック04,Boolean)
            Me.Adapter.InsertCommand.Parameters(63).Value = CType(予備チェック05,Boolean)
            If (予備日付01.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(64).Value = CType(予備日付01.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(64).Value = Global.System.DBNull.Value
            End If
            If (予備日付02.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(65).Value = CType(予備日付02.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(65).Value = Global.System.DBNull.Value
            End If
            If (予備日付03.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(66).Value = CType(予備日付03.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(66).Value = Global.System.DBNull.Value
            End If
            If (予備日付04.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(67).Value = CType(予備日付04.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(67).Value = Global.System.DBNull.Value
            End If
            If (予備日付05.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(68).Value = CType(予備日付05.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(68).Value = Global.System.DBNull.Value
            End If
            If (Not (環境DB_バックアップ用) Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(69).Value = CType(環境DB_バックアップ用,String)
            Else
                Me.Adapter.InsertCommand.Parameters(69).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.InsertCommand.Parameters(70).Value = CType(サーバー機利用,Boolean)
            If (Not (エクスプローラ) Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(71).Value = CType(エクスプローラ,String)
            Else
                Me.Adapter.InsertCommand.Parameters(71).Value = Global.System.DBNull.Value
            End If
            If (Not (メモ帳) Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(72).Value = CType(メモ帳,String)
            Else
                Me.Adapter.InsertCommand.Parameters(72).Value = Global.System.DBNull.Value
            End If
            If (Not (エクセル) Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(73).Value = CType(エクセル,String)
            Else
                Me.Adapter.InsertCommand.Parameters(73).Value = Global.System.DBNull.Value
            End If
            If (Not (ワード) Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(74).Value = CType(ワード,String)
            Else
                Me.Adapter.InsertCommand.Parameters(74).Value = Global.System.DBNull.Value
            End If
            If (Not (Access) Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(75).Value = CType(Access,String)
            Else
                Me.Adapter.InsertCommand.Parameters(75).Value = Global.System.DBNull.Value
            End If
            If (Not (プログラム) Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(76).Value = CType(プログラム,String)
            Else
                Me.Adapter.InsertCommand.Parameters(76).Value = Global.System.DBNull.Value
            End If
            If (Not (データベース) Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(77).Value = CType(データベース,String)
            Else
                Me.Adapter.InsertCommand.Parameters(77).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = Me.Adapter.InsertCommand.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
    End Class
    
End Namespace
