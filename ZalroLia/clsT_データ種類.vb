' Maps one row of the T_データ種類 table, keyed by an ID fixed at construction, to a set of properties
' and reads or writes that row through OLE DB. Every database method opens its own connection from
' GF_ConnectionString, runs one SQL statement and closes the connection in a Finally block, so no
' connection is shared between calls. Insert and update read the current property values, so those
' properties must be set first; delete, the existence check and getデータ種類 use only the
' constructor's ID. Database errors are rethrown as cls情報管理Exception built from the original
' exception's text, while "no matching row" outcomes come back as False.
Imports System.Data.OleDb

Public Class clsT_データ種類
    'プロパティ変数宣言
    Private vintデータ種類ID As Integer
    Private vstrデータ種類 As String

    Private vstrアイコンファイル As String
    Private vstrアイコンファイル_クリック後 As String

    Private vstr保管場所 As String
    Private vstr備考 As String

    ''' <summary>
    ''' Plain integer with no validation, written by insert and update alongside the text columns.
    ''' </summary>
    Private vintアイコンID As Integer

    '***** プロパティ定義
    Public ReadOnly Property pintデータ種類ID() As Integer
        Get
            pintデータ種類ID = vintデータ種類ID
        End Get
    End Property

    Public Property pstrデータ種類() As String
        Get
            pstrデータ種類 = vstrデータ種類
        End Get
        Set(ByVal value As String)
            ' VB's = treats Nothing as equal to "", so both a null and an empty string take this
            ' branch; the field keeps its previous value (Nothing on a new instance) and GS_ERRMSG
            ' is called with the property name and message. The icon-file and storage-location
            ' setters below follow the same rule.
            If value = "" Then
                GS_ERRMSG("pstrデータ種類", "データ種類を入力してください")
            Else
                vstrデータ種類 = value
            End If
        End Set
    End Property


    Public Property pstrアイコンファイル() As String
        Get
            pstrアイコンファイル = vstrアイコンファイル
        End Get
        Set(ByVal value As String)
            If value = "" Then
                GS_ERRMSG("pstrアイコンファイル", "アイコンファイルを入力してください")
            Else
                vstrアイコンファイル = value
            End If
        End Set
    End Property


    Public Property pstrアイコンファイル_クリック後() As String
        Get
            pstrアイコンファイル_クリック後 = vstrアイコンファイル_クリック後
        End Get
        Set(ByVal value As String)
            If value = "" Then
                GS_ERRMSG("pstrアイコンファイル_クリック後", "アイコンファイル_クリック後を入力してください")
            Else
                vstrアイコンファイル_クリック後 = value
            End If
        End Set
    End Property


    Public Property pstr保管場所() As String
        Get
            pstr保管場所 = vstr保管場所
        End Get
        Set(ByVal value As String)
            If value = "" Then
                GS_ERRMSG("pstr保管場所", "保管場所を入力してください")
            Else
                vstr保管場所 = value
            End If
        End Set
    End Property


    Public Property pstr備考() As String
        Get
            pstr備考 = vstr備考
        End Get
        Set(ByVal value As String)
            ' Unlike the other text setters, an empty value is accepted here; because Nothing
            ' compares equal to "", a null value is stored as "" rather than Nothing.
            If value = "" Then
                vstr備考 = ""
            Else
                vstr備考 = value
            End If
        End Set
    End Property


    Public Property pintアイコンID() As Integer
        Get
            pintアイコンID = vintアイコンID
        End Get
        Set(ByVal value As Integer)
            ' Stored as given with no range check, so zero and negative values are kept.
            vintアイコンID = value
        End Set
    End Property


    '***** コンストラクタ
    Public Sub New(ByVal parデータ種類ID As Integer)
        ' The ID cannot change after construction, so working on a different row needs a new
        ' instance.
        vintデータ種類ID = parデータ種類ID
    End Sub

    '***** T_データ種類REC 削除処理
    Public Function deleteデータ種類() As Boolean

        ' Deletes the row whose key equals the constructor's ID and decides success from the
        ' affected-row count.
        Dim myConnection As New OleDbConnection()
        Dim myCommand As New OleDbCommand()
        Dim rtn As Integer

        Try
            'データベースへの接続
            myConnection.ConnectionString = GF_ConnectionString()
            myCommand.Connection = myConnection
            myConnection.Open()


            ' Sql文
            myCommand.CommandText = _
                "DELETE FROM T_データ種類 " & _
                "WHERE データ種類ID=@データ種類ID"

            ' パラメータ設定
            myCommand.Parameters.Add(New OleDbParameter("@データ種類ID", OleDbType.Integer))
            ' OLE DB binds parameters by their position, not their name, so this single parameter
            ' fills the single placeholder.
            myCommand.Parameters("@データ種類ID").Value = vintデータ種類ID

            'SQLの実行
            rtn = myCommand.ExecuteNonQuery()

            ' ExecuteNonQuery returns the number of deleted rows; 0 means no row had this ID, e.g.
            ' an instance built with ID 99 when no row 99 exists, which calls GS_ERRMSG and
            ' returns False instead of throwing.
            If rtn > 0 Then
                Return True
            Else
                GS_ERRMSG("deleteデータ種類", "T_データ種類が削除出来ませんでした。")
                Return False
            End If
        Catch ex As Exception
            ' Covers every failure inside the Try, including a failed Open, so callers see one
            ' exception type whose argument is the full text of the original exception.
            Throw New cls情報管理Exception(ex.ToString)
        Finally
            If Not (myConnection Is Nothing) Then
                ' Runs after a Return as well as after an exception; Close does not throw on a
                ' connection whose Open never succeeded.
                myConnection.Close()
            End If
        End Try

    End Function

    '***** T_データ種類REC存在チェック
    Public Function データ種類Exist() As Boolean

        ' Answers whether a row with the constructor's ID exists without loading its columns.
        Dim myConnection As New OleDbConnection()
        Dim myCommand As New OleDbCommand()
        Dim rtn As Integer

        Try
            'データベースへの接続
            myConnection.ConnectionString = GF_ConnectionString()
            myCommand.Connection = myConnection
            myConnection.Open()

            ' Sql文
            myCommand.CommandText = _
                "SELECT COUNT(*) " & _
                "FROM T_データ種類 " & _
                "WHERE データ種類ID = @データ種類ID"

            ' パラメータ設定
            myCommand.Parameters.Add(New OleDbParameter("@データ種類ID", OleDbType.Integer))
            myCommand.Parameters("@データ種類ID").Value = vintデータ種類ID

            'SQLの実行
            rtn = myCommand.ExecuteScalar()

            ' ExecuteScalar hands back the COUNT(*) as an Object, converted implicitly to Integer
            ' when assigned to rtn; a count of 0 gives False and any positive count gives True.
            If rtn > 0 Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw New cls情報管理Exception(ex.ToString)
        Finally
            If Not (myConnection Is Nothing) Then
                myConnection.Close()
            End If
        End Try

    End Function

    '***** T_データ種類REC データ取得
    Public Function getデータ種類(ByRef データ種類Record As System.Data.DataTable) As Boolean

        ' Loads every column of the row matching the constructor's ID into the caller's table.
        Dim myConnection As New OleDbConnection()
        Dim myCommand As New OleDbCommand()
        Dim myDa As New OleDbDataAdapter()

        データ種類Record.Clear()

        ' The table is cleared before the Try, so a table passed as Nothing fails there with a
        ' NullReferenceException rather than cls情報管理Exception; Fill then adds rows into the same
        ' table object the caller holds.
        Try

            ' データベース接続
            myConnection.ConnectionString = GF_ConnectionString()
            myCommand.Connection = myConnection
            myConnection.Open()

            ' Sql文
            myCommand.CommandText = _
                "SELECT * " & _
                "FROM T_データ種類 " & _
                "WHERE データ種類ID = @データ種類ID"

            ' パラメータ設定
            myCommand.Parameters.Add(New OleDbParameter("@データ種類ID", OleDbType.Integer))
            myCommand.Parameters("@データ種類ID").Value = vintデータ種類ID


            ' SQLの実行
            myDa.SelectCommand = myCommand
            myDa.Fill(データ種類Record)

            ' The caller's table holds the fetched rows on True and stays empty on False.
            If データ種類Record.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw New cls情報管理Exception(ex.ToString)
        Finally
            If Not (myConnection Is Nothing) Then
                myConnection.Close()
            End If
        End Try

    End Function

    '***** T_データ種類REC データ取得(データ種類検索)
    Public Function getデータ種類_Name(ByRef データ種類Record As System.Data.DataTable, ByVal L_データ種類 As String) As Boolean

        ' Searches by name instead of ID; none of the instance's fields are used.
        Dim myConnection As New OleDbConnection()
        Dim myCommand As New OleDbCommand()
        Dim myDa As New OleDbDataAdapter()
        Dim msgSql As String


        データ種類Record.Clear()

        ' The SQL text is fixed before the Try; only the search value enters through a parameter.
        msgSql = "SELECT * " & _
                "FROM T_データ種類 " & _
                "WHERE データ種類 = @データ種類"


        Try

            ' データベース接続
            myConnection.ConnectionString = GF_ConnectionString()
            myCommand.Connection = myConnection
            myConnection.Open()

            ' Sql文
            myCommand.CommandText = msgSql

            ' パラメータ設定
            myCommand.Parameters.Add(New OleDbParameter("@データ種類", OleDbType.Char))
            ' If(x, "") replaces a Nothing argument with "", so a null search value looks for rows
            ' whose name is the empty string; when every stored name is non-empty, that returns no
            ' rows and False.
            myCommand.Parameters("@データ種類").Value = If(L_データ種類, "")

            ' SQLの実行
            myDa.SelectCommand = myCommand
            myDa.Fill(データ種類Record)

            If データ種類Record.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw New cls情報管理Exception(ex.ToString)
        Finally
            If Not (myConnection Is Nothing) Then
                myConnection.Close()
            End If
        End Try

    End Function

    '***** T_データ種類REC データ取得(データ種類_ID検索)
    Public Function getデータ種類_ID(ByRef データ種類Record As System.Data.DataTable, ByVal L_データ種類ID As Long) As Boolean

        Dim myConnection As New OleDbConnection()
        Dim myCommand As New OleDbCommand()
        Dim myDa As New OleDbDataAdapter()
        Dim msgSql As String


        データ種類Record.Clear()

        ' The Long argument, not the constructor's ID, selects the row, and it is written into the
        ' SQL text as decimal digits; for example 7 produces "WHERE データ種類ID = 7".
        msgSql = "SELECT * " & _
                "FROM T_データ種類 " & _
                "WHERE データ種類ID = " & L_データ種類ID


        Try

            ' データベース接続
            myConnection.ConnectionString = GF_ConnectionString()
            myCommand.Connection = myConnection
            myConnection.Open()

            ' Sql文
            myCommand.CommandText = msgSql

            ' SQLの実行
            myDa.SelectCommand = myCommand
            myDa.Fill(データ種類Record)

            If データ種類Record.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw New cls情報管理Exception(ex.ToString)
        Finally
            If Not (myConnection Is Nothing) Then
                myConnection.Close()
            End If
        End Try

    End Function

    '***** T_データ種類REC データ取得(ListView()用)
    Public Function getListデータ種類(ByRef データ種類Record As System.Data.DataTable) As Boolean

        ' Loads the whole table in ascending ID order; the constructor's ID plays no part, and an
        ' empty table gives False.
        Dim myConnection As New OleDbConnection()
        Dim myCommand As New OleDbCommand()
        Dim myDa As New OleDbDataAdapter()

        データ種類Record.Clear()

        Try

            ' データベース接続
            myConnection.ConnectionString = GF_ConnectionString()
            myCommand.Connection = myConnection
            myConnection.Open()

            ' Sql文
            myCommand.CommandText = _
                "SELECT * " & _
                "FROM T_データ種類 " & _
                "order by データ種類ID"

            ' SQLの実行
            myDa.SelectCommand = myCommand
            myDa.Fill(データ種類Record)

            If データ種類Record.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw New cls情報管理Exception(ex.ToString)
        Finally
            If Not (myConnection Is Nothing) Then
                myConnection.Close()
            End If
        End Try

    End Function

    '***** T_データ種類REC データ取得(データ種類_MaxID)
    Public Function getデータ種類_MaxID(ByRef データ種類_MaxIDRecord As System.Data.DataTable) As Boolean

        ' MAX without GROUP BY always yields exactly one row, whose single column is named
        ' データ種類_MaxID; for stored IDs 1, 2 and 5 that value is 5.
        Dim myConnection As New OleDbConnection()
        Dim myCommand As New OleDbCommand()
        Dim myDa As New OleDbDataAdapter()

        データ種類_MaxIDRecord.Clear()

        Try

            ' データベース接続
            myConnection.ConnectionString = GF_ConnectionString()
            myCommand.Connection = myConnection
            myConnection.Open()

            ' Sql文
            myCommand.CommandText = _
                "SELECT max(データ種類ID) as データ種類_MaxID " & _
                "FROM T_データ種類"


            ' SQLの実行
            myDa.SelectCommand = myCommand
            myDa.Fill(データ種類_MaxIDRecord)

            ' Because the aggregate returns one row even on an empty table, this test is True
            ' whenever the query runs; on an empty table the データ種類_MaxID column holds DBNull, so
            ' callers must check the value itself.
            If データ種類_MaxIDRecord.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw New cls情報管理Exception(ex.ToString)
        Finally
            If Not (myConnection Is Nothing) Then
                myConnection.Close()
            End If
        End Try

    End Function


    '***** T_データ種類REC データ取得(データ種類検索)
    Public Function getListデータ種類_データ種類検索(ByRef データ種類Record As System.Data.DataTable, ByVal L_データ種類ID As Int32) As Boolean

        ' Finds rows that share this instance's name but carry a different ID from the argument,
        ' so pstrデータ種類 must be set first. Example: name "A", argument 3, rows (3,"A") and (4,"A")
        ' returns only row 4 and True.
        Dim myConnection As New OleDbConnection()
        Dim myCommand As New OleDbCommand()
        Dim myDa As New OleDbDataAdapter()

        データ種類Record.Clear()

        Try

            ' データベース接続
            myConnection.ConnectionString = GF_ConnectionString()
            myCommand.Connection = myConnection
            myConnection.Open()

            ' Sql文
            myCommand.CommandText = _
                "SELECT * " & _
                "FROM T_データ種類 " & _
                "where データ種類ID<>@データ種類ID and データ種類=@データ種類"

            ' パラメータ設定
            myCommand.Parameters.Add(New OleDbParameter("@データ種類ID", OleDbType.Integer))
            ' Parameters are added in the order their placeholders appear in the WHERE clause, ID
            ' first and then name, because OLE DB matches them by position.
            myCommand.Parameters("@データ種類ID").Value = L_データ種類ID

            myCommand.Parameters.Add(New OleDbParameter("@データ種類", OleDbType.Char))
            myCommand.Parameters("@データ種類").Value = vstrデータ種類

            ' SQLの実行
            myDa.SelectCommand = myCommand
            myDa.Fill(データ種類Record)

            If データ種類Record.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw New cls情報管理Exception(ex.ToString)
        Finally
            If Not (myConnection Is Nothing) Then
                myConnection.Close()
            End If
        End Try

    End Function

    '***** T_データ種類REC 登録処理
    Public Function insertデータ種類() As Boolean

        ' Writes a new row holding the constructor's ID together with the current name, both icon
        ' file names and the icon ID.
        Dim myConnection As New OleDbConnection()
        Dim myCommand As New OleDbCommand()

        Try

            'データベースへの接続
            myConnection = New OleDbConnection()

            myConnection.ConnectionString = GF_ConnectionString()
            myCommand.Connection = myConnection
            myConnection.Open()

            ' Sql文作成
            myCommand.CommandText = _
                  "INSERT INTO T_データ種類(データ種類ID, データ種類, アイコンファイル, アイコンファイル_クリック後, アイコンID) " & _
                  "VALUES(@データ種類ID, @データ種類, @アイコンファイル, @アイコンファイル_クリック後, @アイコンID)"


            ' パラメータ設定
            myCommand.Parameters.Add(New OleDbParameter("@データ種類ID", OleDbType.Char))
            ' Values are read through the properties; a text property whose setter rejected an
            ' empty value still holds Nothing on a fresh instance.
            myCommand.Parameters("@データ種類ID").Value = pintデータ種類ID

            myCommand.Parameters.Add(New OleDbParameter("@データ種類", OleDbType.Char))
            myCommand.Parameters("@データ種類").Value = pstrデータ種類

            myCommand.Parameters.Add(New OleDbParameter("@アイコンファイル", OleDbType.Char))
            myCommand.Parameters("@アイコンファイル").Value = pstrアイコンファイル

            myCommand.Parameters.Add(New OleDbParameter("@アイコンファイル_クリック後", OleDbType.Char))
            myCommand.Parameters("@アイコンファイル_クリック後").Value = pstrアイコンファイル_クリック後

            myCommand.Parameters.Add(New OleDbParameter("@アイコンID", OleDbType.Integer))
            myCommand.Parameters("@アイコンID").Value = pintアイコンID


            ' SQLの実行
            myCommand.ExecuteNonQuery()

            ' The affected-row count is not examined here: True comes back whenever
            ' ExecuteNonQuery completes, and any database error leaves through the Catch as
            ' cls情報管理Exception.
            Return True

        Catch ex As Exception
            Throw New cls情報管理Exception(ex.ToString)
        Finally
            If Not (myConnection Is Nothing) Then
                myConnection.Close()
            End If
        End Try

    End Function

    '***** T_データ種類REC 更新処理
    Public Function updateデータ種類() As Boolean

        ' Overwrites the name, both icon files and the icon ID of the row keyed by the
        ' constructor's ID, using the current property values.
        Dim myConnection As New OleDbConnection()
        Dim myCommand As New OleDbCommand()
        Dim rtn As Integer

        Try
            'データベースへの接続
            myConnection.ConnectionString = GF_ConnectionString()
            myCommand.Connection = myConnection
            myConnection.Open()

            ' Sql文
            myCommand.CommandText = _
                "UPDATE T_データ種類 " & _
                "SET データ種類=@データ種類, アイコンファイル=@アイコンファイル, アイコンファイル_クリック後=@アイコンファイル_クリック後, アイコンID=@アイコンID " & _
                "WHERE データ種類ID=@データ種類ID"


            ' パラメータ設定
            myCommand.Parameters.Add(New OleDbParameter("@データ種類", OleDbType.Char))
            myCommand.Parameters("@データ種類").Value = pstrデータ種類

            myCommand.Parameters.Add(New OleDbParameter("@アイコンファイル", OleDbType.Char))
            myCommand.Parameters("@アイコンファイル").Value = pstrアイコンファイル

            myCommand.Parameters.Add(New OleDbParameter("@アイコンファイル_クリック後", OleDbType.Char))
            myCommand.Parameters("@アイコンファイル_クリック後").Value = pstrアイコンファイル_クリック後

            myCommand.Parameters.Add(New OleDbParameter("@アイコンID", OleDbType.Integer))
            myCommand.Parameters("@アイコンID").Value = pintアイコンID


            ' Added last because the key placeholder comes last in the SQL and OLE DB matches
            ' parameters by order, not name; adding it earlier would bind the ID to the wrong
            ' column.
            myCommand.Parameters.Add(New OleDbParameter("@データ種類ID", OleDbType.Integer))
            myCommand.Parameters("@データ種類ID").Value = vintデータ種類ID


            'SQLの実行
            rtn = myCommand.ExecuteNonQuery()

            ' Zero affected rows means no row has this ID; as in delete, this calls GS_ERRMSG and
            ' returns False rather than throwing.
            If rtn > 0 Then
                Return True
            Else
                GS_ERRMSG("updateデータ種類", "T_データ種類が更新出来ませんでした。")
                Return False
            End If

        Catch ex As Exception
            Throw New cls情報管理Exception(ex.ToString)
        Finally
            If Not (myConnection Is Nothing) Then
                myConnection.Close()
            End If
        End Try

    End Function


End Class
