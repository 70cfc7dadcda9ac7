' Manages rows of the TP_拡張子 table, where each row pairs a 拡張子 value with a 処理 value under an
' integer 拡張子ID key. An instance is built with the key, the caller sets 処理 and 拡張子 through
' properties that reject empty input, and insert拡張子 or update拡張子 writes them. Delete, the
' existence check and the single-row read use only the key. The remaining methods work on the
' whole table, search by 拡張子 value or run SQL built by the caller, so they ignore the key. Every
' method connects through GF_ConnectionString, closes its own connection and rethrows failures as
' cls情報管理Exception.
Imports System.Data.OleDb

Public Class clsTP_拡張子
    Private vint拡張子ID As Integer
    Private vstr処理 As String
    Private vstr拡張子 As String

    Public ReadOnly Property pint拡張子ID() As Integer
        Get
            Return vint拡張子ID
        End Get
    End Property

    Public Property pstr処理() As String
        Get
            Return vstr処理
        End Get
        Set(ByVal value As String)
            ' An empty value, or Nothing (VB's = treats it as ""), only shows a message through
            ' GS_ERRMSG and keeps the previous value. A field that was never assigned stays
            ' Nothing.
            If value = "" Then
                GS_ERRMSG("pstr処理", "処理を入力してください")
            Else
                vstr処理 = value
            End If
        End Set
    End Property

    Public Property pstr拡張子() As String
        Get
            Return vstr拡張子
        End Get
        Set(ByVal value As String)
            ' Same rule for 拡張子: rejected input leaves the old value in place and nothing is
            ' thrown.
            If value = "" Then
                GS_ERRMSG("pstr拡張子", "拡張子を入力してください")
            Else
                vstr拡張子 = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' The key is fixed here and is read-only afterwards.
    ''' </summary>
    Public Sub New(ByVal par拡張子ID As Integer)
        vint拡張子ID = par拡張子ID
    End Sub


    ''' <summary>
    ''' Deletes the row with this key. If no row matched, it reports through GS_ERRMSG and returns
    ''' False instead of throwing.
    ''' </summary>
    Public Function delete拡張子() As Boolean
        Dim objConnection As New OleDbConnection
        Dim objCommand As New OleDbCommand
        Dim intRecordCount As Integer

        Try
            objConnection.ConnectionString = GF_ConnectionString()
            objCommand.Connection = objConnection

            'データアクセス
            objConnection.Open()

            objCommand.CommandText = "DELETE FROM TP_拡張子 " & _
            "WHERE 拡張子ID=@拡張子ID"

            objCommand.Parameters.Add(New OleDbParameter("@拡張子ID", OleDbType.Integer))
            objCommand.Parameters("@拡張子ID").Value = vint拡張子ID

            intRecordCount = objCommand.ExecuteNonQuery()
            If intRecordCount > 0 Then
                Return True
            Else
                GS_ERRMSG("delete拡張子", "TP_拡張子が削除出来ませんでした。")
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
    ''' Removes every row regardless of key. False only means the table was already empty, and no
    ''' message is shown.
    ''' </summary>
    Public Function deleteAll拡張子() As Boolean
        Dim objConnection As New OleDbConnection
        Dim objCommand As New OleDbCommand
        Dim intRecordCount As Integer

        Try
            objConnection.ConnectionString = GF_ConnectionString()
            objCommand.Connection = objConnection

            'データアクセス
            objConnection.Open()

            objCommand.CommandText = "DELETE FROM TP_拡張子"

            intRecordCount = objCommand.ExecuteNonQuery()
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
    ''' Runs the given SQL text unchanged as a non-query command. Returns True if it affected at
    ''' least one row. The instance's key and properties play no part.
    ''' </summary>
    Public Function Add拡張子(ByVal istrクエリー As String) As Boolean
        Dim objConnection As New OleDbConnection
        Dim objCommand As New OleDbCommand
        Dim intRecordCount As Integer

        Try
            objConnection.ConnectionString = GF_ConnectionString()
            objCommand.Connection = objConnection

            'データアクセス
            objConnection.Open()

            objCommand.CommandText = istrクエリー

            intRecordCount = objCommand.ExecuteNonQuery()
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
    ''' Counts rows with this key regardless of 処理可能, so it can return True for a row where get拡張子
    ''' returns False.
    ''' </summary>
    Public Function 拡張子Exist() As Boolean
        'レコード存在確認
        Dim objConnection As New OleDbConnection
        Dim objCommand As New OleDbCommand
        Dim intRecordCount As Integer


        Try
            'DB接続の定義
            objConnection.ConnectionString = GF_ConnectionString()

            objCommand.Connection = objConnection

            'データアクセス
            objConnection.Open()
            objCommand.CommandText = "SELECT COUNT(*) FROM TP_拡張子 " & _
                            "WHERE 拡張子ID = @拡張子ID"

            objCommand.Parameters.Add(New OleDbParameter("@拡張子ID", OleDbType.Integer))
            objCommand.Parameters("@拡張子ID").Value = vint拡張子ID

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
    ''' Reads the row for this key only when its 処理可能 column is true. A row with 処理可能 false gives an
    ''' empty table and False.
    ''' </summary>
    Public Function get拡張子(ByRef 拡張子Record As DataTable) As Boolean
        'レコード取得
        Dim objConnection As New OleDbConnection
        Dim objCommand As New OleDbCommand
        Dim objDataAdapter As New OleDbDataAdapter

        拡張子Record.Clear()

        Try
            'DB接続の定義
            objConnection.ConnectionString = GF_ConnectionString()

            objCommand.Connection = objConnection

            'データアクセス
            objConnection.Open()
            objCommand.CommandText = "SELECT * FROM TP_拡張子 " & _
            "WHERE 拡張子ID = @拡張子ID AND 処理可能 = true"

            objCommand.Parameters.Add(New OleDbParameter("@拡張子ID", OleDbType.Integer))
            objCommand.Parameters("@拡張子ID").Value = vint拡張子ID

            objDataAdapter.SelectCommand = objCommand
            objDataAdapter.Fill(拡張子Record)
            If 拡張子Record.Rows.Count > 0 Then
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
    ''' Looks up rows by 拡張子 value instead of by key, so a value stored twice returns two rows.
    ''' Returns True when at least one row matches.
    ''' </summary>
    Public Function get拡張子検索(ByRef 拡張子Record As DataTable, ByVal istr拡張子 As String) As Boolean
        'レコード取得
        Dim objConnection As New OleDbConnection
        Dim objCommand As New OleDbCommand
        Dim objDataAdapter As New OleDbDataAdapter

        拡張子Record.Clear()

        Try
            'DB接続の定義
            objConnection.ConnectionString = GF_ConnectionString()

            objCommand.Connection = objConnection

            'データアクセス
            objConnection.Open()
            objCommand.CommandText = "SELECT * FROM TP_拡張子 " & _
            "WHERE 拡張子 = @拡張子"

            objCommand.Parameters.Add(New OleDbParameter("@拡張子", OleDbType.Char))
            objCommand.Parameters("@拡張子").Value = istr拡張子

            objDataAdapter.SelectCommand = objCommand
            objDataAdapter.Fill(拡張子Record)
            If 拡張子Record.Rows.Count > 0 Then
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
    ''' Fills the table from a condition written by the caller and returns True when any row
    ''' matches. The caller's key is not used.
    ''' </summary>
    Public Function getList拡張子(ByRef 拡張子Record As DataTable, ByVal L_条件 As String) As Boolean
        'レコード取得
        Dim L_bln As Boolean
        Dim L_strクエリー As String
        Dim objConnection As New OleDbConnection
        Dim objCommand As New OleDbCommand
        Dim objDataAdapter As New OleDbDataAdapter
        ' The condition is appended after WHERE as-is, so it must be a complete predicate. For
        ' example, passing 処理可能 = true produces SELECT * FROM TP_拡張子 Where 処理可能 = true.
        L_strクエリー = "SELECT * FROM TP_拡張子 Where " & L_条件
        拡張子Record.Clear()

        Try
            'DB接続の定義
            objConnection.ConnectionString = GF_ConnectionString()

            objCommand.Connection = objConnection

            'データアクセス
            objConnection.Open()
            objCommand.CommandText = L_strクエリー

            objDataAdapter.SelectCommand = objCommand
            objDataAdapter.Fill(拡張子Record)
            If 拡張子Record.Rows.Count > 0 Then
                L_bln = True
            Else
                L_bln = False
            End If
        Catch ex As Exception
            Throw New cls情報管理Exception(ex.ToString)

        Finally
            If Not objConnection Is Nothing Then
                objConnection.Close()
            End If
        End Try
        ' Return sits after the Try block. Every path that reaches it has already set L_bln,
        ' because failures rethrow instead of falling through.
        Return L_bln
    End Function

    ''' <summary>
    ''' Inserts the key, 処理 and 拡張子. 処理可能 is not given, so its value in the new row is left to the
    ''' table. Returns True whenever the command completes.
    ''' </summary>
    Public Function insert拡張子() As Boolean
        Dim objConnection As New OleDbConnection
        Dim objCommand As New OleDbCommand

        Try
            objConnection = New OleDbConnection
            objConnection.ConnectionString = GF_ConnectionString()

            objCommand.Connection = objConnection

            objConnection.Open()

            objCommand.CommandText = "INSERT INTO TP_拡張子(拡張子ID, 処理, " & _
                "拡張子) " & _
                "VALUES(@拡張子ID, @処理, " & _
                "@拡張子)"


            ' Parameters are added in the same order as the VALUES list, because OleDb binds them
            ' by position.
            objCommand.Parameters.Add(New OleDbParameter("@拡張子ID", OleDbType.Integer))
            objCommand.Parameters("@拡張子ID").Value = vint拡張子ID

            objCommand.Parameters.Add(New OleDbParameter("@処理", OleDbType.Char))
            objCommand.Parameters("@処理").Value = pstr処理

            objCommand.Parameters.Add(New OleDbParameter("@拡張子", OleDbType.Char))
            objCommand.Parameters("@拡張子").Value = pstr拡張子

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

    ''' <summary>
    ''' Overwrites 処理 and 拡張子 for this key. If no row matched, it reports through GS_ERRMSG and
    ''' returns False.
    ''' </summary>
    Public Function update拡張子() As Boolean
        Dim objConnection As New OleDbConnection
        Dim objCommand As New OleDbCommand
        Dim intRecordCount As Integer

        Try
            objConnection.ConnectionString = GF_ConnectionString()
            objCommand.Connection = objConnection

            'データアクセス
            objConnection.Open()
            objCommand.CommandText = "UPDATE TP_拡張子 SET " & _
                "処理=@処理, 拡張子=@拡張子 " & _
                "WHERE 拡張子ID=@拡張子ID"

            ' The key parameter is added last because @拡張子ID comes last in the SQL. OleDb matches
            ' by order, so adding the key first would bind it to 処理.
            objCommand.Parameters.Add(New OleDbParameter("@処理", OleDbType.Char))
            objCommand.Parameters("@処理").Value = pstr処理
            objCommand.Parameters.Add(New OleDbParameter("@拡張子", OleDbType.Char))
            objCommand.Parameters("@拡張子").Value = pstr拡張子
            objCommand.Parameters.Add(New OleDbParameter("@拡張子ID", OleDbType.Integer))
            objCommand.Parameters("@拡張子ID").Value = vint拡張子ID

            intRecordCount = objCommand.ExecuteNonQuery()
            If intRecordCount > 0 Then
                Return True
            Else
                GS_ERRMSG("UPDATE拡張子", "が更新出来ませんでした。")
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

End Class
