' Pieces of the typed DataSet that no first-commit file holds: the row-change delegates and event
' classes of its five tables, the row class of Q_データ管理_印刷データ (18 columns), and the members of
' TK_環境設定DataTable that its row class and the DataSet call (the column properties from 履歴DB on,
' InitVars, the row events).
Partial Public Class DataSet_印刷用

    Public Delegate Sub Q_データ管理_印刷データ_横RowChangeEventHandler(ByVal sender As Object, ByVal e As Q_データ管理_印刷データ_横RowChangeEvent)

    Public Delegate Sub Q_データ管理_印刷データ_縦RowChangeEventHandler(ByVal sender As Object, ByVal e As Q_データ管理_印刷データ_縦RowChangeEvent)

    Public Delegate Sub T_データ管理RowChangeEventHandler(ByVal sender As Object, ByVal e As T_データ管理RowChangeEvent)

    Public Delegate Sub Q_データ管理_印刷データRowChangeEventHandler(ByVal sender As Object, ByVal e As Q_データ管理_印刷データRowChangeEvent)

    Public Delegate Sub TK_環境設定RowChangeEventHandler(ByVal sender As Object, ByVal e As TK_環境設定RowChangeEvent)

    Public Class Q_データ管理_印刷データ_横RowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As Q_データ管理_印刷データ_横Row

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As Q_データ管理_印刷データ_横Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As Q_データ管理_印刷データ_横Row
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Public Class Q_データ管理_印刷データ_縦RowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As Q_データ管理_印刷データ_縦Row

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As Q_データ管理_印刷データ_縦Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As Q_データ管理_印刷データ_縦Row
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Public Class T_データ管理RowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As T_データ管理Row

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As T_データ管理Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As T_データ管理Row
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Public Class Q_データ管理_印刷データRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As Q_データ管理_印刷データRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As Q_データ管理_印刷データRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As Q_データ管理_印刷データRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Public Class TK_環境設定RowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As TK_環境設定Row

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As TK_環境設定Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As TK_環境設定Row
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Partial Public Class Q_データ管理_印刷データRow
        Inherits Global.System.Data.DataRow

        Private tableQ_データ管理_印刷データ As Q_データ管理_印刷データDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableQ_データ管理_印刷データ = CType(Me.Table, Q_データ管理_印刷データDataTable)
        End Sub

        Public Property データ管理ID() As Integer
            Get
                Return CType(Me(Me.tableQ_データ管理_印刷データ.データ管理IDColumn), Integer)
            End Get
            Set
                Me(Me.tableQ_データ管理_印刷データ.データ管理IDColumn) = value
            End Set
        End Property

        Public Property データ種類ID() As Double
            Get
                Return CType(Me(Me.tableQ_データ管理_印刷データ.データ種類IDColumn), Double)
            End Get
            Set
                Me(Me.tableQ_データ管理_印刷データ.データ種類IDColumn) = value
            End Set
        End Property

        Public Property 説明() As String
            Get
                Return CType(Me(Me.tableQ_データ管理_印刷データ.説明Column), String)
            End Get
            Set
                Me(Me.tableQ_データ管理_印刷データ.説明Column) = value
            End Set
        End Property

        Public Property 保管場所() As String
            Get
                Return CType(Me(Me.tableQ_データ管理_印刷データ.保管場所Column), String)
            End Get
            Set
                Me(Me.tableQ_データ管理_印刷データ.保管場所Column) = value
            End Set
        End Property

        Public Property 追番() As Double
            Get
                Return CType(Me(Me.tableQ_データ管理_印刷データ.追番Column), Double)
            End Get
            Set
                Me(Me.tableQ_データ管理_印刷データ.追番Column) = value
            End Set
        End Property

        Public Property スキャナー取り込み区分() As Boolean
            Get
                Return CType(Me(Me.tableQ_データ管理_印刷データ.スキャナー取り込み区分Column), Boolean)
            End Get
            Set
                Me(Me.tableQ_データ管理_印刷データ.スキャナー取り込み区分Column) = value
            End Set
        End Property

        Public Property 画像縦横() As String
            Get
                Return CType(Me(Me.tableQ_データ管理_印刷データ.画像縦横Column), String)
            End Get
            Set
                Me(Me.tableQ_データ管理_印刷データ.画像縦横Column) = value
            End Set
        End Property

        Public Property 分類ID01() As Double
            Get
                Return CType(Me(Me.tableQ_データ管理_印刷データ.分類ID01Column), Double)
            End Get
            Set
                Me(Me.tableQ_データ管理_印刷データ.分類ID01Column) = value
            End Set
        End Property

        Public Property 分類ID02() As Double
            Get
                Return CType(Me(Me.tableQ_データ管理_印刷データ.分類ID02Column), Double)
            End Get
            Set
                Me(Me.tableQ_データ管理_印刷データ.分類ID02Column) = value
            End Set
        End Property

        Public Property 分類ID03() As Double
            Get
                Return CType(Me(Me.tableQ_データ管理_印刷データ.分類ID03Column), Double)
            End Get
            Set
                Me(Me.tableQ_データ管理_印刷データ.分類ID03Column) = value
            End Set
        End Property

        Public Property 分類ID04() As Double
            Get
                Return CType(Me(Me.tableQ_データ管理_印刷データ.分類ID04Column), Double)
            End Get
            Set
                Me(Me.tableQ_データ管理_印刷データ.分類ID04Column) = value
            End Set
        End Property

        Public Property 分類ID05() As Double
            Get
                Return CType(Me(Me.tableQ_データ管理_印刷データ.分類ID05Column), Double)
            End Get
            Set
                Me(Me.tableQ_データ管理_印刷データ.分類ID05Column) = value
            End Set
        End Property

        Public Property グループ01() As String
            Get
                Return CType(Me(Me.tableQ_データ管理_印刷データ.グループ01Column), String)
            End Get
            Set
                Me(Me.tableQ_データ管理_印刷データ.グループ01Column) = value
            End Set
        End Property

        Public Property グループ02() As String
            Get
                Return CType(Me(Me.tableQ_データ管理_印刷データ.グループ02Column), String)
            End Get
            Set
                Me(Me.tableQ_データ管理_印刷データ.グループ02Column) = value
            End Set
        End Property

        Public Property グループ03() As String
            Get
                Return CType(Me(Me.tableQ_データ管理_印刷データ.グループ03Column), String)
            End Get
            Set
                Me(Me.tableQ_データ管理_印刷データ.グループ03Column) = value
            End Set
        End Property

        Public Property グループ04() As String
            Get
                Return CType(Me(Me.tableQ_データ管理_印刷データ.グループ04Column), String)
            End Get
            Set
                Me(Me.tableQ_データ管理_印刷データ.グループ04Column) = value
            End Set
        End Property

        Public Property グループ05() As String
            Get
                Return CType(Me(Me.tableQ_データ管理_印刷データ.グループ05Column), String)
            End Get
            Set
                Me(Me.tableQ_データ管理_印刷データ.グループ05Column) = value
            End Set
        End Property

        Public Property グループ() As String
            Get
                Return CType(Me(Me.tableQ_データ管理_印刷データ.グループColumn), String)
            End Get
            Set
                Me(Me.tableQ_データ管理_印刷データ.グループColumn) = value
            End Set
        End Property

    End Class

    Partial Public Class TK_環境設定DataTable

        Public ReadOnly Property 履歴DBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column履歴DB
            End Get
        End Property

        Public ReadOnly Property 画像フォルダColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column画像フォルダ
            End Get
        End Property

        Public ReadOnly Property 画像編集プログラムColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column画像編集プログラム
            End Get
        End Property

        Public ReadOnly Property コンピュータ名Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnコンピュータ名
            End Get
        End Property

        Public ReadOnly Property 画像履歴フォルダColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column画像履歴フォルダ
            End Get
        End Property

        Public ReadOnly Property 印刷設定Column() As Global.System.Data.DataColumn
            Get
                Return Me.column印刷設定
            End Get
        End Property

        Public ReadOnly Property 受信データフォルダColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column受信データフォルダ
            End Get
        End Property

        Public ReadOnly Property 送信データフォルダColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column送信データフォルダ
            End Get
        End Property

        Public ReadOnly Property 受信履歴データフォルダColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column受信履歴データフォルダ
            End Get
        End Property

        Public ReadOnly Property 送信履歴データフォルダColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column送信履歴データフォルダ
            End Get
        End Property

        Public ReadOnly Property 利用者IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column利用者ID
            End Get
        End Property

        Public ReadOnly Property マスターDBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnマスターDB
            End Get
        End Property

        Public ReadOnly Property インターネット送信DB_空Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnインターネット送信DB_空
            End Get
        End Property

        Public ReadOnly Property インターネット送信DBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnインターネット送信DB
            End Get
        End Property

        Public ReadOnly Property システムフォルダColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnシステムフォルダ
            End Get
        End Property

        Public ReadOnly Property メインDBフォルダColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnメインDBフォルダ
            End Get
        End Property

        Public ReadOnly Property 予備文字01Column() As Global.System.Data.DataColumn
            Get
                Return Me.column予備文字01
            End Get
        End Property

        Public ReadOnly Property 予備文字02Column() As Global.System.Data.DataColumn
            Get
                Return Me.column予備文字02
            End Get
        End Property

        Public ReadOnly Property 予備文字03Column() As Global.System.Data.DataColumn
            Get
                Return Me.column予備文字03
            End Get
        End Property

        Public ReadOnly Property 予備文字04Column() As Global.System.Data.DataColumn
            Get
                Return Me.column予備文字04
            End Get
        End Property

        Public ReadOnly Property 予備文字05Column() As Global.System.Data.DataColumn
            Get
                Return Me.column予備文字05
            End Get
        End Property

        Public ReadOnly Property 予備文字06Column() As Global.System.Data.DataColumn
            Get
                Return Me.column予備文字06
            End Get
        End Property

        Public ReadOnly Property 予備文字07Column() As Global.System.Data.DataColumn
            Get
                Return Me.column予備文字07
            End Get
        End Property

        Public ReadOnly Property 予備文字08Column() As Global.System.Data.DataColumn
            Get
                Return Me.column予備文字08
            End Get
        End Property

        Public ReadOnly Property 予備文字09Column() As Global.System.Data.DataColumn
            Get
                Return Me.column予備文字09
            End Get
        End Property

        Public ReadOnly Property 予備文字10Column() As Global.System.Data.DataColumn
            Get
                Return Me.column予備文字10
            End Get
        End Property

        Public ReadOnly Property 予備数字01Column() As Global.System.Data.DataColumn
            Get
                Return Me.column予備数字01
            End Get
        End Property

        Public ReadOnly Property 予備数字02Column() As Global.System.Data.DataColumn
            Get
                Return Me.column予備数字02
            End Get
        End Property

        Public ReadOnly Property 予備数字03Column() As Global.System.Data.DataColumn
            Get
                Return Me.column予備数字03
            End Get
        End Property

        Public ReadOnly Property 予備数字04Column() As Global.System.Data.DataColumn
            Get
                Return Me.column予備数字04
            End Get
        End Property

        Public ReadOnly Property 予備数字05Column() As Global.System.Data.DataColumn
            Get
                Return Me.column予備数字05
            End Get
        End Property

        Public ReadOnly Property 予備数字06Column() As Global.System.Data.DataColumn
            Get
                Return Me.column予備数字06
            End Get
        End Property

        Public ReadOnly Property 予備数字07Column() As Global.System.Data.DataColumn
            Get
                Return Me.column予備数字07
            End Get
        End Property

        Public ReadOnly Property 予備数字08Column() As Global.System.Data.DataColumn
            Get
                Return Me.column予備数字08
            End Get
        End Property

        Public ReadOnly Property 予備数字09Column() As Global.System.Data.DataColumn
            Get
                Return Me.column予備数字09
            End Get
        End Property

        Public ReadOnly Property 予備数字10Column() As Global.System.Data.DataColumn
            Get
                Return Me.column予備数字10
            End Get
        End Property

        Public ReadOnly Property 予備チェック01Column() As Global.System.Data.DataColumn
            Get
                Return Me.column予備チェック01
            End Get
        End Property

        Public ReadOnly Property 予備チェック02Column() As Global.System.Data.DataColumn
            Get
                Return Me.column予備チェック02
            End Get
        End Property

        Public ReadOnly Property 予備チェック03Column() As Global.System.Data.DataColumn
            Get
                Return Me.column予備チェック03
            End Get
        End Property

        Public ReadOnly Property 予備チェック04Column() As Global.System.Data.DataColumn
            Get
                Return Me.column予備チェック04
            End Get
        End Property

        Public ReadOnly Property 予備チェック05Column() As Global.System.Data.DataColumn
            Get
                Return Me.column予備チェック05
            End Get
        End Property

        Public ReadOnly Property 予備日付01Column() As Global.System.Data.DataColumn
            Get
                Return Me.column予備日付01
            End Get
        End Property

        Public ReadOnly Property 予備日付02Column() As Global.System.Data.DataColumn
            Get
                Return Me.column予備日付02
            End Get
        End Property

        Public ReadOnly Property 予備日付03Column() As Global.System.Data.DataColumn
            Get
                Return Me.column予備日付03
            End Get
        End Property

        Public ReadOnly Property 予備日付04Column() As Global.System.Data.DataColumn
            Get
                Return Me.column予備日付04
            End Get
        End Property

        Public ReadOnly Property 予備日付05Column() As Global.System.Data.DataColumn
            Get
                Return Me.column予備日付05
            End Get
        End Property

        Public ReadOnly Property 環境DB_バックアップ用Column() As Global.System.Data.DataColumn
            Get
                Return Me.column環境DB_バックアップ用
            End Get
        End Property

        Public ReadOnly Property サーバー機利用Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnサーバー機利用
            End Get
        End Property

        Public ReadOnly Property エクスプローラColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnエクスプローラ
            End Get
        End Property

        Public ReadOnly Property メモ帳Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnメモ帳
            End Get
        End Property

        Public ReadOnly Property エクセルColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnエクセル
            End Get
        End Property

        Public ReadOnly Property ワードColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnワード
            End Get
        End Property

        Public ReadOnly Property AccessColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccess
            End Get
        End Property

        Public ReadOnly Property プログラムColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnプログラム
            End Get
        End Property

        Public ReadOnly Property データベースColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnデータベース
            End Get
        End Property

        Public Event TK_環境設定RowChanging As TK_環境設定RowChangeEventHandler

        Public Event TK_環境設定RowChanged As TK_環境設定RowChangeEventHandler

        Public Event TK_環境設定RowDeleting As TK_環境設定RowChangeEventHandler

        Public Event TK_環境設定RowDeleted As TK_環境設定RowChangeEventHandler

        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnメインDB = MyBase.Columns("メインDB")
            Me.columnプログラムDB = MyBase.Columns("プログラムDB")
            Me.columnWORKDB = MyBase.Columns("WORKDB")
            Me.column環境DB = MyBase.Columns("環境DB")
            Me.columnバックアップフォルダ = MyBase.Columns("バックアップフォルダ")
            Me.columnアイコンフォルダ = MyBase.Columns("アイコンフォルダ")
            Me.columnSUN1 = MyBase.Columns("SUN1")
            Me.columnMON1 = MyBase.Columns("MON1")
            Me.columnTUE1 = MyBase.Columns("TUE1")
            Me.columnWED1 = MyBase.Columns("WED1")
            Me.columnTHU1 = MyBase.Columns("THU1")
            Me.columnFRI1 = MyBase.Columns("FRI1")
            Me.columnSAT1 = MyBase.Columns("SAT1")
            Me.columnSUN2 = MyBase.Columns("SUN2")
            Me.columnMON2 = MyBase.Columns("MON2")
            Me.columnTUE2 = MyBase.Columns("TUE2")
            Me.columnWED2 = MyBase.Columns("WED2")
            Me.columnTHU2 = MyBase.Columns("THU2")
            Me.columnFRI2 = MyBase.Columns("FRI2")
            Me.columnSAT2 = MyBase.Columns("SAT2")
            Me.columnシステム管理DB = MyBase.Columns("システム管理DB")
            Me.column郵便番号マスターDB = MyBase.Columns("郵便番号マスターDB")
            Me.column履歴DB = MyBase.Columns("履歴DB")
            Me.column画像フォルダ = MyBase.Columns("画像フォルダ")
            Me.column画像編集プログラム = MyBase.Columns("画像編集プログラム")
            Me.columnコンピュータ名 = MyBase.Columns("コンピュータ名")
            Me.column画像履歴フォルダ = MyBase.Columns("画像履歴フォルダ")
            Me.column印刷設定 = MyBase.Columns("印刷設定")
            Me.column受信データフォルダ = MyBase.Columns("受信データフォルダ")
            Me.column送信データフォルダ = MyBase.Columns("送信データフォルダ")
            Me.column受信履歴データフォルダ = MyBase.Columns("受信履歴データフォルダ")
            Me.column送信履歴データフォルダ = MyBase.Columns("送信履歴データフォルダ")
            Me.column利用者ID = MyBase.Columns("利用者ID")
            Me.columnマスターDB = MyBase.Columns("マスターDB")
            Me.columnインターネット送信DB_空 = MyBase.Columns("インターネット送信DB_空")
            Me.columnインターネット送信DB = MyBase.Columns("インターネット送信DB")
            Me.columnシステムフォルダ = MyBase.Columns("システムフォルダ")
            Me.columnメインDBフォルダ = MyBase.Columns("メインDBフォルダ")
            Me.column予備文字01 = MyBase.Columns("予備文字01")
            Me.column予備文字02 = MyBase.Columns("予備文字02")
            Me.column予備文字03 = MyBase.Columns("予備文字03")
            Me.column予備文字04 = MyBase.Columns("予備文字04")
            Me.column予備文字05 = MyBase.Columns("予備文字05")
            Me.column予備文字06 = MyBase.Columns("予備文字06")
            Me.column予備文字07 = MyBase.Columns("予備文字07")
            Me.column予備文字08 = MyBase.Columns("予備文字08")
            Me.column予備文字09 = MyBase.Columns("予備文字09")
            Me.column予備文字10 = MyBase.Columns("予備文字10")
            Me.column予備数字01 = MyBase.Columns("予備数字01")
            Me.column予備数字02 = MyBase.Columns("予備数字02")
            Me.column予備数字03 = MyBase.Columns("予備数字03")
            Me.column予備数字04 = MyBase.Columns("予備数字04")
            Me.column予備数字05 = MyBase.Columns("予備数字05")
            Me.column予備数字06 = MyBase.Columns("予備数字06")
            Me.column予備数字07 = MyBase.Columns("予備数字07")
            Me.column予備数字08 = MyBase.Columns("予備数字08")
            Me.column予備数字09 = MyBase.Columns("予備数字09")
            Me.column予備数字10 = MyBase.Columns("予備数字10")
            Me.column予備チェック01 = MyBase.Columns("予備チェック01")
            Me.column予備チェック02 = MyBase.Columns("予備チェック02")
            Me.column予備チェック03 = MyBase.Columns("予備チェック03")
            Me.column予備チェック04 = MyBase.Columns("予備チェック04")
            Me.column予備チェック05 = MyBase.Columns("予備チェック05")
            Me.column予備日付01 = MyBase.Columns("予備日付01")
            Me.column予備日付02 = MyBase.Columns("予備日付02")
            Me.column予備日付03 = MyBase.Columns("予備日付03")
            Me.column予備日付04 = MyBase.Columns("予備日付04")
            Me.column予備日付05 = MyBase.Columns("予備日付05")
            Me.column環境DB_バックアップ用 = MyBase.Columns("環境DB_バックアップ用")
            Me.columnサーバー機利用 = MyBase.Columns("サーバー機利用")
            Me.columnエクスプローラ = MyBase.Columns("エクスプローラ")
            Me.columnメモ帳 = MyBase.Columns("メモ帳")
            Me.columnエクセル = MyBase.Columns("エクセル")
            Me.columnワード = MyBase.Columns("ワード")
            Me.columnAccess = MyBase.Columns("Access")
            Me.columnプログラム = MyBase.Columns("プログラム")
            Me.columnデータベース = MyBase.Columns("データベース")
        End Sub
    End Class

End Class
