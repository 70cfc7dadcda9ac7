' Pieces of the typed DataSet that no first-commit file holds: the row-change delegates and event
' classes of its four tables, and the row class of Q_データ管理_印刷データ (18 columns).
Partial Public Class DataSet_印刷用

    Public Delegate Sub Q_データ管理_印刷データ_横RowChangeEventHandler(ByVal sender As Object, ByVal e As Q_データ管理_印刷データ_横RowChangeEvent)

    Public Delegate Sub Q_データ管理_印刷データ_縦RowChangeEventHandler(ByVal sender As Object, ByVal e As Q_データ管理_印刷データ_縦RowChangeEvent)

    Public Delegate Sub T_データ管理RowChangeEventHandler(ByVal sender As Object, ByVal e As T_データ管理RowChangeEvent)

    Public Delegate Sub Q_データ管理_印刷データRowChangeEventHandler(ByVal sender As Object, ByVal e As Q_データ管理_印刷データRowChangeEvent)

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

End Class
