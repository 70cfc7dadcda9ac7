Option Strict Off
Option Explicit On

Namespace DataSet_印刷用TableAdapters
    
    Partial Public Class TK_環境設定TableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update(ByVal ID As Global.System.Nullable(Of Integer), ByVal メインDB As String, ByVal プログラムDB As String, ByVal WORKDB As String, ByVal 環境DB As String, ByVal バックアップフォルダ As String, ByVal アイコンフォルダ As String, ByVal SUN1 As Global.System.Nullable(Of Date), ByVal MON1 As Global.System.Nullable(Of Date), ByVal TUE1 As Global.System.Nullable(Of Date), ByVal WED1 As Global.System.Nullable(Of Date), ByVal THU1 As Global.System.Nullable(Of Date), ByVal FRI1 As Global.System.Nullable(Of Date), ByVal SAT1 As Global.System.Nullable(Of Date), ByVal SUN2 As Global.System.Nullable(Of Date), ByVal MON2 As Global.System.Nullable(Of Date), ByVal TUE2 As Global.System.Nullable(Of Date), ByVal WED2 As Global.System.Nullable(Of Date), ByVal THU2 As Global.System.Nullable(Of Date), ByVal FRI2 As Global.System.Nullable(Of Date), ByVal SAT2 As Global.System.Nullable(Of Date), ByVal システム管理DB As String, ByVal 郵便番号マスターDB As String, ByVal 履歴DB As String, ByVal 画像フォルダ As String, ByVal 画像編集プログラム As String, ByVal コンピュータ名 As String, ByVal 画像履歴フォルダ As String, ByVal 印刷設定 As Global.System.Nullable(Of Integer), ByVal 受信データフォルダ As String, ByVal 送信データフォルダ As String, ByVal 受信履歴データフォルダ As String, ByVal 送信履歴データフォルダ As String, ByVal 利用者ID As String, ByVal マスターDB As String, ByVal インターネット送信DB_空 As String, ByVal インターネット送信DB As String, ByVal システムフォルダ As String, ByVal メインDBフォルダ As String, ByVal 予備文字01 As String, ByVal 予備文字02 As String, ByVal 予備文字03 As String, ByVal 予備文字04 As String, ByVal 予備文字05 As String, ByVal 予備文字06 As String, ByVal 予備文字07 As String, ByVal 予備文字08 As String, ByVal 予備文字09 As String, ByVal 予備文字10 As String, ByVal 予備数字01 As Global.System.Nullable(Of Double), ByVal 予備数字02 As Global.System.Nullable(Of Double), ByVal 予備数字03 As Global.System.Nullable(Of Double), ByVal 予備数字04 As Global.System.Nullable(Of Double), ByVal 予備数字05 As Global.System.Nullable(Of Double), ByVal 予備数字06 As Global.System.Nullable(Of Double), ByVal 予備数字07 As Global.System.Nullable(Of Double), ByVal 予備数字08 As Global.System.Nullable(Of Double), ByVal 予備数字09 As Global.System.Nullable(Of Double), ByVal 予備数字10 As Global.System.Nullable(Of Double), ByVal 予備チェック01 As Boolean, ByVal 予備チェック02 As Boolean, ByVal 予備チェック03 As Boolean, ByVal 予備チェック04 As Boolean, ByVal 予備チェック05 As Boolean, ByVal 予備日付01 As Global.System.Nullable(Of Date), ByVal 予備日付02 As Global.System.Nullable(Of Date), ByVal 予備日付03 As Global.System.Nullable(Of Date), ByVal 予備日付04 As Global.System.Nullable(Of Date), ByVal 予備日付05 As Global.System.Nullable(Of Date), ByVal 環境DB_バックアップ用 As String, ByVal サーバー機利用 As Boolean, ByVal エクスプローラ As String, ByVal メモ帳 As String, ByVal エクセル As String, ByVal ワード As String, ByVal Access As String, ByVal プログラム As String, ByVal データベース As String, ByVal Original_ID As Global.System.Nullable(Of Integer), ByVal Original_メインDB As String, ByVal Original_プログラムDB As String, ByVal Original_WORKDB As String, ByVal Original_環境DB As String, ByVal Original_バックアップフォルダ As String, ByVal Original_アイコンフォルダ As String, ByVal Original_SUN1 As Global.System.Nullable(Of Date), ByVal Original_MON1 As Global.System.Nullable(Of Date), ByVal Original_TUE1 As Global.System.Nullable(Of Date), ByVal Original_WED1 As Global.System.Nullable(Of Date), ByVal Original_THU1 As Global.System.Nullable(Of Date), ByVal Original_FRI1 As Global.System.Nullable(Of Date), ByVal Original_SAT1 As Global.System.Nullable(Of Date), ByVal Original_SUN2 As Global.System.Nullable(Of Date), ByVal Original_MON2 As Global.System.Nullable(Of Date), ByVal Original_TUE2 As Global.System.Nullable(Of Date), ByVal Original_WED2 As Global.System.Nullable(Of Date), ByVal Original_THU2 As Global.System.Nullable(Of Date), ByVal Original_FRI2 As Global.System.Nullable(Of Date), ByVal Original_SAT2 As Global.System.Nullable(Of Date), ByVal Original_システム管理DB As String, ByVal Original_郵便番号マスターDB As String, ByVal Original_履歴DB As String, ByVal Original_画像フォルダ As String, ByVal Original_画像編集プログラム As String, ByVal Original_コンピュータ名 As String, ByVal Original_画像履歴フォルダ As String, ByVal Original_印刷設定 As Global.System.Nullable(Of Integer), ByVal Original_受信データフォルダ As String, ByVal Original_送信データフォルダ As String, ByVal Original_受信履歴データフォルダ As String, ByVal Original_送信履歴データフォルダ As String, ByVal Original_利用者ID As String, ByVal Original_マスターDB As String, ByVal Original_インターネット送信DB_空 As String, ByVal Original_インターネット送信DB As String, ByVal Original_システムフォルダ As String, ByVal Original_メインDBフォルダ As String, ByVal Original_予備文字01 As String, ByVal Original_予備文字02 As String, ByVal Original_予備文字03 As String, ByVal Original_予備文字04 As String, ByVal Original_予備文字05 As String, ByVal Original_予備文字06 As String, ByVal Original_予備文字07 As String, ByVal Original_予備文字08 As String, ByVal Original_予備文字09 As String, ByVal Original_予備文字10 As String, ByVal Original_予備数字01 As Global.System.Nullable(Of Double), ByVal Original_予備数字02 As Global.System.Nullable(Of Double), ByVal Original_予備数字03 As Global.System.Nullable(Of Double), ByVal Original_予備数字04 As Global.System.Nullable(Of Double), ByVal Original_予備数字05 As Global.System.Nullable(Of Double), ByVal Original_予備数字06 As Global.System.Nullable(Of Double), ByVal Original_予備数字07 As Global.System.Nullable(Of Double), ByVal Original_予備数字08 As Global.System.Nullable(Of Double), ByVal Original_予備数字09 As Global.System.Nullable(Of Double), ByVal Original_予備数字10 As Global.System.Nullable(Of Double), ByVal Original_予備チェック01 As Boolean, ByVal Original_予備チェック02 As Boolean, ByVal Original_予備チェック03 As Boolean, ByVal Original_予備チェック04 As Boolean, ByVal Original_予備チェック05 As Boolean, ByVal Original_予備日付01 As Global.System.Nullable(Of Date), ByVal Original_予備日付02 As Global.System.Nullable(Of Date), ByVal Original_予備日付03 As Global.System.Nullable(Of Date), ByVal Original_予備日付04 As Global.System.Nullable(Of Date), ByVal Original_予備日付05 As Global.System.Nullable(Of Date), ByVal Original_環境DB_バックアップ用 As String, ByVal Original_サーバー機利用 As Boolean, ByVal Original_エクスプローラ As String, ByVal Original_メモ帳 As String, ByVal Original_エクセル As String, ByVal Original_ワード As String, ByVal Original_Access As String, ByVal Original_プログラム As String, ByVal Original_データベース As String) As Integer
            If (ID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(0).Value = CType(ID.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (メインDB Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(1).Value = CType(メインDB,String)
            End If
            If (プログラムDB Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(2).Value = CType(プログラムDB,String)
            End If
            If (WORKDB Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(WORKDB,String)
            End If
            If (環境DB Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(環境DB,String)
            End If
            If (バックアップフォルダ Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(5).Value = CType(バックアップフォルダ,String)
            End If
            If (アイコンフォルダ Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(6).Value = CType(アイコンフォルダ,String)
            End If
            If (SUN1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(7).Value = CType(SUN1.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (MON1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(8).Value = CType(MON1.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (TUE1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(9).Value = CType(TUE1.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (WED1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(10).Value = CType(WED1.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (THU1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(11).Value = CType(THU1.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (FRI1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(12).Value = CType(FRI1.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (SAT1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(SAT1.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (SUN2.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(14).Value = CType(SUN2.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (MON2.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(15).Value = CType(MON2.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            If (TUE2.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(16).Value = CType(TUE2.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (WED2.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(17).Value = CType(WED2.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (THU2.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(18).Value = CType(THU2.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (FRI2.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(19).Value = CType(FRI2.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (SAT2.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(20).Value = CType(SAT2.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (システム管理DB Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(21).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(21).Value = CType(システム管理DB,String)
            End If
            If (郵便番号マスターDB Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(22).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(22).Value = CType(郵便番号マスターDB,String)
            End If
            If (履歴DB Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(23).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(23).Value = CType(履歴DB,String)
            End If
            If (画像フォルダ Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(24).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(24).Value = CType(画像フォルダ,String)
            End If
            If (画像編集プログラム Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(25).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(25).Value = CType(画像編集プログラム,String)
            End If
            If (コンピュータ名 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(26).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(26).Value = CType(コンピュータ名,String)
            End If
            If (画像履歴フォルダ Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(27).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(27).Value = CType(画像履歴フォルダ,String)
            End If
            If (印刷設定.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(28).Value = CType(印刷設定.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (受信データフォルダ Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(29).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(29).Value = CType(受信データフォルダ,String)
            End If
            If (送信データフォルダ Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(30).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(30).Value = CType(送信データフォルダ,String)
            End If
            If (受信履歴データフォルダ Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(31).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(31).Value = CType(受信履歴データフォルダ,String)
            End If
            If (送信履歴データフォルダ Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(32).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(32).Value = CType(送信履歴データフォルダ,String)
            End If
            If (利用者ID Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(33).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(33).Value = CType(利用者ID,String)
            End If
            If (マスターDB Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(34).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(34).Value = CType(マスターDB,String)
            End If
            If (インターネット送信DB_空 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(35).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(35).Value = CType(インターネット送信DB_空,String)
            End If
            If (インターネット送信DB Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(36).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(36).Value = CType(インターネット送信DB,String)
            End If
            If (システムフォルダ Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(37).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(37).Value = CType(システムフォルダ,String)
            End If
            If (メインDBフォルダ Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(38).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(38).Value = CType(メインDBフォルダ,String)
            End If
            If (予備文字01 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(39).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(39).Value = CType(予備文字01,String)
            End If
            If (予備文字02 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(40).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(40).Value = CType(予備文字02,String)
            End If
            If (予備文字03 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(41).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(41).Value = CType(予備文字03,String)
            End If
            If (予備文字04 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(42).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(42).Value = CType(予備文字04,String)
            End If
            If (予備文字05 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(43).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(43).Value = CType(予備文字05,String)
            End If
            If (予備文字06 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(44).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(44).Value = CType(予備文字06,String)
            End If
            If (予備文字07 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(45).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(45).Value = CType(予備文字07,String)
            End If
            If (予備文字08 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(46).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(46).Value = CType(予備文字08,String)
            End If
            If (予備文字09 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(47).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(47).Value = CType(予備文字09,String)
            End If
            If (予備文字10 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(48).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(48).Value = CType(予備文字10,String)
            End If
            If (予備数字01.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(49).Value = CType(予備数字01.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(49).Value = Global.System.DBNull.Value
            End If
            If (予備数字02.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(50).Value = CType(予備数字02.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(50).Value = Global.System.DBNull.Value
            End If
            If (予備数字03.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(51).Value = CType(予備数字03.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(51).Value = Global.System.DBNull.Value
            End If
            If (予備数字04.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(52).Value = CType(予備数字04.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(52).Value = Global.System.DBNull.Value
            End If
            If (予備数字05.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(53).Value = CType(予備数字05.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(53).Value = Global.System.DBNull.Value
            End If
            If (予備数字06.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(54).Value = CType(予備数字06.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(54).Value = Global.System.DBNull.Value
            End If
            If (予備数字07.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(55).Value = CType(予備数字07.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(55).Value = Global.System.DBNull.Value
            End If
            If (予備数字08.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(56).Value = CType(予備数字08.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(56).Value = Global.System.DBNull.Value
            End If
            If (予備数字09.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(57).Value = CType(予備数字09.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(57).Value = Global.System.DBNull.Value
            End If
            If (予備数字10.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(58).Value = CType(予備数字10.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(58).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(59).Value = CType(予備チェック01,Boolean)
            Me.Adapter.UpdateCommand.Parameters(60).Value = CType(予備チェック02,Boolean)
            Me.Adapter.UpdateCommand.Parameters(61).Value = CType(予備チェック03,Boolean)
            Me.Adapter.UpdateCommand.Parameters(62).Value = CType(予備チェック04,Boolean)
            Me.Adapter.UpdateCommand.Parameters(63).Value = CType(予備チェック05,Boolean)
            If (予備日付01.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(64).Value = CType(予備日付01.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(64).Value = Global.System.DBNull.Value
            End If
            If (予備日付02.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(65).Value = CType(予備日付02.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(65).Value = Global.System.DBNull.Value
            End If
            If (予備日付03.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(66).Value = CType(予備日付03.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(66).Value = Global.System.DBNull.Value
            End If
            If (予備日付04.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(67).Value = CType(予備日付04.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(67).Value = Global.System.DBNull.Value
            End If
            If (予備日付05.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(68).Value = CType(予備日付05.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(68).Value = Global.System.DBNull.Value
            End If
            If (環境DB_バックアップ用 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(69).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(69).Value = CType(環境DB_バックアップ用,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(70).Value = CType(サーバー機利用,Boolean)
            If (エクスプローラ Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(71).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(71).Value = CType(エクスプローラ,String)
            End If
            If (メモ帳 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(72).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(72).Value = CType(メモ帳,String)
            End If
            If (エクセル Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(73).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(73).Value = CType(エクセル,String)
            End If
            If (ワード Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(74).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(74).Value = CType(ワード,String)
            End If
            If (Access Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(75).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(75).Value = CType(Access,String)
            End If
            If (プログラム Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(76).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(76).Value = CType(プログラム,String)
            End If
            If (データベース Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(77).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(77).Value = CType(データベース,String)
            End If
            If (Original_ID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(78).Value = CType(Original_ID.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(78).Value = Global.System.DBNull.Value
            End If
            If (Original_メインDB Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(79).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(80).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(79).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(80).Value = CType(Original_メインDB,String)
            End If
            If (Original_プログラムDB Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(81).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(82).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(81).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(82).Value = CType(Original_プログラムDB,String)
            End If
            If (Original_WORKDB Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(83).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(84).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(83).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(84).Value = CType(Original_WORKDB,String)
            End If
            If (Original_環境DB Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(85).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(86).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(85).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(86).Value = CType(Original_環境DB,String)
            End If
            If (Original_バックアップフォルダ Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(87).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(88).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(87).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(88).Value = CType(Original_バックアップフォルダ,String)
            End If
            If (Original_アイコンフォルダ Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(89).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(90).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(89).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(90).Value = CType(Original_アイコンフォルダ,String)
            End If
            If (Original_SUN1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(91).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(92).Value = CType(Original_SUN1.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(91).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(92).Value = Global.System.DBNull.Value
            End If
            If (Original_MON1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(93).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(94).Value = CType(Original_MON1.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(93).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(94).Value = Global.System.DBNull.Value
            End If
            If (Original_TUE1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(95).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(96).Value = CType(Original_TUE1.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(95).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(96).Value = Global.System.DBNull.Value
            End If
            If (Original_WED1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(97).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(98).Value = CType(Original_WED1.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(97).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(98).Value = Global.System.DBNull.Value
            End If
            If (Original_THU1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(99).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(100).Value = CType(Original_THU1.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(99).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(100).Value = Global.System.DBNull.Value
            End If
            If (Original_FRI1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(101).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(102).Value = CType(Original_FRI1.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(101).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(102).Value = Global.System.DBNull.Value
            End If
            If (Original_SAT1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(103).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(104).Value = CType(Original_SAT1.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(103).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(104).Value = Global.System.DBNull.Value
            End If
            If (Original_SUN2.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(105).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(106).Value = CType(Original_SUN2.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(105).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(106).Value = Global.System.DBNull.Value
            End If
            If (Original_MON2.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(107).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(108).Value = CType(Original_MON2.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(107).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(108).Value = Global.System.DBNull.Value
            End If
            If (Original_TUE2.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(109).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(110).Value = CType(Original_TUE2.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(109).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(110).Value = Global.System.DBNull.Value
            End If
            If (Original_WED2.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(111).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(112).Value = CType(Original_WED2.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(111).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(112).Value = Global.System.DBNull.Value
            End If
            If (Original_THU2.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(113).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(114).Value = CType(Original_THU2.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(113).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(114).Value = Global.System.DBNull.Value
            End If
            If (Original_FRI2.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(115).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(116).Value = CType(Original_FRI2.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(115).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(116).Value = Global.System.DBNull.Value
            End If
            If (Original_SAT2.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(117).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(118).Value = CType(Original_SAT2.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(117).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(118).Value = Global.System.DBNull.Value
            End If
            If (Original_システム管理DB Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(119).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(120).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(119).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(120).Value = CType(Original_システム管理DB,String)
            End If
            If (Original_郵便番号マスターDB Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(121).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(122).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(121).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(122).Value = CType(Original_郵便番号マスターDB,String)
            End If
            If (Original_履歴DB Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(123).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(124).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(123).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(124).Value = CType(Original_履歴DB,String)
            End If
            If (Original_画像フォルダ Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(125).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(126).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(125).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(126).Value = CType(Original_画像フォルダ,String)
            End If
            If (Original_画像編集プログラム Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(127).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(128).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(127).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(128).Value = CType(Original_画像編集プログラム,String)
            End If
            If (Original_コンピュータ名 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(129).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(130).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(129).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(130).Value = CType(Original_コンピュータ名,String)
            End If
            If (Original_画像履歴フォルダ Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(131).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(132).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(131).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(132).Value = CType(Original_画像履歴フォルダ,String)
            End If
            If (Original_印刷設定.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(133).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(134).Value = CType(Original_印刷設定.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(133).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(134).Value = Global.System.DBNull.Value
            End If
            If (Original_受信データフォルダ Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(135).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(136).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(135).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(136).Value = CType(Original_受信データフォルダ,String)
            End If
            If (Original_送信データフォルダ Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(137).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(138).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(137).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(138).Value = CType(Original_送信データフォルダ,String)
            End If
            If (Original_受信履歴データフォルダ Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(139).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(140).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(139).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(140).Value = CType(Original_受信履歴データフォルダ,String)
            End If
            If (Original_送信履歴データフォルダ Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(141).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(142).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(141).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(142).Value = CType(Original_送信履歴データフォルダ,String)
            End If
            If (Original_利用者ID Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(143).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(144).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(143).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(144).Value = CType(Original_利用者ID,String)
            End If
            If (Original_マスターDB Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(145).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(146).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(145).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(146).Value = CType(Original_マスターDB,String)
            End If
            If (Original_インターネット送信DB_空 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(147).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(148).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(147).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(148).Value = CType(Original_インターネット送信DB_空,String)
            End If
            If (Original_インターネット送信DB Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(149).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(150).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(149).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(150).Value = CType(Original_インターネット送信DB,String)
            End If
            If (Original_システムフォルダ Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(151).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(152).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(151).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(152).Value = CType(Original_システムフォルダ,String)
            End If
            If (Original_メインDBフォルダ Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(153).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(154).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(153).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(154).Value = CType(Original_メインDBフォルダ,String)
            End If
            If (Original_予備文字01 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(155).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(156).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(155).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(156).Value = CType(Original_予備文字01,String)
            End If
            If (Original_予備文字02 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(157).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(158).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(157).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(158).Value = CType(Original_予備文字02,String)
            End If
            If (Original_予備文字03 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(159).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(160).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(159).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(160).Value = CType(Original_予備文字03,String)
            End If
            If (Original_予備文字04 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(161).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(162).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(161).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(162).Value = CType(Original_予備文字04,String)
            End If
            If (Original_予備文字05 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(163).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(164).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(163).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(164).Value = CType(Original_予備文字05,String)
            End If
            If (Original_予備文字06 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(165).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(166).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(165).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(166).Value = CType(Original_予備文字06,String)
            End If
            If (Original_予備文字07 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(167).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(168).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(167).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(168).Value = CType(Original_予備文字07,String)
            End If
            If (Original_予備文字08 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(169).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(170).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(169).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(170).Value = CType(Original_予備文字08,String)
            End If
            If (Original_予備文字09 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(171).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(172).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(171).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(172).Value = CType(Original_予備文字09,String)
            End If
            If (Original_予備文字10 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(173).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(174).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(173).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(174).Value = CType(Original_予備文字10,String)
            End If
            If (Original_予備数字01.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(175).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(176).Value = CType(Original_予備数字01.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(175).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(176).Value = Global.System.DBNull.Value
            End If
            If (Original_予備数字02.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(177).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(178).Value = CType(Original_予備数字02.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(177).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(178).Value = Global.System.DBNull.Value
            End If
            If (Original_予備数字03.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(179).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(180).Value = CType(Original_予備数字03.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(179).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(180).Value = Global.System.DBNull.Value
            End If
            If (Original_予備数字04.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(181).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(182).Value = CType(Original_予備数字04.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(181).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(182).Value = Global.System.DBNull.Value
            End If
            If (Original_予備数字05.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(183).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(184).Value = CType(Original_予備数字05.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(183).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(184).Value = Global.System.DBNull.Value
            End If
            If (Original_予備数字06.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(185).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(186).Value = CType(Original_予備数字06.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(185).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(186).Value = Global.System.DBNull.Value
            End If
            If (Original_予備数字07.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(187).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(188).Value = CType(Original_予備数字07.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(187).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(188).Value = Global.System.DBNull.Value
            End If
            If (Original_予備数字08.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(189).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(190).Value = CType(Original_予備数字08.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(189).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(190).Value = Global.System.DBNull.Value
            End If
            If (Original_予備数字09.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(191).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(192).Value = CType(Original_予備数字09.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(191).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(192).Value = Global.System.DBNull.Value
            End If
            If (Original_予備数字10.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(193).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(194).Value = CType(Original_予備数字10.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(193).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(194).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(195).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(196).Value = CType(Original_予備チェック01,Boolean)
            Me.Adapter.UpdateCommand.Parameters(197).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(198).Value = CType(Original_予備チェック02,Boolean)
            Me.Adapter.UpdateCommand.Parameters(199).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(200).Value = CType(Original_予備チェック03,Boolean)
            Me.Adapter.UpdateCommand.Parameters(201).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(202).Value = CType(Original_予備チェック04,Boolean)
            Me.Adapter.UpdateCommand.Parameters(203).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(204).Value = CType(Original_予備チェック05,Boolean)
            If (Original_予備日付01.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(205).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(206).Value = CType(Original_予備日付01.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(205).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(206).Value = Global.System.DBNull.Value
            End If
            If (Original_予備日付02.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(207).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(208).Value = CType(Original_予備日付02.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(207).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(208).Value = Global.System.DBNull.Value
            End If
            If (Original_予備日付03.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(209).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(210).Value = CType(Original_予備日付03.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(209).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(210).Value = Global.System.DBNull.Value
            End If
            If (Original_予備日付04.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(211).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(212).Value = CType(Original_予備日付04.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(211).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(212).Value = Global.System.DBNull.Value
            End If
            If (Original_予備日付05.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(213).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(214).Value = CType(Original_予備日付05.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(213).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(214).Value = Global.System.DBNull.Value
            End If
            If (Original_環境DB_バックアップ用 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(215).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(216).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(215).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(216).Value = CType(Original_環境DB_バックアップ用,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(217).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(218).Value = CType(Original_サーバー機利用,Boolean)
            If (Original_エクスプローラ Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(219).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(220).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(219).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(220).Value = CType(Original_エクスプローラ,String)
            End If
            If (Original_メモ帳 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(221).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(222).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(221).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(222).Value = CType(Original_メモ帳,String)
            End If
            If (Original_エクセル Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(223).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(224).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(223).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(224).Value = CType(Original_エクセル,String)
            End If
            If (Original_ワード Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(225).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(226).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(225).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(226).Value = CType(Original_ワード,String)
            End If
            If (Original_Access Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(227).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(228).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(227).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(228).Value = CType(Original_Access,String)
            End If
            If (Original_プログラム Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(229).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(230).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(229).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(230).Value = CType(Original_プログラム,String)
            End If
            If (Original_データベース Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(231).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(232).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(231).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(232).Value = CType(Original_データベース,String)
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.UpdateCommand.Connection.State
            If ((Me.Adapter.UpdateCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.UpdateCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.UpdateCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.UpdateCommand.Connection.Close
                End If
            End Try
        End Function
    End Class
    
End Namespace
