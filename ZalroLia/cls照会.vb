Imports System.Data.OleDb

''' <summary>
''' Holds one TW_照会 row, addressed by an integer KEY, plus read helpers for the Q_ and T_ tables.
''' Every method opens its own OleDbConnection from GF_ConnectionString, runs one statement, and
''' closes the connection in Finally. Any failure inside the Try is rethrown as cls情報管理Exception,
''' which carries only the text from exp.ToString(). No connection or command is kept between calls,
''' so the methods can be called in any order.
''' </summary>
Public Class cls照会
    '''<summary>
    'メンバー変数
    '''</summary>
    Private vintKEY As Integer
    ''' <summary>
    ''' All of these fields are String, even those with dtm or bln prefixes, so dates and flags are
    ''' kept and sent to the database as text. Each one stays Nothing until its property setter
    ''' runs.
    ''' </summary>
    Private vstr分類名 As String
    Private vstr検索項目 As String
    Private vstr検索内容 As String
    Private vstr検索日付項目 As String
    Private vdtm検索日付START As String
    Private vdtm検索日付END As String
    Private vstr年月 As String
    Private vbln階層表示 As String
    Private vdtm年月日 As String
    Private vstr保管場所 As String
    Private vstr保管場所表示 As String

    '''<summary>
    'プロパティ
    '''</summary>
    'プロパティ:KEY(ReadOnly)
    Public ReadOnly Property pintKEY As Integer
        Get
            ' KEY has no setter. It is fixed by the constructor, and every KEY-based statement in
            ' this class targets that one value.
            Return vintKEY
        End Get
    End Property
    '" は ""
    ' Nothing は ""
    'プロパティ:分類名 (ReadWrite)
    Public Property pstr分類名 As String
        Get
            Return vstr分類名
        End Get
        Set(ByVal Value As String)
            ' In VB, comparing Nothing to "" gives True, so a Nothing value is stored as "" and
            ' any other text is stored as given. A property that is never assigned still returns
            ' Nothing, because its field was never written.
            If Value = "" Then
                vstr分類名 = ""
            Else
                vstr分類名 = Value
            End If
        End Set
    End Property
    'プロパティ:検索項目 (ReadWrite)
    Public Property pstr検索項目 As String
        Get
            Return vstr検索項目
        End Get
        Set(ByVal Value As String)
            If Value = "" Then
                vstr検索項目 = ""
            Else
                vstr検索項目 = Value
            End If
        End Set
    End Property
    'プロパティ:検索内容 (ReadWrite)
    Public Property pstr検索内容 As String
        Get
            Return vstr検索内容
        End Get
        Set(ByVal Value As String)
            If Value = "" Then
                vstr検索内容 = ""
            Else
                vstr検索内容 = Value
            End If
        End Set
    End Property
    'プロパティ:検索日付項目 (ReadWrite)
    Public Property pstr検索日付項目 As String
        Get
            Return vstr検索日付項目
        End Get
        Set(ByVal Value As String)
            If Value = "" Then
                vstr検索日付項目 = ""
            Else
                vstr検索日付項目 = Value
            End If
        End Set
    End Property
    'プロパティ:検索日付START (ReadWrite)
    Public Property pdtm検索日付START As String
        Get
            ' The start date is kept as unparsed text. No format or range check happens here, and
            ' nothing makes 検索日付START precede 検索日付END.
            Return vdtm検索日付START
        End Get
        Set(ByVal Value As String)
            If Value = "" Then
                vdtm検索日付START = ""
            Else
                vdtm検索日付START = Value
            End If
        End Set
    End Property
    'プロパティ:検索日付END (ReadWrite)
    Public Property pdtm検索日付END As String
        Get
            Return vdtm検索日付END
        End Get
        Set(ByVal Value As String)
            If Value = "" Then
                vdtm検索日付END = ""
            Else
                vdtm検索日付END = Value
            End If
        End Set
    End Property
    'プロパティ:年月 (ReadWrite)
    Public Property pstr年月 As String
        Get
            Return vstr年月
        End Get
        Set(ByVal Value As String)
            If Value = "" Then
                vstr年月 = ""
            Else
                vstr年月 = Value
            End If
        End Set
    End Property
    'プロパティ:階層表示 (ReadWrite)
    Public Property pbln階層表示 As String
        Get
            ' Declared As String, so any text is accepted and stored unchanged, for example "True"
            ' or "1". insert照会 and update照会 send it through a Char parameter.
            Return vbln階層表示
        End Get
        Set(ByVal Value As String)
            If Value = "" Then
                vbln階層表示 = ""
            Else
                vbln階層表示 = Value
            End If
        End Set
    End Property
    'プロパティ:年月日 (ReadWrite)
    Public Property pdtm年月日 As String
        Get
            Return vdtm年月日
        End Get
        Set(ByVal Value As String)
            If Value = "" Then
                vdtm年月日 = ""
            Else
                vdtm年月日 = Value
            End If
        End Set
    End Property
    'プロパティ:保管場所 (ReadWrite)
    Public Property pstr保管場所 As String
        Get
            Return vstr保管場所
        End Get
        Set(ByVal Value As String)
            If Value = "" Then
                vstr保管場所 = ""
            Else
                vstr保管場所 = Value
            End If
        End Set
    End Property
    'プロパティ:保管場所表示 (ReadWrite)
    Public Property pstr保管場所表示 As String
        Get
            Return vstr保管場所表示
        End Get
        Set(ByVal Value As String)
            If Value = "" Then
                vstr保管場所表示 = ""
            Else
                vstr保管場所表示 = Value
            End If
        End Set
    End Property


    '''<summary>
    'コンストラクタ
    '''</summary>
    ' 引数:KEY
    Public Sub New(ByVal parKEY As Integer)
        ' The constructor sets only KEY. All other properties stay Nothing until assigned, so
        ' callers must set them before insert照会 or update照会 if those columns should hold values.
        vintKEY = parKEY
    End Sub

    '''<summary>
    'メソッド
    '''</summary>
    ''//////////////////////////////
    '' 機能:TW_照会から一意な行を削除
    '' 引数: -
    '' 戻値:削除に成功した場合No Errorで復帰
    ''//////////////////////////////
    Public Function delete照会() As Boolean
        ' Deletes every TW_照会 row whose KEY equals this instance's KEY. It returns True when at
        ' least one row was removed and False when none matched.
        Dim myConnection As New OleDb.OleDbConnection
        Dim myCommand As New OleDb.OleDbCommand
        Dim intRecordsAffected As Integer
        Try
            myConnection.ConnectionString = GF_ConnectionString()
            myCommand.Connection = myConnection
            myConnection.Open()
            ' The @KEY placeholder is filled by the parameter added next. OleDb binds parameters
            ' by their position in the Parameters collection, not by name.
            myCommand.CommandText = "DELETE FROM " & "TW_照会" _
                & " WHERE " & "KEY" & "=@" & "KEY"
            myCommand.Parameters.Add(New OleDb.OleDbParameter("@KEY", OleDb.OleDbType.Integer))
            myCommand.Parameters("@KEY").Value = vintKEY
            ' ExecuteNonQuery returns the number of rows deleted. A KEY that is not in the table
            ' gives 0, which leads to a False result rather than an exception.
            intRecordsAffected = myCommand.ExecuteNonQuery()
            If intRecordsAffected > 0 Then
                Return True
            Else
                Return False
            End If
        Catch exp As Exception
            ' Any failure while connecting, building or running the command ends up here. Callers
            ' see only cls情報管理Exception, with the original exception's full text as its message.
            Throw New cls情報管理Exception(exp.ToString())
        Finally
            ' Finally runs after a Return inside Try as well as after the Throw in Catch, so the
            ' connection is closed on every exit path.
            If Not myConnection Is Nothing Then
                myConnection.Close()
            End If
        End Try
    End Function
    ''///////////////////////////
    '' 機能:TW_照会に一意な行が存在するかを問い合わせる
    '' 引数:( -
    '' 戻値:行が存在する場合True
    '' 行が存在しない場合False
    ''//////////////////////////
    Public Function 照会Exist() As Boolean
        ' Checks whether a TW_照会 row with this instance's KEY exists, by counting matching rows
        ' instead of loading them.
        Dim myConnection As New OleDb.OleDbConnection
        Dim myCommand As New OleDb.OleDbCommand
        Dim intCount As Integer
        Try
            myConnection.ConnectionString = GF_ConnectionString()
            myCommand.Connection = myConnection
            myConnection.Open()
            myCommand.CommandText = "SELECT " _
                & "COUNT(*) FROM TW_照会 WHERE " _
                & "KEY" & " = @" & "KEY"
            myCommand.Parameters.Add(New OleDb.OleDbParameter("@KEY", OleDb.OleDbType.Integer))
            myCommand.Parameters("@KEY").Value = vintKEY
            ' COUNT(*) returns one value even when nothing matches, so ExecuteScalar yields a
            ' number that CInt converts. For example, 0 gives False and 2 gives True.
            intCount = CInt(myCommand.ExecuteScalar)
            If intCount > 0 Then
                Return True
            Else
                Return False
            End If
        Catch exp As Exception
            Throw New cls情報管理Exception(exp.ToString())
        Finally
            If Not myConnection Is Nothing Then
                myConnection.Close()
            End If
        End Try
    End Function
    ''/////////////////////////
    '' 機能:TW_照会から一意な行を読み込む
    '' 引数:ByRef 行を格納するDataTable
    '' 戻値:行が存在する場合Trueで復帰
    '' 行が存在しない場合Falseで復帰
    ''////////////////////////
    Public Function get照会(ByRef 照会Record As DataTable) As Boolean
        ' Loads the TW_照会 rows for this instance's KEY into the caller's DataTable. The Boolean
        ' result only tells whether anything was loaded.
        Dim myConnection As New OleDb.OleDbConnection
        Dim myCommand As New OleDb.OleDbCommand
        Dim myAdapter As New OleDb.OleDbDataAdapter
        '行が読み込めない場合もあるので、データテーブルをクリア
        照会Record.Clear()
        ' The Clear call above runs outside the Try. If 照会Record is Nothing, the resulting
        ' exception reaches the caller unwrapped, not as cls情報管理Exception.
        Try
            myConnection.ConnectionString = GF_ConnectionString()
            myCommand.Connection = myConnection
            myConnection.Open()

            'データテーブルを検索
            myCommand.CommandText = "SELECT * FROM " & "TW_照会" _
                & " WHERE " & "KEY" & " = @" & "KEY"
            myCommand.Parameters.Add(New OleDb.OleDbParameter("@KEY", OleDb.OleDbType.Integer))
            myCommand.Parameters("@KEY").Value = vintKEY
            myAdapter.SelectCommand = myCommand
            ' Fill adds the selected rows to the cleared table and creates any result columns the
            ' table does not yet have. The table's existing columns are kept.
            myAdapter.Fill(照会Record)

            ' The table was cleared before Fill, so Rows.Count reflects only this query's result.
            If 照会Record.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch exp As Exception
            Throw New cls情報管理Exception(exp.ToString())
        Finally
            If Not myConnection Is Nothing Then
                myConnection.Close()
            End If
        End Try
    End Function
    ''/////////////////////////
    '' 機能:TW_照会から全ての行を読み込む
    '' 引数:ByRef 行を格納するDataTable
    '' 戻値:行が存在する場合Trueで復帰
    '' 行が存在しない場合Falseで復帰
    ''////////////////////////
    Public Function getList照会(ByRef 照会Record As DataTable) As Boolean
        ' Same pattern as get照会, but with no WHERE clause. Every TW_照会 row is loaded, whatever the
        ' instance's KEY.
        Dim myConnection As New OleDb.OleDbConnection
        Dim myCommand As New OleDb.OleDbCommand
        Dim myAdapter As New OleDb.OleDbDataAdapter
        '行が読み込めない場合もあるので、データテーブルをクリア
        照会Record.Clear()
        Try
            myConnection.ConnectionString = GF_ConnectionString()
            myCommand.Connection = myConnection
            myConnection.Open()

            'データテーブルを検索
            myCommand.CommandText = "SELECT * FROM " & "TW_照会"
            myAdapter.SelectCommand = myCommand
            myAdapter.Fill(照会Record)

            If 照会Record.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch exp As Exception
            Throw New cls情報管理Exception(exp.ToString())
        Finally
            If Not myConnection Is Nothing Then
                myConnection.Close()
            End If
        End Try
    End Function
    ''/////////////////////////
    '' 機能:Q_データ種類から全ての行を読み込む
    '' 引数:ByRef 行を格納するDataTable
    '' 戻値:行が存在する場合Trueで復帰
    '' 行が存在しない場合Falseで復帰
    ''////////////////////////
    Public Function getListQ_データ種類_アイコン(ByRef Q_データ種類_アイコンRecord As DataTable) As Boolean
        ' Loads the whole Q_データ種類_アイコン source into the caller's table, with no filter and no
        ' ordering. It returns True when at least one row came back.
        Dim myConnection As New OleDb.OleDbConnection
        Dim myCommand As New OleDb.OleDbCommand
        Dim myAdapter As New OleDb.OleDbDataAdapter
        '行が読み込めない場合もあるので、データテーブルをクリア
        Q_データ種類_アイコンRecord.Clear()
        Try
            myConnection.ConnectionString = GF_ConnectionString()
            myCommand.Connection = myConnection
            myConnection.Open()

            'データテーブルを検索
            myCommand.CommandText = "SELECT * FROM " & "Q_データ種類_アイコン"
            myAdapter.SelectCommand = myCommand
            myAdapter.Fill(Q_データ種類_アイコンRecord)

            If Q_データ種類_アイコンRecord.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch exp As Exception
            Throw New cls情報管理Exception(exp.ToString())
        Finally
            If Not myConnection Is Nothing Then
                myConnection.Close()
            End If
        End Try
    End Function
    ''////////////////////////////
    ''機能:Q_データ管理_説明の指定した行を取得
    ''引数:①取得結果を格納するためのDataTable
    ''    :②データ管理IDの値(文字列型)
    ''返値:取得件数が1件以上の場合はTrueを返す。取得件数が0件の場合はFalseを返す。
    ''    :データベースアクセスで例外が発生した場合は、cls情報管理Exceptionをthrowする。呼び出し元で処理を行う必要がある。
    ''////////////////////////////
    Public Function getQ_データ管理_説明(ByRef Q_データ管理_説明Record As DataTable _
                 , ByVal istrデータ管理ID As String) As Boolean

        ' Loads the Q_データ管理_説明 rows for one データ管理ID. The ID arrives as a String, but the parameter
        ' below is declared with OleDbType.Integer.
        Dim myConnection As New OleDb.OleDbConnection
        Dim myCommand As New OleDb.OleDbCommand
        Dim myAdapter As New OleDb.OleDbDataAdapter

        '行が読み込めない場合もあるので、データテーブルをクリア
        Q_データ管理_説明Record.Clear()

        Try
            myConnection.ConnectionString = GF_ConnectionString()
            myCommand.Connection = myConnection
            myConnection.Open()

            'データテーブルを検索

            '①SQL文を生成
            myCommand.CommandText = "SELECT * FROM " & "Q_データ管理_説明" _
                & " WHERE " & "T_データ管理.データ管理ID" & " = @データ管理ID"

            '②パラメータ設定
            myCommand.Parameters.Add(New OleDb.OleDbParameter("@データ管理ID", OleDb.OleDbType.Integer))
            ' The String argument is assigned to an Integer-typed parameter. Any conversion
            ' problem surfaces during Fill and is rethrown as cls情報管理Exception.
            myCommand.Parameters("@データ管理ID").Value = istrデータ管理ID
            myAdapter.SelectCommand = myCommand
            myAdapter.Fill(Q_データ管理_説明Record)

            '取得件数の確認
            If Q_データ管理_説明Record.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch exp As Exception
            Throw New cls情報管理Exception(exp.ToString())
        Finally
            If Not myConnection Is Nothing Then
                myConnection.Close()
            End If
        End Try
    End Function

    ''////////////////////////////
    ''機能:Q_データ管理_説明の指定した行を取得
    ''引数:①取得結果を格納するためのDataTable
    ''    :②分類名01～分類名05レコードの値(文字列型)
    ''    :③説明レコードの値(文字列型)
    ''返値:取得件数が1件以上の場合はTrueを返す。取得件数が0件の場合はFalseを返す。
    ''    :データベースアクセスで例外が発生した場合は、cls情報管理Exceptionをthrowする。呼び出し元で処理を行う必要がある。
    ''////////////////////////////
    Public Function getQ_データ管理_説明_Tree(ByRef Q_データ管理_説明Record As DataTable _
                 , ByVal L_分類名01 As String _
                 , ByVal L_分類名02 As String _
                 , ByVal L_分類名03 As String _
                 , ByVal L_分類名04 As String _
                 , ByVal L_分類名05 As String _
                 , ByVal L_説明 As String) As Boolean

        ' Loads the Q_データ管理_説明 rows that match all five classification names and the 説明 text
        ' exactly. A row is returned only if every one of the six columns equals its argument.
        Dim myConnection As New OleDb.OleDbConnection
        Dim myCommand As New OleDb.OleDbCommand
        Dim myAdapter As New OleDb.OleDbDataAdapter

        '行が読み込めない場合もあるので、データテーブルをクリア
        Q_データ管理_説明Record.Clear()

        Try
            myConnection.ConnectionString = GF_ConnectionString()
            myCommand.Connection = myConnection
            myConnection.Open()

            'データテーブルを検索

            '①SQL文を生成
            myCommand.CommandText = "SELECT * FROM " & "Q_データ管理_説明" _
                & " WHERE " & "分類名01" & " = @分類名01 and " _
                & "分類名02 = @分類名02 and " _
                & "分類名03 = @分類名03 and " _
                & "分類名04 = @分類名04 and " _
                & "分類名05 = @分類名05 and " _
                & "説明 = @説明 "

            '②パラメータ設定
            myCommand.Parameters.Add(New OleDb.OleDbParameter("@分類名01", OleDb.OleDbType.Char))
            ' The parameters are added in the same order as their placeholders appear in the WHERE
            ' clause, 分類名01 through 分類名05 and then 説明, because OleDb binds by position. Under SQL
            ' comparison rules, a column holding NULL never equals a parameter, so such rows are
            ' not returned even when "" is passed.
            myCommand.Parameters("@分類名01").Value = L_分類名01

            myCommand.Parameters.Add(New OleDb.OleDbParameter("@分類名02", OleDb.OleDbType.Char))
            myCommand.Parameters("@分類名02").Value = L_分類名02

            myCommand.Parameters.Add(New OleDb.OleDbParameter("@分類名03", OleDb.OleDbType.Char))
            myCommand.Parameters("@分類名03").Value = L_分類名03

            myCommand.Parameters.Add(New OleDb.OleDbParameter("@分類名04", OleDb.OleDbType.Char))
            myCommand.Parameters("@分類名04").Value = L_分類名04

            myCommand.Parameters.Add(New OleDb.OleDbParameter("@分類名05", OleDb.OleDbType.Char))
            myCommand.Parameters("@分類名05").Value = L_分類名05

            myCommand.Parameters.Add(New OleDb.OleDbParameter("@説明", OleDb.OleDbType.Char))
            myCommand.Parameters("@説明").Value = L_説明

            myAdapter.SelectCommand = myCommand
            myAdapter.Fill(Q_データ管理_説明Record)

            '取得件数の確認
            If Q_データ管理_説明Record.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch exp As Exception
            Throw New cls情報管理Exception(exp.ToString())
        Finally
            If Not myConnection Is Nothing Then
                myConnection.Close()
            End If
        End Try
    End Function

    ''' <summary>
    ''' Inserts one TW_照会 row built from KEY and the eleven property values. It returns True
    ''' whenever the statement runs without an exception; the affected row count is not checked.
    ''' </summary>
    Public Function insert照会() As Boolean
        Dim myConnection As New OleDb.OleDbConnection
        Dim myCommand As New OleDb.OleDbCommand
        Try
            myConnection = New OleDb.OleDbConnection()
            myConnection.ConnectionString = GF_ConnectionString()
            myCommand.Connection = myConnection
            myConnection.Open()
            myCommand.CommandText = "INSERT INTO " _
                & "TW_照会(KEY, 分類名, 検索項目, 検索内容, 検索日付項目," _
                & " 検索日付START, 検索日付END, 年月, 階層表示, 年月日, 保管場所, 保管場所表示)" _
                & " VALUES(@KEY, @分類名, @検索項目, @検索内容, @検索日付項目, @検索日付START," _
                & " @検索日付END, @年月, @階層表示, @年月日, @保管場所, @保管場所表示)"

            ' The parameters are added in exactly the order of the column list and VALUES
            ' placeholders, which OleDb needs because it binds by position. Inserting a new column
            ' requires adding its parameter at the matching position.
            myCommand.Parameters.Add(New OleDb.OleDbParameter("@KEY", OleDb.OleDbType.Char))
            myCommand.Parameters("@KEY").Value = pintKEY

            myCommand.Parameters.Add(New OleDb.OleDbParameter("@分類名", OleDb.OleDbType.Char))
            myCommand.Parameters("@分類名").Value = pstr分類名

            myCommand.Parameters.Add(New OleDb.OleDbParameter("@検索項目", OleDb.OleDbType.Char))
            myCommand.Parameters("@検索項目").Value = pstr検索項目

            myCommand.Parameters.Add(New OleDb.OleDbParameter("@検索内容", OleDb.OleDbType.Char))
            myCommand.Parameters("@検索内容").Value = pstr検索内容

            myCommand.Parameters.Add(New OleDb.OleDbParameter("@検索日付項目", OleDb.OleDbType.Char))
            myCommand.Parameters("@検索日付項目").Value = pstr検索日付項目

            myCommand.Parameters.Add(New OleDb.OleDbParameter("@検索日付START", OleDb.OleDbType.Char))
            myCommand.Parameters("@検索日付START").Value = pdtm検索日付START

            myCommand.Parameters.Add(New OleDb.OleDbParameter("@検索日付END", OleDb.OleDbType.Char))
            myCommand.Parameters("@検索日付END").Value = pdtm検索日付END

            myCommand.Parameters.Add(New OleDb.OleDbParameter("@年月", OleDb.OleDbType.Char))
            myCommand.Parameters("@年月").Value = pstr年月

            myCommand.Parameters.Add(New OleDb.OleDbParameter("@階層表示", OleDb.OleDbType.Char))
            myCommand.Parameters("@階層表示").Value = pbln階層表示

            myCommand.Parameters.Add(New OleDb.OleDbParameter("@年月日", OleDb.OleDbType.Char))
            myCommand.Parameters("@年月日").Value = pdtm年月日

            myCommand.Parameters.Add(New OleDb.OleDbParameter("@保管場所", OleDb.OleDbType.Char))
            myCommand.Parameters("@保管場所").Value = pstr保管場所

            myCommand.Parameters.Add(New OleDb.OleDbParameter("@保管場所表示", OleDb.OleDbType.Char))
            myCommand.Parameters("@保管場所表示").Value = pstr保管場所表示

            ' A failure such as a rejected row throws and is rethrown from Catch. Reaching the
            ' next line therefore means the INSERT executed.
            myCommand.ExecuteNonQuery()
            Return True
        Catch exp As Exception
            Throw New cls情報管理Exception(exp.ToString())
        Finally
            If Not myConnection Is Nothing Then
                myConnection.Close()
            End If
        End Try
    End Function
    '//////////////////////////////
    ' 機能:TW_照会の一意な行を更新する
    ' 引数:( -
    ' 戻値:成功した場合はTrueが返る
    ' 失敗した場合はFalseまたはcls情報管理Exception
    ' が戻されるので、エラー場合分けをすれば良い!!
    '//////////////////////////////
    '更新
    Public Function update照会() As Boolean
        ' Writes the eleven property values into the TW_照会 row whose KEY matches this instance. It
        ' returns False, after reporting through GS_ERRMSG, when no row was changed.
        Dim myConnection As New OleDbConnection
        Dim myCommand As New OleDbCommand
        Dim intRecordsAffected As Integer

        Try
            myConnection.ConnectionString = GF_ConnectionString()
            myCommand.Connection = myConnection
            myConnection.Open()
            myCommand.CommandText = "UPDATE " & "TW_照会" _
                & " SET " & "分類名" & "=@" & "分類名, " _
                & "検索項目" & "=@" & "検索項目, " _
                & "検索内容" & "=@" & "検索内容, " _
                & "検索日付項目" & "=@" & "検索日付項目, " _
                & "検索日付START" & "=@" & "検索日付START, " _
                & "検索日付END" & "=@" & "検索日付END, " _
                & "年月" & "=@" & "年月, " _
                & "階層表示" & "=@" & "階層表示, " _
                & "年月日" & "=@" & "年月日, " _
                & "保管場所" & "=@" & "保管場所, " _
                & "保管場所表示" & "=@" & "保管場所表示" _
                & " WHERE " & "KEY" & "=@" & "KEY"

            ' These Add calls follow the SET list order, 分類名 first and 保管場所表示 last. With
            ' positional binding, reordering either the SQL or the Adds would put values into the
            ' wrong columns.
            myCommand.Parameters.Add(New OleDbParameter("@" & "分類名", OleDbType.Char))
            myCommand.Parameters("@" & "分類名").Value = pstr分類名

            myCommand.Parameters.Add(New OleDbParameter("@" & "検索項目", OleDbType.Char))
            myCommand.Parameters("@" & "検索項目").Value = pstr検索項目

            myCommand.Parameters.Add(New OleDbParameter("@" & "検索内容", OleDbType.Char))
            myCommand.Parameters("@" & "検索内容").Value = pstr検索内容

            myCommand.Parameters.Add(New OleDbParameter("@" & "検索日付項目", OleDbType.Char))
            myCommand.Parameters("@" & "検索日付項目").Value = pstr検索日付項目

            myCommand.Parameters.Add(New OleDbParameter("@" & "検索日付START", OleDbType.Char))
            myCommand.Parameters("@" & "検索日付START").Value = pdtm検索日付START

            myCommand.Parameters.Add(New OleDbParameter("@" & "検索日付END", OleDbType.Char))
            myCommand.Parameters("@" & "検索日付END").Value = pdtm検索日付END

            myCommand.Parameters.Add(New OleDbParameter("@" & "年月", OleDbType.Char))
            myCommand.Parameters("@" & "年月").Value = pstr年月

            myCommand.Parameters.Add(New OleDbParameter("@" & "階層表示", OleDbType.Char))
            myCommand.Parameters("@" & "階層表示").Value = pbln階層表示

            myCommand.Parameters.Add(New OleDbParameter("@" & "年月日", OleDbType.Char))
            myCommand.Parameters("@" & "年月日").Value = pdtm年月日

            myCommand.Parameters.Add(New OleDbParameter("@" & "保管場所", OleDbType.Char))
            myCommand.Parameters("@" & "保管場所").Value = pstr保管場所

            myCommand.Parameters.Add(New OleDbParameter("@" & "保管場所表示", OleDbType.Char))
            myCommand.Parameters("@" & "保管場所表示").Value = pstr保管場所表示

            ' KEY is added after all SET values because its placeholder is the last one in the
            ' text, in the WHERE clause.
            myCommand.Parameters.Add(New OleDbParameter("@" & "KEY", OleDbType.Integer))
            myCommand.Parameters("@" & "KEY").Value = vintKEY

            intRecordsAffected = myCommand.ExecuteNonQuery()
            If intRecordsAffected > 0 Then
                Return True
            Else
                ' Zero affected rows means no TW_照会 row has this KEY. The method reports that
                ' through GS_ERRMSG with its own name and returns False instead of throwing.
                GS_ERRMSG("update照会", "TW_照会が更新出来ませんでした。")
                Return False
            End If

        Catch exp As Exception
            Throw New cls情報管理Exception(exp.ToString())
        Finally
            If Not myConnection Is Nothing Then
                myConnection.Close()
            End If
        End Try
    End Function
    ''/////////////////////////
    '' 機能:Q_アイコン~から全ての行を読み込む
    '' 引数:ByRef 行を格納するDataTable
    '' 戻値:行が存在する場合Trueで復帰
    '' 行が存在しない場合Falseで復帰
    ''////////////////////////
    Public Function getListQ_アイコン(ByRef Q_アイコンRecord As DataTable, ByVal istrTableName As String) As Boolean
        ' Reads every row of the table or query named by the caller. The name is placed directly
        ' after FROM, with no parameter or quoting.
        Dim myConnection As New OleDb.OleDbConnection
        Dim myCommand As New OleDb.OleDbCommand
        Dim myAdapter As New OleDb.OleDbDataAdapter
        Dim str_SQL As String
        '行が読み込めない場合もあるので、データテーブルをクリア
        Q_アイコンRecord.Clear()
        ' The statement text is built before the Try. For a name X it becomes "SELECT * FROM X",
        ' and an invalid name fails only when Fill runs inside the Try.
        str_SQL = "SELECT * FROM " & istrTableName

        Try
            myConnection.ConnectionString = GF_ConnectionString()

            myCommand.Connection = myConnection
            myConnection.Open()

            'データテーブルを検索
            myCommand.CommandText = str_SQL
            myAdapter.SelectCommand = myCommand
            myAdapter.Fill(Q_アイコンRecord)

            If Q_アイコンRecord.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch exp As Exception
            Throw New cls情報管理Exception(exp.ToString())
        Finally
            If Not myConnection Is Nothing Then
                myConnection.Close()
            End If
        End Try
    End Function
    ''/////////////////////////
    '' 機能:Q_データ管理_分類 から全ての行を読み込む
    '' 引数:ByRef 行を格納するDataTable
    '' 戻値:行が存在する場合Trueで復帰
    '' 行が存在しない場合Falseで復帰
    ''////////////////////////
    Public Function getListQ_データ管理_分類_変換元(ByRef Q_データ管理_分類Record As DataTable _
              , ByVal iInt階層 As Integer _
              , ByVal iStr分類名01 As String _
              , ByVal iStr分類名02 As String _
              , ByVal iStr分類名03 As String _
              , ByVal iStr分類名04 As String _
              , ByVal iStr分類名05 As String) As Boolean
        ' Picks one of the Q_データ管理_分類_01 to _05 sources by level and filters it on the parent
        ' classification names. Level n filters on 分類名01 through 分類名(n-1).
        Dim myConnection As OleDb.OleDbConnection
        Dim myCommand As OleDb.OleDbCommand
        Dim myAdapter As OleDb.OleDbDataAdapter
        ' This starting value is replaced in every branch of the Select Case below, including Case
        ' Else.
        Dim str_SQL As String = "SELECT * FROM " & "Q_データ管理_分類_01 "
        Dim str_SQL_WHERE As String
        ' Select Case True runs the first Case whose expression is True, so exactly one level
        ' branch sets both the source and the WHERE text.
        Select Case True
            Case iInt階層 = 1
                str_SQL = "SELECT * FROM " & "Q_データ管理_分類_01 "
                ' "1 = 1" keeps the WHERE clause well formed while filtering nothing, so the top
                ' level returns every row of its source.
                str_SQL_WHERE = " Where " & "1 = 1"
            Case iInt階層 = 2
                str_SQL = "SELECT * FROM " & "Q_データ管理_分類_02 "
                ' Each name is wrapped in single quotes after every apostrophe is doubled. For
                ' example, A'B becomes '...A''B' in the literal, so the database reads it back as
                ' A'B.
                str_SQL_WHERE = " Where " & "分類名01 = " & "'" & Replace(iStr分類名01, "'", "''") & "'"
            Case iInt階層 = 3
                str_SQL = "SELECT * FROM " & "Q_データ管理_分類_03 "
                str_SQL_WHERE = " Where " & "分類名01 = " & "'" & Replace(iStr分類名01, "'", "''") & "' and 分類名02 = " & "'" & Replace(iStr分類名02, "'", "''") & "'"
            Case iInt階層 = 4
                str_SQL = "SELECT * FROM " & "Q_データ管理_分類_04 "
                str_SQL_WHERE = " Where " & "分類名01 = " & "'" & Replace(iStr分類名01, "'", "''") & "' and 分類名02 = " & "'" & Replace(iStr分類名02, "'", "''") & "' and 分類名03 = " & "'" & Replace(iStr分類名03, "'", "''") & "'"
            Case iInt階層 = 5
                str_SQL = "SELECT * FROM " & "Q_データ管理_分類_05 "
                ' Level 5 compares four parent names. For example, level 3 with 分類名01 "X" and
                ' 分類名02 "Y" produces Q_データ管理_分類_03 Where 分類名01 = 'X' and 分類名02 = 'Y'.
                str_SQL_WHERE = " Where " & "分類名01 = " & "'" & Replace(iStr分類名01, "'", "''") & "' and 分類名02 = " & "'" & Replace(iStr分類名02, "'", "''") & "' and 分類名03 = " & "'" & Replace(iStr分類名03, "'", "''") & "' and 分類名04 = " & "'" & Replace(iStr分類名04, "'", "''") & "'"
            ' A level outside 1 to 5, such as 0 or 6, falls back to the unfiltered level 1 query.
            Case Else
                str_SQL = "SELECT * FROM " & "Q_データ管理_分類_01 "
                str_SQL_WHERE = " Where " & "1 = 1"
        End Select

        ' The connection, command and adapter are created after the SQL text is finished, and the
        ' result table is cleared just before the Try.
        myConnection = New OleDb.OleDbConnection
        myCommand = New OleDb.OleDbCommand
        myAdapter = New OleDb.OleDbDataAdapter

        '行が読み込めない場合もあるので、データテーブルをクリア
        Q_データ管理_分類Record.Clear()

        Try
            myConnection.ConnectionString = GF_ConnectionString()

            myCommand.Connection = myConnection
            myConnection.Open()

            'データテーブルを検索
            myCommand.CommandText = str_SQL & str_SQL_WHERE
            myAdapter.SelectCommand = myCommand
            myAdapter.Fill(Q_データ管理_分類Record)

            If Q_データ管理_分類Record.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch exp As Exception
            Throw New cls情報管理Exception(exp.ToString())
        Finally
            If Not myConnection Is Nothing Then
                myConnection.Close()
            End If
        End Try
    End Function
    ''/////////////////////////
    '' 機能:Q_データ管理_分類 から全ての行を読み込む
    '' 引数:ByRef 行を格納するDataTable
    '' 戻値:行が存在する場合Trueで復帰
    '' 行が存在しない場合Falseで復帰
    ''////////////////////////
    Public Function getListQ_データ管理_分類_変換元_データ種類(ByRef Q_データ管理_分類Record As DataTable _
              , ByVal iInt階層 As Integer _
              , ByVal iStr分類名01 As String _
              , ByVal iStr分類名02 As String _
              , ByVal iStr分類名03 As String _
              , ByVal iStr分類名04 As String _
              , ByVal iStr分類名05 As String) As Boolean
        ' A variant of the method above over the _データ種類 sources. Levels run from 0 to 5, and level
        ' n filters on 分類名01 through 分類名n, so each level compares one more name than in
        ' getListQ_データ管理_分類_変換元.
        Dim myConnection As OleDb.OleDbConnection
        Dim myCommand As OleDb.OleDbCommand
        Dim myAdapter As OleDb.OleDbDataAdapter
        Dim str_SQL As String = "SELECT * FROM " & "Q_データ管理_分類_01 "
        Dim str_SQL_WHERE As String
        Select Case True
            ' Level 0 reads Q_データ管理_分類_00_データ種類 with no filter. It is the only branch that ignores
            ' every name argument.
            Case iInt階層 = 0
                str_SQL = "SELECT * FROM " & "Q_データ管理_分類_00_データ種類 "
                str_SQL_WHERE = " Where " & "1 = 1"
            Case iInt階層 = 1
                str_SQL = "SELECT * FROM " & "Q_データ管理_分類_01_データ種類 "
                ' Level 1 already filters on 分類名01. For example, level 2 with "X" and "Y" compares
                ' both 分類名01 and 分類名02, and level 5 compares all five names.
                str_SQL_WHERE = " Where " & "分類名01 = " & "'" & Replace(iStr分類名01, "'", "''") & "'"
            Case iInt階層 = 2
                str_SQL = "SELECT * FROM " & "Q_データ管理_分類_02_データ種類 "
                str_SQL_WHERE = " Where " & "分類名01 = " & "'" & Replace(iStr分類名01, "'", "''") & "' and 分類名02 = " & "'" & Replace(iStr分類名02, "'", "''") & "'"
            Case iInt階層 = 3
                str_SQL = "SELECT * FROM " & "Q_データ管理_分類_03_データ種類 "
                str_SQL_WHERE = " Where " & "分類名01 = " & "'" & Replace(iStr分類名01, "'", "''") & "' and 分類名02 = " & "'" & Replace(iStr分類名02, "'", "''") & "' and 分類名03 = " & "'" & Replace(iStr分類名03, "'", "''") & "'"
            Case iInt階層 = 4
                str_SQL = "SELECT * FROM " & "Q_データ管理_分類_04_データ種類 "
                str_SQL_WHERE = " Where " & "分類名01 = " & "'" & Replace(iStr分類名01, "'", "''") & "' and 分類名02 = " & "'" & Replace(iStr分類名02, "'", "''") & "' and 分類名03 = " & "'" & Replace(iStr分類名03, "'", "''") & "' and 分類名04 = " & "'" & Replace(iStr分類名04, "'", "''") & "'"
            Case iInt階層 = 5
                str_SQL = "SELECT * FROM " & "Q_データ管理_分類_05_データ種類 "
                str_SQL_WHERE = " Where " & "分類名01 = " & "'" & Replace(iStr分類名01, "'", "''") & "' and 分類名02 = " & "'" & Replace(iStr分類名02, "'", "''") & "' and 分類名03 = " & "'" & Replace(iStr分類名03, "'", "''") & "' and 分類名04 = " & "'" & Replace(iStr分類名04, "'", "''") & "' and 分類名05 = " & "'" & Replace(iStr分類名05, "'", "''") & "'"
            ' Any level outside 0 to 5 falls back to the unfiltered level 0 source.
            Case Else
                str_SQL = "SELECT * FROM " & "Q_データ管理_分類_00_データ種類 "
                str_SQL_WHERE = " Where " & "1 = 1"
        End Select

        myConnection = New OleDb.OleDbConnection
        myCommand = New OleDb.OleDbCommand
        myAdapter = New OleDb.OleDbDataAdapter

        '行が読み込めない場合もあるので、データテーブルをクリア
        Q_データ管理_分類Record.Clear()

        Try
            myConnection.ConnectionString = GF_ConnectionString()

            myCommand.Connection = myConnection
            myConnection.Open()

            'データテーブルを検索
            myCommand.CommandText = str_SQL & str_SQL_WHERE
            myAdapter.SelectCommand = myCommand
            myAdapter.Fill(Q_データ管理_分類Record)

            If Q_データ管理_分類Record.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch exp As Exception
            Throw New cls情報管理Exception(exp.ToString())
        Finally
            If Not myConnection Is Nothing Then
                myConnection.Close()
            End If
        End Try
    End Function
    ''/////////////////////////
    '' 機能:Q_データ管理_分類 から全ての行を読み込む
    '' 引数:ByRef 行を格納するDataTable
    '' 戻値:行が存在する場合Trueで復帰
    '' 行が存在しない場合Falseで復帰
    ''////////////////////////
    Public Function getListQ_データ管理_分類(ByRef Q_データ管理_分類Record As DataTable _
               , ByVal istr検索条件 As String _
               , ByVal iInt階層 As Integer) As Boolean
        ' Picks a classification source by search mode and level, then reads it with no WHERE
        ' clause. The mode string selects a family of sources and the level selects the _01 to _05
        ' member.
        Dim myConnection As OleDb.OleDbConnection
        Dim myCommand As OleDb.OleDbCommand
        Dim myAdapter As OleDb.OleDbDataAdapter
        Dim strQ_データ管理_分類 As String

        ' The mode is matched against these exact strings. Any other text, including "" or
        ' Nothing, uses the plain Q_データ管理_分類_0n family.
        Select Case istr検索条件
            Case "含む文字検索"
                Select Case True
                    Case iInt階層 = 1
                        strQ_データ管理_分類 = "SELECT * FROM " & "Q_データ管理_分類_文字検索_01 "
                    Case iInt階層 = 2
                        strQ_データ管理_分類 = "SELECT * FROM " & "Q_データ管理_分類_文字検索_02 "
                    Case iInt階層 = 3
                        strQ_データ管理_分類 = "SELECT * FROM " & "Q_データ管理_分類_文字検索_03 "
                    Case iInt階層 = 4
                        strQ_データ管理_分類 = "SELECT * FROM " & "Q_データ管理_分類_文字検索_04 "
                    Case iInt階層 = 5
                        strQ_データ管理_分類 = "SELECT * FROM " & "Q_データ管理_分類_文字検索_05 "
                    ' An unknown level inside the contains-search mode uses level 1. The other two
                    ' mode groups do the same.
                    Case Else
                        strQ_データ管理_分類 = "SELECT * FROM " & "Q_データ管理_分類_文字検索_01 "
                End Select
            Case "先頭から検索"
                Select Case True
                    Case iInt階層 = 1
                        strQ_データ管理_分類 = "SELECT * FROM " & "Q_データ管理_分類_先頭文字検索_01 "
                    Case iInt階層 = 2
                        strQ_データ管理_分類 = "SELECT * FROM " & "Q_データ管理_分類_先頭文字検索_02 "
                    Case iInt階層 = 3
                        strQ_データ管理_分類 = "SELECT * FROM " & "Q_データ管理_分類_先頭文字検索_03 "
                    Case iInt階層 = 4
                        strQ_データ管理_分類 = "SELECT * FROM " & "Q_データ管理_分類_先頭文字検索_04 "
                    Case iInt階層 = 5
                        strQ_データ管理_分類 = "SELECT * FROM " & "Q_データ管理_分類_先頭文字検索_05 "
                    Case Else
                        strQ_データ管理_分類 = "SELECT * FROM " & "Q_データ管理_分類_先頭文字検索_01 "
                End Select

            ' The default family is the same one getListQ_データ管理_分類_変換元 reads, but here no parent
            ' names are applied.
            Case Else
                Select Case True
                    Case iInt階層 = 1
                        strQ_データ管理_分類 = "SELECT * FROM " & "Q_データ管理_分類_01 "
                    Case iInt階層 = 2
                        strQ_データ管理_分類 = "SELECT * FROM " & "Q_データ管理_分類_02 "
                    Case iInt階層 = 3
                        strQ_データ管理_分類 = "SELECT * FROM " & "Q_データ管理_分類_03 "
                    Case iInt階層 = 4
                        strQ_データ管理_分類 = "SELECT * FROM " & "Q_データ管理_分類_04 "
                    Case iInt階層 = 5
                        strQ_データ管理_分類 = "SELECT * FROM " & "Q_データ管理_分類_05 "
                    Case Else
                        strQ_データ管理_分類 = "SELECT * FROM " & "Q_データ管理_分類_01 "
                End Select
        End Select

        myConnection = New OleDb.OleDbConnection
        myCommand = New OleDb.OleDbCommand
        myAdapter = New OleDb.OleDbDataAdapter

        '行が読み込めない場合もあるので、データテーブルをクリア
        Q_データ管理_分類Record.Clear()

        Try
            myConnection.ConnectionString = GF_ConnectionString()

            myCommand.Connection = myConnection
            myConnection.Open()

            'データテーブルを検索
            myCommand.CommandText = strQ_データ管理_分類
            ' The statement is just the chosen SELECT, so every row that source returns is copied
            ' into the caller's table.
            myAdapter.SelectCommand = myCommand
            myAdapter.Fill(Q_データ管理_分類Record)

            If Q_データ管理_分類Record.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch exp As Exception
            Throw New cls情報管理Exception(exp.ToString())
        Finally
            If Not myConnection Is Nothing Then
                myConnection.Close()
            End If
        End Try
    End Function
    ''/////////////////////////
    '' 機能:Q_データ管理_分類 から指定された分類名を含む一意な行を読み込む
    '' 引数:ByRef 行を格納するDataTable
    '' 戻値:行が存在する場合Trueで復帰
    '' 行が存在しない場合Falseで復帰
    ''////////////////////////
    Public Function getListQ_データ管理_分類_文字検索(ByRef Q_データ管理_分類Record As DataTable _
               , ByVal istr文字検索 As String) As Boolean

        ' Lists the distinct combinations of classification name, icon ID, classification ID and
        ' description whose 説明 contains the search text, sorted by classification name.
        Dim myConnection As New OleDb.OleDbConnection
        Dim myCommand As New OleDb.OleDbCommand
        Dim myAdapter As New OleDb.OleDbDataAdapter

        Dim str_SQL As String


        '行が読み込めない場合もあるので、データテーブルをクリア
        Q_データ管理_分類Record.Clear()

        ' The statement is built in pieces before the Try, so building it cannot raise
        ' cls情報管理Exception.
        str_SQL = "SELECT T_データ管理.分類名,"
        str_SQL = str_SQL & " T_アイコン.アイコンID,"
        str_SQL = str_SQL & " T_分類.分類ID, T_データ管理.説明"
        ' The inner joins keep only T_データ管理 rows whose 分類名 exists in T_分類 and whose
        ' classification's アイコンファイル exists in T_アイコン. A description in an unmatched classification
        ' is not listed.
        str_SQL = str_SQL & " FROM (T_データ管理 INNER JOIN T_分類 ON T_データ管理.分類名"
        str_SQL = str_SQL & " = T_分類.分類名) INNER JOIN T_アイコン ON T_分類.アイコンファイル"
        ' GROUP BY over the four selected columns with no aggregate makes each combination appear
        ' once, even when many T_データ管理 rows share it.
        str_SQL = str_SQL & " = T_アイコン.アイコンファイル GROUP BY T_データ管理.分類名,"
        str_SQL = str_SQL & " T_アイコン.アイコンID, T_分類.分類ID,"
        ' The search text is wrapped in % on both sides after its apostrophes are doubled. For
        ' example, ab'c becomes Like '%ab''c%'. An empty string gives '%%', which matches every
        ' non-NULL 説明.
        str_SQL = str_SQL & " T_データ管理.説明 HAVING(((T_データ管理.説明) Like '%" & Replace(istr文字検索, "'", "''") & "%'))"
        str_SQL = str_SQL & " ORDER BY T_データ管理.分類名"

        Try
            myConnection.ConnectionString = GF_ConnectionString()

            myCommand.Connection = myConnection
            myConnection.Open()

            'データテーブルを検索
            myCommand.CommandText = str_SQL
            myAdapter.SelectCommand = myCommand
            myAdapter.Fill(Q_データ管理_分類Record)

            If Q_データ管理_分類Record.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch exp As Exception
            Throw New cls情報管理Exception(exp.ToString())
        Finally
            If Not myConnection Is Nothing Then
                myConnection.Close()
            End If
        End Try
    End Function
    ''/////////////////////////
    '' 機能:Q_データ管理_説明 から全ての行を読み込む
    '' 引数:ByRef 行を格納するDataTable
    '' 戻値:行が存在する場合Trueで復帰
    '' 行が存在しない場合Falseで復帰
    ''////////////////////////
    Public Function getListQ_データ管理_説明(ByRef Q_データ管理_説明Record As DataTable _
               , ByVal istr検索条件 As String) As Boolean
        ' Reads one of three description sources chosen by search mode and appends the caller's
        ' condition text to the statement.
        Dim myConnection As OleDb.OleDbConnection
        Dim myCommand As OleDb.OleDbCommand
        Dim myAdapter As OleDb.OleDbDataAdapter
        Dim strQ_データ管理_説明 As String

        ' The mode strings are the same as in getListQ_データ管理_分類. Any other value selects the plain
        ' Q_データ管理_説明 source.
        Select Case istr検索条件
            Case "含む文字検索"
                strQ_データ管理_説明 = "SELECT * FROM " & "Q_データ管理_説明_文字検索 "
            Case "先頭から検索"
                strQ_データ管理_説明 = "SELECT * FROM " & "Q_データ管理_説明_先頭文字検索 "
            Case Else
                strQ_データ管理_説明 = "SELECT * FROM " & "Q_データ管理_説明 "
        End Select

        ' The command text is the chosen view name, which ends with a space, followed by istr検索条件
        ' unchanged. This is the same string that chose the view.
        myConnection = New OleDb.OleDbConnection
        myCommand = New OleDb.OleDbCommand
        myAdapter = New OleDb.OleDbDataAdapter

        '行が読み込めない場合もあるので、データテーブルをクリア
        Q_データ管理_説明Record.Clear()

        Try
            myConnection.ConnectionString = GF_ConnectionString()

            myCommand.Connection = myConnection
            myConnection.Open()

            'データテーブルを検索
            myCommand.CommandText = strQ_データ管理_説明 & istr検索条件
            myAdapter.SelectCommand = myCommand
            myAdapter.Fill(Q_データ管理_説明Record)

            If Q_データ管理_説明Record.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch exp As Exception
            Throw New cls情報管理Exception(exp.ToString())
        Finally
            If Not myConnection Is Nothing Then
                myConnection.Close()
            End If
        End Try
    End Function
    ''/////////////////////////
    '' 機能:Q_データ管理_グループ から全ての行を読み込む
    '' 引数:ByRef 行を格納するDataTable
    '' 戻値:行が存在する場合Trueで復帰
    '' 行が存在しない場合Falseで復帰
    ''////////////////////////
    Public Function getListQ_データ管理_グループ(ByRef Q_データ管理_グループRecord As DataTable _
               , ByVal istr検索条件 As String) As Boolean
        ' Works like getListQ_データ管理_説明, but over the _グループ variants of the description sources.
        Dim myConnection As OleDb.OleDbConnection
        Dim myCommand As OleDb.OleDbCommand
        Dim myAdapter As OleDb.OleDbDataAdapter
        Dim strQ_データ管理 As String

        ' Exact string match again. Anything other than the two mode strings selects
        ' Q_データ管理_説明_グループ.
        Select Case istr検索条件
            Case "含む文字検索"
                strQ_データ管理 = "SELECT * FROM " & "Q_データ管理_説明_文字検索_グループ "
            Case "先頭から検索"
                strQ_データ管理 = "SELECT * FROM " & "Q_データ管理_説明_先頭文字検索_グループ "
            Case Else
                strQ_データ管理 = "SELECT * FROM " & "Q_データ管理_説明_グループ "
        End Select

        ' As with the description list, istr検索条件 is appended unchanged after the chosen view name
        ' when the command text is set.
        myConnection = New OleDb.OleDbConnection
        myCommand = New OleDb.OleDbCommand
        myAdapter = New OleDb.OleDbDataAdapter

        '行が読み込めない場合もあるので、データテーブルをクリア
        Q_データ管理_グループRecord.Clear()

        Try
            myConnection.ConnectionString = GF_ConnectionString()

            myCommand.Connection = myConnection
            myConnection.Open()

            'データテーブルを検索
            myCommand.CommandText = strQ_データ管理 & istr検索条件
            myAdapter.SelectCommand = myCommand
            myAdapter.Fill(Q_データ管理_グループRecord)

            If Q_データ管理_グループRecord.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch exp As Exception
            Throw New cls情報管理Exception(exp.ToString())
        Finally
            If Not myConnection Is Nothing Then
                myConnection.Close()
            End If
        End Try
    End Function

    'Q_データ管理_説明引合せ
    Public Function getListT_データ管理_説明検索(ByRef T_データ管理Record As DataTable _
                                           , ByVal istr検索条件 As String) As Boolean
        ' Reads only the 保管フォルダ and 説明 columns of T_データ管理, restricted by whatever condition text
        ' the caller appends.
        Dim myConnection As OleDb.OleDbConnection
        Dim myCommand As OleDb.OleDbCommand
        Dim myAdapter As OleDb.OleDbDataAdapter
        Dim str_SQL As String

        ' No space follows the table name, so the appended condition must begin with one. For
        ' example, " WHERE 説明 = 'a'" produces valid SQL, while "WHERE ..." would run into the
        ' table name. An empty condition reads every row.
        str_SQL = "SELECT 保管フォルダ, 説明 FROM " & "T_データ管理"
        myConnection = New OleDb.OleDbConnection
        myCommand = New OleDb.OleDbCommand
        myAdapter = New OleDb.OleDbDataAdapter
        '行が読み込めない場合もあるので、データテーブルをクリア
        T_データ管理Record.Clear()
        Try
            myConnection.ConnectionString = GF_ConnectionString()
            myCommand.Connection = myConnection
            myConnection.Open()

            'データテーブルを検索
            myCommand.CommandText = str_SQL & istr検索条件
            myAdapter.SelectCommand = myCommand
            myAdapter.Fill(T_データ管理Record)

            If T_データ管理Record.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch exp As Exception
            Throw New cls情報管理Exception(exp.ToString())
        Finally
            If Not myConnection Is Nothing Then
                myConnection.Close()
            End If
        End Try
    End Function
    ''/////////////////////////
    '' 機能:Q_データ管理_分類 から全ての行を読み込む
    '' 引数:ByRef 行を格納するDataTable
    '' 戻値:行が存在する場合Trueで復帰
    '' 行が存在しない場合Falseで復帰
    ''////////////////////////
    Public Function getListQ_データ管理_分類_クエリー(ByRef Q_データ管理_分類Record As DataTable _
               , ByVal istrクエリー As String) As Boolean
        ' Runs a complete SQL statement supplied by the caller and loads its result. The method
        ' adds nothing to the text.
        Dim myConnection As New OleDb.OleDbConnection
        Dim myCommand As New OleDb.OleDbCommand
        Dim myAdapter As New OleDb.OleDbDataAdapter
        Dim strQ_データ管理_分類 As String

        '行が読み込めない場合もあるので、データテーブルをクリア
        Q_データ管理_分類Record.Clear()

        ' The caller's string is used as the whole command text, so its columns define the shape
        ' of the rows loaded into the table.
        strQ_データ管理_分類 = istrクエリー

        Try
            myConnection.ConnectionString = GF_ConnectionString()

            myCommand.Connection = myConnection
            myConnection.Open()

            'データテーブルを検索
            myCommand.CommandText = strQ_データ管理_分類
            myAdapter.SelectCommand = myCommand
            myAdapter.Fill(Q_データ管理_分類Record)

            If Q_データ管理_分類Record.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch exp As Exception
            Throw New cls情報管理Exception(exp.ToString())
        Finally
            If Not myConnection Is Nothing Then
                myConnection.Close()
            End If
        End Try
    End Function
    ''/////////////////////////
    '' 機能:Q_データ管理_説明 から全ての行を読み込む
    '' 引数:ByRef 行を格納するDataTable
    '' 戻値:行が存在する場合Trueで復帰
    '' 行が存在しない場合Falseで復帰
    ''////////////////////////
    Public Function getListQ_データ管理_説明_クエリー(ByRef Q_データ管理_説明Record As DataTable _
               , ByVal istrクエリー As String) As Boolean
        ' Identical in behavior to getListQ_データ管理_分類_クエリー. It differs only in the parameter and
        ' variable names.
        Dim myConnection As New OleDb.OleDbConnection
        Dim myCommand As New OleDb.OleDbCommand
        Dim myAdapter As New OleDb.OleDbDataAdapter
        Dim strQ_データ管理_説明 As String

        '行が読み込めない場合もあるので、データテーブルをクリア
        Q_データ管理_説明Record.Clear()

        ' The caller's statement is executed exactly as passed.
        strQ_データ管理_説明 = istrクエリー

        Try
            myConnection.ConnectionString = GF_ConnectionString()

            myCommand.Connection = myConnection
            myConnection.Open()

            'データテーブルを検索
            myCommand.CommandText = strQ_データ管理_説明
            myAdapter.SelectCommand = myCommand
            myAdapter.Fill(Q_データ管理_説明Record)

            If Q_データ管理_説明Record.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch exp As Exception
            Throw New cls情報管理Exception(exp.ToString())
        Finally
            If Not myConnection Is Nothing Then
                myConnection.Close()
            End If
        End Try
    End Function
    ''////////////////////////////
    ''機能:Q_データ管理_説明の指定した行を取得
    ''引数:①取得結果を格納するためのDataTable
    ''    :②分類名01～分類名05レコードの値(文字列型)
    ''    :③説明レコードの値(文字列型)
    ''    :④追番レコードの値(整数型)
    ''    :⑤除外するデータ管理IDの値(整数型)
    ''返値:取得件数が1件以上の場合はTrueを返す。取得件数が0件の場合はFalseを返す。
    ''    :データベースアクセスで例外が発生した場合は、cls情報管理Exceptionをthrowする。呼び出し元で処理を行う必要がある。
    ''////////////////////////////
    Public Function getListQ_データ管理_ダブリチェック用(ByRef Q_データ管理_説明Record As DataTable _
                 , ByVal L_分類名01 As String _
                 , ByVal L_分類名02 As String _
                 , ByVal L_分類名03 As String _
                 , ByVal L_分類名04 As String _
                 , ByVal L_分類名05 As String _
                 , ByVal L_説明 As String _
                 , ByVal L_追番 As Integer _
                 , ByVal L_データ管理ID As Integer) As Boolean

        ' Looks for other Q_データ管理_説明 rows with the same five names, 説明 and 追番 as the values given.
        ' True means such a row exists.
        Dim myConnection As New OleDb.OleDbConnection
        Dim myCommand As New OleDb.OleDbCommand
        Dim myAdapter As New OleDb.OleDbDataAdapter

        '行が読み込めない場合もあるので、データテーブルをクリア
        Q_データ管理_説明Record.Clear()

        Try
            myConnection.ConnectionString = GF_ConnectionString()
            myCommand.Connection = myConnection
            myConnection.Open()

            'データテーブルを検索

            '①SQL文を生成
            myCommand.CommandText = "SELECT * FROM " & "Q_データ管理_説明" _
                & " WHERE " & "分類名01" & "=@" & "分類名01 and " _
                & "分類名02" & "=@" & "分類名02 and " _
                & "分類名03" & "=@" & "分類名03 and " _
                & "分類名04" & "=@" & "分類名04 and " _
                & "分類名05" & "=@" & "分類名05 and " _
                & "説明" & "=@" & "説明 and " _
                & "追番" & "=@" & "追番 and " _
                & "データ管理ID" & "<>" & "@" & "データ管理ID"

            '②パラメータ設定
            myCommand.Parameters.Add(New OleDb.OleDbParameter("@分類名01", OleDb.OleDbType.Char))
            ' The eight parameters follow their placeholders' order in the WHERE clause. The two
            ' Integer ones, 追番 and then データ管理ID, come last, matching the text.
            myCommand.Parameters("@分類名01").Value = L_分類名01

            myCommand.Parameters.Add(New OleDb.OleDbParameter("@分類名02", OleDb.OleDbType.Char))
            myCommand.Parameters("@分類名02").Value = L_分類名02

            myCommand.Parameters.Add(New OleDb.OleDbParameter("@分類名03", OleDb.OleDbType.Char))
            myCommand.Parameters("@分類名03").Value = L_分類名03

            myCommand.Parameters.Add(New OleDb.OleDbParameter("@分類名04", OleDb.OleDbType.Char))
            myCommand.Parameters("@分類名04").Value = L_分類名04

            myCommand.Parameters.Add(New OleDb.OleDbParameter("@分類名05", OleDb.OleDbType.Char))
            myCommand.Parameters("@分類名05").Value = L_分類名05

            myCommand.Parameters.Add(New OleDb.OleDbParameter("@説明", OleDb.OleDbType.Char))
            myCommand.Parameters("@説明").Value = L_説明

            myCommand.Parameters.Add(New OleDb.OleDbParameter("@追番", OleDb.OleDbType.Integer))
            myCommand.Parameters("@追番").Value = L_追番

            ' The <> comparison leaves out the row being checked. For example, when editing ID 7
            ' with 追番 2, row 7 itself is skipped, and a row 9 with identical values makes the
            ' result True. Passing an ID that no row holds compares against every row.
            myCommand.Parameters.Add(New OleDb.OleDbParameter("@データ管理ID", OleDb.OleDbType.Integer))
            myCommand.Parameters("@データ管理ID").Value = L_データ管理ID
            myAdapter.SelectCommand = myCommand
            myAdapter.Fill(Q_データ管理_説明Record)

            '取得件数の確認
            If Q_データ管理_説明Record.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch exp As Exception
            Throw New cls情報管理Exception(exp.ToString())
        Finally
            If Not myConnection Is Nothing Then
                myConnection.Close()
            End If
        End Try
    End Function
    ''////////////////////////////
    ''機能:Q_データ管理_印刷データの指定した行を取得
    ''引数:①取得結果を格納するためのDataTable
    ''    :②説明レコードの値(文字列型)
    ''    :③画像縦横レコードの値(文字列型)
    ''返値:取得件数が1件以上の場合はTrueを返す。取得件数が0件の場合はFalseを返す。
    ''    :データベースアクセスで例外が発生した場合は、cls情報管理Exceptionをthrowする。呼び出し元で処理を行う必要がある。
    ''////////////////////////////
    Public Function getListQ_データ管理_印刷データ(ByRef Q_データ管理_説明Record As DataTable _
                 , ByVal L_説明 As String _
                 , ByVal L_画像縦横 As String) As Boolean

        ' Loads print rows matching the given 説明 and 画像縦横 values, further limited to the
        ' classification IDs and groups held in the G_P_ globals at call time.
        Dim myConnection As OleDb.OleDbConnection
        Dim myCommand As OleDb.OleDbCommand
        Dim myAdapter As OleDb.OleDbDataAdapter
        Dim str_SQL As String

        ' The two @ placeholders are the first in the text, which is why the two parameters added
        ' later bind to them by position.
        str_SQL = "SELECT * FROM " & "Q_データ管理_印刷データ" _
            & " WHERE " & "説明" & "=@" & "説明 and " _
            & "画像縦横" & "=@" & "画像縦横"

        ' The five classification IDs are concatenated without quotes, so their text form is
        ' written into the statement as bare literals.
        str_SQL = str_SQL & " and " & "分類ID01" & "=" & G_P_分類ID01
        str_SQL = str_SQL & " and " & "分類ID02" & "=" & G_P_分類ID02
        str_SQL = str_SQL & " and " & "分類ID03" & "=" & G_P_分類ID03
        str_SQL = str_SQL & " and " & "分類ID04" & "=" & G_P_分類ID04
        str_SQL = str_SQL & " and " & "分類ID05" & "=" & G_P_分類ID05
        ' Group values are quoted and have their apostrophes doubled. For example, a group value
        ' of A'B is written as 'A''B'.
        str_SQL = str_SQL & " and " & "グループ01" & "=" & "'" & Replace(G_P_グループ01, "'", "''") & "'"
        str_SQL = str_SQL & " and " & "グループ02" & "=" & "'" & Replace(G_P_グループ02, "'", "''") & "'"
        str_SQL = str_SQL & " and " & "グループ03" & "=" & "'" & Replace(G_P_グループ03, "'", "''") & "'"
        str_SQL = str_SQL & " and " & "グループ04" & "=" & "'" & Replace(G_P_グループ04, "'", "''") & "'"
        str_SQL = str_SQL & " and " & "グループ05" & "=" & "'" & Replace(G_P_グループ05, "'", "''") & "'"
        str_SQL = str_SQL & " and " & "グループ" & "=" & "'" & Replace(G_P_グループ, "'", "''") & "'"

        myConnection = New OleDb.OleDbConnection
        myCommand = New OleDb.OleDbCommand
        myAdapter = New OleDb.OleDbDataAdapter

        '行が読み込めない場合もあるので、データテーブルをクリア
        Q_データ管理_説明Record.Clear()


        Try
            myConnection.ConnectionString = GF_ConnectionString()
            myCommand.Connection = myConnection
            myConnection.Open()

            'データテーブルを検索

            '①SQL文を生成
            myCommand.CommandText = str_SQL

            '②パラメータ設定
            myCommand.Parameters.Add(New OleDb.OleDbParameter("@説明", OleDb.OleDbType.Char))
            ' 説明 is added before 画像縦横 to match the placeholder order in the statement.
            myCommand.Parameters("@説明").Value = L_説明

            myCommand.Parameters.Add(New OleDb.OleDbParameter("@画像縦横", OleDb.OleDbType.Char))
            myCommand.Parameters("@画像縦横").Value = L_画像縦横
            myAdapter.SelectCommand = myCommand
            myAdapter.Fill(Q_データ管理_説明Record)

            '取得件数の確認
            If Q_データ管理_説明Record.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch exp As Exception
            Throw New cls情報管理Exception(exp.ToString())
        Finally
            If Not myConnection Is Nothing Then
                myConnection.Close()
            End If
        End Try
    End Function
    ''////////////////////////////
    ''機能:T_データ管理から現在の分類・グループの表示対象行を追番順に取得
    ''引数:①取得結果を格納するためのDataTable
    ''返値:取得件数が1件以上の場合はTrueを返す。取得件数が0件の場合はFalseを返す。
    ''    :データベースアクセスで例外が発生した場合は、cls情報管理Exceptionをthrowする。呼び出し元で処理を行う必要がある。
    ''////////////////////////////
    Public Function getListT_データ管理_Play_Displayデータ(ByRef Q_データ管理_説明Record As DataTable) As Boolean

        ' Loads the T_データ管理 rows of the current classification and group, as held in the G_P_
        ' globals, whose チェック項目01 is True, in ascending 追番 order.
        Dim myConnection As OleDb.OleDbConnection
        Dim myCommand As OleDb.OleDbCommand
        Dim myAdapter As OleDb.OleDbDataAdapter
        Dim str_SQL As String

        ' The text ends with "WHERE ", and the first condition starts with a space. The doubled
        ' space has no effect on the SQL.
        str_SQL = "SELECT * FROM " & "T_データ管理" _
                & " WHERE "
        str_SQL = str_SQL & " 分類ID01" & "=" & G_P_分類ID01
        str_SQL = str_SQL & " and " & "分類ID02" & "=" & G_P_分類ID02
        str_SQL = str_SQL & " and " & "分類ID03" & "=" & G_P_分類ID03
        str_SQL = str_SQL & " and " & "分類ID04" & "=" & G_P_分類ID04
        str_SQL = str_SQL & " and " & "分類ID05" & "=" & G_P_分類ID05
        str_SQL = str_SQL & " and " & "グループ01" & "=" & "'" & Replace(G_P_グループ01, "'", "''") & "'"
        str_SQL = str_SQL & " and " & "グループ02" & "=" & "'" & Replace(G_P_グループ02, "'", "''") & "'"
        str_SQL = str_SQL & " and " & "グループ03" & "=" & "'" & Replace(G_P_グループ03, "'", "''") & "'"
        str_SQL = str_SQL & " and " & "グループ04" & "=" & "'" & Replace(G_P_グループ04, "'", "''") & "'"
        str_SQL = str_SQL & " and " & "グループ05" & "=" & "'" & Replace(G_P_グループ05, "'", "''") & "'"
        str_SQL = str_SQL & " and " & "グループ" & "=" & "'" & Replace(G_P_グループ, "'", "''") & "'"

        ' Only rows with チェック項目01 set to True are kept. Other rows of the same classification and
        ' group are excluded from the result.
        str_SQL = str_SQL & " and " & "チェック項目01=True"

        ' ORDER BY 追番 fixes the row order in the returned table, which callers can rely on when
        ' walking the rows in sequence.
        str_SQL = str_SQL & " ORDER By " & "追番"

        myConnection = New OleDb.OleDbConnection
        myCommand = New OleDb.OleDbCommand
        myAdapter = New OleDb.OleDbDataAdapter

        '行が読み込めない場合もあるので、データテーブルをクリア
        Q_データ管理_説明Record.Clear()


        Try
            myConnection.ConnectionString = GF_ConnectionString()
            myCommand.Connection = myConnection
            myConnection.Open()

            'データテーブルを検索

            '①SQL文を生成
            myCommand.CommandText = str_SQL

            myAdapter.SelectCommand = myCommand
            myAdapter.Fill(Q_データ管理_説明Record)

            '取得件数の確認
            If Q_データ管理_説明Record.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch exp As Exception
            Throw New cls情報管理Exception(exp.ToString())
        Finally
            If Not myConnection Is Nothing Then
                myConnection.Close()
            End If
        End Try
    End Function
    ''/////////////////////////
    '' 機能:Q_第一分類名から全ての行を読み込む
    '' 引数:ByRef 行を格納するDataTable
    '' 戻値:行が存在する場合Trueで復帰
    '' 行が存在しない場合Falseで復帰
    ''////////////////////////
    Public Function getListQ_第一分類名(ByRef Q_第一分類名Record As DataTable) As Boolean

        ' Reads the 第一分類名 column of Q_第一分類名, sorted by that column. Other columns are not
        ' requested.
        Dim myConnection As OleDb.OleDbConnection
        Dim myCommand As OleDb.OleDbCommand
        Dim myAdapter As OleDb.OleDbDataAdapter

        Dim str_SQL As String
        ' Only this one column is selected, so the caller's table receives rows with just 第一分類名
        ' (plus any columns the table already had).
        str_SQL = "SELECT 第一分類名 FROM Q_第一分類名 ORDER By 第一分類名"

        myConnection = New OleDb.OleDbConnection
        myCommand = New OleDb.OleDbCommand
        myAdapter = New OleDb.OleDbDataAdapter

        '行が読み込めない場合もあるので、データテーブルをクリア
        Q_第一分類名Record.Clear()

        Try
            myConnection.ConnectionString = GF_ConnectionString()

            myCommand.Connection = myConnection
            myConnection.Open()

            'データテーブルを検索
            myCommand.CommandText = str_SQL

            myAdapter.SelectCommand = myCommand
            myAdapter.Fill(Q_第一分類名Record)

            If Q_第一分類名Record.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If

        Catch exp As Exception
            Throw New cls情報管理Exception(exp.ToString())
        Finally
            If Not myConnection Is Nothing Then
                myConnection.Close()
            End If
        End Try
    End Function

End Class
