''' <summary>
''' Represents the T_環境 settings table, holding a row ID fixed at construction and a Windows Media
''' Player volume, with OleDb methods to delete, test, read, list and update rows. Each method opens
''' its own connection from GF_ConnectionString and runs one statement. It closes the connection in
''' Finally and rethrows failures as cls情報管理Exception. Delete, exist and get filter on the
''' constructor ID, while the list and update statements ignore it and work on the whole table. The
''' update writes whatever was last assigned to pintWindowsMediaPlayer_volume.
''' </summary>
Public Class clsT_環境
#Region "***変数の定義***"
    Private vintID As Integer
    ''' <summary>
    ''' Stored as given with no range check; it stays 0 until assigned, and the update writes that 0
    ''' if nothing is set.
    ''' </summary>
    Private vintWindowsMediaPlayer_volume As Integer
#End Region
#Region "***プロパティの定義***"
    '*****************************************************
    'PROPERTY：IntID()
    '*****************************************************
    Public ReadOnly Property pintID() As Integer
        Get
            Return vintID
        End Get
    End Property
    '*****************************************************
    'PROPERTY：vintWindowsMediaPlayer_volume
    '*****************************************************
    Public Property pintWindowsMediaPlayer_volume() As Integer
        Get
            Return vintWindowsMediaPlayer_volume
        End Get
        Set(ByVal value As Integer)
            vintWindowsMediaPlayer_volume = value
        End Set
    End Property
#End Region
#Region "***コンストラクタの定義***"

    ''' <summary>
    ''' Only the ID is set; the volume starts at 0.
    ''' </summary>
    Public Sub New(ByVal parID As Integer)
        vintID = parID
    End Sub

#End Region
#Region "***メソッドの定義***"
    '**********************************************************************
    'FUNCTION : Function deleteT_環境()
    'PARAMETERS:なし
    'RETURN：True：成功した時、False：それ以外
    'EXCEPTION:
    '**********************************************************************
    Public Function deleteT_環境() As Boolean
        Dim vCONN As New OleDb.OleDbConnection
        Dim vCMD As New OleDb.OleDbCommand

        Try
            vCONN.ConnectionString = GF_ConnectionString()
            vCMD.Connection = vCONN

            vCONN.Open()

            ' The ID comes only from the constructor; the single placeholder binds by position to
            ' the one parameter added below.
            vCMD.CommandText = "DELETE FROM T_環境 WHERE ID=@ID"

            'パラメータ設定する
            vCMD.Parameters.Add(
                New OleDb.OleDbParameter("@ID", OleDb.OleDbType.Integer))

            vCMD.Parameters("@ID").Value = vintID

            '削除処理実行
            Dim vDRCount As Integer = vCMD.ExecuteNonQuery()

            ' Zero deleted rows means no row had this ID; that is reported through GS_ERRMSG and
            ' returned as False instead of thrown.
            If vDRCount > 0 Then
                Return True
            Else
                Call GS_ERRMSG("deleteT_環境", "T_環境が削除出来ませんでした。")
                Return False
            End If
        Catch ex As Exception
            '例外エラー検出
            Throw New cls情報管理Exception(ex.ToString)
        Finally
            ' Finally runs on every exit from the Try, including the Returns and the rethrow, so
            ' the connection is closed in each case.
            If Not vCONN Is Nothing Then
                vCONN.Close()
            End If
        End Try
    End Function
    '**********************************************************************
    'FUNCTION :Function T_環境Exist()
    'PARAMETERS:なし
    'RETURN：True：存在する時、False：それ以外
    'EXCEPTION:
    '**********************************************************************
    Public Function T_環境Exist() As Boolean
        Dim vCONN As New OleDb.OleDbConnection
        Dim vCMD As New OleDb.OleDbCommand
        Dim vDRCount As Integer

        Try
            vCONN.ConnectionString = GF_ConnectionString()
            vCMD.Connection = vCONN

            vCONN.Open()

            ' COUNT(*) yields a single number, so a missing ID reads as 0 and returns False rather
            ' than failing.
            vCMD.CommandText = "SELECT COUNT(*) FROM T_環境 WHERE ID = @ID"

            'パラメータ設定する
            vCMD.Parameters.Add(
                New OleDb.OleDbParameter("@ID", OleDb.OleDbType.Integer))
            vCMD.Parameters("@ID").Value = vintID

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
    'FUNCTION : Function getT_環境()
    'PARAMETERS:なし
    'RETURN：T_環境 の data記録
    'EXCEPTION:
    '**********************************************************************
    Public Function getT_環境(ByRef T_環境Record As DataTable) As Boolean
        Dim vCONN As New OleDb.OleDbConnection
        Dim vCMD As New OleDb.OleDbCommand
        Dim vDA As New OleDb.OleDbDataAdapter

        ' The table is cleared before the Try, so previous rows are dropped even if the query then
        ' fails, and a Nothing table raises outside the wrapping.
        T_環境Record.Clear()
        Try
            vCONN.ConnectionString = GF_ConnectionString()
            vCMD.Connection = vCONN

            vCONN.Open()

            vCMD.CommandText = "SELECT * FROM T_環境 WHERE ID = @ID"

            'パラメータ設定する
            vCMD.Parameters.Add(
                New OleDb.OleDbParameter("@ID", OleDb.OleDbType.Integer))
            vCMD.Parameters("@ID").Value = vintID

            '読み込みSQLを実行する
            vDA.SelectCommand = vCMD
            ' Fill appends the matching rows and adds any columns the table lacks.
            vDA.Fill(T_環境Record)

            If T_環境Record.Rows.Count > 0 Then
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
    'FUNCTION : Function getListT_環境()
    'PARAMETERS:なし
    'RETURN：T_環境 data の記録
    'EXCEPTION:
    '**********************************************************************
    Public Function getListT_環境(ByRef T_環境Record As DataTable) As Boolean
        Dim vCONN As New OleDb.OleDbConnection
        Dim vCMD As New OleDb.OleDbCommand
        Dim vDA As New OleDb.OleDbDataAdapter

        T_環境Record.Clear()
        Try
            vCONN.ConnectionString = GF_ConnectionString()
            vCMD.Connection = vCONN

            vCONN.Open()

            ' With no filter or ORDER BY, every row is returned in whatever order the provider
            ' yields.
            vCMD.CommandText = "SELECT * FROM T_環境"

            '読み込みSQLを実行する
            vDA.SelectCommand = vCMD
            vDA.Fill(T_環境Record)

            If T_環境Record.Rows.Count > 0 Then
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
    'FUNCTION : Function updateT_環境_更新()
    'PARAMETERS:なし
    'RETURN：True：成功した時、False：それ以外
    'EXCEPTION:
    '**********************************************************************
    Public Function updateT_環境_更新() As Boolean
        Dim vCONN As New OleDb.OleDbConnection
        Dim vCMD As New OleDb.OleDbCommand

        Try
            vCONN.ConnectionString = GF_ConnectionString()
            vCMD.Connection = vCONN

            ' The UPDATE has no WHERE clause, so the volume is written to every row of T_環境 and
            ' vintID takes no part; with three rows, the count returned below is 3.
            vCONN.Open()
            '更新sql
            vCMD.CommandText = "UPDATE T_環境 SET " & _
                                "WindowsMediaPlayer_volume=@WindowsMediaPlayer_volume"
            'パラメータ設定する
            vCMD.Parameters.Add(
                   New OleDb.OleDbParameter("@WindowsMediaPlayer_volume", OleDb.OleDbType.Integer))
            ' The value is read through the property, so it is the last assigned volume, or 0.
            vCMD.Parameters("@WindowsMediaPlayer_volume").Value = pintWindowsMediaPlayer_volume

            '更新処理実行
            Dim vDRCount As Integer = vCMD.ExecuteNonQuery()

            ' The count is zero only when no row was matched, which for this unfiltered update
            ' means T_環境 is empty; that case is reported and returned as False.
            If vDRCount > 0 Then
                Return True
            Else
                Call GS_ERRMSG("updateT_環境_更新", "T_環境_更新エラー")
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
