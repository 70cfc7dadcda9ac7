' Wraps one row of the work table TW_データ管理 and the statements run against it through OleDb.
' Callers set the key through the constructor and the other columns through the properties, then
' call insert, update, delete or one of the lookups, which read those properties as SQL parameter
' values. Each database method opens its own connection from GF_ConnectionString, runs one
' statement, closes the connection in Finally and rethrows any failure as cls情報管理Exception.
' Lookups clear and refill a DataTable passed in by the caller and report through their return
' value whether any row came back. Further methods fill the work table in bulk from the saved
' query Q_データ管理_追加登録用 and from T_データ管理.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.OleDb

''' <summary>
''' None of the methods copy database values back into these fields; query results reach the caller
''' only through the DataTable arguments, so after a lookup the properties still hold whatever the
''' caller last assigned.
''' </summary>
Public Class clsTW_データ管理
    ''' <summary>
    ''' Key of the row. The constructor sets it, and delete, exist, get and update use it as the
    ''' WHERE key, while getListデータ管理_分類ID_説明 excludes it so a record is not counted as its own
    ''' duplicate.
    ''' </summary>
    Private vintデータ管理ID As Integer
    Private vintデータ種類ID As Integer
    '----------
    Private vint分類ID01 As Integer
    ''' <summary>
    ''' The five numbered classification slots are separate columns. getListデータ管理_分類ID matches one
    ''' value against any of them, while the group update and the duplicate count require all five
    ''' to match at once.
    ''' </summary>
    Private vint分類ID02 As Integer
    Private vint分類ID03 As Integer
    Private vint分類ID04 As Integer
    Private vint分類ID05 As Integer
    '----------
    Private vstr説明 As String
    ''' <summary>
    ''' Uniqueness of the location is checked only by getデータ管理_保管場所チェック, which callers must run
    ''' themselves before insert or update; neither of those methods checks it.
    ''' </summary>
    Private vstr保管場所 As String
    Private vstr備考 As String
    Private vint追番 As Integer
    Private vblnスキャナー取り込み区分 As Boolean           'ピン帯SCANフォルダから取り込まれたデータの区分
    Private vstr保管フォルダ As String
    Private vstr画像縦横 As String
    ''' <summary>
    ''' This column is changed on its own by updateデータ管理_グループ, apart from the five numbered group
    ''' columns that the bulk inserts fill.
    ''' </summary>
    Private vstrグループ As String
    Private vstrグループ01 As String
    Private vstrグループ02 As String
    Private vstrグループ03 As String
    Private vstrグループ04 As String
    Private vstrグループ05 As String


    Property pintデータ管理ID As Integer
        Set(ByVal Value As Integer)
            vintデータ管理ID = Value
        End Set
        Get
            pintデータ管理ID = vintデータ管理ID
        End Get
    End Property

    Property pintデータ種類ID As Integer
        Set(ByVal Value As Integer)
            vintデータ種類ID = Value
        End Set
        Get
            pintデータ種類ID = vintデータ種類ID
        End Get
    End Property
    Property pint分類ID01 As Integer
        Set(ByVal Value As Integer)
            vint分類ID01 = Value
        End Set
        Get
            pint分類ID01 = vint分類ID01
        End Get
    End Property
    Property pint分類ID02 As Integer
        Set(ByVal Value As Integer)
            vint分類ID02 = Value
        End Set
        Get
            pint分類ID02 = vint分類ID02
        End Get
    End Property
    Property pint分類ID03 As Integer
        Set(ByVal Value As Integer)
            vint分類ID03 = Value
        End Set
        Get
            pint分類ID03 = vint分類ID03
        End Get
    End Property
    Property pint分類ID04 As Integer
        Set(ByVal Value As Integer)
            vint分類ID04 = Value
        End Set
        Get
            pint分類ID04 = vint分類ID04
        End Get
    End Property
    Property pint分類ID05 As Integer
        Set(ByVal Value As Integer)
            vint分類ID05 = Value
        End Set
        Get
            pint分類ID05 = vint分類ID05
        End Get
    End Property
    Property pstr説明 As String
        Set(ByVal Value As String)
            ' An empty value, or Nothing because VB compares Nothing as equal to "", shows a
            ' message through GS_ERRMSG and leaves the previous description in place. No exception
            ' is raised, so the caller carries on, and a description never set stays Nothing.
            If Value = "" Then
                MD_基本.GS_ERRMSG("pstr説明", "説明を入力してください")

            Else
                vstr説明 = Value
            End If
        End Set
        Get
            pstr説明 = vstr説明
        End Get
    End Property
    Property pstr保管場所 As String
        Set(ByVal Value As String)
            ' Same rule as the description: empty or Nothing shows a message and keeps the old
            ' location.
            If Value = "" Then
                MD_基本.GS_ERRMSG("pstr保管場所", "保管場所を入力してください")
            Else
                vstr保管場所 = Value
            End If
        End Set
        Get
            pstr保管場所 = vstr保管場所
        End Get
    End Property
    Property pstr備考 As String
        Set(ByVal Value As String)
            ' Only a single space becomes an empty string. "" and longer blank strings are stored
            ' as given, and Nothing is stored as Nothing because it compares as "" and so differs
            ' from " ".
            If Value = " " Then
                vstr備考 = ""
            Else
                vstr備考 = Value
            End If
        End Set
        Get
            pstr備考 = vstr備考
        End Get
    End Property
    '----------
    Property pint追番 As Integer
        Set(ByVal Value As Integer)
            ' Both branches store the incoming number unchanged, so any Integer, including zero
            ' and negatives, is accepted.
            If Value = 0 Then
                vint追番 = 0
            Else
                vint追番 = Value
            End If
        End Set
        Get
            pint追番 = vint追番
        End Get
    End Property
    '----------
    Property pblnスキャナー取り込み区分 As Boolean
        Set(ByVal Value As Boolean)
            ' Both branches store the incoming flag unchanged.
            If Value = False Then
                vblnスキャナー取り込み区分 = False
            Else
                vblnスキャナー取り込み区分 = Value
            End If
        End Set
        Get
            pblnスキャナー取り込み区分 = vblnスキャナー取り込み区分
        End Get
    End Property
    '----------
    Property pstr保管フォルダ As String
        Set(ByVal Value As String)
            ' VB treats Nothing as equal to "", so a Nothing value takes the first branch and is
            ' stored as "". After any assignment the field holds a real string, and the insert and
            ' update parameters then receive text rather than Nothing.
            If Value = "" Then
                vstr保管フォルダ = ""
            Else
                vstr保管フォルダ = Value
            End If
        End Set
        Get
            pstr保管フォルダ = vstr保管フォルダ
        End Get
    End Property
    Property pstr画像縦横 As String
        Set(ByVal Value As String)
            ' Nothing is turned into "" here, as in pstr保管フォルダ.
            If Value = "" Then
                vstr画像縦横 = ""
            Else
                vstr画像縦横 = Value
            End If
        End Set
        Get
            pstr画像縦横 = vstr画像縦横
        End Get
    End Property
    Property pstrグループ As String
        Set(ByVal Value As String)
            ' Same normalization of Nothing to "" as the other text setters; the five numbered
            ' group setters below follow it too.
            If Value = "" Then
                vstrグループ = ""
            Else
                vstrグループ = Value
            End If
        End Set
        Get
            pstrグループ = vstrグループ
        End Get
    End Property
    Property pstrグループ01 As String
        Set(ByVal Value As String)
            If Value = "" Then
                vstrグループ01 = ""
            Else
                vstrグループ01 = Value
            End If
        End Set
        Get
            pstrグループ01 = vstrグループ01
        End Get
    End Property
    Property pstrグループ02 As String
        Set(ByVal Value As String)
            If Value = "" Then
                vstrグループ02 = ""
            Else
                vstrグループ02 = Value
            End If
        End Set
        Get
            pstrグループ02 = vstrグループ02
        End Get
    End Property
    Property pstrグループ03 As String
        Set(ByVal Value As String)
            If Value = "" Then
                vstrグループ03 = ""
            Else
                vstrグループ03 = Value
            End If
        End Set
        Get
            pstrグループ03 = vstrグループ03
        End Get
    End Property
    Property pstrグループ04 As String
        Set(ByVal Value As String)
            If Value = "" Then
                vstrグループ04 = ""
            Else
                vstrグループ04 = Value
            End If
        End Set
        Get
            pstrグループ04 = vstrグループ04
        End Get
    End Property
    Property pstrグループ05 As String
        Set(ByVal Value As String)
            If Value = "" Then
                vstrグループ05 = ""
            Else
                vstrグループ05 = Value
            End If
        End Set
        Get
            pstrグループ05 = vstrグループ05
        End Get
    End Property

    '初期処理（コンストラクタ）
    Public Sub New(ByVal parデータ管理ID As Integer)
        ' Only the key is set. Every other field starts at 0, False or Nothing until its property
        ' is assigned, and insert and update send whatever the fields then hold.
        vintデータ管理ID = parデータ管理ID
    End Sub

    ''' <summary>
    ''' Deletes the row whose key equals the constructor ID. It returns True when at least one row
    ''' was removed. When none matched, it shows a message through GS_ERRMSG and returns False
    ''' without throwing.
    ''' </summary>
    Public Function deleteデータ管理() As Boolean

        Dim cn As New OleDbConnection
        Dim cm As New OleDbCommand
        Try

            ' Each method opens its own connection and uses no transaction, so a sequence such as
            ' deleteAllデータ管理 followed by a bulk insert is two separate commits, not one unit.
            cn.ConnectionString = GF_ConnectionString()
            cm.Connection = cn
            cn.Open()

            cm.CommandText = "DELETE FROM TW_データ管理 WHERE データ管理ID=@データ管理ID"
            ' OleDb binds parameters by their position in the SQL text, not by name; the name
            ' given to Add only lets the code look the parameter up again on the next line.
            cm.Parameters.Add(New OleDbParameter("@データ管理ID", OleDbType.Integer))
            cm.Parameters("@データ管理ID").Value = vintデータ管理ID
            ' ExecuteNonQuery returns the number of rows affected, which decides the result here.
            Dim recordcount As Integer = cm.ExecuteNonQuery()
            If recordcount > 0 Then
                deleteデータ管理 = True
            Else
                MD_基本.GS_ERRMSG("deleteデータ管理", "データ管理が削除出来ませんでした。")
                deleteデータ管理 = False
            End If
        Catch ex As Exception
            ' Any error, including a failed Open, is wrapped in cls情報管理Exception carrying
            ' ex.ToString, so callers catch that type rather than an OleDb exception.
            Throw New cls情報管理Exception(ex.ToString)
        Finally
            If Not cn Is Nothing Then
                ' Finally runs on both the success and the failure path, so the connection is
                ' closed even while the wrapped exception propagates.
                cn.Close()
            End If
        End Try
    End Function

    ''' <summary>
    ''' Removes every row of the work table whatever the key. It returns False, with no message,
    ''' when the table was already empty, so False here does not signal an error.
    ''' </summary>
    Public Function deleteAllデータ管理() As Boolean

        Dim cn As New OleDbConnection
        Dim cm As New OleDbCommand
        Try

            cn.ConnectionString = GF_ConnectionString()
            cm.Connection = cn
            cn.Open()

            cm.CommandText = "DELETE FROM TW_データ管理"
            Dim recordcount As Integer = cm.ExecuteNonQuery()
            If recordcount > 0 Then
                deleteAllデータ管理 = True
            Else
                deleteAllデータ管理 = False
            End If
        Catch ex As Exception
            Throw New cls情報管理Exception(ex.ToString)
        Finally
            If Not cn Is Nothing Then
                cn.Close()
            End If
        End Try
    End Function
    Public Function データ管理Exist() As Boolean

        Dim cn As New OleDbConnection
        Dim cm As New OleDbCommand
        Try

            cn.ConnectionString = GF_ConnectionString()
            cm.Connection = cn
            cn.Open()

            cm.CommandText = "SELECT COUNT(*) FROM TW_データ管理 " & _
                             "WHERE データ管理ID = @データ管理ID"

            cm.Parameters.Add(New OleDbParameter("@データ管理ID", OleDbType.Integer))
            cm.Parameters("@データ管理ID").Value = vintデータ管理ID

            ' COUNT(*) always yields exactly one value, so CInt never sees DBNull here; one or
            ' more matching rows give True.
            Dim recordcount As Integer = CInt(cm.ExecuteScalar())
            If recordcount > 0 Then
                データ管理Exist = True
            Else
                データ管理Exist = False
            End If
        Catch ex As Exception
            Throw New cls情報管理Exception(ex.ToString)
        Finally
            If Not cn Is Nothing Then
                cn.Close()
            End If
        End Try
    End Function
    ''' <summary>
    ''' Fills the caller's table with the rows whose key matches and returns False, leaving the
    ''' table empty, for an unknown ID. Clear sits before Try, so a Nothing argument raises a plain
    ''' exception that is not wrapped in cls情報管理Exception.
    ''' </summary>
    Public Function getデータ管理(ByRef データ管理Record As DataTable) As Boolean

        Dim cn As New OleDbConnection
        Dim cm As New OleDbCommand
        Dim da As New OleDbDataAdapter()
        データ管理Record.Clear()
        Try


            cn.ConnectionString = GF_ConnectionString()
            cm.Connection = cn
            cn.Open()

            cm.CommandText = "SELECT * FROM TW_データ管理 " & _
                             "WHERE データ管理ID = @データ管理ID"
            cm.Parameters.Add(New OleDbParameter("@データ管理ID", OleDbType.Integer))
            cm.Parameters("@データ管理ID").Value = vintデータ管理ID

            da.SelectCommand = cm
            ' Fill creates any columns the table lacks and appends the rows; because of the Clear
            ' above, the table holds only this query's rows afterwards.
            da.Fill(データ管理Record)

            If データ管理Record.Rows.Count > 0 Then
                getデータ管理 = True
            Else
                getデータ管理 = False
            End If
        Catch ex As Exception
            Throw New cls情報管理Exception(ex.ToString)
        Finally
            If Not cn Is Nothing Then
                cn.Close()
            End If
        End Try
    End Function
    'データ管理の保管場所チェック
    Public Function getデータ管理_保管場所チェック(ByRef データ管理Record As DataTable, _
                                            ByVal L_データ管理ID As Integer, _
                                            ByVal L_保管場所 As String) As Boolean

        ' Finds other rows that already use the given location. The row with L_データ管理ID is
        ' excluded, so passing the record's own ID lets an edit keep its own location. True means
        ' another row holds it: with ID 12 and location A-3, a row with ID 5 and A-3 is returned
        ' and the result is True.
        Dim cn As New OleDbConnection
        Dim cm As New OleDbCommand
        Dim da As New OleDbDataAdapter()
        Dim strSql As String
        データ管理Record.Clear()
        Try

            ' The ID is an Integer joined into the text, so it always renders as digits; only the
            ' location goes through a parameter.
            strSql = "SELECT * FROM TW_データ管理 " & _
                              "WHERE データ管理ID <> " & L_データ管理ID & " " & _
                              "and 保管場所 = @保管場所"

            cn.ConnectionString = GF_ConnectionString()
            cm.Connection = cn
            cn.Open()

            cm.CommandText = strSql
            cm.Parameters.Add(New OleDbParameter("@保管場所", OleDbType.Char))
            ' If(x, "") replaces Nothing with "", so a missing location is searched as an empty
            ' string instead of being sent without a value.
            cm.Parameters("@保管場所").Value = If(L_保管場所, "")

            da.SelectCommand = cm
            da.Fill(データ管理Record)

            If データ管理Record.Rows.Count > 0 Then
                getデータ管理_保管場所チェック = True
            Else
                getデータ管理_保管場所チェック = False
            End If
        Catch ex As Exception
            Throw New cls情報管理Exception(ex.ToString)
        Finally
            If Not cn Is Nothing Then
                cn.Close()
            End If
        End Try
    End Function

    ''' <summary>
    ''' Returns the whole work table; False only means the table is empty.
    ''' </summary>
    Public Function getListデータ管理(ByRef データ管理Record As DataTable) As Boolean

        Dim cn As New OleDbConnection
        Dim cm As New OleDbCommand
        Dim da As New OleDbDataAdapter()
        データ管理Record.Clear()
        Try

            cn.ConnectionString = GF_ConnectionString()
            cm.Connection = cn
            cn.Open()

            cm.CommandText = "SELECT * FROM TW_データ管理"
            da.SelectCommand = cm
            da.Fill(データ管理Record)

            If データ管理Record.Rows.Count > 0 Then
                getListデータ管理 = True
            Else
                getListデータ管理 = False
            End If
        Catch ex As Exception
            Throw New cls情報管理Exception(ex.ToString)
        Finally
            If Not cn Is Nothing Then
                cn.Close()
            End If
        End Try

    End Function

    '追加登録用に追記
    Public Function getデータ管理_MaxID(ByRef データ管理_MaxIDRecord As DataTable) As Boolean

        Dim cn As New OleDbConnection
        Dim cm As New OleDbCommand
        Dim da As New OleDbDataAdapter()
        データ管理_MaxIDRecord.Clear()
        Try

            cn.ConnectionString = GF_ConnectionString()
            cm.Connection = cn
            cn.Open()

            ' An aggregate without GROUP BY returns exactly one row. On an empty table that row
            ' holds DBNull and the method still returns True, so callers must test the value for
            ' DBNull before computing the next ID. For example, rows with IDs 3 and 8 give 8,
            ' while no rows give one row holding DBNull.
            cm.CommandText = "SELECT max(データ管理ID) as データ管理_MaxID FROM TW_データ管理"
            da.SelectCommand = cm
            da.Fill(データ管理_MaxIDRecord)

            If データ管理_MaxIDRecord.Rows.Count > 0 Then
                getデータ管理_MaxID = True
            Else
                getデータ管理_MaxID = False
            End If
        Catch ex As Exception
            Throw New cls情報管理Exception(ex.ToString)
        Finally
            If Not cn Is Nothing Then
                cn.Close()
            End If
        End Try
    End Function
    '指定された項目名に分類IDを持つテーブル一覧
    Public Function getListデータ管理_分類ID(ByRef データ管理Record As DataTable, _
                                             ByVal L_分類ID As Integer) As Boolean

        ' Finds rows where any of the five slots equals L_分類ID. The same value is bound five times
        ' because each placeholder is a separate positional parameter. For example, 7 matches a
        ' row whose 分類ID03 is 7 even if the other four slots differ.
        Dim cn As New OleDbConnection
        Dim cm As New OleDbCommand
        Dim da As New OleDbDataAdapter()
        データ管理Record.Clear()
        Try

            cn.ConnectionString = GF_ConnectionString()
            cm.Connection = cn
            cn.Open()

            cm.CommandText = "SELECT * FROM TW_データ管理 " & _
                             "Where 分類ID01=@分類ID01 " & _
                             "or 分類ID02=@分類ID02 " & _
                             "or 分類ID03=@分類ID03 " & _
                             "or 分類ID04=@分類ID04 " & _
                             "or 分類ID05=@分類ID05 "

            cm.Parameters.Add(New OleDbParameter("@分類ID01", OleDbType.Integer))
            cm.Parameters("@分類ID01").Value = L_分類ID
            cm.Parameters.Add(New OleDbParameter("@分類ID02", OleDbType.Integer))
            cm.Parameters("@分類ID02").Value = L_分類ID
            cm.Parameters.Add(New OleDbParameter("@分類ID03", OleDbType.Integer))
            cm.Parameters("@分類ID03").Value = L_分類ID
            cm.Parameters.Add(New OleDbParameter("@分類ID04", OleDbType.Integer))
            cm.Parameters("@分類ID04").Value = L_分類ID
            cm.Parameters.Add(New OleDbParameter("@分類ID05", OleDbType.Integer))
            cm.Parameters("@分類ID05").Value = L_分類ID
            da.SelectCommand = cm
            da.Fill(データ管理Record)

            If データ管理Record.Rows.Count > 0 Then
                getListデータ管理_分類ID = True
            Else
                getListデータ管理_分類ID = False
            End If
        Catch ex As Exception
            Throw New cls情報管理Exception(ex.ToString)
        Finally
            If Not cn Is Nothing Then
                cn.Close()
            End If
        End Try
    End Function
    '指定された項目名に分類ID&説明を持つデータ数
    Public Function getListデータ管理_分類ID_説明(ByRef データ管理Record As DataTable) As Integer

        ' Unlike the other lookups, this returns the row count and reads the current property
        ' values instead of arguments. A row counts only when all five slots and the description
        ' match and its key differs from this object's ID, so a result above zero means another
        ' row already has the same combination.
        Dim cn As New OleDbConnection
        Dim cm As New OleDbCommand
        Dim da As New OleDbDataAdapter()
        データ管理Record.Clear()
        Try
            cn.ConnectionString = GF_ConnectionString()
            cm.Connection = cn
            cn.Open()

            cm.CommandText = "SELECT * FROM TW_データ管理 " & _
                             "Where 分類ID01=@分類ID01 " & _
                             "and 分類ID02=@分類ID02 " & _
                             "and 分類ID03=@分類ID03 " & _
                             "and 分類ID04=@分類ID04 " & _
                             "and 分類ID05=@分類ID05 " & _
                             "and 説明=@説明 " & _
                             "and データ管理ID<>@データ管理ID "


            cm.Parameters.Add(New OleDbParameter("@分類ID01", OleDbType.Integer))
            ' Example: this object has ID 4, slots 1,2,0,0,0 and description X. A row with ID 9
            ' and the same values makes the count 1, while the row with ID 4 alone gives 0.
            cm.Parameters("@分類ID01").Value = pint分類ID01
            cm.Parameters.Add(New OleDbParameter("@分類ID02", OleDbType.Integer))
            cm.Parameters("@分類ID02").Value = pint分類ID02
            cm.Parameters.Add(New OleDbParameter("@分類ID03", OleDbType.Integer))
            cm.Parameters("@分類ID03").Value = pint分類ID03
            cm.Parameters.Add(New OleDbParameter("@分類ID04", OleDbType.Integer))
            cm.Parameters("@分類ID04").Value = pint分類ID04
            cm.Parameters.Add(New OleDbParameter("@分類ID05", OleDbType.Integer))
            cm.Parameters("@分類ID05").Value = pint分類ID05
            ' Text columns are bound as Char throughout this class; only the IDs, the number, the
            ' date and the flag use other types.
            cm.Parameters.Add(New OleDbParameter("@説明", OleDbType.Char))
            cm.Parameters("@説明").Value = pstr説明
            cm.Parameters.Add(New OleDbParameter("@データ管理ID", OleDbType.Integer))
            cm.Parameters("@データ管理ID").Value = pintデータ管理ID

            da.SelectCommand = cm
            da.Fill(データ管理Record)
            ' Return inside Try still runs Finally, so the connection is closed before the count
            ' reaches the caller.
            Return データ管理Record.Rows.Count


        Catch ex As Exception
            Throw New cls情報管理Exception(ex.ToString)
        Finally
            If Not cn Is Nothing Then
                cn.Close()
            End If
        End Try
    End Function
    ''' <summary>
    ''' Returns the rows with the given data type ID; False means none exist.
    ''' </summary>
    Public Function getListデータ管理_データ種類ID(ByRef データ管理Record As DataTable, _
                                             ByVal L_データ種類ID As Integer) As Boolean

        Dim cn As New OleDbConnection
        Dim cm As New OleDbCommand
        Dim da As New OleDbDataAdapter()
        データ管理Record.Clear()
        Try

            cn.ConnectionString = GF_ConnectionString()
            cm.Connection = cn
            cn.Open()

            cm.CommandText = "SELECT * FROM TW_データ管理 " & _
                             "Where データ種類ID=@データ種類ID"

            ' Binding is by position, so this single parameter fills the one placeholder in the
            ' statement.
            cm.Parameters.Add(New OleDbParameter("@データ種類ID01", OleDbType.Integer))
            cm.Parameters("@データ種類ID01").Value = L_データ種類ID
            da.SelectCommand = cm
            da.Fill(データ管理Record)

            If データ管理Record.Rows.Count > 0 Then
                getListデータ管理_データ種類ID = True
            Else
                getListデータ管理_データ種類ID = False
            End If
        Catch ex As Exception
            Throw New cls情報管理Exception(ex.ToString)
        Finally
            If Not cn Is Nothing Then
                cn.Close()
            End If
        End Try
    End Function
    ''' <summary>
    ''' Reads every row of the saved query Q_データ管理_追加登録分 as if it were a table; the fields of this
    ''' object play no part.
    ''' </summary>
    Public Function getListデータ管理_追加登録分(ByRef データ管理Record As DataTable) As Boolean

        Dim cn As New OleDbConnection
        Dim cm As New OleDbCommand
        Dim da As New OleDbDataAdapter()
        データ管理Record.Clear()
        Try

            cn.ConnectionString = GF_ConnectionString()
            cm.Connection = cn
            cn.Open()

            cm.CommandText = "SELECT * FROM Q_データ管理_追加登録分"
            da.SelectCommand = cm
            da.Fill(データ管理Record)

            If データ管理Record.Rows.Count > 0 Then
                getListデータ管理_追加登録分 = True
            Else
                getListデータ管理_追加登録分 = False
            End If
        Catch ex As Exception
            Throw New cls情報管理Exception(ex.ToString)
        Finally
            If Not cn Is Nothing Then
                cn.Close()
            End If
        End Try
    End Function
    'Q_データ管理_追加登録用(Q_スキャナー取り込み_追加登録1) [T_スキャナー取り込み]に追加
    Public Function getListデータ管理_追加登録用(ByRef データ管理Record As DataTable) As Boolean

        ' Reads the rows that the bulk insert below would copy, letting the caller see them before
        ' running it.
        Dim cn As New OleDbConnection
        Dim cm As New OleDbCommand
        Dim da As New OleDbDataAdapter()
        データ管理Record.Clear()
        Try

            cn.ConnectionString = GF_ConnectionString()
            cm.Connection = cn
            cn.Open()

            cm.CommandText = "SELECT * FROM Q_データ管理_追加登録用"
            da.SelectCommand = cm
            da.Fill(データ管理Record)

            ' When rows exist, G_ファイル数 is set to the row count and G_ファイル処理数 back to 0, so both
            ' shared counters describe this batch. When the query is empty, both keep their
            ' earlier values.
            If データ管理Record.Rows.Count > 0 Then
                getListデータ管理_追加登録用 = True
                'ファイル数
                G_ファイル数 = データ管理Record.Rows.Count
                'ファイル処理数
                G_ファイル処理数 = 0
            Else
                getListデータ管理_追加登録用 = False
            End If
        Catch ex As Exception
            Throw New cls情報管理Exception(ex.ToString)
        Finally
            If Not cn Is Nothing Then
                cn.Close()
            End If
        End Try
    End Function


    ''' <summary>
    ''' Writes every field as a new row and stamps 更新日 with the current time. It returns True after
    ''' the statement runs; any failure comes back as cls情報管理Exception rather than False.
    ''' </summary>
    Public Function insertデータ管理() As Boolean
        Dim strSql As String

        strSql = "INSERT INTO TW_データ管理(データ管理ID, "
        strSql += "データ種類ID, "
        strSql += "分類ID01, 分類ID02, 分類ID03, 分類ID04, 分類ID05, "
        strSql += "説明, 保管場所, 備考, 追番, 更新日, "
        strSql += "スキャナー取り込み区分, 保管フォルダ, 画像縦横, グループ, "
        strSql += "グループ01, グループ02, グループ03, グループ04, グループ05 ) "
        strSql += "VALUES(@データ管理ID, @データ種類ID, "
        strSql += "@分類ID01, @分類ID02, @分類ID03, @分類ID04, @分類ID05, "
        strSql += "@説明, @保管場所, @備考, @追番, @更新日, "
        strSql += "@スキャナー取り込み区分, @保管フォルダ, @画像縦横, @グループ, "
        strSql += "グループ01, @グループ02, @グループ03, @グループ04, @グループ05)"

        Dim cn As New OleDbConnection
        Dim cm As New OleDbCommand

        Try
            cn = New OleDbConnection
            cn.ConnectionString = GF_ConnectionString()
            cm.Connection = cn
            cn.Open()

            cm.CommandText = strSql


            ' OleDb matches values to placeholders by order, so the Add calls follow the column
            ' list; a new column needs its parameter added at the same position in both lists.
            cm.Parameters.Add(New OleDbParameter("@データ管理ID", OleDbType.Integer))
            cm.Parameters("@データ管理ID").Value = pintデータ管理ID
            cm.Parameters.Add(New OleDbParameter("@データ種類ID", OleDbType.Integer))
            cm.Parameters("@データ種類ID").Value = pintデータ種類ID

            cm.Parameters.Add(New OleDbParameter("@分類ID01", OleDbType.Integer))
            cm.Parameters("@分類ID01").Value = pint分類ID01
            cm.Parameters.Add(New OleDbParameter("@分類ID02", OleDbType.Integer))
            cm.Parameters("@分類ID02").Value = pint分類ID02
            cm.Parameters.Add(New OleDbParameter("@分類ID03", OleDbType.Integer))
            cm.Parameters("@分類ID03").Value = pint分類ID03
            cm.Parameters.Add(New OleDbParameter("@分類ID04", OleDbType.Integer))
            cm.Parameters("@分類ID04").Value = pint分類ID04
            cm.Parameters.Add(New OleDbParameter("@分類ID05", OleDbType.Integer))
            cm.Parameters("@分類ID05").Value = pint分類ID05

            cm.Parameters.Add(New OleDbParameter("@説明", OleDbType.Char))
            cm.Parameters("@説明").Value = pstr説明
            cm.Parameters.Add(New OleDbParameter("@保管場所", OleDbType.Char))
            cm.Parameters("@保管場所").Value = pstr保管場所
            cm.Parameters.Add(New OleDbParameter("@備考", OleDbType.Char))
            cm.Parameters("@備考").Value = pstr備考
            '----------
            cm.Parameters.Add(New OleDbParameter("@追番", OleDbType.Integer))
            cm.Parameters("@追番").Value = pint追番
            cm.Parameters.Add(New OleDbParameter("@更新日", OleDbType.Date))
            ' Now gives the local date and time when the parameter is set, so insert and update
            ' record the moment of writing, not a value from the object.
            cm.Parameters("@更新日").Value = Now
            '----------
            cm.Parameters.Add(New OleDbParameter("@スキャナー取り込み区分", OleDbType.Boolean))
            cm.Parameters("@スキャナー取り込み区分").Value = pblnスキャナー取り込み区分
            '----------
            cm.Parameters.Add(New OleDbParameter("@保管フォルダ", OleDbType.Char))
            cm.Parameters("@保管フォルダ").Value = pstr保管フォルダ
            cm.Parameters.Add(New OleDbParameter("@画像縦横", OleDbType.Char))
            cm.Parameters("@画像縦横").Value = pstr画像縦横
            cm.Parameters.Add(New OleDbParameter("@グループ", OleDbType.Char))
            cm.Parameters("@グループ").Value = pstrグループ
            cm.Parameters.Add(New OleDbParameter("@グループ01", OleDbType.Char))
            cm.Parameters("@グループ01").Value = pstrグループ01
            cm.Parameters.Add(New OleDbParameter("@グループ02", OleDbType.Char))
            cm.Parameters("@グループ02").Value = pstrグループ02
            cm.Parameters.Add(New OleDbParameter("@グループ03", OleDbType.Char))
            cm.Parameters("@グループ03").Value = pstrグループ03
            cm.Parameters.Add(New OleDbParameter("@グループ04", OleDbType.Char))
            cm.Parameters("@グループ04").Value = pstrグループ04
            cm.Parameters.Add(New OleDbParameter("@グループ05", OleDbType.Char))
            cm.Parameters("@グループ05").Value = pstrグループ05


            cm.ExecuteNonQuery()
            Return True

        Catch ex As Exception
            Throw New cls情報管理Exception(ex.ToString)
        Finally
            If Not cn Is Nothing Then
                cn.Close()
            End If

        End Try
    End Function
    ''' <summary>
    ''' Overwrites every column except the key on the row matching the constructor ID and sets 更新日
    ''' to now. It returns False when no row has that ID, and no row is inserted in that case.
    ''' </summary>
    Public Function updateデータ管理() As Boolean
        Dim strSql As String

        strSql = "UPDATE TW_データ管理 SET "
        strSql += "データ種類ID=@データ種類ID, "
        strSql += "分類ID01=@分類ID01, "
        strSql += "分類ID02=@分類ID02, "
        strSql += "分類ID03=@分類ID03, "
        strSql += "分類ID04=@分類ID04, "
        strSql += "分類ID05=@分類ID05, "
        strSql += "説明=@説明, "
        strSql += "保管場所=@保管場所, "
        strSql += "備考=@備考, "
        strSql += "追番=@追番, "
        strSql += "更新日=@更新日, "
        strSql += "スキャナー取り込み区分=@スキャナー取り込み区分, "
        strSql += "保管フォルダ=@保管フォルダ, "
        strSql += "画像縦横=@画像縦横, "
        strSql += "グループ=@グループ, "
        strSql += "グループ01=@グループ01, "
        strSql += "グループ02=@グループ02, "
        strSql += "グループ03=@グループ03, "
        strSql += "グループ04=@グループ04, "
        strSql += "グループ05=@グループ05 "
        strSql += "WHERE データ管理ID=@データ管理ID"

        Dim cn As New OleDbConnection
        Dim cm As New OleDbCommand

        Try

            cn.ConnectionString = GF_ConnectionString()
            cm.Connection = cn
            cn.Open()

            cm.CommandText = strSql

            cm.Parameters.Add(New OleDbParameter("@データ種類ID", OleDbType.Integer))
            cm.Parameters("@データ種類ID").Value = pintデータ種類ID
            '----------
            cm.Parameters.Add(New OleDbParameter("@分類ID01", OleDbType.Integer))
            cm.Parameters("@分類ID01").Value = pint分類ID01
            cm.Parameters.Add(New OleDbParameter("@分類ID02", OleDbType.Integer))
            cm.Parameters("@分類ID02").Value = pint分類ID02
            cm.Parameters.Add(New OleDbParameter("@分類ID03", OleDbType.Integer))
            cm.Parameters("@分類ID03").Value = pint分類ID03
            cm.Parameters.Add(New OleDbParameter("@分類ID04", OleDbType.Integer))
            cm.Parameters("@分類ID04").Value = pint分類ID04
            cm.Parameters.Add(New OleDbParameter("@分類ID05", OleDbType.Integer))
            cm.Parameters("@分類ID05").Value = pint分類ID05

            cm.Parameters.Add(New OleDbParameter("@説明", OleDbType.Char))
            cm.Parameters("@説明").Value = pstr説明
            cm.Parameters.Add(New OleDbParameter("@保管場所", OleDbType.Char))
            cm.Parameters("@保管場所").Value = pstr保管場所
            cm.Parameters.Add(New OleDbParameter("@備考", OleDbType.Char))
            cm.Parameters("@備考").Value = pstr備考
            '----------
            cm.Parameters.Add(New OleDbParameter("@追番", OleDbType.Integer))
            cm.Parameters("@追番").Value = pint追番
            cm.Parameters.Add(New OleDbParameter("@更新日", OleDbType.Date))
            cm.Parameters("@更新日").Value = Now
            '----------
            cm.Parameters.Add(New OleDbParameter("@スキャナー取り込み区分", OleDbType.Boolean))
            cm.Parameters("@スキャナー取り込み区分").Value = pblnスキャナー取り込み区分
            '----------
            cm.Parameters.Add(New OleDbParameter("@保管フォルダ", OleDbType.Char))
            cm.Parameters("@保管フォルダ").Value = pstr保管フォルダ
            cm.Parameters.Add(New OleDbParameter("@画像縦横", OleDbType.Char))
            cm.Parameters("@画像縦横").Value = pstr画像縦横
            cm.Parameters.Add(New OleDbParameter("@グループ", OleDbType.Char))
            cm.Parameters("@グループ").Value = pstrグループ
            cm.Parameters.Add(New OleDbParameter("@グループ01", OleDbType.Char))
            cm.Parameters("@グループ01").Value = pstrグループ01
            cm.Parameters.Add(New OleDbParameter("@グループ02", OleDbType.Char))
            cm.Parameters("@グループ02").Value = pstrグループ02
            cm.Parameters.Add(New OleDbParameter("@グループ03", OleDbType.Char))
            cm.Parameters("@グループ03").Value = pstrグループ03
            cm.Parameters.Add(New OleDbParameter("@グループ04", OleDbType.Char))
            cm.Parameters("@グループ04").Value = pstrグループ04
            cm.Parameters.Add(New OleDbParameter("@グループ05", OleDbType.Char))
            cm.Parameters("@グループ05").Value = pstrグループ05


            ' Added last because the key is the last placeholder, in the WHERE clause; with
            ' positional binding, adding it earlier would shift every value onto the wrong column.
            cm.Parameters.Add(New OleDbParameter("@データ管理ID", OleDbType.Integer))
            cm.Parameters("@データ管理ID").Value = vintデータ管理ID
            Dim recordcount As Integer = cm.ExecuteNonQuery()
            If recordcount > 0 Then
                updateデータ管理 = True
            Else
                updateデータ管理 = False
            End If

        Catch ex As Exception
            Throw New cls情報管理Exception(ex.ToString)
        Finally
            If Not cn Is Nothing Then
                cn.Close()
            End If
        End Try
    End Function
    'グループ更新(T_スキャナー取り込み用)
    Public Function updateデータ管理_グループ() As Boolean

        ' Sets グループ on every row that shares the five slots and the description, not just this
        ' object's row, because the key is not in the WHERE clause. For example, three rows with
        ' slots 1,2,0,0,0 and description X all receive the new group. It returns False when none
        ' match.
        Dim cn As New OleDbConnection
        Dim cm As New OleDbCommand

        Try

            cn.ConnectionString = GF_ConnectionString()
            cm.Connection = cn
            cn.Open()

            cm.CommandText = "UPDATE TW_データ管理 " & _
                             "SET グループ=@グループ " & _
                             "Where 分類ID01=@分類ID01 " & _
                             "and 分類ID02=@分類ID02 " & _
                             "and 分類ID03=@分類ID03 " & _
                             "and 分類ID04=@分類ID04 " & _
                             "and 分類ID05=@分類ID05 " & _
                             "and 説明=@説明 "

            ' グループ is added first because its placeholder comes first in the SET clause, ahead of
            ' the WHERE values.
            cm.Parameters.Add(New OleDbParameter("@グループ", OleDbType.Char))
            cm.Parameters("@グループ").Value = pstrグループ
            cm.Parameters.Add(New OleDbParameter("@分類ID01", OleDbType.Integer))
            cm.Parameters("@分類ID01").Value = pint分類ID01
            cm.Parameters.Add(New OleDbParameter("@分類ID02", OleDbType.Integer))
            cm.Parameters("@分類ID02").Value = pint分類ID02
            cm.Parameters.Add(New OleDbParameter("@分類ID03", OleDbType.Integer))
            cm.Parameters("@分類ID03").Value = pint分類ID03
            cm.Parameters.Add(New OleDbParameter("@分類ID04", OleDbType.Integer))
            cm.Parameters("@分類ID04").Value = pint分類ID04
            cm.Parameters.Add(New OleDbParameter("@分類ID05", OleDbType.Integer))
            cm.Parameters("@分類ID05").Value = pint分類ID05
            cm.Parameters.Add(New OleDbParameter("@説明", OleDbType.Char))
            cm.Parameters("@説明").Value = pstr説明


            Dim recordcount As Integer = cm.ExecuteNonQuery()
            If recordcount > 0 Then
                updateデータ管理_グループ = True
            Else
                updateデータ管理_グループ = False
            End If

        Catch ex As Exception
            Throw New cls情報管理Exception(ex.ToString)
        Finally
            If Not cn Is Nothing Then
                cn.Close()
            End If
        End Try
    End Function
    ''' <summary>
    ''' Runs the caller's SQL text exactly as given, with no parameters, so the text must be a
    ''' complete statement the provider accepts. It returns True when at least one row was affected.
    ''' </summary>
    Public Function updateデータ管理_変換(ByVal iStrSQL As String) As Boolean
        Dim strSql As String

        strSql = iStrSQL

        Dim cn As New OleDbConnection
        Dim cm As New OleDbCommand

        Try

            cn.ConnectionString = GF_ConnectionString()
            cm.Connection = cn
            cn.Open()

            cm.CommandText = strSql

            Dim recordcount As Integer = cm.ExecuteNonQuery()
            If recordcount > 0 Then
                updateデータ管理_変換 = True
            Else
                updateデータ管理_変換 = False
            End If

        Catch ex As Exception
            Throw New cls情報管理Exception(ex.ToString)
        Finally
            If Not cn Is Nothing Then
                cn.Close()
            End If
        End Try
    End Function
    '追加登録用データを一度に登録
    Public Function insertデータ管理_追加登録用追加() As Boolean
        ' Copies rows from Q_データ管理_追加登録用 into the work table in one statement. Only the key, the
        ' five slots, the five numbered groups and the location are supplied; other columns take
        ' whatever default the table defines.
        Dim strSql As String

        strSql = "INSERT INTO TW_データ管理 ( データ管理ID, 分類ID01, 分類ID02, 分類ID03, 分類ID04, 分類ID05,"
        strSql += " グループ01, グループ02, グループ03, グループ04, グループ05, 保管場所 )"
        strSql += " SELECT Q_データ管理_追加登録用.データ管理ID,"
        strSql += " Q_データ管理_追加登録用.分類ID01,"
        strSql += " Q_データ管理_追加登録用.分類ID02,"
        strSql += " Q_データ管理_追加登録用.分類ID03,"
        strSql += " Q_データ管理_追加登録用.分類ID04,"
        strSql += " Q_データ管理_追加登録用.分類ID05,"
        ' IIf turns null groups and locations into empty strings, in line with the setters that
        ' store "" for Nothing. The x aliases have no effect, since INSERT ... SELECT maps columns
        ' by position.
        strSql += " IIf(Q_データ管理_追加登録用.グループ01 Is Null,'',Q_データ管理_追加登録用.グループ01) AS グループ01x,"
        strSql += " IIf(Q_データ管理_追加登録用.グループ02 Is Null,'',Q_データ管理_追加登録用.グループ02) AS グループ02x,"
        strSql += " IIf(Q_データ管理_追加登録用.グループ03 Is Null,'',Q_データ管理_追加登録用.グループ03) AS グループ03x,"
        strSql += " IIf(Q_データ管理_追加登録用.グループ04 Is Null,'',Q_データ管理_追加登録用.グループ04) AS グループ04x,"
        strSql += " IIf(Q_データ管理_追加登録用.グループ05 Is Null,'',Q_データ管理_追加登録用.グループ05) AS グループ05x,"
        strSql += " IIf(Q_データ管理_追加登録用.保管場所 Is Null,'',Q_データ管理_追加登録用.保管場所) AS 保管場所x"
        strSql += " FROM Q_データ管理_追加登録用;"


        Dim cn As New OleDbConnection
        Dim cm As New OleDbCommand
        Try
            cn = New OleDbConnection
            cn.ConnectionString = GF_ConnectionString()
            cm.Connection = cn
            cn.Open()

            cm.CommandText = strSql

            ' The affected row count is not checked, so True comes back even when the query
            ' produced no rows.
            cm.ExecuteNonQuery()
            Return True

        Catch ex As Exception
            Throw New cls情報管理Exception(ex.ToString)
        Finally
            If Not cn Is Nothing Then
                cn.Close()
            End If

        End Try
    End Function
    'T_データ管理から作成(検索でグループをもとに取得したすべてのフィールドをT_データ管理からコピーする)
    Public Function insertデータ管理_T_データ管理から(ByVal L_グループ01 As String, _
                                                ByVal L_グループ02 As String, _
                                                ByVal L_グループ03 As String, _
                                                ByVal L_グループ04 As String, _
                                                ByVal L_グループ05 As String) As Boolean
        ' Copies whole rows from T_データ管理 into the work table, listing every column, and sets データ区分
        ' to the literal 1 on each copied row.
        Dim strSql As String
        strSql = "INSERT INTO TW_データ管理 ( データ管理ID, データ種類ID, 説明, 保管場所, 備考, 分類ID01, 分類ID02, 分類ID03, 分類ID04, 分類ID05, "
        strSql += "グループ01, グループ02, グループ03, グループ04, グループ05, グループ, 追番, スキャナー取り込み区分, 保管フォルダ, 画像縦横, "
        strSql += "文字項目01, 文字項目02, 文字項目03, 文字項目04, 文字項目05, 文字項目06, 文字項目07, 文字項目08, 文字項目09, 文字項目10, "
        strSql += "文字項目11, 文字項目12, 文字項目13, 文字項目14, 文字項目15, 文字項目16, 文字項目17, 文字項目18, 文字項目19, 文字項目20, "
        strSql += "数字項目01, 数字項目02, 数字項目03, 数字項目04, 数字項目05, 数字項目06, 数字項目07, 数字項目08, 数字項目09, 数字項目10, "
        strSql += "チェック項目01, チェック項目02, チェック項目03, チェック項目04, チェック項目05, チェック項目06, チェック項目07, チェック項目08, チェック項目09, チェック項目10, "
        strSql += "日付項目01, 日付項目02, 日付項目03, 日付項目04, 日付項目05, 新規作成日, 更新日, データ区分 )"
        strSql += "SELECT T_データ管理.データ管理ID, T_データ管理.データ種類ID, T_データ管理.説明, T_データ管理.保管場所, T_データ管理.備考, "
        strSql += "T_データ管理.分類ID01, T_データ管理.分類ID02, T_データ管理.分類ID03, T_データ管理.分類ID04, T_データ管理.分類ID05, "
        strSql += "T_データ管理.グループ01, T_データ管理.グループ02, T_データ管理.グループ03, T_データ管理.グループ04, T_データ管理.グループ05, "
        strSql += "T_データ管理.グループ, T_データ管理.追番, T_データ管理.スキャナー取り込み区分, T_データ管理.保管フォルダ, T_データ管理.画像縦横, "
        strSql += "T_データ管理.文字項目01, T_データ管理.文字項目02, T_データ管理.文字項目03, T_データ管理.文字項目04, T_データ管理.文字項目05, "
        strSql += "T_データ管理.文字項目06, T_データ管理.文字項目07, T_データ管理.文字項目08, T_データ管理.文字項目09, T_データ管理.文字項目10, "
        strSql += "T_データ管理.文字項目11, T_データ管理.文字項目12, T_データ管理.文字項目13, T_データ管理.文字項目14, T_データ管理.文字項目15, "
        strSql += "T_データ管理.文字項目16, T_データ管理.文字項目17, T_データ管理.文字項目18, T_データ管理.文字項目19, T_データ管理.文字項目20, "
        strSql += "T_データ管理.数字項目01, T_データ管理.数字項目02, T_データ管理.数字項目03, T_データ管理.数字項目04, T_データ管理.数字項目05, "
        strSql += "T_データ管理.数字項目06, T_データ管理.数字項目07, T_データ管理.数字項目08, T_データ管理.数字項目09, T_データ管理.数字項目10, "
        strSql += "T_データ管理.チェック項目01, T_データ管理.チェック項目02, T_データ管理.チェック項目03, T_データ管理.チェック項目04, T_データ管理.チェック項目05, "
        strSql += "T_データ管理.チェック項目06, T_データ管理.チェック項目07, T_データ管理.チェック項目08, T_データ管理.チェック項目09, T_データ管理.チェック項目10, "
        strSql += "T_データ管理.日付項目01, T_データ管理.日付項目02, T_データ管理.日付項目03, T_データ管理.日付項目04, T_データ管理.日付項目05, "
        ' WHERE 1 = 1 lets each optional condition begin with "and" without tracking which is
        ' first. When every group argument is blank, all rows of T_データ管理 are copied.
        strSql += "T_データ管理.新規作成日, T_データ管理.更新日, 1 FROM T_データ管理 Where 1 = 1 "
        ' A group filters only when it sorts after a single space: "" and " " are skipped, and
        ' Nothing counts as "". For example, arguments A, "", " ", B, Nothing add conditions for
        ' グループ01 and グループ04 only.
        If L_グループ01 > " " Then
            strSql += "and T_データ管理.グループ01 = @グループ01 "
        End If
        If L_グループ02 > " " Then
            strSql += "and T_データ管理.グループ02 = @グループ02 "
        End If
        If L_グループ03 > " " Then
            strSql += "and T_データ管理.グループ03 = @グループ03 "
        End If
        If L_グループ04 > " " Then
            strSql += "and T_データ管理.グループ04 = @グループ04 "
        End If
        If L_グループ05 > " " Then
            strSql += "and T_データ管理.グループ05 = @グループ05 "
        End If

        Dim cn As New OleDbConnection
        Dim cm As New OleDbCommand

        Try
            cn = New OleDbConnection
            cn.ConnectionString = GF_ConnectionString()
            cm.Connection = cn
            cn.Open()
            cm.CommandText = strSql
            ' Parameters are added under the same tests and in the same order as the conditions
            ' were appended, so each positional value lands on its placeholder; in the example
            ' above, A is bound first, then B.
            If L_グループ01 > " " Then
                ' Add returns the new parameter, so its Value can be set in the same statement.
                cm.Parameters.Add(New OleDbParameter("@グループ01", OleDbType.Char)).Value = L_グループ01
            End If
            If L_グループ02 > " " Then
                cm.Parameters.Add(New OleDbParameter("@グループ02", OleDbType.Char)).Value = L_グループ02
            End If
            If L_グループ03 > " " Then
                cm.Parameters.Add(New OleDbParameter("@グループ03", OleDbType.Char)).Value = L_グループ03
            End If
            If L_グループ04 > " " Then
                cm.Parameters.Add(New OleDbParameter("@グループ04", OleDbType.Char)).Value = L_グループ04
            End If
            If L_グループ05 > " " Then
                cm.Parameters.Add(New OleDbParameter("@グループ05", OleDbType.Char)).Value = L_グループ05
            End If

            ' The number of copied rows is not checked; True is returned even when the filters
            ' match nothing.
            cm.ExecuteNonQuery()
            Return True

        Catch ex As Exception
            Throw New cls情報管理Exception(ex.ToString)
        Finally
            If Not cn Is Nothing Then
                cn.Close()
            End If

        End Try
    End Function

End Class
