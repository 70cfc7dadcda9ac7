' Holds one TK_環境設定B settings record in memory and moves it to and from the database through
' OleDb. The ID is fixed at construction, and the delete, existence check and insert use it as the
' key. The caller fills the path, program and database string properties and the seven weekday
' times before insertTK_環境設定B writes a subset of them. Each database method opens its own
' connection from a helper, runs one command, closes the connection in Finally, and rethrows any
' failure as cls情報管理Exception built from the exception text. The read methods return rows through
' a DataTable the caller owns; they never fill the properties.
Imports System.Data.OleDb

Public Class clsTK_環境設定B
    ''' <summary>
    ''' Key of the record. Only the constructor sets it, so one instance always uses one ID for
    ''' delete, the existence check and insert.
    ''' </summary>
    Private vintID As Integer
    Private vstrメインDB As String
    Private vstrプログラムDB As String
    Private vstrWORKDB As String
    Private vstr環境DB As String
    Private vstrバックアップフォルダ As String
    Private vstrアイコンフォルダ As String
    ''' <summary>
    ''' Weekday times SUN1 to SAT1. A value equal to the #12:00:00 AM# literal (1 Jan 0001 midnight,
    ''' the DateTime default) counts as unset, and insertTK_環境設定B writes it as NULL.
    ''' </summary>
    Private vdteSUN1 As DateTime
    Private vdteMON1 As DateTime
    Private vdteTUE1 As DateTime
    Private vdteWED1 As DateTime
    Private vdteTHU1 As DateTime
    Private vdteFRI1 As DateTime
    Private vdteSAT1 As DateTime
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
    Private vintWindowsMediaPlayer_volume As Integer
    ''' <summary>
    ''' Written as a Boolean parameter by insertTK_環境設定B.
    ''' </summary>
    Private vblnサーバー機利用 As Boolean

    Public ReadOnly Property pintID() As Integer
        Get
            Return vintID
        End Get
    End Property

    Public Property pstrメインDB() As String
        Get
            Return vstrメインDB
        End Get
        Set(ByVal value As String)
            ' Both branches store a string, so the setter is in effect a plain assignment. VB's
            ' string = treats Nothing as equal to "", so assigning Nothing stores an empty string
            ' instead. Every string property in this class follows the same pattern.
            If value = "" Then
                vstrメインDB = ""
            Else
                vstrメインDB = value
            End If
        End Set
    End Property

    Public Property pstrプログラムDB() As String
        Get
            Return vstrプログラムDB
        End Get
        Set(ByVal value As String)
            If value = "" Then
                vstrプログラムDB = ""
            Else
                vstrプログラムDB = value
            End If
        End Set
    End Property

    Public Property pstrWORKDB() As String
        Get
            Return vstrWORKDB
        End Get
        Set(ByVal value As String)
            If value = "" Then
                vstrWORKDB = ""
            Else
                vstrWORKDB = value
            End If
        End Set
    End Property

    Public Property pstr環境DB() As String
        Get
            Return vstr環境DB
        End Get
        Set(ByVal value As String)
            If value = "" Then
                vstr環境DB = ""
            Else
                vstr環境DB = value
            End If
        End Set
    End Property

    Public Property pstrバックアップフォルダ() As String
        Get
            Return vstrバックアップフォルダ
        End Get
        Set(ByVal value As String)
            If value = "" Then
                vstrバックアップフォルダ = ""
            Else
                vstrバックアップフォルダ = value
            End If
        End Set
    End Property

    Public Property pstrアイコンフォルダ() As String
        Get
            Return vstrアイコンフォルダ
        End Get
        Set(ByVal value As String)
            If value = "" Then
                vstrアイコンフォルダ = ""
            Else
                vstrアイコンフォルダ = value
            End If
        End Set
    End Property

    Public Property pdteSUN1() As DateTime
        Get
            Return vdteSUN1
        End Get
        Set(ByVal value As DateTime)
            ' The literal is the DateTime default, so this branch only stores that same value
            ' back. The six weekday properties after this one behave the same way.
            If value = #12:00:00 AM# Then
                vdteSUN1 = #12:00:00 AM#
            Else
                vdteSUN1 = value
            End If
        End Set
    End Property

    Public Property pdteMON1() As DateTime
        Get
            Return vdteMON1
        End Get
        Set(ByVal value As DateTime)
            If value = #12:00:00 AM# Then
                vdteMON1 = #12:00:00 AM#
            Else
                vdteMON1 = value
            End If
        End Set
    End Property

    Public Property pdteTUE1() As DateTime
        Get
            Return vdteTUE1
        End Get
        Set(ByVal value As DateTime)
            If value = #12:00:00 AM# Then
                vdteTUE1 = #12:00:00 AM#
            Else
                vdteTUE1 = value
            End If
        End Set
    End Property

    Public Property pdteWED1() As DateTime
        Get
            Return vdteWED1
        End Get
        Set(ByVal value As DateTime)
            If value = #12:00:00 AM# Then
                vdteWED1 = #12:00:00 AM#
            Else
                vdteWED1 = value
            End If
        End Set
    End Property

    Public Property pdteTHU1() As DateTime
        Get
            Return vdteTHU1
        End Get
        Set(ByVal value As DateTime)
            If value = #12:00:00 AM# Then
                vdteTHU1 = #12:00:00 AM#
            Else
                vdteTHU1 = value
            End If
        End Set
    End Property

    Public Property pdteFRI1() As DateTime
        Get
            Return vdteFRI1
        End Get
        Set(ByVal value As DateTime)
            If value = #12:00:00 AM# Then
                vdteFRI1 = #12:00:00 AM#
            Else
                vdteFRI1 = value
            End If
        End Set
    End Property

    Public Property pdteSAT1() As DateTime
        Get
            Return vdteSAT1
        End Get
        Set(ByVal value As DateTime)
            If value = #12:00:00 AM# Then
                vdteSAT1 = #12:00:00 AM#
            Else
                vdteSAT1 = value
            End If
        End Set
    End Property

    Public Property pstrシステム管理DB() As String
        Get
            Return vstrシステム管理DB
        End Get
        Set(ByVal value As String)
            If value = "" Then
                vstrシステム管理DB = ""
            Else
                vstrシステム管理DB = value
            End If
        End Set
    End Property

    Public Property pstr画像フォルダ() As String
        Get
            Return vstr画像フォルダ
        End Get
        Set(ByVal value As String)
            If value = "" Then
                vstr画像フォルダ = ""
            Else
                vstr画像フォルダ = value
            End If
        End Set
    End Property

    Public Property pstrマスターDB() As String
        Get
            Return vstrマスターDB
        End Get
        Set(ByVal value As String)
            If value = "" Then
                vstrマスターDB = ""
            Else
                vstrマスターDB = value
            End If
        End Set
    End Property


    Public Property pstrシステムフォルダ() As String
        Get
            Return vstrシステムフォルダ
        End Get
        Set(ByVal value As String)
            If value = "" Then
                vstrシステムフォルダ = ""
            Else
                vstrシステムフォルダ = value
            End If
        End Set
    End Property

    Public Property pstrメインDBフォルダ() As String
        Get
            Return vstrメインDBフォルダ
        End Get
        Set(ByVal value As String)
            If value = "" Then
                vstrメインDBフォルダ = ""
            Else
                vstrメインDBフォルダ = value
            End If
        End Set
    End Property

    Public Property pstr環境DB_バックアップ用() As String
        Get
            Return vstr環境DB_バックアップ用
        End Get
        Set(ByVal value As String)
            If value = "" Then
                vstr環境DB_バックアップ用 = ""
            Else
                vstr環境DB_バックアップ用 = value
            End If
        End Set
    End Property

    Public Property pstrエクスプローラ() As String
        Get
            Return vstrエクスプローラ
        End Get
        Set(ByVal value As String)
            If value = "" Then
                vstrエクスプローラ = ""
            Else
                vstrエクスプローラ = value
            End If
        End Set
    End Property


    Public Property pstrメモ帳() As String
        Get
            Return vstrメモ帳
        End Get
        Set(ByVal value As String)
            If value = "" Then
                vstrメモ帳 = ""
            Else
                vstrメモ帳 = value
            End If
        End Set
    End Property

    Public Property pstrエクセル() As String
        Get
            Return vstrエクセル
        End Get
        Set(ByVal value As String)
            If value = "" Then
                vstrエクセル = ""
            Else
                vstrエクセル = value
            End If
        End Set
    End Property

    Public Property pstrワード() As String
        Get
            Return vstrワード
        End Get
        Set(ByVal value As String)
            If value = "" Then
                vstrワード = ""
            Else
                vstrワード = value
            End If
        End Set
    End Property

    Public Property pstrAccess() As String
        Get
            Return vstrAccess
        End Get
        Set(ByVal value As String)
            If value = "" Then
                vstrAccess = ""
            Else
                vstrAccess = value
            End If
        End Set
    End Property

    Public Property pstrプログラム() As String
        Get
            Return vstrプログラム
        End Get
        Set(ByVal value As String)
            If value = "" Then
                vstrプログラム = ""
            Else
                vstrプログラム = value
            End If
        End Set
    End Property

    Public Property pstrデータベース() As String
        Get
            Return vstrデータベース
        End Get
        Set(ByVal value As String)
            If value = "" Then
                vstrデータベース = ""
            Else
                vstrデータベース = value
            End If
        End Set
    End Property

    Public Property pintWindowsMediaPlayer_volume() As Integer
        Get
            Return vintWindowsMediaPlayer_volume
        End Get
        Set(ByVal value As Integer)
            ' Unlike the string and date properties, the integer and Boolean setters store the
            ' value with no test at all, so any volume number is accepted.
            vintWindowsMediaPlayer_volume = value
        End Set
    End Property

    Public Property pblnサーバー機利用() As Boolean
        Get
            Return vblnサーバー機利用
        End Get
        Set(ByVal value As Boolean)
            vblnサーバー機利用 = value
        End Set
    End Property

    ''' <summary>
    ''' The ID can only be given here because pintID is read-only. Working on another key means
    ''' creating a new instance.
    ''' </summary>
    Public Sub New(ByVal parID As Integer)
        vintID = parID
    End Sub

    ''' <summary>
    ''' Deletes the row whose ID matches this instance. Returns True when at least one row was
    ''' removed. When no row was removed it shows a message through GS_ERRMSG and returns False
    ''' instead of throwing.
    ''' </summary>
    Public Function deleteTK_環境設定B() As Boolean
        Dim objConnection As New OleDbConnection
        Dim objCommand As New OleDbCommand
        Dim intRecordCount As Integer

        Try
            ' Delete and insert use GF_ConnectionString_SBSet. The existence check and the list
            ' use GF_ConnectionString_Set, and the single-row read uses GF_ConnectionString_RVSet.
            objConnection.ConnectionString = GF_ConnectionString_SBSet()
            objCommand.Connection = objConnection

            'データアクセス
            objConnection.Open()

            objCommand.CommandText = "DELETE FROM TK_環境設定B " & _
            "WHERE ID=@ID"

            ' OleDb binds parameters in the order they are added, not by name. The order of Add
            ' calls must therefore follow the order of the @ markers in the SQL text.
            objCommand.Parameters.Add(New OleDbParameter("@ID", OleDbType.Integer))
            objCommand.Parameters("@ID").Value = vintID

            intRecordCount = objCommand.ExecuteNonQuery()
            If intRecordCount > 0 Then
                Return True
            Else
                GS_ERRMSG("deleteTK_環境設定B", "TK_環境設定Bが削除出来ませんでした。")
                Return False
            End If
        Catch ex As Exception
            ' Every failure, including a failed Open, is rethrown as cls情報管理Exception built from
            ' ex.ToString. Callers therefore see that type rather than the OleDb exception.
            Throw New cls情報管理Exception(ex.ToString)

        Finally
            ' Finally runs on every path, including the Return statements inside Try. The
            ' connection is closed before the Boolean reaches the caller.
            If Not objConnection Is Nothing Then
                objConnection.Close()
            End If
        End Try

    End Function

    ''' <summary>
    ''' Counts rows with this instance's ID. Any count of 1 or more gives True, so duplicate IDs
    ''' still give True. No message is shown when the count is zero.
    ''' </summary>
    Public Function TK_環境設定BExist() As Boolean
        'レコード存在確認
        Dim objConnection As New OleDbConnection
        Dim objCommand As New OleDbCommand
        Dim intRecordCount As Integer


        Try
            'DB接続の定義
            objConnection.ConnectionString = GF_ConnectionString_Set()

            objCommand.Connection = objConnection

            'データアクセス
            objConnection.Open()
            objCommand.CommandText = "SELECT COUNT(*) FROM TK_環境設定B " & _
                            "WHERE ID = @ID"

            objCommand.Parameters.Add(New OleDbParameter("@ID", OleDbType.Integer))

            objCommand.Parameters("@ID").Value = vintID

            ' ExecuteScalar returns the single COUNT(*) value as an Object. CInt turns it into an
            ' integer, so a count of 2 compares as 2 > 0 and gives True.
            intRecordCount = CInt(objCommand.ExecuteScalar())
            If intRecordCount > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New cls情報管理Exception(ex.ToString)

        Finally
            If Not objConnection Is Nothing Then
                objConnection.Close()
            End If
        End Try

    End Function

    ''' <summary>
    ''' Fills the caller's DataTable with the row whose ID is 1, not vintID, so the constructor's ID
    ''' has no effect here. Returns True when that row exists.
    ''' </summary>
    Public Function getTK_環境設定B(ByRef TK_環境設定BRecord As DataTable) As Boolean
        Dim objConnection As New OleDbConnection
        Dim objCommand As New OleDbCommand
        Dim objDataAdapter As New OleDbDataAdapter

        ' Clear runs before Try, so a Nothing table raises NullReferenceException unwrapped rather
        ' than cls情報管理Exception. Clearing first also keeps Fill from adding to rows left by an
        ' earlier call.
        TK_環境設定BRecord.Clear()

        Try
            'DB接続の定義
            objConnection.ConnectionString = GF_ConnectionString_RVSet()

            objCommand.Connection = objConnection

            'データアクセス
            objConnection.Open()
            objCommand.CommandText = "SELECT * FROM TK_環境設定B " & _
                            "WHERE ID = 1"


            objDataAdapter.SelectCommand = objCommand
            objDataAdapter.Fill(TK_環境設定BRecord)
            If TK_環境設定BRecord.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New cls情報管理Exception(ex.ToString)

        Finally
            If Not objConnection Is Nothing Then
                objConnection.Close()
            End If
        End Try

    End Function

    ''' <summary>
    ''' Works the same way as getTK_環境設定B but with no WHERE clause, so every row in the table comes
    ''' back. Returns True when there is at least one row.
    ''' </summary>
    Public Function getListTK_環境設定B(ByRef TK_環境設定BRecord As DataTable) As Boolean
        Dim objConnection As New OleDbConnection
        Dim objCommand As New OleDbCommand
        Dim objDataAdapter As New OleDbDataAdapter

        TK_環境設定BRecord.Clear()

        Try
            'DB接続の定義
            objConnection.ConnectionString = GF_ConnectionString_Set()

            objCommand.Connection = objConnection

            'データアクセス
            objConnection.Open()
            objCommand.CommandText = "SELECT * FROM TK_環境設定B"

            objDataAdapter.SelectCommand = objCommand
            objDataAdapter.Fill(TK_環境設定BRecord)
            If TK_環境設定BRecord.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New cls情報管理Exception(ex.ToString)

        Finally
            If Not objConnection Is Nothing Then
                objConnection.Close()
            End If
        End Try

    End Function

    ''' <summary>
    ''' Writes this instance's ID, the backup and main DB folder paths, the server flag and the
    ''' seven weekday times as a new row. The other path and program properties are not written.
    ''' Returns True whenever ExecuteNonQuery completes, without checking the affected count; a
    ''' rejected insert surfaces as cls情報管理Exception.
    ''' </summary>
    Public Function insertTK_環境設定B() As Boolean
        Dim objConnection As New OleDbConnection
        Dim objCommand As New OleDbCommand

        Try
            ' Replaces the connection created at declaration with a new one. Only this new object
            ' is opened here and closed in Finally.
            objConnection = New OleDbConnection
            objConnection.ConnectionString = GF_ConnectionString_SBSet()
            objCommand.Connection = objConnection

            objConnection.Open()

            objCommand.CommandText = "INSERT INTO TK_環境設定B(ID, " & _
                "バックアップフォルダ, メインDBフォルダ, サーバー機利用, SUN1, MON1, TUE1, WED1, " & _
                "THU1, FRI1, SAT1) " & _
                "VALUES(@ID, " & _
                "@バックアップフォルダ, @メインDBフォルダ, @サーバー機利用, @SUN1, @MON1, @TUE1, @WED1, " & _
                "@THU1, @FRI1, @SAT1)"

            ' Parameters are added in the exact column order of the VALUES list, because OleDb
            ' binds them by position.
            objCommand.Parameters.Add(New OleDbParameter("@ID", OleDbType.Char))
            objCommand.Parameters("@ID").Value = pintID


            objCommand.Parameters.Add(New OleDbParameter("@バックアップフォルダ", OleDbType.Char))
            objCommand.Parameters("@バックアップフォルダ").Value = pstrバックアップフォルダ

            objCommand.Parameters.Add(New OleDbParameter("@メインDBフォルダ", OleDbType.Char))
            objCommand.Parameters("@メインDBフォルダ").Value = pstrメインDBフォルダ

            objCommand.Parameters.Add(New OleDbParameter("@サーバー機利用", OleDbType.Boolean))
            objCommand.Parameters("@サーバー機利用").Value = pblnサーバー機利用

            objCommand.Parameters.Add(New OleDbParameter("@SUN1", OleDbType.Char))
            ' A weekday time still at the default literal goes in as DBNull, so its column stays
            ' NULL. For example, if only pdteMON1 was set to 9:00 after construction, SUN1 and
            ' TUE1 to SAT1 are NULL and MON1 gets 9:00.
            If pdteSUN1 = #12:00:00 AM# Then
                objCommand.Parameters("@SUN1").Value = DBNull.Value
            Else
                objCommand.Parameters("@SUN1").Value = pdteSUN1
            End If
            objCommand.Parameters.Add(New OleDbParameter("@MON1", OleDbType.Char))
            If pdteMON1 = #12:00:00 AM# Then
                objCommand.Parameters("@MON1").Value = DBNull.Value
            Else
                objCommand.Parameters("@MON1").Value = pdteMON1
            End If
            objCommand.Parameters.Add(New OleDbParameter("@TUE1", OleDbType.Char))
            If pdteTUE1 = #12:00:00 AM# Then
                objCommand.Parameters("@TUE1").Value = DBNull.Value
            Else
                objCommand.Parameters("@TUE1").Value = pdteTUE1
            End If
            objCommand.Parameters.Add(New OleDbParameter("@WED1", OleDbType.Char))
            If pdteWED1 = #12:00:00 AM# Then
                objCommand.Parameters("@WED1").Value = DBNull.Value
            Else
                objCommand.Parameters("@WED1").Value = pdteWED1
            End If

            objCommand.Parameters.Add(New OleDbParameter("@THU1", OleDbType.Char))
            If pdteTHU1 = #12:00:00 AM# Then
                objCommand.Parameters("@THU1").Value = DBNull.Value
            Else
                objCommand.Parameters("@THU1").Value = pdteTHU1
            End If
            objCommand.Parameters.Add(New OleDbParameter("@FRI1", OleDbType.Char))
            If pdteFRI1 = #12:00:00 AM# Then
                objCommand.Parameters("@FRI1").Value = DBNull.Value
            Else
                objCommand.Parameters("@FRI1").Value = pdteFRI1
            End If
            objCommand.Parameters.Add(New OleDbParameter("@SAT1", OleDbType.Char))
            If pdteSAT1 = #12:00:00 AM# Then
                objCommand.Parameters("@SAT1").Value = DBNull.Value
            Else
                objCommand.Parameters("@SAT1").Value = pdteSAT1
            End If


            objCommand.ExecuteNonQuery()
            Return True


        Catch ex As Exception
            Throw New cls情報管理Exception(ex.ToString)

        Finally
            If Not objConnection Is Nothing Then
                objConnection.Close()
            End If
        End Try

    End Function

End Class
