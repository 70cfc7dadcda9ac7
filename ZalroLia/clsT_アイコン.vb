' Reads and writes rows of the T_アイコン table through OLE DB, each instance standing for the one
' icon ID passed to its constructor. Every method opens its own connection from
' GF_ConnectionString, runs a single command and closes the connection in Finally, so nothing
' stays open between calls. Keys come from the instance's state: the ID fixed at construction and
' the file name set through pstrアイコンファイル. Database failures are rethrown as cls情報管理Exception
' carrying the full exception text, while finding or changing no rows is reported by returning
' False.
Imports System
Imports System.Data.OleDb
Imports System.Net.Mail
Imports System.Security.Cryptography
Imports ZalroLia.MD_基本
Imports System.ComponentModel

Public Class clsT_アイコン

    ''' <summary>
    ''' Set only by the constructor; every ID-keyed query, delete and update binds this value.
    ''' </summary>
    Private vintアイコンID As Integer
    Public ReadOnly Property pintアイコンID() As Integer
        Get
            Return vintアイコンID
        End Get
    End Property
    Private vstrアイコンファイル As String
    Public Property pstrアイコンファイル() As String
        Get
            Return vstrアイコンファイル
        End Get
        Set(ByVal pstrアイコンファイルValue As String)
            ' An empty value shows a message and keeps the previous file name; in VB a Nothing
            ' string also equals "", so it is rejected the same way.
            If pstrアイコンファイルValue = "" Then
                GS_MSG("アイコンファイルを入力してください")
            Else
                vstrアイコンファイル = pstrアイコンファイルValue
            End If
        End Set
    End Property

    ''' <summary>
    ''' Only stores the ID and touches no database, so the row may not exist yet; T_アイコンExist or
    ''' getT_アイコン can check.
    ''' </summary>
    Public Sub New(ByVal parアイコンID As Integer)

        '空オブジェクトの生成
        vintアイコンID = parアイコンID

    End Sub

    ''' <summary>
    ''' Deletes the row with this ID; when no row is affected it shows an error message and returns
    ''' False instead of throwing.
    ''' </summary>
    Public Function deleteT_アイコン() As Boolean

        Dim ocnn As New OleDbConnection '接続オブジェクト作成
        Dim ocmd As New OleDbCommand    'コマンドオブジェクト作成
        Dim intRtn As Integer
        Try
            'DBへの接続
            ocnn.ConnectionString = GF_ConnectionString()

            '接続オブジェクトの設定
            ocmd.Connection = ocnn

            'DBの接続
            ocnn.Open()

            'SQLの設定及びパラメータ構成
            ocmd.CommandText = "DELETE FROM T_アイコン WHERE アイコンID=@アイコンID"

            'パラメータの追加及び設定
            ocmd.Parameters.Add(New OleDbParameter("@アイコンID", OleDbType.Integer))
            ocmd.Parameters("@アイコンID").Value = vintアイコンID

            'SQLの実行
            intRtn = ocmd.ExecuteNonQuery()

            If intRtn > 0 Then
                Return True
            Else
                GS_ERRMSG("deleteT_アイコン", "T_アイコンが削除出来ませんでした。")
                Return False
            End If

        Catch ex As Exception
            ' Any failure, including a failed Open, reaches the caller as cls情報管理Exception whose
            ' text is ex.ToString, message and stack trace together.
            Throw New cls情報管理Exception(ex.ToString)
        Finally
            ' Finally runs on every exit, including the Return statements inside Try and the
            ' rethrow above.
            If Not ocnn Is Nothing Then
                ocnn.Close()
            End If
        End Try

    End Function

    ''' <summary>
    ''' Empties the whole table; an already empty table returns False without any message, unlike
    ''' deleteT_アイコン.
    ''' </summary>
    Public Function deleteAllT_アイコン() As Boolean

        Dim ocnn As New OleDbConnection '接続オブジェクト作成
        Dim ocmd As New OleDbCommand    'コマンドオブジェクト作成
        Dim intRtn As Integer
        Try
            'DBへの接続
            ocnn.ConnectionString = GF_ConnectionString()

            '接続オブジェクトの設定
            ocmd.Connection = ocnn

            'DBの接続
            ocnn.Open()

            'SQLの設定及びパラメータ構成
            ocmd.CommandText = "DELETE FROM T_アイコン"

            'SQLの実行
            intRtn = ocmd.ExecuteNonQuery()

            If intRtn > 0 Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw New cls情報管理Exception(ex.ToString)
        Finally
            If Not ocnn Is Nothing Then
                ocnn.Close()
            End If
        End Try

    End Function

    ''' <summary>
    ''' Runs the caller's SQL text as given, with no parameters bound; True only when it reports at
    ''' least one affected row.
    ''' </summary>
    Public Function AddT_アイコン(ByVal istrクエリー As String) As Boolean

        Dim ocnn As New OleDbConnection '接続オブジェクト作成
        Dim ocmd As New OleDbCommand    'コマンドオブジェクト作成
        Dim intRtn As Integer
        Try
            'DBへの接続
            ocnn.ConnectionString = GF_ConnectionString()

            '接続オブジェクトの設定
            ocmd.Connection = ocnn

            'DBの接続
            ocnn.Open()

            'SQLの設定及びパラメータ構成
            ocmd.CommandText = istrクエリー
            ' ExecuteNonQuery returns the affected row count for INSERT, UPDATE and DELETE and -1
            ' for other statements, so any other kind of statement passed here returns False.
            intRtn = ocmd.ExecuteNonQuery()

            If intRtn > 0 Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw New cls情報管理Exception(ex.ToString)
        Finally
            If Not ocnn Is Nothing Then
                ocnn.Close()
            End If
        End Try
    End Function


    ''' <summary>
    ''' Counts rows with this ID; the Object from ExecuteScalar is converted to Integer implicitly,
    ''' which compiles only with Option Strict Off.
    ''' </summary>
    Public Function T_アイコンExist() As Boolean

        Dim ocnn As New OleDbConnection '接続オブジェクト作成
        Dim ocmd As New OleDbCommand    'コマンドオブジェクト作成
        Dim intRtn As Integer

        Try
            'DBへの接続
            ocnn.ConnectionString = GF_ConnectionString()

            '接続オブジェクトの設定
            ocmd.Connection = ocnn

            'DBの接続
            ocnn.Open()

            'SQLの設定及びパラメータ構成
            ocmd.CommandText = "SELECT COUNT(*) FROM T_アイコン WHERE アイコンID = @アイコンID"

            '処理条件（アイコンID）
            ocmd.Parameters.Add(New OleDbParameter("@アイコンID", OleDbType.Integer))
            ocmd.Parameters("@アイコンID").Value = vintアイコンID

            'Connectionオブジェクトのデータを更新
            intRtn = ocmd.ExecuteScalar()

            If intRtn > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New cls情報管理Exception(ex.ToString)
        Finally
            If Not ocnn Is Nothing Then
                ocnn.Close()
            End If
        End Try

    End Function

    ''' <summary>
    ''' Fills the caller's DataTable with the row for this ID; True when at least one row came back.
    ''' </summary>
    Public Function getT_アイコン(ByRef T_アイコンRecord As DataTable) As Boolean

        Dim ocnn As New OleDbConnection    'DBとの接続を確立するオブジェクト作成
        Dim ocmd As New OleDbCommand       'SQLを実行するオブジェクト作成
        Dim oDa As New OleDbDataAdapter            'コマンドオブジェクトの結果を保管するオブジェクト

        ' The table must not be Nothing; Clear runs before Try, so that error is not wrapped.
        ' Clear removes rows but keeps columns, so stale rows never mix with the new result.
        T_アイコンRecord.Clear()

        Try
            'DBへの接続
            ocnn.ConnectionString = GF_ConnectionString()

            '接続オブジェクトの設定
            ocmd.Connection = ocnn

            'DBの接続
            ocnn.Open()

            'SQLの設定及びパラメータ構成
            ocmd.CommandText = "SELECT * FROM T_アイコン WHERE アイコンID = @アイコンID"

            '処理条件（アイコンID）
            ocmd.Parameters.Add(New OleDbParameter("@アイコンID", OleDbType.Integer))
            ocmd.Parameters("@アイコンID").Value = vintアイコンID

            'SQLの文字列を指定する
            'Adapterオブジェクトにコマンドを登録し、データを取得（結果をDatatableに格納）
            oDa.SelectCommand = ocmd
            ' The connection is already open, so Fill uses it and leaves it open for Finally to
            ' close; it adds any missing result columns before appending rows.
            oDa.Fill(T_アイコンRecord)

            If T_アイコンRecord.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New cls情報管理Exception(ex.ToString)
        Finally
            If Not ocnn Is Nothing Then
                ocnn.Close()
            End If
        End Try

    End Function

    ''' <summary>
    ''' Same flow as getT_アイコン but filtered by the current file name rather than the ID; True when
    ''' any row matches.
    ''' </summary>
    Public Function getT_アイコン_アイコンファイル(ByRef T_アイコンRecord As DataTable) As Boolean

        Dim ocnn As New OleDbConnection    'DBとの接続を確立するオブジェクト作成
        Dim ocmd As New OleDbCommand       'SQLを実行するオブジェクト作成
        Dim oDa As New OleDbDataAdapter            'コマンドオブジェクトの結果を保管するオブジェクト

        T_アイコンRecord.Clear()

        Try
            'DBへの接続
            ocnn.ConnectionString = GF_ConnectionString()

            '接続オブジェクトの設定
            ocmd.Connection = ocnn

            'DBの接続
            ocnn.Open()

            'SQLの設定及びパラメータ構成
            ocmd.CommandText = "SELECT * FROM T_アイコン WHERE アイコンファイル = @アイコンファイル"

            '処理条件（アイコンファイル）
            ocmd.Parameters.Add(New OleDbParameter("@アイコンファイル", OleDbType.Char))
            ' Reads the field directly, so if no file name has been accepted yet the parameter
            ' value is Nothing.
            ocmd.Parameters("@アイコンファイル").Value = vstrアイコンファイル

            'SQLの文字列を指定する
            'Adapterオブジェクトにコマンドを登録し、データを取得（結果をDatatableに格納）
            oDa.SelectCommand = ocmd
            oDa.Fill(T_アイコンRecord)

            If T_アイコンRecord.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New cls情報管理Exception(ex.ToString)
        Finally
            If Not ocnn Is Nothing Then
                ocnn.Close()
            End If
        End Try

    End Function

    ''' <summary>
    ''' Loads every row of the table into the caller's DataTable; an empty table returns False, not
    ''' an error.
    ''' </summary>
    Public Function getListT_アイコン(ByRef T_アイコンRecord As DataTable) As Boolean

        Dim ocnn As New OleDbConnection    'DBとの接続を確立するオブジェクト作成
        Dim ocmd As New OleDbCommand       'SQLを実行するオブジェクト作成
        Dim oDa As New OleDbDataAdapter            'コマンドオブジェクトの結果を保管するオブジェクト

        T_アイコンRecord.Clear()

        Try
            'DBへの接続
            ocnn.ConnectionString = GF_ConnectionString()

            '接続オブジェクトの設定
            ocmd.Connection = ocnn

            'DBの接続
            ocnn.Open()

            'SQLの設定及びパラメータ構成
            ocmd.CommandText = "SELECT * FROM T_アイコン"

            'SQLの文字列を指定する
            'Adapterオブジェクトにコマンドを登録し、データを取得（結果をDatatableに格納）
            oDa.SelectCommand = ocmd
            oDa.Fill(T_アイコンRecord)

            If T_アイコンRecord.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New cls情報管理Exception(ex.ToString)
        Finally
            If Not ocnn Is Nothing Then
                ocnn.Close()
            End If
        End Try

    End Function


#Region "新規追加"

    ''' <summary>
    ''' Inserts this ID with the current file name; returns True whenever ExecuteNonQuery does not
    ''' throw, without checking the affected count.
    ''' </summary>
    Public Function insertT_アイコン() As Boolean

        Dim ocnn As New OleDbConnection
        Dim ocmd As New OleDbCommand

        Try
            ' Replaces the connection created in the declaration above, which is never opened.
            ocnn = New OleDbConnection

            'DBへの接続
            ocnn.ConnectionString = GF_ConnectionString()

            '接続オブジェクトの設定
            ocmd.Connection = ocnn

            'DBの接続
            ocnn.Open()

            'SQLの設定及びパラメータ構成
            ocmd.CommandText = "INSERT INTO T_アイコン(アイコンID, アイコンファイル) " _
                  & "VALUES(@アイコンID, @アイコンファイル)"

            ocmd.Parameters.Add(New OleDbParameter("@アイコンID", OleDbType.Integer))
            ocmd.Parameters("@アイコンID").Value = vintアイコンID

            ocmd.Parameters.Add(New OleDbParameter("@アイコンファイル", OleDbType.Char))
            ocmd.Parameters("@アイコンファイル").Value = pstrアイコンファイル

            'SQLの実行
            ocmd.ExecuteNonQuery()

            Return True

        Catch ex As Exception
            Throw New cls情報管理Exception(ex.ToString)
        Finally
            If Not ocnn Is Nothing Then
                ocnn.Close()
            End If
        End Try

    End Function

#End Region

#Region "更新実行"

    ''' <summary>
    ''' Changes the file name of the row with this ID; when no row matches it shows an error message
    ''' and returns False.
    ''' </summary>
    Public Function updateT_アイコン() As Boolean

        Dim ocnn As New OleDbConnection '接続オブジェクト作成
        Dim ocmd As New OleDbCommand    'コマンドオブジェクト作成
        Dim intRtn As Integer

        Try
            'DBへの接続
            ocnn.ConnectionString = GF_ConnectionString()

            '接続オブジェクトの設定
            ocmd.Connection = ocnn

            'DBの接続
            ocnn.Open()

            'SQLの設定及びパラメータ構成
            ocmd.CommandText = "UPDATE T_アイコン SET " _
                & "アイコンファイル=@アイコンファイル " _
                & "WHERE アイコンID=@アイコンID"

            ' OLE DB binds parameters by position rather than name, so they are added in the order
            ' their placeholders appear in the SQL: file name, then ID.
            ocmd.Parameters.Add(New OleDbParameter("@アイコンファイル", OleDbType.Char))
            ocmd.Parameters("@アイコンファイル").Value = pstrアイコンファイル

            ocmd.Parameters.Add(New OleDbParameter("@アイコンID", OleDbType.Integer))
            ocmd.Parameters("@アイコンID").Value = vintアイコンID

            'SQLの実行
            intRtn = ocmd.ExecuteNonQuery()

            If intRtn > 0 Then
                Return True
            Else
                GS_ERRMSG("updateT_アイコン", "T_アイコンが更新出来ませんでした。")
                Return False
            End If

        Catch ex As Exception
            Throw New cls情報管理Exception(ex.ToString)
        Finally
            If Not ocnn Is Nothing Then
                ocnn.Close()
            End If
        End Try

    End Function

#End Region

End Class
