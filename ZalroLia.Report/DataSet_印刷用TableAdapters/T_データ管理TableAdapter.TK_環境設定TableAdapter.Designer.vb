Namespace DataSet_印刷用TableAdapters

    ' The core of T_データ管理TableAdapter that its Insert and short Update call and no file holds:
    ' the adapter with INSERT and UPDATE commands over the 61 columns of T_データ管理DataTable (in
    ' their order, which is the order of Insert's parameters), and the full Update overload.
    Partial Public Class T_データ管理TableAdapter

        Private _adapter As Global.System.Data.OleDb.OleDbDataAdapter

        Protected Friend ReadOnly Property Adapter() As Global.System.Data.OleDb.OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Dim connection As New Global.System.Data.OleDb.OleDbConnection(My.MySettings.Default.QUAVORO_ManagerConnectionString)
                    Dim columns As String() = (From column As Global.System.Data.DataColumn In New DataSet_印刷用.T_データ管理DataTable().Columns Select "[" & column.ColumnName & "]").ToArray
                    Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter()
                    Me._adapter.InsertCommand = New Global.System.Data.OleDb.OleDbCommand("INSERT INTO [T_データ管理] (" & String.Join(", ", columns) & ") VALUES (" & String.Join(", ", columns.Select(Function(c) "?")) & ")", connection)
                    Me._adapter.UpdateCommand = New Global.System.Data.OleDb.OleDbCommand("UPDATE [T_データ管理] SET " & String.Join(", ", columns.Select(Function(c) c & " = ?")) & " WHERE ([データ管理ID] = ?)", connection)
                    For Each column As String In columns
                        Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter(column, Nothing))
                        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter(column, Nothing))
                    Next
                    Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_データ管理ID", Nothing))
                End If
                Return Me._adapter
            End Get
        End Property

        ' The values are the 61 new column values, then the 61 original ones; the row is found by the
        ' original データ管理ID.
        Public Overloads Overridable Function Update(ByVal ParamArray values() As Object) As Integer
            Dim command As Global.System.Data.OleDb.OleDbCommand = Me.Adapter.UpdateCommand
            For i As Integer = 0 To command.Parameters.Count - 1
                command.Parameters(i).Value = If(values(i), Global.System.DBNull.Value)
            Next
            command.Connection.Open()
            Try
                Return command.ExecuteNonQuery
            Finally
                command.Connection.Close()
            End Try
        End Function
    End Class

    ' The core of TK_環境設定TableAdapter that its Insert and two Updates call and no file holds: the
    ' adapter with INSERT and UPDATE commands over the 78 columns of TK_環境設定DataTable, in their order.
    ' The UPDATE finds the row by its original ID and original values: after the new values and the
    ' original ID, each other column has two parameters, 1 when its original is null, and the original.
    Partial Public Class TK_環境設定TableAdapter

        Private _adapter As Global.System.Data.OleDb.OleDbDataAdapter

        Protected Friend ReadOnly Property Adapter() As Global.System.Data.OleDb.OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Dim connection As New Global.System.Data.OleDb.OleDbConnection(My.MySettings.Default.QUAVORO_ManagerConnectionString)
                    Dim columns As String() = (From column As Global.System.Data.DataColumn In New DataSet_印刷用.TK_環境設定DataTable().Columns Select "[" & column.ColumnName & "]").ToArray
                    Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter()
                    Me._adapter.InsertCommand = New Global.System.Data.OleDb.OleDbCommand("INSERT INTO [TK_環境設定] (" & String.Join(", ", columns) & ") VALUES (" & String.Join(", ", columns.Select(Function(c) "?")) & ")", connection)
                    Me._adapter.UpdateCommand = New Global.System.Data.OleDb.OleDbCommand("UPDATE [TK_環境設定] SET " & String.Join(", ", columns.Select(Function(c) c & " = ?")) & " WHERE ((" & columns(0) & " = ?)" & String.Concat(columns.Skip(1).Select(Function(c) " AND ((? = 1 AND " & c & " IS NULL) OR (" & c & " = ?))")) & ")", connection)
                    For Each column As String In columns
                        Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter(column, Nothing))
                        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter(column, Nothing))
                    Next
                    Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_ID", Nothing))
                    For Each column As String In columns.Skip(1)
                        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_" & column, Nothing))
                        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_" & column, Nothing))
                    Next
                End If
                Return Me._adapter
            End Get
        End Property
    End Class

End Namespace
