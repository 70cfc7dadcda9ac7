''' <summary>
''' Represents one row of the T_分類 table, with its key fixed by the constructor, along with the
''' OleDb queries that read, check, insert, update and delete rows of that table. The string setters
''' refuse empty input: they report it through GS_ERRMSG and keep the old value, so insert and
''' update write whatever values were last accepted. Each database method opens its own connection
''' from GF_ConnectionString and runs one statement. It closes the connection in Finally and
''' rethrows any failure as cls情報管理Exception carrying the full exception text. The read methods fill
''' a caller-supplied DataTable and return whether it received rows. The name lookups take the name
''' from an argument or from the stored 分類名 rather than from the key.
''' </summary>
Public Class clsT_分類名
#Region "***変数の定義***"
    ''' <summary>
    ''' Key for the delete, exist, get, insert and update statements; it is set only in the
    ''' constructor and exposed read-only, so working on another row needs a new instance.
    ''' </summary>
    Private vint分類ID As Integer
    ''' <summary>
    ''' getList分類名_分類名検索 reads this field directly, so that search uses the last non-empty name the
    ''' setter accepted, or Nothing if none was ever set.
    ''' </summary>
    Private vstr分類名 As String
    Private vstrアイコンファイル As String
    Private vstrアイコンファイル_クリック後 As String
    ''' <summary>
    ''' No validation: zero or negative values are stored and later written as given.
    ''' </summary>
    Private vintアイコンID As Integer
#End Region
#Region "***プロパティの定義***"
    '*****************************************************
    'PROPERTY：Int分類ID()
    '*****************************************************
    Public ReadOnly Property pint分類ID() As Integer
        Get
            Return vint分類ID
        End Get
    End Property

    '*****************************************************
    'PROPERTY：vstr分類名
    '*****************************************************
    Public Property pstr分類名() As String
        Get
            Return vstr分類名
        End Get
        Set(ByVal value As String)
            ' VB's = treats Nothing as equal to "", so a null assignment is refused here too; a
            ' refused value keeps the previous name and raises no exception, so the caller learns
            ' of it only through the message.
            If value = "" Then
                'エラーメッセージ
                Call GS_ERRMSG("pstr分類名", "分類名を入力してください")
            Else
                vstr分類名 = value
            End If
        End Set
    End Property

    '*****************************************************
    'PROPERTY：Strアイコンファイル()
    '*****************************************************
    Public Property pstrアイコンファイル() As String
        Get
            Return vstrアイコンファイル
        End Get
        Set(ByVal value As String)
            ' Same rule as the name setter: empty or Nothing is reported and the stored file name
            ' is left unchanged.
            If value = "" Then
                'エラーメッセージ
                Call GS_ERRMSG("pstrアイコンファイル", "アイコンファイルを入力してください")
            Else
                vstrアイコンファイル = value
            End If
        End Set
    End Property

    '*****************************************************
    'PROPERTY：Strアイコンファイル_クリック後()
    '*****************************************************
    Public Property pstrアイコンファイル_クリック後() As String
        Get
            Return vstrアイコンファイル_クリック後
        End Get
        Set(ByVal value As String)
            ' Same rule again: an empty clicked-icon file name is reported and the previous value
            ' stays.
            If value = "" Then
                'エラーメッセージ
                Call GS_ERRMSG("pstrアイコンファイル_クリック後", "アイコンファイル_クリック後を入力してください")
            Else
                vstrアイコンファイル_クリック後 = value
            End If
        End Set
    End Property

    '*****************************************************
    'PROPERTY：intアイコンID
    '*****************************************************
    Public Property pintアイコンID() As Integer
        Get
            Return vintアイコンID
        End Get
        Set(ByVal value As Integer)
            vintアイコンID = value
        End Set
    End Property
#End Region
#Region "***コンストラクタの定義***"

    ''' <summary>
    ''' Only the key is set here; the name and icon file fields stay Nothing and アイコンID stays 0
    ''' until assigned, and insert and update read whatever is there.
    ''' </summary>
    Public Sub New(ByVal par分類ID As Integer)
        vint分類ID = par分類ID
    End Sub

#End Region
#Region "***メソッドの定義***"
    '**********************************************************************
    'FUNCTION : Function delete分類()
    'PARAMETERS:なし
    'RETURN：True：成功した時、False：それ以外
    'EXCEPTION:
    '**********************************************************************
    Public Function delete分類名() As Boolean
        ' Connection and command are local, so each call stands alone and no connection is held
        ' between calls.
        Dim vCONN As New OleDb.OleDbConnection
        Dim vCMD As New OleDb.OleDbCommand

        Try
            vCONN.ConnectionString = GF_ConnectionString()
            vCMD.Connection = vCONN

            vCONN.Open()

            ' OleDb binds parameters by position rather than by name, so the single @分類ID
            ' placeholder takes the one parameter added below.
            vCMD.CommandText = "DELETE FROM T_分類 WHERE 分類ID=@分類ID"

            'パラメータ設定する
            vCMD.Parameters.Add(
                New OleDb.OleDbParameter("@分類ID", OleDb.OleDbType.Integer))

            vCMD.Parameters("@分類ID").Value = vint分類ID

            '削除処理実行
            Dim vDRCount As Integer = vCMD.ExecuteNonQuery()

            ' ExecuteNonQuery returns the number of rows removed; 0 means no row had this 分類ID,
            ' which is reported and returned as False rather than thrown.
            If vDRCount > 0 Then
                Return True
            Else
                Call GS_ERRMSG("delete分類名", "T_分類が削除出来ませんでした。")
                Return False
            End If
        Catch ex As Exception
            '例外エラー検出
            Throw New cls情報管理Exception(ex.ToString)
        Finally
            ' Finally runs after the Return statements above as well, so the connection is closed
            ' on success, on a False result and when the wrapped exception is thrown.
            If Not vCONN Is Nothing Then
                vCONN.Close()
            End If
        End Try
    End Function
    '**********************************************************************
    'FUNCTION :Function 分類Exist()
    'PARAMETERS:なし
    'RETURN：True：存在する時、False：それ以外
    'EXCEPTION:
    '**********************************************************************
    Public Function 分類名Exist() As Boolean
        Dim vCONN As New OleDb.OleDbConnection
        Dim vCMD As New OleDb.OleDbCommand
        Dim vDRCount As Integer

        Try
            vCONN.ConnectionString = GF_ConnectionString()
            vCMD.Connection = vCONN

            vCONN.Open()

            ' COUNT(*) without grouping yields exactly one row, so ExecuteScalar returns a number
            ' even for an absent key; no match gives 0 and the method returns False.
            vCMD.CommandText = "SELECT COUNT(*) FROM T_分類 WHERE 分類ID = @分類ID"

            'パラメータ設定する
            vCMD.Parameters.Add(
                New OleDb.OleDbParameter("@分類ID", OleDb.OleDbType.Integer))
            vCMD.Parameters("@分類ID").Value = vint分類ID

            '読み込みSQLを実行する
            vDRCount = CInt(vCMD.ExecuteScalar())

            If vDRCount > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            '例外エラー検出
            Throw New cls情報管理Exception(ex.ToString)
        Finally
            If Not vCONN Is Nothing Then
                vCONN.Close()
            End If
        End Try
    End Function
    '**********************************************************************
    'FUNCTION : Function get分類名()
    'PARAMETERS:なし
    'RETURN：分類名 data の記録
    'EXCEPTION:
    '**********************************************************************
    Public Function get分類名(ByRef 分類名Record As DataTable) As Boolean
        Dim vCONN As New OleDb.OleDbConnection
        Dim vCMD As New OleDb.OleDbCommand
        Dim vDA As New OleDb.OleDbDataAdapter

        分類名Record.Clear()
        ' The caller's table was cleared just before this Try, outside the wrapping, so its old
        ' rows are gone even if the query fails, and a Nothing table fails there with an unwrapped
        ' NullReferenceException.
        Try
            vCONN.ConnectionString = GF_ConnectionString()
            vCMD.Connection = vCONN

            vCONN.Open()

            vCMD.CommandText = "SELECT * FROM T_分類 WHERE 分類ID = @分類ID"

            'パラメータ設定する
            vCMD.Parameters.Add(
                New OleDb.OleDbParameter("@分類ID", OleDb.OleDbType.Integer))
            vCMD.Parameters("@分類ID").Value = vint分類ID

            '読み込みSQLを実行する
            vDA.SelectCommand = vCMD
            ' Fill appends the rows to the caller's table and adds any columns it lacks; only rows
            ' whose 分類ID equals the constructor key can arrive.
            vDA.Fill(分類名Record)

            ' True when at least one row came back; the caller reads the row itself from
            ' 分類名Record.
            If 分類名Record.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            '例外エラー検出
            Throw New cls情報管理Exception(ex.ToString)
        Finally
            If Not vCONN Is Nothing Then
                vCONN.Close()
            End If
        End Try
    End Function

    '**********************************************************************
    'FUNCTION : Function get分類名_Name()
    'PARAMETERS:分類名 data の記録
    'RETURN：True：存在する時、False：それ以外
    'EXCEPTION:
    '**********************************************************************
    Public Function get分類名_Name(ByRef 分類名Record As DataTable, ByVal L_分類名 As String) As Boolean
        Dim vCONN As New OleDb.OleDbConnection
        Dim vCMD As New OleDb.OleDbCommand
        Dim vDA As New OleDb.OleDbDataAdapter
        Dim vストリング As String

        分類名Record.Clear()
        Try
            vCONN.ConnectionString = GF_ConnectionString()
            vCMD.Connection = vCONN

            vCONN.Open()

            ' This lookup is by name only and vint分類ID plays no part, so any instance can search
            ' for any name.
            vストリング = "SELECT * FROM T_分類 "
            vストリング = vストリング & "WHERE 分類名 = @分類名"

            vCMD.CommandText() = vストリング

            'パラメータ設定する
            vCMD.Parameters.Add(
                New OleDb.OleDbParameter("@分類名", OleDb.OleDbType.Char))
            ' If() maps a Nothing argument to "", so the parameter always receives a string.
            vCMD.Parameters("@分類名").Value = If(L_分類名, "")

            '読み込みSQLを実行する
            vDA.SelectCommand = vCMD
            vDA.Fill(分類名Record)

            ' If several rows share the name, all of them land in 分類名Record and the result is
            ' True.
            If 分類名Record.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            '例外エラー検出
            Throw New cls情報管理Exception(ex.ToString)
        Finally
            If Not vCONN Is Nothing Then
                vCONN.Close()
            End If
        End Try
    End Function
    '**********************************************************************
    'FUNCTION : Function getList分類名()
    'PARAMETERS:なし
    'RETURN：分類名 data の記録
    'EXCEPTION:
    '**********************************************************************
    Public Function getList分類名(ByRef 分類名Record As DataTable) As Boolean
        Dim vCONN As New OleDb.OleDbConnection
        Dim vCMD As New OleDb.OleDbCommand
        Dim vDA As New OleDb.OleDbDataAdapter

        分類名Record.Clear()
        Try
            vCONN.ConnectionString = GF_ConnectionString()
            vCMD.Connection = vCONN

            vCONN.Open()

            ' Sorted by 分類ID so the caller receives rows in key order; an empty table gives False
            ' with zero rows, not an error.
            vCMD.CommandText = "SELECT * FROM T_分類 order by 分類ID"

            '読み込みSQLを実行する
            vDA.SelectCommand = vCMD
            vDA.Fill(分類名Record)

            If 分類名Record.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            '例外エラー検出
            Throw New cls情報管理Exception(ex.ToString)
        Finally
            If Not vCONN Is Nothing Then
                vCONN.Close()
            End If
        End Try
    End Function

    '**********************************************************************
    'FUNCTION : Function get分類_MaxID()
    'PARAMETERS:なし
    'RETURN：分類_MaxID data の記録
    'EXCEPTION:
    '**********************************************************************
    Public Function get分類_MaxID(ByRef 分類_MaxIDRecord As DataTable) As Boolean
        Dim vCONN As New OleDb.OleDbConnection
        Dim vCMD As New OleDb.OleDbCommand
        Dim vDA As New OleDb.OleDbDataAdapter

        分類_MaxIDRecord.Clear()
        Try
            vCONN.ConnectionString = GF_ConnectionString()
            vCMD.Connection = vCONN

            vCONN.Open()

            ' MAX over the whole table returns one row even when T_分類 is empty, and 分類_MaxID is
            ' then DBNull; with IDs 1, 3 and 7 it returns 7.
            vCMD.CommandText = "SELECT max(分類ID) as 分類_MaxID FROM T_分類"
            '読み込みSQLを実行する
            vDA.SelectCommand = vCMD
            vDA.Fill(分類_MaxIDRecord)

            ' Because the aggregate always produces a row, this is True whenever the query runs;
            ' an empty table shows only as a DBNull 分類_MaxID.
            If 分類_MaxIDRecord.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            '例外エラー検出
            Throw New cls情報管理Exception(ex.ToString)
        Finally
            If Not vCONN Is Nothing Then
                vCONN.Close()
            End If
        End Try
    End Function
    '**********************************************************************
    'FUNCTION : Function getList分類名_分類名検索()
    'PARAMETERS:分類名 data の記録
    'RETURN：True：存在する時、False：それ以外
    'EXCEPTION:
    '**********************************************************************
    Public Function getList分類名_分類名検索(ByRef 分類名Record As DataTable, ByVal L_分類ID As Integer) As Boolean
        Dim vCONN As New OleDb.OleDbConnection
        Dim vCMD As New OleDb.OleDbCommand
        Dim vDA As New OleDb.OleDbDataAdapter

        分類名Record.Clear()
        Try
            vCONN.ConnectionString = GF_ConnectionString()
            vCMD.Connection = vCONN

            vCONN.Open()

            ' Finds rows other than L_分類ID whose name equals the stored 分類名; with 分類名 "A" and
            ' L_分類ID 5, a row 2 named "A" makes the result True, while row 5 itself is excluded.
            ' pstr分類名 must be set before the call.
            vCMD.CommandText = "SELECT * FROM T_分類 where 分類ID<>@分類ID and 分類名=@分類名"

            'パラメータ設定する
            vCMD.Parameters.Add(
                New OleDb.OleDbParameter("@分類ID", OleDb.OleDbType.Integer))
            ' Parameters are added in the order their placeholders appear in the SQL, which
            ' positional OleDb binding needs.
            vCMD.Parameters("@分類ID").Value = L_分類ID

            vCMD.Parameters.Add(
                New OleDb.OleDbParameter("@分類名", OleDb.OleDbType.Char))
            vCMD.Parameters("@分類名").Value = vstr分類名

            '読み込みSQLを実行する
            vDA.SelectCommand = vCMD
            vDA.Fill(分類名Record)

            If 分類名Record.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            '例外エラー検出
            Throw New cls情報管理Exception(ex.ToString)
        Finally
            If Not vCONN Is Nothing Then
                vCONN.Close()
            End If
        End Try
    End Function
    '**********************************************************************
    'FUNCTION : Function Insert分類名()
    'PARAMETERS:なし(value)
    'RETURN：True:SUCCESS、False:FAIL
    'EXCEPTION:
    '**********************************************************************
    Public Function insert分類名() As Boolean
        Dim vCONN As New OleDb.OleDbConnection
        Dim vCMD As New OleDb.OleDbCommand

        Try
            vCONN = New OleDb.OleDbConnection
            vCONN.ConnectionString = GF_ConnectionString()
            vCMD.Connection = vCONN
            vCONN.Open()

            ' 分類ID is written explicitly from the constructor value, so the caller decides the new
            ' row's key.
            vCMD.CommandText = "INSERT INTO T_分類(分類ID, 分類名, アイコンファイル, アイコンファイル_クリック後, アイコンID, 更新日) " & _
                                "VALUES(@分類ID, @分類名, @アイコンファイル, @アイコンファイル_クリック後, @アイコンID, @更新日)"

            'パラメータ設定する
            '分類ID
            vCMD.Parameters.Add(
                New OleDb.OleDbParameter("@分類ID", OleDb.OleDbType.Integer))
            ' Each parameter block follows the column order of the VALUES list because OleDb binds
            ' by position; reordering these blocks would put values into the wrong columns.
            vCMD.Parameters("@分類ID").Value = pint分類ID
            '分類名
            vCMD.Parameters.Add(
                New OleDb.OleDbParameter("@分類名", OleDb.OleDbType.Char))
            ' Values come through the properties, so each is the last accepted non-empty string,
            ' or Nothing if it was never set.
            vCMD.Parameters("@分類名").Value = pstr分類名
            'アイコンファイル
            vCMD.Parameters.Add(
                New OleDb.OleDbParameter("@アイコンファイル", OleDb.OleDbType.Char))
            vCMD.Parameters("@アイコンファイル").Value = pstrアイコンファイル
            'アイコンファイル_クリック後
            vCMD.Parameters.Add(
                New OleDb.OleDbParameter("@アイコンファイル_クリック後", OleDb.OleDbType.Char))
            vCMD.Parameters("@アイコンファイル_クリック後").Value = pstrアイコンファイル_クリック後
            'アイコンID
            vCMD.Parameters.Add(
                New OleDb.OleDbParameter("@アイコンID", OleDb.OleDbType.Integer))
            vCMD.Parameters("@アイコンID").Value = pintアイコンID
            '更新日
            vCMD.Parameters.Add(
                New OleDb.OleDbParameter("@更新日", OleDb.OleDbType.Date))
            ' 更新日 is taken from the local clock at insert time, not from the caller.
            vCMD.Parameters("@更新日").Value = Now

            '挿入SQLを実行する
            vCMD.ExecuteNonQuery()

            ' No row count is checked: any execution that does not throw counts as success.
            Return True

        Catch ex As Exception
            '例外エラー検出
            Throw New cls情報管理Exception(ex.ToString)
        Finally
            If Not vCONN Is Nothing Then
                vCONN.Close()
            End If
        End Try
    End Function
    '**********************************************************************
    'FUNCTION :Function update分類()
    'PARAMETERS:なし
    'RETURN：True：成功した時、False：それ以外
    'EXCEPTION:
    '**********************************************************************
    Public Function update分類名() As Boolean
        Dim vCONN As New OleDb.OleDbConnection
        Dim vCMD As New OleDb.OleDbCommand

        Try
            vCONN.ConnectionString = GF_ConnectionString()
            vCMD.Connection = vCONN

            ' The SET list is followed by the WHERE key, and the parameters below follow that
            ' sequence exactly (name, icon, clicked icon, 更新日, アイコンID, 分類ID) for positional
            ' binding.
            vCONN.Open()
            '更新sql
            vCMD.CommandText = "UPDATE T_分類 SET 分類名=@分類名, " & _
                               "アイコンファイル=@アイコンファイル, " & _
                               "アイコンファイル_クリック後=@アイコンファイル_クリック後, " & _
                               "更新日=@更新日, " & _
                               "アイコンID=@アイコンID " & _
                    "WHERE 分類ID=@分類ID"

            'パラメータ設定する
            '分類名
            vCMD.Parameters.Add(
                New OleDb.OleDbParameter("@分類名", OleDb.OleDbType.Char))
            vCMD.Parameters("@分類名").Value = pstr分類名

            'アイコンファイル
            vCMD.Parameters.Add(
                New OleDb.OleDbParameter("@アイコンファイル", OleDb.OleDbType.Char))
            vCMD.Parameters("@アイコンファイル").Value = pstrアイコンファイル
            'アイコンファイル_クリック後
            vCMD.Parameters.Add(
                New OleDb.OleDbParameter("@アイコンファイル_クリック後", OleDb.OleDbType.Char))
            vCMD.Parameters("@アイコンファイル_クリック後").Value = pstrアイコンファイル_クリック後


            '更新日
            vCMD.Parameters.Add(
                New OleDb.OleDbParameter("@更新日", OleDb.OleDbType.Date))
            ' Each update restamps 更新日 with the current time.
            vCMD.Parameters("@更新日").Value = Now

            'アイコンID
            vCMD.Parameters.Add(
                New OleDb.OleDbParameter("@アイコンID", OleDb.OleDbType.Integer))
            vCMD.Parameters("@アイコンID").Value = pintアイコンID

            '分類ID
            vCMD.Parameters.Add(
                New OleDb.OleDbParameter("@分類ID", OleDb.OleDbType.Integer))
            ' The constructor key is added last because its placeholder sits in the WHERE clause
            ' at the end of the SQL.
            vCMD.Parameters("@分類ID").Value = vint分類ID
            '更新処理実行
            Dim vDRCount As Integer = vCMD.ExecuteNonQuery()

            ' Zero affected rows means no row with this 分類ID exists; that is reported and returned
            ' as False, and the table is unchanged.
            If vDRCount > 0 Then
                Return True
            Else
                Call GS_ERRMSG("update分類名", "T_分類が更新出来ませんでした。")
                Return False
            End If
        Catch ex As Exception
            '例外エラー検出
            Throw New cls情報管理Exception(ex.ToString)
        Finally
            If Not vCONN Is Nothing Then
                vCONN.Close()
            End If
        End Try
    End Function
#End Region
End Class
