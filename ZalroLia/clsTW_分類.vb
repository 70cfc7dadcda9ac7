' Wraps the TW_分類 table. An instance holds one category name. Each method opens its own OleDb
' connection from GF_ConnectionString, runs one statement, and closes the connection in Finally.
' Any failure is rethrown as cls情報管理Exception. insertTW_分類 writes the instance's name, while
' deleteAllTW_分類 and getListTW_分類 use none of the instance's fields.
Imports System.Data.OleDb
''' <summary>
''' TW_分類テーブル用クラス
''' </summary>
''' <remarks></remarks>
Public Class clsTW_分類
    '変数定義
    Private vint分類ID01 As Integer
    Private vstr分類名 As String


    Public ReadOnly Property pint分類ID01 As Integer
        Get
            Return vint分類ID01
        End Get
    End Property
    Public Property pstr分類名 As String
        Get
            Return vstr分類名
        End Get
        Set(ByVal value As String)
            ' An empty string or Nothing both compare equal to "" here, so neither is stored:
            ' GS_ERRMSG is called and the setter exits with the old name kept.
            If (value = "") Then
                Call GS_ERRMSG("pstr分類名", "分類名を入力してください")
                Exit Property
            End If
            vstr分類名 = value
        End Set
    End Property

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="par分類名"></param>
    ''' <remarks></remarks>
    Sub New(ByVal par分類名 As String)
        ' Assigned directly, so this path skips the empty check in pstr分類名 and an empty name
        ' reaches insertTW_分類 unchanged.
        vstr分類名 = par分類名
    End Sub

    ''' <summary>
    ''' TW_分類の全データを削除
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function deleteAllTW_分類() As Boolean
        '変数定義
        Dim sqlConnection1 As New OleDbConnection
        Dim cmd As New OleDbCommand
        Dim number As Integer

        Try
            '接続するデータベースファイル指定
            sqlConnection1.ConnectionString = GF_ConnectionString()

            cmd.Connection = sqlConnection1
            sqlConnection1.Open()
            '動作を設定？
            cmd.CommandText = _
            "DELETE FROM TW_分類"
            '発行実績を取得
            number = cmd.ExecuteNonQuery()
            ' True only when at least one row was removed; deleting from an already empty table
            ' returns False rather than failing.
            If number > 0 Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            ' ex.ToString puts type, message and stack trace into the new message; the original is
            ' not attached as InnerException.
            Throw New cls情報管理Exception(ex.ToString)
        Finally
            '接続を閉じる
            If Not sqlConnection1 Is Nothing Then
                ' Runs even when Open failed, and closing an unopened connection does not throw.
                sqlConnection1.Close()
            End If

        End Try
    End Function

    ''' <summary>
    ''' Clears the caller's table before the Try, so a failed query leaves it empty and a Nothing
    ''' table raises an unwrapped exception. Then runs istrクエリー exactly as given and fills the
    ''' table, returning True only if at least one row came back.
    ''' </summary>
    Public Function getListTW_分類(ByRef システムRecord As DataTable, ByVal istrクエリー As String) As Boolean

        '変数定義
        Dim sqlConnection1 As New OleDbConnection
        Dim cmd As New OleDbCommand
        Dim dataAdapter As New OleDbDataAdapter

        'データテーブルクリア
        システムRecord.Clear()

        Try
            '接続するデータベースファイル指定
            sqlConnection1.ConnectionString = GF_ConnectionString()

            cmd.Connection = sqlConnection1
            sqlConnection1.Open()
            '動作を設定？
            cmd.CommandText = istrクエリー
            dataAdapter.SelectCommand = cmd

            'データを取得　データセットへセット
            dataAdapter.Fill(システムRecord)


            If システムRecord.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw New cls情報管理Exception(ex.ToString)
        Finally
            '接続を閉じる
            If Not sqlConnection1 Is Nothing Then
                sqlConnection1.Close()
            End If
        End Try

    End Function

    Public Function insertTW_分類() As Boolean
        '変数定義
        Dim sqlConnection1 As New OleDb.OleDbConnection
        Dim cmd As New OleDbCommand
        Try
            '接続するデータベースファイル指定
            sqlConnection1 = New OleDbConnection
            sqlConnection1.ConnectionString = GF_ConnectionString()
            cmd.Connection = sqlConnection1
            sqlConnection1.Open()
            '動作を設定？
            cmd.CommandText = _
            "INSERT INTO TW_分類(分類名) VALUES(@分類名)"
            ' OleDb binds parameters by position, not name, so this single parameter fills the one
            ' placeholder.
            cmd.Parameters.Add(New OleDbParameter("@分類名", OleDbType.Char))
            cmd.Parameters("@分類名").Value = vstr分類名
            '実行
            cmd.ExecuteNonQuery()

            ' Reached only after the insert succeeds; every failure leaves through the Catch, so
            ' this method returns True or throws.
            insertTW_分類 = True

        Catch ex As Exception
            Throw New cls情報管理Exception(ex.ToString)
        Finally
            '接続を閉じる
            If Not sqlConnection1 Is Nothing Then
                sqlConnection1.Close()
            End If

        End Try
    End Function

End Class
