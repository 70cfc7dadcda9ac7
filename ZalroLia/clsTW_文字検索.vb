' Holds one search string and writes it into TW_文字検索 through update文字検索. Like clsTW_分類, it opens a
' fresh connection, runs one statement and closes the connection in Finally. Failures are rethrown
' as cls情報管理Exception.
Imports System.Data.OleDb
''' <summary>
''' TW_文字検索テーブル用クラス
''' </summary>
''' <remarks></remarks>
Public Class clsTW_文字検索

    '変数定義
    Private vint検索文字ID As Integer
    Private vstr検索文字 As String


    Public ReadOnly Property pint検索文字ID As Integer
        Get
            Return vint検索文字ID
        End Get
    End Property
    Public Property pstr検索文字 As String
        Get
            Return vstr検索文字
        End Get
        Set(ByVal value As String)
            ' Nothing also equals "" here, so both are rejected and the previous value stays.
            If (value = "") Then
                Call GS_ERRMSG("pstr検索文字", "検索文字を入力してください")
                Exit Property
            End If
            vstr検索文字 = value
        End Set
    End Property

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="par検索文字ID"></param>
    ''' <remarks></remarks>
    Sub New(ByVal par検索文字ID As Integer)
        vint検索文字ID = par検索文字ID
    End Sub


    Public Function update文字検索() As Boolean
        '変数定義
        Dim sqlConnection1 As New OleDbConnection
        Dim cmd As New OleDbCommand
        Dim number As Integer

        Try
            '接続するデータベースファイル指定
            sqlConnection1.ConnectionString = GF_ConnectionString()
            cmd.Connection = sqlConnection1
            sqlConnection1.Open()

            '更新
            cmd.CommandText = _
            "UPDATE TW_文字検索 SET 検索文字=@検索文字 WHERE 検索文字ID = 1"
            ' The WHERE clause always targets 検索文字ID 1, and vint検索文字ID from the constructor is not
            ' used.
            cmd.Parameters.Add(New OleDbParameter("@検索文字", OleDbType.Char))
            ' The constructor sets only the ID, so pstr検索文字 must be assigned before calling.
            cmd.Parameters("@検索文字").Value = pstr検索文字

            '発行実績を取得
            number = cmd.ExecuteNonQuery()

            ' No row with ID 1 gives zero affected rows and a result of False.
            If number > 0 Then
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
End Class
