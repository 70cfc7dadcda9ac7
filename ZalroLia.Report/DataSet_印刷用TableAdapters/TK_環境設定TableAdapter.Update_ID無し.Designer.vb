Namespace DataSet_印刷用TableAdapters
    
    Partial Public Class TK_環境設定TableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, True)>  _
        Public Overloads Overridable Function Update( _
                    ByVal メインDB As String,  _
                    ByVal プログラムDB As String,  _
                    ByVal WORKDB As String,  _
                    ByVal 環境DB As String,  _
                    ByVal バックアップフォルダ As String,  _
                    ByVal アイコンフォルダ As String,  _
                    ByVal SUN1 As Global.System.Nullable(Of Date),  _
                    ByVal MON1 As Global.System.Nullable(Of Date),  _
                    ByVal TUE1 As Global.System.Nullable(Of Date),  _
                    ByVal WED1 As Global.System.Nullable(Of Date),  _
                    ByVal THU1 As Global.System.Nullable(Of Date),  _
                    ByVal FRI1 As Global.System.Nullable(Of Date),  _
                    ByVal SAT1 As Global.System.Nullable(Of Date),  _
                    ByVal SUN2 As Global.System.Nullable(Of Date),  _
                    ByVal MON2 As Global.System.Nullable(Of Date),  _
                    ByVal TUE2 As Global.System.Nullable(Of Date),  _
                    ByVal WED2 As Global.System.Nullable(Of Date),  _
                    ByVal THU2 As Global.System.Nullable(Of Date),  _
                    ByVal FRI2 As Global.System.Nullable(Of Date),  _
                    ByVal SAT2 As Global.System.Nullable(Of Date),  _
                    ByVal システム管理DB As String,  _
                    ByVal 郵便番号マスターDB As String,  _
                    ByVal 履歴DB As String,  _
                    ByVal 画像フォルダ As String,  _
                    ByVal 画像編集プログラム As String,  _
                    ByVal コンピュータ名 As String,  _
                    ByVal 画像履歴フォルダ As String,  _
                    ByVal 印刷設定 As Global.System.Nullable(Of Integer),  _
                    ByVal 受信データフォルダ As String,  _
                    ByVal 送信データフォルダ As String,  _
                    ByVal 受信履歴データフォルダ As String,  _
                    ByVal 送信履歴データフォルダ As String,  _
                    ByVal 利用者ID As String,  _
                    ByVal マスターDB As String,  _
                    ByVal インターネット送信DB_空 As String,  _
                    ByVal インターネット送信DB As String,  _
                    ByVal システムフォルダ As String,  _
                    ByVal メインDBフォルダ As String,  _
                    ByVal 予備文字01 As String,  _
                    ByVal 予備文字02 As String,  _
                    ByVal 予備文字03 As String,  _
                    ByVal 予備文字04 As String,  _
                    ByVal 予備文字05 As String,  _
                    ByVal 予備文字06 As String,  _
                    ByVal 予備文字07 As String,  _
                    ByVal 予備文字08 As String,  _
                    ByVal 予備文字09 As String,  _
                    ByVal 予備文字10 As String,  _
                    ByVal 予備数字01 As Global.System.Nullable(Of Double),  _
                    ByVal 予備数字02 As Global.System.Nullable(Of Double),  _
                    ByVal 予備数字03 As Global.System.Nullable(Of Double),  _
                    ByVal 予備数字04 As Global.System.Nullable(Of Double),  _
                    ByVal 予備数字05 As Global.System.Nullable(Of Double),  _
                    ByVal 予備数字06 As Global.System.Nullable(Of Double),  _
                    ByVal 予備数字07 As Global.System.Nullable(Of Double),  _
                    ByVal 予備数字08 As Global.System.Nullable(Of Double),  _
                    ByVal 予備数字09 As Global.System.Nullable(Of Double),  _
                    ByVal 予備数字10 As Global.System.Nullable(Of Double),  _
                    ByVal 予備チェック01 As Boolean,  _
                    ByVal 予備チェック02 As Boolean,  _
                    ByVal 予備チェック03 As Boolean,  _
                    ByVal 予備チェック04 As Boolean,  _
                    ByVal 予備チェック05 As Boolean,  _
                    ByVal 予備日付01 As Global.System.Nullable(Of Date),  _
                    ByVal 予備日付02 As Global.System.Nullable(Of Date),  _
                    ByVal 予備日付03 As Global.System.Nullable(Of Date),  _
                    ByVal 予備日付04 As Global.System.Nullable(Of Date),  _
                    ByVal 予備日付05 As Global.System.Nullable(Of Date),  _
                    ByVal 環境DB_バックアップ用 As String,  _
                    ByVal サーバー機利用 As Boolean,  _
                    ByVal エクスプローラ As String,  _
                    ByVal メモ帳 As String,  _
                    ByVal エクセル As String,  _
                    ByVal ワード As String,  _
                    ByVal Access As String,  _
                    ByVal プログラム As String,  _
                    ByVal データベース As String,  _
                    ByVal Original_ID As Global.System.Nullable(Of Integer),  _
                    ByVal Original_メインDB As String,  _
                    ByVal Original_プログラムDB As String,  _
                    ByVal Original_WORKDB As String,  _
                    ByVal Original_環境DB As String,  _
                    ByVal Original_バックアップフォルダ As String,  _
                    ByVal Original_アイコンフォルダ As String,  _
                    ByVal Original_SUN1 As Global.System.Nullable(Of Date),  _
                    ByVal Original_MON1 As Global.System.Nullable(Of Date),  _
                    ByVal Original_TUE1 As Global.System.Nullable(Of Date),  _
                    ByVal Original_WED1 As Global.System.Nullable(Of Date),  _
                    ByVal Original_THU1 As Global.System.Nullable(Of Date),  _
                    ByVal Original_FRI1 As Global.System.Nullable(Of Date),  _
                    ByVal Original_SAT1 As Global.System.Nullable(Of Date),  _
                    ByVal Original_SUN2 As Global.System.Nullable(Of Date),  _
                    ByVal Original_MON2 As Global.System.Nullable(Of Date),  _
                    ByVal Original_TUE2 As Global.System.Nullable(Of Date),  _
                    ByVal Original_WED2 As Global.System.Nullable(Of Date),  _
                    ByVal Original_THU2 As Global.System.Nullable(Of Date),  _
                    ByVal Original_FRI2 As Global.System.Nullable(Of Date),  _
                    ByVal Original_SAT2 As Global.System.Nullable(Of Date),  _
                    ByVal Original_システム管理DB As String,  _
                    ByVal Original_郵便番号マスターDB As String,  _
                    ByVal Original_履歴DB As String,  _
                    ByVal Original_画像フォルダ As String,  _
                    ByVal Original_画像編集プログラム As String,  _
                    ByVal Original_コンピュータ名 As String,  _
                    ByVal Original_画像履歴フォルダ As String,  _
                    ByVal Original_印刷設定 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_受信データフォルダ As String,  _
                    ByVal Original_送信データフォルダ As String,  _
                    ByVal Original_受信履歴データフォルダ As String,  _
                    ByVal Original_送信履歴データフォルダ As String,  _
                    ByVal Original_利用者ID As String,  _
                    ByVal Original_マスターDB As String,  _
                    ByVal Original_インターネット送信DB_空 As String,  _
                    ByVal Original_インターネット送信DB As String,  _
                    ByVal Original_システムフォルダ As String,  _
                    ByVal Original_メインDBフォルダ As String,  _
                    ByVal Original_予備文字01 As String,  _
                    ByVal Original_予備文字02 As String,  _
                    ByVal Original_予備文字03 As String,  _
                    ByVal Original_予備文字04 As String,  _
                    ByVal Original_予備文字05 As String,  _
                    ByVal Original_予備文字06 As String,  _
                    ByVal Original_予備文字07 As String,  _
                    ByVal Original_予備文字08 As String,  _
                    ByVal Original_予備文字09 As String,  _
                    ByVal Original_予備文字10 As String,  _
                    ByVal Original_予備数字01 As Global.System.Nullable(Of Double),  _
                    ByVal Original_予備数字02 As Global.System.Nullable(Of Double),  _
                    ByVal Original_予備数字03 As Global.System.Nullable(Of Double),  _
                    ByVal Original_予備数字04 As Global.System.Nullable(Of Double),  _
                    ByVal Original_予備数字05 As Global.System.Nullable(Of Double),  _
                    ByVal Original_予備数字06 As Global.System.Nullable(Of Double),  _
                    ByVal Original_予備数字07 As Global.System.Nullable(Of Double),  _
                    ByVal Original_予備数字08 As Global.System.Nullable(Of Double),  _
                    ByVal Original_予備数字09 As Global.System.Nullable(Of Double),  _
                    ByVal Original_予備数字10 As Global.System.Nullable(Of Double),  _
                    ByVal Original_予備チェック01 As Boolean,  _
                    ByVal Original_予備チェック02 As Boolean,  _
                    ByVal Original_予備チェック03 As Boolean,  _
                    ByVal Original_予備チェック04 As Boolean,  _
                    ByVal Original_予備チェック05 As Boolean,  _
                    ByVal Original_予備日付01 As Global.System.Nullable(Of Date),  _
                    ByVal Original_予備日付02 As Global.System.Nullable(Of Date),  _
                    ByVal Original_予備日付03 As Global.System.Nullable(Of Date),  _
                    ByVal Original_予備日付04 As Global.System.Nullable(Of Date),  _
                    ByVal Original_予備日付05 As Global.System.Nullable(Of Date),  _
                    ByVal Original_環境DB_バックアップ用 As String,  _
                    ByVal Original_サーバー機利用 As Boolean,  _
                    ByVal Original_エクスプローラ As String,  _
                    ByVal Original_メモ帳 As String,  _
                    ByVal Original_エクセル As String,  _
                    ByVal Original_ワード As String,  _
                    ByVal Original_Access As String,  _
                    ByVal Original_プログラム As String,  _
                    ByVal Original_データベース As String) As Integer
            Return Me.Update(Original_ID, メインDB, プログラムDB, WORKDB, 環境DB, バックアップフォルダ, アイコンフォルダ, SUN1, MON1, TUE1, WED1, THU1, FRI1, SAT1, SUN2, MON2, TUE2, WED2, THU2, FRI2, SAT2, システム管理DB, 郵便番号マスターDB, 履歴DB, 画像フォルダ, 画像編集プログラム, コンピュータ名, 画像履歴フォルダ, 印刷設定, 受信データフォルダ, 送信データフォルダ, 受信履歴データフォルダ, 送信履歴データフォルダ, 利用者ID, マスターDB, インターネット送信DB_空, インターネット送信DB, システムフォルダ, メインDBフォルダ, 予備文字01, 予備文字02, 予備文字03, 予備文字04, 予備文字05, 予備文字06, 予備文字07, 予備文字08, 予備文字09, 予備文字10, 予備数字01, 予備数字02, 予備数字03, 予備数字04, 予備数字05, 予備数字06, 予備数字07, 予備数字08, 予備数字09, 予備数字10, 予備チェック01, 予備チェック02, 予備チェック03, 予備チェック04, 予備チェック05, 予備日付01, 予備日付02, 予備日付03, 予備日付04, 予備日付05, 環境DB_バックアップ用, サーバー機利用, エクスプローラ, メモ帳, エクセル, ワード, Access, プログラム, データベース, Original_ID, Original_メインDB, Original_プログラムDB, Original_WORKDB, Original_環境DB, Original_バックアップフォルダ, Original_アイコンフォルダ, Original_SUN1, Original_MON1, Original_TUE1, Original_WED1, Original_THU1, Original_FRI1, Original_SAT1, Original_SUN2, Original_MON2, Original_TUE2, Original_WED2, Original_THU2, Original_FRI2, Original_SAT2, Original_システム管理DB, Original_郵便番号マスターDB, Original_履歴DB, Original_画像フォルダ, Original_画像編集プログラム, Original_コンピュータ名, Original_画像履歴フォルダ, Original_印刷設定, Original_受信データフォルダ, Original_送信データフォルダ, Original_受信履歴データフォルダ, Original_送信履歴データフォルダ, Original_利用者ID, Original_マスターDB, Original_インターネット送信DB_空, Original_インターネット送信DB, Original_システムフォルダ, Original_メインDBフォルダ, Original_予備文字01, Original_予備文字02, Original_予備文字03, Original_予備文字04, Original_予備文字05, Original_予備文字06, Original_予備文字07, Original_予備文字08, Original_予備文字09, Original_予備文字10, Original_予備数字01, Original_予備数字02, Original_予備数字03, Original_予備数字04, Original_予備数字05, Original_予備数字06, Original_予備数字07, Original_予備数字08, Original_予備数字09, Original_予備数字10, Original_予備チェック01, Original_予備チェック02, Original_予備チェック03, Original_予備チェック04, Original_予備チェック05, Original_予備日付01, Original_予備日付02, Original_予備日付03, Original_予備日付04, Original_予備日付05, Original_環境DB_バックアップ用, Original_サーバー機利用, Original_エクスプローラ, Original_メモ帳, Original_エクセル, Original_ワード, Original_Access, Original_プログラム, Original_データベース)
        End Function
    End Class
    
End Namespace
