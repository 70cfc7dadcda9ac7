''' <summary>
''' Holds one row of the TK_環境設定 table in memory and moves it to and from the database through
''' OleDb. The row covers database and folder paths, launcher paths, seven day-named Date values, a
''' volume number, a server flag and two free-form settings. A caller constructs the object with an
''' ID and sets the properties it needs. It then calls a read, insert, delete or one of the update
''' methods, and each update writes its own fixed subset of columns to the row whose ID is 1. Every
''' method opens its own connection from GF_ConnectionString_Set, closes it in Finally, and rethrows
''' any exception as cls情報管理Exception. A Date property left at the default Date value is written to
''' the database as NULL.
''' </summary>
Public Class clsTK_環境設定
    ''' <summary>
    ''' Row key given to the constructor and never changed afterwards. deleteTK_環境設定 binds it to the
    ''' DELETE statement and insertTK_環境設定 writes it into the ID column. The read and update
    ''' statements have ID 1 written into their SQL text instead.
    ''' </summary>
    Private vintID As Integer
    Private vstrメインDB As String
    Private vstrプログラムDB As String
    Private vstrWORKDB As String
    Private vstr環境DB As String
    Private vstrバックアップフォルダ As String
    Private vstrアイコンフォルダ As String
    ''' <summary>
    ''' The seven day-named Date fields start at the default Date value. The update methods treat
    ''' that value as "no value" and send DBNull for it, so any field never set through its property
    ''' is stored as NULL.
    ''' </summary>
    Private vdteSUN1 As Date
    Private vdteMON1 As Date
    Private vdteTUE1 As Date
    Private vdteWED1 As Date
    Private vdteTHU1 As Date
    Private vdteFRI1 As Date
    Private vdteSAT1 As Date
    Private vstrシステム管理DB As String
    Private vstr画像フォルダ As String
    Private vstrマスターDB As String
    Private vstrシステムフォルダ As String
    Private vstrメインDBフォルダ As String
    Private vstr環境DB_バックアップ用 As String
    Private vstrエクスプローラ As String
    Private vstrメモ帳 As String
    Private vstrエクセル As String
    Private vstrワード As String
    Private vstrAccess As String
    Private vstrプログラム As String
    Private vstrデータベース As String
    ''' <summary>
    ''' Plain integer with no range check in the setter, so negative or very large values are stored
    ''' as given.
    ''' </summary>
    Private vintWindowsMediaPlayer_volume As Integer
    ''' <summary>
    ''' Sent as an OleDb Boolean parameter by updateTK_環境設定_設定 and updateTK_環境設定_復元.
    ''' </summary>
    Private vblnサーバー機利用 As Boolean
    ''' <summary>
    ''' Free-form text. updateTK_環境設定_設定 and updateTK_環境設定_設定01 write it, and updateTK_環境設定_設定02
    ''' writes its sibling field.
    ''' </summary>
    Private vstr設定01 As String
    Private vstr設定02 As String

    Public ReadOnly Property pintID() As Integer
        Get
            Return vintID
        End Get
    End Property

    Public Property pstrメインDB() As String
        Get
            Return vstrメインDB
        End Get
        Set(ByVal Value As String)
            ' In Visual Basic, comparing a String with "" is also True when the String is Nothing.
            ' Setting Nothing therefore stores "", so reading this property never returns Nothing
            ' after a set; for example, Nothing in gives "" out and "C:\data" in gives "C:\data"
            ' out. The other string properties below follow the same rule.
            If Value = "" Then
                vstrメインDB = ""
            Else
                vstrメインDB = Value
            End If
        End Set
    End Property

    Public Property pstrプログラムDB() As String
        Get
            Return vstrプログラムDB
        End Get
        Set(ByVal Value As String)
            If Value = "" Then
                vstrプログラムDB = ""
            Else
                vstrプログラムDB = Value
            End If
        End Set
    End Property

    Public Property pstrWORKDB() As String
        Get
            Return vstrWORKDB
        End Get
        Set(ByVal Value As String)
            If Value = "" Then
                vstrWORKDB = ""
            Else
                vstrWORKDB = Value
            End If
        End Set
    End Property

    Public Property pstr環境DB() As String
        Get
            Return vstr環境DB
        End Get
        Set(ByVal Value As String)
            If Value = "" Then
                vstr環境DB = ""
            Else
                vstr環境DB = Value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Written to the database by updateTK_環境設定_設定 and updateTK_環境設定_復元.
    ''' </summary>
    Public Property pstrバックアップフォルダ() As String
        Get
            Return vstrバックアップフォルダ
        End Get
        Set(ByVal Value As String)
            If Value = "" Then
                vstrバックアップフォルダ = ""
            Else
                vstrバックアップフォルダ = Value
            End If
        End Set
    End Property

    Public Property pstrアイコンフォルダ() As String
        Get
            Return vstrアイコンフォルダ
        End Get
        Set(ByVal Value As String)
            If Value = "" Then
                vstrアイコンフォルダ = ""
            Else
                vstrアイコンフォルダ = Value
            End If
        End Set
    End Property

    Public Property pdteSUN1() As Date
        Get
            Return vdteSUN1
        End Get
        Set(ByVal Value As Date)
            ' A time-only literal such as #12:00:00 AM# carries the date part 1/1/0001, so it
            ' equals the default Date, and the branch stores that same default value. A time such
            ' as #9:30:00 AM# differs from the default and is kept. When an update method runs,
            ' the default value becomes NULL and any other value is sent as given.
            If Value = #12:00:00 AM# Then
                vdteSUN1 = Nothing
            Else
                vdteSUN1 = Value
            End If
        End Set
    End Property

    Public Property pdteMON1() As Date
        Get
            Return vdteMON1
        End Get
        Set(ByVal Value As Date)
            If Value = #12:00:00 AM# Then
                vdteMON1 = Nothing
            Else
                vdteMON1 = Value
            End If
        End Set
    End Property

    Public Property pdteTUE1() As Date
        Get
            Return vdteTUE1
        End Get
        Set(ByVal Value As Date)
            If Value = #12:00:00 AM# Then
                vdteTUE1 = Nothing
            Else
                vdteTUE1 = Value
            End If
        End Set
    End Property

    Public Property pdteWED1() As Date
        Get
            Return vdteWED1
        End Get
        Set(ByVal Value As Date)
            If Value = #12:00:00 AM# Then
                vdteWED1 = Nothing
            Else
                vdteWED1 = Value
            End If
        End Set
    End Property

    Public Property pdteTHU1() As Date
        Get
            Return vdteTHU1
        End Get
        Set(ByVal Value As Date)
            If Value = #12:00:00 AM# Then
                vdteTHU1 = Nothing
            Else
                vdteTHU1 = Value
            End If
        End Set
    End Property

    Public Property pdteFRI1() As Date
        Get
            Return vdteFRI1
        End Get
        Set(ByVal Value As Date)
            If Value = #12:00:00 AM# Then
                vdteFRI1 = Nothing
            Else
                vdteFRI1 = Value
            End If
        End Set
    End Property

    Public Property pdteSAT1() As Date
        Get
            Return vdteSAT1
        End Get
        Set(ByVal Value As Date)
            If Value = #12:00:00 AM# Then
                vdteSAT1 = Nothing
            Else
                vdteSAT1 = Value
            End If
        End Set
    End Property

    Public Property pstrシステム管理DB() As String
        Get
            Return vstrシステム管理DB
        End Get
        Set(ByVal Value As String)
            If Value = "" Then
                vstrシステム管理DB = ""
            Else
                vstrシステム管理DB = Value
            End If
        End Set
    End Property

    Public Property pstr画像フォルダ() As String
        Get
            Return vstr画像フォルダ
        End Get
        Set(ByVal Value As String)
            If Value = "" Then
                vstr画像フォルダ = ""
            Else
                vstr画像フォルダ = Value
            End If
        End Set
    End Property

    Public Property pstrマスターDB() As String
        Get
            Return vstrマスターDB
        End Get
        Set(ByVal Value As String)
            If Value = "" Then
                vstrマスターDB = ""
            Else
                vstrマスターDB = Value
            End If
        End Set
    End Property

    Public Property pstrシステムフォルダ() As String
        Get
            Return vstrシステムフォルダ
        End Get
        Set(ByVal Value As String)
            If Value = "" Then
                vstrシステムフォルダ = ""
            Else
                vstrシステムフォルダ = Value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Written by updateTK_環境設定_設定 and updateTK_環境設定_復元. No method here fills it from a read.
    ''' </summary>
    Public Property pstrメインDBフォルダ() As String
        Get
            Return vstrメインDBフォルダ
        End Get
        Set(ByVal Value As String)
            If Value = "" Then
                vstrメインDBフォルダ = ""
            Else
                vstrメインDBフォルダ = Value
            End If
        End Set
    End Property

    Public Property pstr環境DB_バックアップ用() As String
        Get
            Return vstr環境DB_バックアップ用
        End Get
        Set(ByVal Value As String)
            If Value = "" Then
                vstr環境DB_バックアップ用 = ""
            Else
                vstr環境DB_バックアップ用 = Value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Of the launcher and folder paths, this one and the next six plus アイコンフォルダ are written only
    ''' by insertTK_環境設定.
    ''' </summary>
    Public Property pstrエクスプローラ() As String
        Get
            Return vstrエクスプローラ
        End Get
        Set(ByVal Value As String)
            If Value = "" Then
                vstrエクスプローラ = ""
            Else
                vstrエクスプローラ = Value
            End If
        End Set
    End Property

    Public Property pstrメモ帳() As String
        Get
            Return vstrメモ帳
        End Get
        Set(ByVal Value As String)
            If Value = "" Then
                vstrメモ帳 = ""
            Else
                vstrメモ帳 = Value
            End If
        End Set
    End Property

    Public Property pstrエクセル() As String
        Get
            Return vstrエクセル
        End Get
        Set(ByVal Value As String)
            If Value = "" Then
                vstrエクセル = ""
            Else
                vstrエクセル = Value
            End If
        End Set
    End Property

    Public Property pstrワード() As String
        Get
            Return vstrワード
        End Get
        Set(ByVal Value As String)
            If Value = "" Then
                vstrワード = ""
            Else
                vstrワード = Value
            End If
        End Set
    End Property

    Public Property pstrAccess() As String
        Get
            Return vstrAccess
        End Get
        Set(ByVal Value As String)
            If Value = "" Then
                vstrAccess = ""
            Else
                vstrAccess = Value
            End If
        End Set
    End Property

    Public Property pstrプログラム() As String
        Get
            Return vstrプログラム
        End Get
        Set(ByVal Value As String)
            If Value = "" Then
                vstrプログラム = ""
            Else
                vstrプログラム = Value
            End If
        End Set
    End Property

    Public Property pstrデータベース() As String
        Get
            Return vstrデータベース
        End Get
        Set(ByVal Value As String)
            If Value = "" Then
                vstrデータベース = ""
            Else
                vstrデータベース = Value
            End If
        End Set
    End Property

    ''' <summary>
    ''' No check on the value, so any Integer the caller passes is held unchanged.
    ''' </summary>
    Public Property pintWindowsMediaPlayer_volume() As Integer
        Get
            Return vintWindowsMediaPlayer_volume
        End Get
        Set(ByVal Value As Integer)
            vintWindowsMediaPlayer_volume = Value
        End Set
    End Property

    ''' <summary>
    ''' Setter takes the value without checks; False is also the starting value until something sets
    ''' it.
    ''' </summary>
    Public Property pblnサーバー機利用() As Boolean
        Get
            Return vblnサーバー機利用
        End Get
        Set(ByVal Value As Boolean)
            vblnサーバー機利用 = Value
        End Set
    End Property

    ''' <summary>
    ''' The value reaches the database through the 設定 and 設定01 update methods, bound as a Char
    ''' parameter.
    ''' </summary>
    Public Property pstr設定01() As String
        Get
            Return vstr設定01
        End Get
        Set(ByVal Value As String)
            If Value = "" Then
                vstr設定01 = ""
            Else
                vstr設定01 = Value
            End If
        End Set
    End Property

    Public Property pstr設定02() As String
        Get
            Return vstr設定02
        End Get
        Set(ByVal Value As String)
            If Value = "" Then
                vstr設定02 = ""
            Else
                vstr設定02 = Value
            End If
        End Set
    End Property

#Region " コンストラクタ "
    ''' -----------------------------------------------------------------------
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="parID">ID</param>
    ''' -----------------------------------------------------------------------
    Public Sub New(ByVal parID As Integer)
        ' Only the ID is set here. All other fields keep their type defaults ("" only after a
        ' setter runs; Nothing for unset strings, the default Date, 0 and False) until the caller
        ' assigns them.
        vintID = parID
    End Sub

#End Region

#Region " Deleteメソッド "
    ''' -----------------------------------------------------------------------
    ''' <summary>
    ''' TK_環境設定を削除します。
    ''' </summary>
    ''' <returns>True:削除成功, False:削除失敗</returns>
    ''' -----------------------------------------------------------------------
    Public Function deleteTK_環境設定() As Boolean
        ' Removes the row whose ID equals the constructor's ID. Returns True when at least one row
        ' was deleted and False after reporting through GS_ERRMSG when none matched. Database
        ' errors are rethrown as cls情報管理Exception.
        Dim objCn As OleDb.OleDbConnection = New OleDb.OleDbConnection
        Dim objCmd As OleDb.OleDbCommand = New OleDb.OleDbCommand
        Dim iResult As Integer
        ' Declared ahead so that the bare "Catch ex" below reuses this variable as the catch
        ' target.
        Dim ex As Exception

        Try
            '接続文字列設定
            objCn.ConnectionString = GF_ConnectionString_Set()
            'コマンドを生成
            objCmd.Connection = objCn

            ' Each call opens a fresh connection and closes it in Finally, so no connection state
            ' is shared between calls or methods.
            objCn.Open()

            'SQL作成
            objCmd.CommandText = "DELETE FROM TK_環境設定 WHERE ID=@ID"
            'DB項目のデータ型を指定して、パラメータを追加
            objCmd.Parameters.Add(New OleDb.OleDbParameter("@ID", OleDb.OleDbType.Integer))
            'パラメータに値を代入
            objCmd.Parameters("@ID").Value = vintID
            'SQL実行
            iResult = objCmd.ExecuteNonQuery()

            ' ExecuteNonQuery returns the number of rows removed. For example, an ID with no row
            ' gives 0 and goes to the False branch, while a matching row gives 1 and True.
            If iResult > 0 Then
                Return True
            Else
                ' The zero-row case reports a message and returns False instead of throwing, so
                ' callers can tell "nothing to delete" apart from a database failure, which
                ' throws.
                GS_ERRMSG("deleteTK_環境設定", "TK_環境設定が削除出来ませんでした。")
                Return False
            End If
        Catch ex
            '例外が発生した時の処理
            Throw New cls情報管理Exception(ex.ToString())
        Finally
            ' Finally runs after the Return statements in Try as well as after an exception, so
            ' the connection is closed on the True, False and error paths alike.
            If Not objCn Is Nothing Then
                objCn.Close()
            End If
        End Try

    End Function
#End Region

#Region " TK_環境設定Existメソッド "
    ''' -----------------------------------------------------------------------
    ''' <summary>
    ''' TK_環境設定の存在チェックを行う
    ''' </summary>
    ''' <returns>存在する場合True、存在しない場合Falseを返す</returns>
    ''' <remarks>
    ''' ID=1 のデータが存在するか調べる。<br/>
    ''' データが存在する場合はTrueを、存在しない場合はFalseを返す。
    ''' </remarks>
    ''' -----------------------------------------------------------------------
    Public Function TK_環境設定Exist() As Boolean
        ' Reports whether a row with ID 1 exists by counting matching rows. Any failure to connect
        ' or query is thrown as cls情報管理Exception, not returned as False.
        Dim objCn As OleDb.OleDbConnection = New OleDb.OleDbConnection
        Dim objCmd As OleDb.OleDbCommand = New OleDb.OleDbCommand
        Dim iResult As Integer
        Dim ex As Exception

        Try
            objCn.ConnectionString = GF_ConnectionString_Set()
            objCmd.Connection = objCn

            objCn.Open()

            ' The row is fixed to ID 1 by the SQL text itself, so the constructor's ID plays no
            ' part in which row is counted.
            objCmd.CommandText = "SELECT COUNT(*) FROM TK_環境設定 WHERE ID = 1"

            objCmd.Parameters.Add(New OleDb.OleDbParameter("@ID", OleDb.OleDbType.Integer))
            'パラメータに値を代入
            objCmd.Parameters("@ID").Value = vintID

            ' ExecuteScalar returns the COUNT(*) value as an Object and CInt turns it into an
            ' Integer. A count of 1 gives True and a count of 0 gives False.
            iResult = CInt(objCmd.ExecuteScalar())
            If iResult > 0 Then
                Return True
            Else
                Return False
            End If

        Catch ex
            '例外が発生した時の処理
            Throw New cls情報管理Exception(ex.ToString())
        Finally
            If Not objCn Is Nothing Then
                objCn.Close()
            End If
        End Try

    End Function
#End Region

#Region " getTK_環境設定レコードメソッド "
    ''' -----------------------------------------------------------------------
    ''' <summary>
    ''' TK_環境設定マスタのレコードを取得する
    ''' </summary>
    ''' <param name="TK_環境設定Record">TK_環境設定のレコードセットを返すバッファ</param>
    ''' <returns>取得成功時は True。失敗時は False を返す</returns>
    ''' <remarks>
    ''' ID=1 のレコードを取得する。
    ''' </remarks>
    ''' -----------------------------------------------------------------------
    Public Function getTK_環境設定(ByRef TK_環境設定Record As DataTable) As Boolean

        ' Fills the caller's DataTable with the ID 1 row and returns whether any row came back.
        ' Because the table is passed ByRef and cleared first, its earlier rows are lost even when
        ' the query then fails.
        Dim objCn As OleDb.OleDbConnection = New OleDb.OleDbConnection
        Dim objCmd As OleDb.OleDbCommand = New OleDb.OleDbCommand
        Dim da As New OleDb.OleDbDataAdapter()
        Dim ex As Exception

        ' Runs before Try, so a table argument of Nothing raises the null reference error
        ' directly, not wrapped in cls情報管理Exception. Clear removes rows but keeps any existing
        ' columns, which Fill then matches by name.
        TK_環境設定Record.Clear()

        Try

            objCn.ConnectionString = GF_ConnectionString_Set()
            objCmd.Connection = objCn

            objCn.Open()

            ' The row is selected by the literal ID 1 in the SQL, independent of vintID.
            objCmd.CommandText = "SELECT * FROM TK_環境設定 WHERE ID = 1"


            objCmd.Parameters.Add(New OleDb.OleDbParameter("@ID", OleDb.OleDbType.Integer))
            'パラメータに値を代入
            objCmd.Parameters("@ID").Value = vintID


            da.SelectCommand = objCmd
            ' The connection is already open, so Fill leaves it open after reading. The Finally
            ' block closes it.
            da.Fill(TK_環境設定Record)

            ' True means the ID 1 row exists. False means the table is empty because no such row
            ' was found.
            If TK_環境設定Record.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If

        Catch ex
            '例外が発生した時の処理
            Throw New cls情報管理Exception(ex.ToString())
        Finally
            If Not objCn Is Nothing Then
                objCn.Close()
            End If
        End Try

    End Function
#End Region

#Region " getListTK_環境設定レコードメソッド "
    ''' -----------------------------------------------------------------------
    ''' <summary>
    ''' TK_環境設定マスタのレコードを取得する
    ''' </summary>
    ''' <param name="TK_環境設定Record">TK_環境設定のレコードセットを返すバッファ</param>
    ''' <returns>取得成功時は True。失敗時は False を返す</returns>
    ''' <remarks>
    ''' 全レコードを取得する。
    ''' </remarks>
    ''' -----------------------------------------------------------------------
    Public Function getListTK_環境設定(ByRef TK_環境設定Record As DataTable) As Boolean

        ' Same flow as getTK_環境設定 but with no WHERE clause, so every row of the table is loaded
        ' into the caller's DataTable.
        Dim objCn As OleDb.OleDbConnection = New OleDb.OleDbConnection
        Dim objCmd As OleDb.OleDbCommand = New OleDb.OleDbCommand
        Dim da As New OleDb.OleDbDataAdapter()
        Dim ex As Exception

        ' Clearing first means the table holds only this call's rows afterwards, not rows appended
        ' to an earlier result.
        TK_環境設定Record.Clear()

        Try

            objCn.ConnectionString = GF_ConnectionString_Set()
            objCmd.Connection = objCn

            objCn.Open()

            objCmd.CommandText = "SELECT * FROM TK_環境設定"


            da.SelectCommand = objCmd
            da.Fill(TK_環境設定Record)

            ' True as soon as the table has at least one row, whatever its ID. An empty table
            ' gives False.
            If TK_環境設定Record.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If

        Catch ex
            '例外が発生した時の処理
            Throw New cls情報管理Exception(ex.ToString())
        Finally
            If Not objCn Is Nothing Then
                objCn.Close()
            End If
        End Try

    End Function
#End Region

#Region " Insertメソッド "
    ''' -----------------------------------------------------------------------
    ''' <summary>
    ''' TK_環境設定マスタにデータを追加する
    ''' </summary>
    ''' <returns>成功した場合は True, 失敗した場合は False を返す</returns>
    ''' -----------------------------------------------------------------------
    Public Function insertTK_環境設定() As Boolean

        ' Adds a new row containing the ID and the eight launcher and folder paths. Columns not
        ' named in the INSERT are not set by this statement. Returns True when the statement runs,
        ' and any failure, including a duplicate key rejected by the database, is thrown as
        ' cls情報管理Exception.
        Dim objCn As OleDb.OleDbConnection = New OleDb.OleDbConnection
        Dim objCmd As OleDb.OleDbCommand = New OleDb.OleDbCommand

        Try
            ' Replaces the connection created on the declaration line with a new one, and that new
            ' object is the one opened and closed below.
            objCn = New OleDb.OleDbConnection()
            objCn.ConnectionString = GF_ConnectionString_Set()
            objCmd.Connection = objCn

            objCn.Open()

            'SQL作成
            objCmd.CommandText = "INSERT INTO TK_環境設定(ID, エクスプローラ, メモ帳, エクセル, ワード, Access, アイコンフォルダ, プログラム, データベース) " & _
                                    "VALUES(@ID, @エクスプローラ, @メモ帳, @エクセル, @ワード, @Access, @アイコンフォルダ, @プログラム, @データベース)"

            'DB項目のデータ型を指定して、パラメータを追加
            objCmd.Parameters.Add(New OleDb.OleDbParameter("@ID", OleDb.OleDbType.Char))
            'パラメータに値を代入
            objCmd.Parameters("@ID").Value = pintID

            ' OleDb binds parameters by position, not by name, so each Add must follow the same
            ' order as the placeholders in the VALUES list. Moving a column in the SQL without
            ' moving its Add would write values into the wrong columns.
            objCmd.Parameters.Add(New OleDb.OleDbParameter("@エクスプローラ", OleDb.OleDbType.Char))
            objCmd.Parameters("@エクスプローラ").Value = pstrエクスプローラ
            objCmd.Parameters.Add(New OleDb.OleDbParameter("@メモ帳", OleDb.OleDbType.Char))
            objCmd.Parameters("@メモ帳").Value = pstrメモ帳
            objCmd.Parameters.Add(New OleDb.OleDbParameter("@エクセル", OleDb.OleDbType.Char))
            objCmd.Parameters("@エクセル").Value = pstrエクセル
            objCmd.Parameters.Add(New OleDb.OleDbParameter("@ワード", OleDb.OleDbType.Char))
            objCmd.Parameters("@ワード").Value = pstrワード
            objCmd.Parameters.Add(New OleDb.OleDbParameter("@Access", OleDb.OleDbType.Char))
            objCmd.Parameters("@Access").Value = pstrAccess
            objCmd.Parameters.Add(New OleDb.OleDbParameter("@アイコンフォルダ", OleDb.OleDbType.Char))
            objCmd.Parameters("@アイコンフォルダ").Value = pstrアイコンフォルダ
            objCmd.Parameters.Add(New OleDb.OleDbParameter("@プログラム", OleDb.OleDbType.Char))
            objCmd.Parameters("@プログラム").Value = pstrプログラム
            objCmd.Parameters.Add(New OleDb.OleDbParameter("@データベース", OleDb.OleDbType.Char))
            objCmd.Parameters("@データベース").Value = pstrデータベース

            ' The affected-row count is not checked here. Unlike the update and delete methods,
            ' this one has no False path.
            objCmd.ExecuteNonQuery()
            Return True

        Catch ex As Exception
            '例外が発生した時の処理
            Throw New cls情報管理Exception(ex.ToString())
        Finally
            If Not objCn Is Nothing Then
                objCn.Close()
            End If
        End Try

    End Function
#End Region

#Region " Updateメソッド "
    ''' -----------------------------------------------------------------------
    ''' <summary>
    ''' TK_環境設定をUpdateする
    ''' </summary>
    ''' <returns>成功した場合は True, 失敗した場合は False を返す</returns>
    ''' -----------------------------------------------------------------------
    Public Function updateTK_環境設定_バックアップ(ByVal strUpdateTK_環境設定_バックアップ As String) As Boolean
        ' Runs the caller's complete SQL string as given, with no parameters added. The result is
        ' True when it changes at least one row and False, after a GS_ERRMSG message, when it
        ' changes none. Statements that return no affected-row count give ExecuteNonQuery's -1 and
        ' so also take the False path.
        Dim objCn As OleDb.OleDbConnection = New OleDb.OleDbConnection
        Dim objCmd As OleDb.OleDbCommand = New OleDb.OleDbCommand
        Dim iResult As Integer
        Dim ex As Exception

        Try
            objCn.ConnectionString = GF_ConnectionString_Set()
            objCmd.Connection = objCn
            objCn.Open()
            ' Whatever statement text the caller passes is the whole command. The caller is
            ' responsible for the table, the columns and the WHERE clause.
            objCmd.CommandText = strUpdateTK_環境設定_バックアップ
            iResult = objCmd.ExecuteNonQuery()

            ' Only a positive row count counts as success, so an update whose WHERE clause matches
            ' nothing returns False.
            If iResult > 0 Then
                Return True
            Else
                GS_ERRMSG("updateTK_環境設定", "TK_環境設定が更新出来ませんでした。")
                Return False
            End If
        Catch ex
            '例外が発生した時の処理
            Throw New cls情報管理Exception(ex.ToString())
        Finally
            If Not objCn Is Nothing Then
                objCn.Close()
            End If
        End Try
    End Function
#End Region

#Region " Updateメソッド "
    ''' -----------------------------------------------------------------------
    ''' <summary>
    ''' TK_環境設定をUpdateする
    ''' </summary>
    ''' <returns>成功した場合は True, 失敗した場合は False を返す</returns>
    ''' -----------------------------------------------------------------------
    Public Function updateTK_環境設定_設定() As Boolean
        ' Writes the main database folder, the backup folder, the server flag and 設定01 from the
        ' current properties into the ID 1 row. Properties never set send Nothing for the strings
        ' and False for the flag.
        Dim objCn As OleDb.OleDbConnection = New OleDb.OleDbConnection
        Dim objCmd As OleDb.OleDbCommand = New OleDb.OleDbCommand
        Dim iResult As Integer
        Dim ex As Exception

        Try
            objCn.ConnectionString = GF_ConnectionString_Set()
            objCmd.Connection = objCn
            objCn.Open()
            ' The WHERE clause is fixed to ID 1, so the object's own ID does not choose the row
            ' being updated.
            objCmd.CommandText = "UPDATE TK_環境設定 SET メインDBフォルダ=@メインDBフォルダ, バックアップフォルダ=@バックアップフォルダ, サーバー機利用=@サーバー機利用, 設定01=@設定01 WHERE ID=1"

            ' The Adds below follow the SET clause order exactly, because OleDb matches parameters
            ' to placeholders by position.
            objCmd.Parameters.Add(New OleDb.OleDbParameter("@メインDBフォルダ", OleDb.OleDbType.Char))
            objCmd.Parameters("@メインDBフォルダ").Value = pstrメインDBフォルダ

            objCmd.Parameters.Add(New OleDb.OleDbParameter("@バックアップフォルダ", OleDb.OleDbType.Char))
            objCmd.Parameters("@バックアップフォルダ").Value = pstrバックアップフォルダ

            objCmd.Parameters.Add(New OleDb.OleDbParameter("@サーバー機利用", OleDb.OleDbType.Boolean))
            objCmd.Parameters("@サーバー機利用").Value = pblnサーバー機利用

            objCmd.Parameters.Add(New OleDb.OleDbParameter("@設定01", OleDb.OleDbType.Char))
            objCmd.Parameters("@設定01").Value = pstr設定01

            ' If no row with ID 1 exists, the update affects 0 rows and the method returns False
            ' after reporting.
            iResult = objCmd.ExecuteNonQuery()
            If iResult > 0 Then
                Return True
            Else
                GS_ERRMSG("updateTK_環境設定_設定", "TK_環境設定が更新出来ませんでした。")
                Return False
            End If
        Catch ex
            '例外が発生した時の処理
            Throw New cls情報管理Exception(ex.ToString())
        Finally
            If Not objCn Is Nothing Then
                objCn.Close()
            End If
        End Try
    End Function
#End Region

#Region " Updateメソッド "
    ''' -----------------------------------------------------------------------
    ''' <summary>
    ''' TK_環境設定をUpdateする
    ''' </summary>
    ''' <returns>成功した場合は True, 失敗した場合は False を返す</returns>
    ''' -----------------------------------------------------------------------
    Public Function updateTK_環境設定_Date() As Boolean
        ' Writes all seven day-named Date values into the ID 1 row in one statement. Each value at
        ' the default Date is sent as NULL instead of the date itself.
        Dim objCn As OleDb.OleDbConnection = New OleDb.OleDbConnection
        Dim objCmd As OleDb.OleDbCommand = New OleDb.OleDbCommand
        Dim iResult As Integer
        Dim ex As Exception

        Try
            objCn.ConnectionString = GF_ConnectionString_Set()
            objCmd.Connection = objCn
            objCn.Open()
            objCmd.CommandText = "UPDATE TK_環境設定 SET " & _
                "SUN1=@SUN1, " & _
                "MON1=@MON1, " & _
                "TUE1=@TUE1, " & _
                "WED1=@WED1, " & _
                "THU1=@THU1, " & _
                "FRI1=@FRI1, " & _
                "SAT1=@SAT1 WHERE ID=1"

            'SUN1
            objCmd.Parameters.Add(New OleDb.OleDbParameter("@SUN1", OleDb.OleDbType.Char))
            ' Comparing a Date with Nothing means comparing it with the default Date. An unset
            ' property, or one set to #12:00:00 AM#, is written as DBNull.Value, and any other
            ' time such as #9:30:00 AM# is sent as given.
            If pdteSUN1 = Nothing Then
                objCmd.Parameters("@SUN1").Value = DBNull.Value
            Else
                objCmd.Parameters("@SUN1").Value = pdteSUN1
            End If

            'MON1
            objCmd.Parameters.Add(New OleDb.OleDbParameter("@MON1", OleDb.OleDbType.Char))
            ' The same NULL-or-value choice repeats for each later day, and each Add stays in SET
            ' clause order so positional binding lines up.
            If pdteMON1 = Nothing Then
                objCmd.Parameters("@MON1").Value = DBNull.Value
            Else
                objCmd.Parameters("@MON1").Value = pdteMON1
            End If

            objCmd.Parameters.Add(New OleDb.OleDbParameter("@TUE1", OleDb.OleDbType.Char))
            If pdteTUE1 = Nothing Then
                objCmd.Parameters("@TUE1").Value = DBNull.Value
            Else
                objCmd.Parameters("@TUE1").Value = pdteTUE1
            End If

            objCmd.Parameters.Add(New OleDb.OleDbParameter("@WED1", OleDb.OleDbType.Char))
            If pdteWED1 = Nothing Then
                objCmd.Parameters("@WED1").Value = DBNull.Value
            Else
                objCmd.Parameters("@WED1").Value = pdteWED1
            End If

            objCmd.Parameters.Add(New OleDb.OleDbParameter("@THU1", OleDb.OleDbType.Char))
            If pdteTHU1 = Nothing Then
                objCmd.Parameters("@THU1").Value = DBNull.Value
            Else
                objCmd.Parameters("@THU1").Value = pdteTHU1
            End If

            objCmd.Parameters.Add(New OleDb.OleDbParameter("@FRI1", OleDb.OleDbType.Char))
            If pdteFRI1 = Nothing Then
                objCmd.Parameters("@FRI1").Value = DBNull.Value
            Else
                objCmd.Parameters("@FRI1").Value = pdteFRI1
            End If

            objCmd.Parameters.Add(New OleDb.OleDbParameter("@SAT1", OleDb.OleDbType.Char))
            If pdteSAT1 = Nothing Then
                objCmd.Parameters("@SAT1").Value = DBNull.Value
            Else
                objCmd.Parameters("@SAT1").Value = pdteSAT1
            End If

            ' Zero affected rows means the ID 1 row is missing. The method then reports through
            ' GS_ERRMSG and returns False.
            iResult = objCmd.ExecuteNonQuery()
            If iResult > 0 Then
                Return True
            Else
                GS_ERRMSG("updateTK_環境設定_設定", "TK_環境設定が更新出来ませんでした。")
                Return False
            End If
        Catch ex
            '例外が発生した時の処理
            Throw New cls情報管理Exception(ex.ToString())
        Finally
            If Not objCn Is Nothing Then
                objCn.Close()
            End If
        End Try
    End Function
#End Region

#Region " Updateメソッド "
    ''' -----------------------------------------------------------------------
    ''' <summary>
    ''' TK_環境設定をUpdateする
    ''' </summary>
    ''' <returns>成功した場合は True, 失敗した場合は False を返す</returns>
    ''' -----------------------------------------------------------------------
    Public Function updateTK_環境設定_復元() As Boolean
        ' Writes the folder paths, the server flag and all seven day-named dates to the ID 1 row
        ' in one statement. It covers the columns of updateTK_環境設定_設定 except 設定01, together with
        ' those of updateTK_環境設定_Date.
        Dim objCn As OleDb.OleDbConnection = New OleDb.OleDbConnection
        Dim objCmd As OleDb.OleDbCommand = New OleDb.OleDbCommand
        Dim iResult As Integer
        Dim ex As Exception

        Try
            objCn.ConnectionString = GF_ConnectionString_Set()
            objCmd.Connection = objCn
            objCn.Open()
            objCmd.CommandText = "UPDATE TK_環境設定 SET " & _
                                    "メインDBフォルダ=@メインDBフォルダ, " & _
                                    "バックアップフォルダ=@バックアップフォルダ, " & _
                                    "サーバー機利用=@サーバー機利用, " & _
                                    "SUN1=@SUN1, " & _
                                    "MON1=@MON1, " & _
                                    "TUE1=@TUE1, " & _
                                    "WED1=@WED1, " & _
                                    "THU1=@THU1, " & _
                                    "FRI1=@FRI1, " & _
                                    "SAT1=@SAT1 WHERE ID=1"

            ' Ten parameters are added: three settings first, then the seven dates. Their order
            ' must match the SET list above, since OleDb binds by position.
            objCmd.Parameters.Add(New OleDb.OleDbParameter("@メインDBフォルダ", OleDb.OleDbType.Char))
            objCmd.Parameters("@メインDBフォルダ").Value = pstrメインDBフォルダ

            objCmd.Parameters.Add(New OleDb.OleDbParameter("@バックアップフォルダ", OleDb.OleDbType.Char))
            objCmd.Parameters("@バックアップフォルダ").Value = pstrバックアップフォルダ

            objCmd.Parameters.Add(New OleDb.OleDbParameter("@サーバー機利用", OleDb.OleDbType.Boolean))
            objCmd.Parameters("@サーバー機利用").Value = pblnサーバー機利用

            'SUN1
            objCmd.Parameters.Add(New OleDb.OleDbParameter("@SUN1", OleDb.OleDbType.Char))
            ' Each date follows the same rule as in updateTK_環境設定_Date: a default Date becomes
            ' DBNull.Value and any other value is passed through.
            If pdteSUN1 = Nothing Then
                objCmd.Parameters("@SUN1").Value = DBNull.Value
            Else
                objCmd.Parameters("@SUN1").Value = pdteSUN1
            End If

            'MON1
            objCmd.Parameters.Add(New OleDb.OleDbParameter("@MON1", OleDb.OleDbType.Char))
            If pdteMON1 = Nothing Then
                objCmd.Parameters("@MON1").Value = DBNull.Value
            Else
                objCmd.Parameters("@MON1").Value = pdteMON1
            End If

            objCmd.Parameters.Add(New OleDb.OleDbParameter("@TUE1", OleDb.OleDbType.Char))
            If pdteTUE1 = Nothing Then
                objCmd.Parameters("@TUE1").Value = DBNull.Value
            Else
                objCmd.Parameters("@TUE1").Value = pdteTUE1
            End If

            objCmd.Parameters.Add(New OleDb.OleDbParameter("@WED1", OleDb.OleDbType.Char))
            If pdteWED1 = Nothing Then
                objCmd.Parameters("@WED1").Value = DBNull.Value
            Else
                objCmd.Parameters("@WED1").Value = pdteWED1
            End If

            objCmd.Parameters.Add(New OleDb.OleDbParameter("@THU1", OleDb.OleDbType.Char))
            If pdteTHU1 = Nothing Then
                objCmd.Parameters("@THU1").Value = DBNull.Value
            Else
                objCmd.Parameters("@THU1").Value = pdteTHU1
            End If

            objCmd.Parameters.Add(New OleDb.OleDbParameter("@FRI1", OleDb.OleDbType.Char))
            If pdteFRI1 = Nothing Then
                objCmd.Parameters("@FRI1").Value = DBNull.Value
            Else
                objCmd.Parameters("@FRI1").Value = pdteFRI1
            End If

            objCmd.Parameters.Add(New OleDb.OleDbParameter("@SAT1", OleDb.OleDbType.Char))
            If pdteSAT1 = Nothing Then
                objCmd.Parameters("@SAT1").Value = DBNull.Value
            Else
                objCmd.Parameters("@SAT1").Value = pdteSAT1
            End If

            ' Success needs at least one changed row. With no ID 1 row present, nothing is
            ' restored and the result is False.
            iResult = objCmd.ExecuteNonQuery()
            If iResult > 0 Then
                Return True
            Else
                GS_ERRMSG("updateTK_環境設定_復元", "TK_環境設定が更新出来ませんでした。")
                Return False
            End If
        Catch ex
            '例外が発生した時の処理
            Throw New cls情報管理Exception(ex.ToString())
        Finally
            If Not objCn Is Nothing Then
                objCn.Close()
            End If
        End Try
    End Function
#End Region

#Region " Updateメソッド "
    ''' -----------------------------------------------------------------------
    ''' <summary>
    ''' TK_環境設定をUpdateする
    ''' </summary>
    ''' <returns>成功した場合は True, 失敗した場合は False を返す</returns>
    ''' -----------------------------------------------------------------------
    Public Function updateTK_環境設定_初回起動() As Boolean
        ' Sets the 初回起動 column of the ID 1 row to True. Nothing from the object's properties is
        ' used, and running it again simply rewrites True.
        Dim objCn As OleDb.OleDbConnection = New OleDb.OleDbConnection
        Dim objCmd As OleDb.OleDbCommand = New OleDb.OleDbCommand
        Dim iResult As Integer
        Dim ex As Exception

        Try
            objCn.ConnectionString = GF_ConnectionString_Set()
            objCmd.Connection = objCn
            objCn.Open()
            ' The value True is written into the SQL text, so this command needs no parameters.
            objCmd.CommandText = "UPDATE TK_環境設定 SET " & _
                                    "初回起動=True" & _
                                  " WHERE ID=1"

            ' Returns True when the ID 1 row exists and was updated, and False after a GS_ERRMSG
            ' message when it does not exist.
            iResult = objCmd.ExecuteNonQuery()
            If iResult > 0 Then
                Return True
            Else
                GS_ERRMSG("updateTK_環境設定_初回起動", "TK_環境設定が更新出来ませんでした。")
                Return False
            End If
        Catch ex
            '例外が発生した時の処理
            Throw New cls情報管理Exception(ex.ToString())
        Finally
            If Not objCn Is Nothing Then
                objCn.Close()
            End If
        End Try
    End Function
#End Region

#Region " Updateメソッド "
    ''' -----------------------------------------------------------------------
    ''' <summary>
    ''' TK_環境設定をUpdateする
    ''' </summary>
    ''' <returns>成功した場合は True, 失敗した場合は False を返す</returns>
    ''' -----------------------------------------------------------------------
    Public Function updateTK_環境設定_設定01() As Boolean
        ' Writes only the 設定01 column of the ID 1 row from pstr設定01. Every other column of that
        ' row is left as it was.
        Dim objCn As OleDb.OleDbConnection = New OleDb.OleDbConnection
        Dim objCmd As OleDb.OleDbCommand = New OleDb.OleDbCommand
        Dim iResult As Integer
        Dim ex As Exception

        Try
            objCn.ConnectionString = GF_ConnectionString_Set()
            objCmd.Connection = objCn
            objCn.Open()
            objCmd.CommandText = "UPDATE TK_環境設定 SET " & _
                                    "設定01=@設定01" & _
                                  " WHERE ID=1"

            ' Bound as Char. A property never set sends Nothing as the parameter value, while one
            ' set to "" sends an empty string.
            objCmd.Parameters.Add(New OleDb.OleDbParameter("@設定01", OleDb.OleDbType.Char))
            objCmd.Parameters("@設定01").Value = pstr設定01

            ' A missing ID 1 row gives 0 affected rows, which takes the reporting and False
            ' branch.
            iResult = objCmd.ExecuteNonQuery()
            If iResult > 0 Then
                Return True
            Else
                GS_ERRMSG("updateTK_環境設定_初回起動", "TK_環境設定が更新出来ませんでした。")
                Return False
            End If
        Catch ex
            '例外が発生した時の処理
            Throw New cls情報管理Exception(ex.ToString())
        Finally
            If Not objCn Is Nothing Then
                objCn.Close()
            End If
        End Try
    End Function
#End Region

#Region " Updateメソッド "
    ''' -----------------------------------------------------------------------
    ''' <summary>
    ''' TK_環境設定をUpdateする
    ''' </summary>
    ''' <returns>成功した場合は True, 失敗した場合は False を返す</returns>
    ''' -----------------------------------------------------------------------
    Public Function updateTK_環境設定_設定02() As Boolean
        ' Writes only the 設定02 column of the ID 1 row from pstr設定02, in the same way the 設定01
        ' method handles its own column.
        Dim objCn As OleDb.OleDbConnection = New OleDb.OleDbConnection
        Dim objCmd As OleDb.OleDbCommand = New OleDb.OleDbCommand
        Dim iResult As Integer
        Dim ex As Exception

        Try
            objCn.ConnectionString = GF_ConnectionString_Set()
            objCmd.Connection = objCn
            objCn.Open()
            objCmd.CommandText = "UPDATE TK_環境設定 SET " & _
                                    "設定02=@設定02" & _
                                  " WHERE ID=1"

            ' Single positional parameter matching the single placeholder in the SET clause.
            objCmd.Parameters.Add(New OleDb.OleDbParameter("@設定02", OleDb.OleDbType.Char))
            objCmd.Parameters("@設定02").Value = pstr設定02

            ' Any database error skips this check and is rethrown as cls情報管理Exception. Only a
            ' clean run with zero rows returns False.
            iResult = objCmd.ExecuteNonQuery()
            If iResult > 0 Then
                Return True
            Else
                GS_ERRMSG("updateTK_環境設定_初回起動", "TK_環境設定が更新出来ませんでした。")
                Return False
            End If
        Catch ex
            '例外が発生した時の処理
            Throw New cls情報管理Exception(ex.ToString())
        Finally
            If Not objCn Is Nothing Then
                objCn.Close()
            End If
        End Try
    End Function
#End Region


End Class
