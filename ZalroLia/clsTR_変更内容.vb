' Maps rows of table TR_変更内容, keyed by 変更ID, to an object whose ID is fixed at construction and
' whose date and content strings are set through checking properties. Each database method opens
' its own OleDb connection from GF_ConnectionString, runs one parameterized statement, and closes
' the connection in Finally, so no connection is shared between calls. insert and update read the
' property values, so pstr変更日付 and pstr変更内容 should be set before calling them. Any database error
' is rethrown as cls情報管理Exception carrying the original exception text, while a delete or update
' that touches no row calls GS_ERRMSG and returns False.
Option Strict On
Option Explicit On
Imports System.Data.OleDb

Public Class clsTR_変更内容

    ''' <summary>
    ''' Key set only by the constructor and exposed read-only through pint変更ID; it selects the row
    ''' in delete, exists, get and update.
    ''' </summary>
    Private vint変更ID As Integer
    Private vstr変更日付 As String
    Private vstr変更内容 As String

#Region "プロパティ定義"

    Public ReadOnly Property pint変更ID() As Integer
        Get
            Return vint変更ID
        End Get
    End Property
    Public Property pstr変更日付() As String
        Get
            Return vstr変更日付
        End Get
        Set(ByVal Value As String)
            ' An empty value (VB's = also treats Nothing as equal to "") is not stored: GS_ERRMSG
            ' is called and the field keeps its previous value, which stays Nothing if never set.
            If Value = "" Then
                GS_ERRMSG("pstr変更日付", "変更日付を入力してください")
            Else
                vstr変更日付 = Value
            End If
        End Set
    End Property
    Public Property pstr変更内容() As String
        Get
            Return vstr変更内容
        End Get
        Set(ByVal Value As String)
            ' Same rule as the date setter: an empty value leaves the stored content unchanged.
            If Value = "" Then
                GS_ERRMSG("pstr変更内容", "変更内容を入力してください")
            Else
                vstr変更内容 = Value
            End If
        End Set
    End Property

#End Region

    ''' <summary>
    ''' The ID is the only state set here; date and content stay Nothing until assigned through
    ''' their properties.
    ''' </summary>
    Public Sub New(ByVal par変更ID As Integer)
        vint変更ID = par変更ID
    End Sub
    Public Function delete変更内容() As Boolean
        Dim OLECONN As OleDbConnection
        Dim OLECMD As OleDbCommand
        Dim l_num As Integer
        Try
            OLECONN = New OleDbConnection

            OLECONN.ConnectionString = GF_ConnectionString()
            OLECMD = New OleDbCommand
            OLECMD.Connection = OLECONN
            OLECONN.Open()

            OLECMD.CommandText = "DELETE FROM TR_変更内容 " & _
                                         "WHERE 変更ID=@変更ID"

            ' OleDb binds parameters by position, not by name, so each Add must follow the order
            ' of the placeholders in the SQL text.
            OLECMD.Parameters.Add(New OleDbParameter("@変更ID", OleDbType.Integer))
            OLECMD.Parameters("@変更ID").Value = vint変更ID

            l_num = OLECMD.ExecuteNonQuery

            ' ExecuteNonQuery returns the number of rows affected; 0 means no row had this ID,
            ' which is reported through GS_ERRMSG and returned as False rather than thrown.
            If l_num > 0 Then
                Return True
            Else
                GS_ERRMSG("delete変更内容", "TR_変更内容が削除出来ませんでした。")
                Return False
            End If
        Catch ex As Exception
            Throw New cls情報管理Exception(ex.ToString)
        Finally
            ' Finally also runs after the Return statements inside Try, so the connection is
            ' closed on True, on False and on exceptions; the Nothing check covers a failure
            ' before the connection was created.
            If OLECONN IsNot Nothing Then
                OLECONN.Close()
            End If
        End Try
    End Function
    Public Function 変更内容Exist() As Boolean
        Dim OLECONN As OleDbConnection
        Dim OLECMD As OleDbCommand
        Dim l_num As Integer
        Try
            OLECONN = New OleDbConnection

            OLECONN.ConnectionString = GF_ConnectionString()
            OLECMD = New OleDbCommand
            OLECMD.Connection = OLECONN
            OLECONN.Open()

            OLECMD.CommandText = "SELECT COUNT(*) FROM TR_変更内容 " & _
                                  "WHERE 変更ID = @変更ID"
            OLECMD.Parameters.Add(New OleDbParameter("@変更ID", OleDbType.Integer))
            OLECMD.Parameters("@変更ID").Value = vint変更ID
            ' COUNT(*) always yields exactly one row, so ExecuteScalar returns a number: a count
            ' of 1 gives True, 0 gives False.
            l_num = CType(OLECMD.ExecuteScalar, Integer)
            If l_num > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New cls情報管理Exception(ex.ToString)
        Finally
            If OLECONN IsNot Nothing Then
                OLECONN.Close()
            End If
        End Try
    End Function
    ''' <summary>
    ''' Fills the caller's table with the rows for this object's ID and returns whether any were
    ''' found. The table is cleared first because Fill appends rows; since the clearing runs before
    ''' Try, a Nothing table fails with an error that is not wrapped in cls情報管理Exception.
    ''' </summary>
    Public Function get変更内容(ByRef 変更内容Record As DataTable) As Boolean
        Dim OLECONN As OleDbConnection
        Dim OLECMD As OleDbCommand
        Dim OLEADP As OleDbDataAdapter

        OLECONN = New OleDbConnection
        OLECMD = New OleDbCommand
        OLEADP = New OleDbDataAdapter
        変更内容Record.Clear()

        Try
            OLECONN.ConnectionString = GF_ConnectionString()
            OLECMD.Connection = OLECONN
            OLECONN.Open()

            OLECMD.CommandText = "SELECT * FROM TR_変更内容 " & _
                               "WHERE 変更ID = @変更ID"
            OLECMD.Parameters.Add(New OleDbParameter("@変更ID", OleDbType.Integer))
            OLECMD.Parameters("@変更ID").Value = vint変更ID
            OLEADP.SelectCommand = OLECMD
            OLEADP.Fill(変更内容Record)

            If 変更内容Record.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New cls情報管理Exception(ex.ToString)
        Finally
            If OLECONN IsNot Nothing Then
                OLECONN.Close()
            End If
        End Try
    End Function

    ''' <summary>
    ''' Same as get変更内容 but looks up the ID passed in L_変更ID instead of the constructor's ID, so one
    ''' instance can read any row.
    ''' </summary>
    Public Function get変更内容_ID(ByRef 変更内容Record As DataTable, ByVal L_変更ID As Long) As Boolean
        Dim OLECONN As OleDbConnection
        Dim OLECMD As OleDbCommand
        Dim OLEADP As OleDbDataAdapter
        Dim Sql As String

        OLECONN = New OleDbConnection
        OLECMD = New OleDbCommand
        OLEADP = New OleDbDataAdapter

        変更内容Record.Clear()

        Sql = "SELECT * FROM TR_変更内容 WHERE 変更ID = @変更ID"

        Try
            OLECONN.ConnectionString = GF_ConnectionString()
            OLECMD.Connection = OLECONN
            OLECONN.Open()

            OLECMD.CommandText = Sql
            OLECMD.Parameters.Add(New OleDbParameter("@変更ID", OleDbType.Integer))
            OLECMD.Parameters("@変更ID").Value = L_変更ID
            OLEADP.SelectCommand = OLECMD

            OLEADP.Fill(変更内容Record)

            If 変更内容Record.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New cls情報管理Exception(ex.ToString)
        Finally
            If OLECONN IsNot Nothing Then
                OLECONN.Close()
            End If
        End Try
    End Function
    ''' <summary>
    ''' Loads every row of the table ordered by 変更ID, with no parameters; an empty table returns
    ''' False rather than raising an error.
    ''' </summary>
    Public Function getList変更内容(ByRef 変更内容Record As DataTable) As Boolean
        Dim OLECONN As OleDbConnection
        Dim OLECMD As OleDbCommand
        Dim OLEADP As OleDbDataAdapter

        OLECONN = New OleDbConnection
        OLECMD = New OleDbCommand
        OLEADP = New OleDbDataAdapter
        変更内容Record.Clear()

        Try
            OLECONN.ConnectionString = GF_ConnectionString()
            OLECMD.Connection = OLECONN
            OLECONN.Open()

            OLECMD.CommandText = "SELECT * FROM TR_変更内容 order by 変更ID"
            OLEADP.SelectCommand = OLECMD
            OLEADP.Fill(変更内容Record)

            If 変更内容Record.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New cls情報管理Exception(ex.ToString)
        Finally
            If OLECONN IsNot Nothing Then
                OLECONN.Close()
            End If
        End Try
    End Function
    ''' <summary>
    ''' Inserts a row from the current property values; with no row-count check, it returns True
    ''' whenever ExecuteNonQuery does not throw.
    ''' </summary>
    Public Function insert変更内容() As Boolean
        Dim OLECONN As OleDbConnection
        Dim OLECMD As OleDbCommand

        OLECONN = New OleDbConnection
        OLECMD = New OleDbCommand

        Try
            OLECONN = New OleDbConnection

            OLECONN.ConnectionString = GF_ConnectionString()
            OLECMD.Connection = OLECONN
            OLECONN.Open()

            OLECMD.CommandText = "INSERT INTO TR_変更内容(変更ID, 変更日付, 変更内容 ) " & _
                                          "VALUES(@変更ID, @変更日付, @変更内容 )"

            ' Parameters are added in the column order of the VALUES list, matching OleDb's
            ' positional binding.
            OLECMD.Parameters.Add(New OleDbParameter("@変更ID", OleDbType.Char))
            OLECMD.Parameters("@変更ID").Value = pint変更ID

            OLECMD.Parameters.Add(New OleDbParameter("@変更日付", OleDbType.Char))
            OLECMD.Parameters("@変更日付").Value = pstr変更日付

            OLECMD.Parameters.Add(New OleDbParameter("@変更内容", OleDbType.Char))
            OLECMD.Parameters("@変更内容").Value = pstr変更内容
            OLECMD.ExecuteNonQuery()
            Return True

        Catch ex As Exception
            Throw New cls情報管理Exception(ex.ToString)

        Finally
            If OLECONN IsNot Nothing Then
                OLECONN.Close()
            End If
        End Try

    End Function
    ''' <summary>
    ''' Rewrites the date and content of the row with this ID; the ID itself is never changed by
    ''' this statement.
    ''' </summary>
    Public Function update変更内容() As Boolean
        Dim OLECONN As OleDbConnection
        Dim OLECMD As OleDbCommand
        Dim l_num As Integer
        Try
            OLECONN = New OleDbConnection

            OLECONN.ConnectionString = GF_ConnectionString()
            OLECMD = New OleDbCommand
            OLECMD.Connection = OLECONN
            OLECONN.Open()

            OLECMD.CommandText = "UPDATE TR_変更内容 SET 変更日付=@変更日付, 変更内容=@変更内容 " & _
                                          "WHERE 変更ID=@変更ID"

            OLECMD.Parameters.Add(New OleDbParameter("@変更日付", OleDbType.Char))
            OLECMD.Parameters("@変更日付").Value = pstr変更日付

            OLECMD.Parameters.Add(New OleDbParameter("@変更内容", OleDbType.Char))
            OLECMD.Parameters("@変更内容").Value = pstr変更内容

            ' The key is added last because its placeholder comes last in the SQL, after the two
            ' SET values; moving it earlier would bind values to the wrong placeholders.
            OLECMD.Parameters.Add(New OleDbParameter("@変更ID", OleDbType.Integer))
            OLECMD.Parameters("@変更ID").Value = vint変更ID

            l_num = OLECMD.ExecuteNonQuery

            ' As in delete, zero affected rows means no matching ID, reported through GS_ERRMSG
            ' and returned as False.
            If l_num > 0 Then
                Return True
            Else
                GS_ERRMSG("update変更内容", "TR_変更内容が更新出来ませんでした。")
                Return False
            End If
        Catch ex As Exception
            Throw New cls情報管理Exception(ex.ToString)
        Finally
            If OLECONN IsNot Nothing Then
                OLECONN.Close()
            End If
        End Try
    End Function
End Class
