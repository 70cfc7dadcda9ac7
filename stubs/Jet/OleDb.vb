' Stand-in for System.Data.OleDb with the Microsoft.Jet.OLEDB.4.0 provider, used off Windows
' (Mono's OleDb throws NotImplementedException). The classes keep the OleDb names and hand the
' work to SQLite through Mono.Data.Sqlite; JetSql.vb translates the SQL.
Imports System.Collections
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data.Common
Imports System.Globalization
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Enum OleDbType
        Empty = 0
        SmallInt = 2
        [Integer] = 3
        [Single] = 4
        [Double] = 5
        Currency = 6
        [Date] = 7
        BSTR = 8
        [Error] = 10
        [Boolean] = 11
        [Variant] = 12
        [Decimal] = 14
        TinyInt = 16
        UnsignedTinyInt = 17
        UnsignedSmallInt = 18
        UnsignedInt = 19
        BigInt = 20
        UnsignedBigInt = 21
        Filetime = 64
        Guid = 72
        Binary = 128
        [Char] = 129
        WChar = 130
        Numeric = 131
        DBDate = 133
        DBTime = 134
        DBTimeStamp = 135
        VarChar = 200
        LongVarChar = 201
        VarWChar = 202
        LongVarWChar = 203
        VarBinary = 204
        LongVarBinary = 205
    End Enum

    ''' <summary>A connection to one Jet database file (a SQLite file here).</summary>
    Public NotInheritable Class OleDbConnection
        Inherits DbConnection
        Implements ICloneable

        Private _connectionString As String = ""
        Private _state As ConnectionState = ConnectionState.Closed
        Friend Inner As SqliteConnection

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public Overrides Property ConnectionString As String
            Get
                Return _connectionString
            End Get
            Set(ByVal value As String)
                ' The string is stored as it stands, even while the connection is open.
                ' OleDbConnection rejects a change on an open connection and rejects a malformed
                ' string.
                _connectionString = If(value, "")
            End Set
        End Property

        Public Overrides ReadOnly Property DataSource As String
            Get
                Return Setting("Data Source")
            End Get
        End Property

        Public Overrides ReadOnly Property Database As String
            Get
                Return ""
            End Get
        End Property

        Public ReadOnly Property Provider As String
            Get
                Return Setting("Provider")
            End Get
        End Property

        Public Overrides ReadOnly Property ServerVersion As String
            Get
                ' A fixed string is returned whether the connection is open or not, while
                ' OleDbConnection throws InvalidOperationException when it is closed.
                Return "04.00.0000"
            End Get
        End Property

        Public Overrides ReadOnly Property State As ConnectionState
            Get
                Return _state
            End Get
        End Property

        ''' <summary>A value of the connection string (keys without case; the Jet options are accepted and not needed).</summary>
        Private Function Setting(ByVal key As String) As String
            For Each part As String In _connectionString.Split(";"c)
                Dim eq As Integer = part.IndexOf("="c)
                If eq > 0 AndAlso String.Equals(part.Substring(0, eq).Trim(), key, StringComparison.OrdinalIgnoreCase) Then
                    Return part.Substring(eq + 1).Trim().Trim(""""c)
                End If
            Next
            Return ""
        End Function

        Public Overrides Sub Open()
            If _state = ConnectionState.Open Then Throw New InvalidOperationException("The connection is already open.")
            ' Only Data Source is read and the Provider key is never checked, whereas
            ' OleDbConnection requires a Provider in the connection string.
            Inner = JetSql.OpenDatabase(DataSource)
            _state = ConnectionState.Open
            OnStateChange(New StateChangeEventArgs(ConnectionState.Closed, ConnectionState.Open))
        End Sub

        Public Overrides Sub Close()
            If Inner IsNot Nothing Then
                Inner.Close()
                Inner.Dispose()
                Inner = Nothing
            End If
            If _state = ConnectionState.Open Then
                _state = ConnectionState.Closed
                OnStateChange(New StateChangeEventArgs(ConnectionState.Open, ConnectionState.Closed))
            End If
        End Sub

        Public Overrides Sub ChangeDatabase(ByVal databaseName As String)
            Throw New NotSupportedException()
        End Sub

        Protected Overrides Function BeginDbTransaction(ByVal isolationLevel As IsolationLevel) As DbTransaction
            ' The isolationLevel argument is ignored here. On a closed connection Inner is
            ' Nothing, so this fails with NullReferenceException, where OleDbConnection throws
            ' InvalidOperationException.
            Return New OleDbTransaction(Me, Inner.BeginTransaction())
        End Function

        Public Shadows Function BeginTransaction() As OleDbTransaction
            Return CType(BeginDbTransaction(IsolationLevel.Unspecified), OleDbTransaction)
        End Function

        Public Shadows Function CreateCommand() As OleDbCommand
            Return New OleDbCommand("", Me)
        End Function

        Protected Overrides Function CreateDbCommand() As DbCommand
            Return CreateCommand()
        End Function

        Public Function Clone() As Object Implements ICloneable.Clone
            Return New OleDbConnection(_connectionString)
        End Function

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then Close()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    Public NotInheritable Class OleDbTransaction
        Inherits DbTransaction

        Private ReadOnly _connection As OleDbConnection
        Friend ReadOnly Inner As SqliteTransaction

        Friend Sub New(ByVal connection As OleDbConnection, ByVal inner As SqliteTransaction)
            _connection = connection
            Me.Inner = inner
        End Sub

        Public Shadows ReadOnly Property Connection As OleDbConnection
            Get
                Return _connection
            End Get
        End Property

        Protected Overrides ReadOnly Property DbConnection As DbConnection
            Get
                Return _connection
            End Get
        End Property

        Public Overrides ReadOnly Property IsolationLevel As IsolationLevel
            Get
                Return Inner.IsolationLevel
            End Get
        End Property

        Public Overrides Sub Commit()
            Inner.Commit()
        End Sub

        Public Overrides Sub Rollback()
            Inner.Rollback()
        End Sub
    End Class

    Public NotInheritable Class OleDbParameter
        Inherits DbParameter
        Implements ICloneable

        Private _name As String = ""
        Private _type As OleDbType = OleDbType.VarWChar
        Private _value As Object
        Private _direction As ParameterDirection = ParameterDirection.Input
        Private _sourceColumn As String = ""
        Private _sourceVersion As DataRowVersion = DataRowVersion.Current

        Public Sub New()
        End Sub

        ''' <summary>
        ''' The type stays VarWChar whatever the value is, so SqliteValue passes the value on nearly
        ''' unchanged. OleDbParameter instead infers OleDbType from the value it is given.
        ''' </summary>
        Public Sub New(ByVal name As String, ByVal value As Object)
            _name = name
            _value = value
        End Sub

        Public Sub New(ByVal name As String, ByVal dataType As OleDbType)
            _name = name
            _type = dataType
        End Sub

        Public Sub New(ByVal name As String, ByVal dataType As OleDbType, ByVal size As Integer)
            Me.New(name, dataType)
            Me.Size = size
        End Sub

        Public Sub New(ByVal name As String, ByVal dataType As OleDbType, ByVal size As Integer, ByVal srcColumn As String)
            Me.New(name, dataType, size)
            _sourceColumn = srcColumn
        End Sub

        Public Sub New(ByVal parameterName As String, ByVal dbType As OleDbType, ByVal size As Integer, ByVal direction As ParameterDirection,
                       ByVal precision As Byte, ByVal scale As Byte, ByVal srcColumn As String, ByVal srcVersion As DataRowVersion,
                       ByVal sourceColumnNullMapping As Boolean, ByVal value As Object)
            Me.New(parameterName, dbType, size, srcColumn)
            _direction = direction
            Me.Precision = precision
            Me.Scale = scale
            _sourceVersion = srcVersion
            Me.SourceColumnNullMapping = sourceColumnNullMapping
            _value = value
        End Sub

        Public Property OleDbType As OleDbType
            Get
                Return _type
            End Get
            Set(ByVal value As OleDbType)
                _type = value
            End Set
        End Property

        ''' <summary>
        ''' Types not listed, such as Guid, Binary and VarChar, read as String here, while
        ''' OleDbParameter maps them to Guid, Binary and AnsiString.
        ''' </summary>
        Public Overrides Property DbType As DbType
            Get
                Select Case _type
                    Case OleDbType.Integer : Return DbType.Int32
                    Case OleDbType.SmallInt : Return DbType.Int16
                    Case OleDbType.BigInt : Return DbType.Int64
                    Case OleDbType.Double : Return DbType.Double
                    Case OleDbType.Single : Return DbType.Single
                    Case OleDbType.Decimal, OleDbType.Numeric, OleDbType.Currency : Return DbType.Decimal
                    Case OleDbType.Boolean : Return DbType.Boolean
                    Case OleDbType.Date, OleDbType.DBDate, OleDbType.DBTimeStamp : Return DbType.DateTime
                    Case Else : Return DbType.String
                End Select
            End Get
            Set(ByVal value As DbType)
                ' Currency, Date and DateTime collapse to Decimal and Date here, while
                ' OleDbParameter keeps them apart as Currency, DBDate and DBTimeStamp.
                Select Case value
                    Case DbType.Int32 : _type = OleDbType.Integer
                    Case DbType.Int16 : _type = OleDbType.SmallInt
                    Case DbType.Int64 : _type = OleDbType.BigInt
                    Case DbType.Double : _type = OleDbType.Double
                    Case DbType.Single : _type = OleDbType.Single
                    Case DbType.Decimal, DbType.Currency : _type = OleDbType.Decimal
                    Case DbType.Boolean : _type = OleDbType.Boolean
                    Case DbType.Date, DbType.DateTime : _type = OleDbType.Date
                    Case Else : _type = OleDbType.VarWChar
                End Select
            End Set
        End Property

        Public Overrides Sub ResetDbType()
            ' OleDbParameter's ResetDbType goes back to inferring the type from Value, while here
            ' the type is always reset to VarWChar.
            _type = OleDbType.VarWChar
        End Sub

        Public Overrides Property Direction As ParameterDirection
            Get
                Return _direction
            End Get
            Set(ByVal value As ParameterDirection)
                _direction = value
            End Set
        End Property

        Public Overrides Property IsNullable As Boolean

        Public Overrides Property ParameterName As String
            Get
                Return _name
            End Get
            Set(ByVal value As String)
                _name = If(value, "")
            End Set
        End Property

        Public Overrides Property Size As Integer

        Public Overrides Property SourceColumn As String
            Get
                Return _sourceColumn
            End Get
            Set(ByVal value As String)
                _sourceColumn = If(value, "")
            End Set
        End Property

        Public Overrides Property SourceColumnNullMapping As Boolean

        Public Overrides Property SourceVersion As DataRowVersion
            Get
                Return _sourceVersion
            End Get
            Set(ByVal value As DataRowVersion)
                _sourceVersion = value
            End Set
        End Property

        Public Overrides Property Value As Object
            Get
                Return _value
            End Get
            Set(ByVal value As Object)
                _value = value
            End Set
        End Property

        ''' <summary>The value as SQLite stores it: Jet converts a value to the parameter's type.</summary>
        Friend Function SqliteValue() As Object
            Dim v As Object = _value
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return DBNull.Value
            If TypeOf v Is [Enum] Then v = Convert.ToInt64(v, CultureInfo.InvariantCulture)
            Try
                Select Case _type
                    Case OleDbType.Boolean
                        Return If(Convert.ToBoolean(v, CultureInfo.CurrentCulture), 1L, 0L)
                    Case OleDbType.Integer, OleDbType.SmallInt, OleDbType.BigInt, OleDbType.TinyInt
                        If TypeOf v Is String AndAlso CStr(v).Trim() = "" Then Return DBNull.Value
                        If TypeOf v Is Boolean Then Return If(CBool(v), -1L, 0L)
                        Dim d As Double = Convert.ToDouble(v, CultureInfo.CurrentCulture)
                        If d = Math.Floor(d) Then Return CLng(d)
                        Return d
                    Case OleDbType.Double, OleDbType.Single, OleDbType.Decimal, OleDbType.Numeric, OleDbType.Currency
                        If TypeOf v Is String AndAlso CStr(v).Trim() = "" Then Return DBNull.Value
                        If TypeOf v Is Boolean Then Return If(CBool(v), -1.0R, 0.0R)
                        Return Convert.ToDouble(v, CultureInfo.CurrentCulture)
                    Case OleDbType.Date, OleDbType.DBDate, OleDbType.DBTimeStamp
                        If TypeOf v Is String AndAlso CStr(v).Trim() = "" Then Return DBNull.Value
                        Return Convert.ToDateTime(v, CultureInfo.CurrentCulture)
                End Select
            Catch ex As FormatException
            Catch ex As InvalidCastException
            End Try
            If TypeOf v Is Decimal Then Return Convert.ToDouble(v, CultureInfo.InvariantCulture)
            If TypeOf v Is Boolean Then Return If(CBool(v), 1L, 0L)
            Return v
        End Function

        Public Function Clone() As Object Implements ICloneable.Clone
            Return New OleDbParameter(_name, _type, Size, _direction, Precision, Scale, _sourceColumn, _sourceVersion, SourceColumnNullMapping, _value)
        End Function

        Public Overrides Function ToString() As String
            Return _name
        End Function
    End Class

    Public NotInheritable Class OleDbParameterCollection
        Inherits DbParameterCollection

        Private ReadOnly _items As New List(Of OleDbParameter)

        Friend Sub New()
        End Sub

        Default Public Shadows Property Item(ByVal index As Integer) As OleDbParameter
            Get
                Return _items(index)
            End Get
            Set(ByVal value As OleDbParameter)
                _items(index) = value
            End Set
        End Property

        Default Public Shadows Property Item(ByVal parameterName As String) As OleDbParameter
            Get
                Dim i As Integer = IndexOf(parameterName)
                If i < 0 Then Throw New IndexOutOfRangeException("An OleDbParameter with ParameterName '" & parameterName & "' is not contained by this OleDbParameterCollection.")
                Return _items(i)
            End Get
            Set(ByVal value As OleDbParameter)
                _items(IndexOf(parameterName)) = value
            End Set
        End Property

        Public Overloads Function Add(ByVal value As OleDbParameter) As OleDbParameter
            ' No check is made here for Nothing or for a parameter already held by another
            ' collection, while OleDbParameterCollection throws in both cases.
            _items.Add(value)
            Return value
        End Function

        Public Overloads Function Add(ByVal parameterName As String, ByVal oleDbType As OleDbType) As OleDbParameter
            Return Add(New OleDbParameter(parameterName, oleDbType))
        End Function

        Public Overloads Function Add(ByVal parameterName As String, ByVal oleDbType As OleDbType, ByVal size As Integer) As OleDbParameter
            Return Add(New OleDbParameter(parameterName, oleDbType, size))
        End Function

        Public Overloads Function Add(ByVal parameterName As String, ByVal oleDbType As OleDbType, ByVal size As Integer, ByVal sourceColumn As String) As OleDbParameter
            Return Add(New OleDbParameter(parameterName, oleDbType, size, sourceColumn))
        End Function

        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As OleDbParameter
            Return Add(New OleDbParameter(parameterName, value))
        End Function

        Public Overloads Overrides Function Add(ByVal value As Object) As Integer
            _items.Add(CType(value, OleDbParameter))
            Return _items.Count - 1
        End Function

        Public Overrides Sub AddRange(ByVal values As Array)
            For Each v As Object In values
                Add(v)
            Next
        End Sub

        Public Overrides Sub Clear()
            _items.Clear()
        End Sub

        Public Overrides Function Contains(ByVal value As Object) As Boolean
            Return _items.Contains(TryCast(value, OleDbParameter))
        End Function

        Public Overrides Function Contains(ByVal value As String) As Boolean
            Return IndexOf(value) >= 0
        End Function

        Public Overrides Sub CopyTo(ByVal array As Array, ByVal index As Integer)
            CType(_items, ICollection).CopyTo(array, index)
        End Sub

        Public Overrides ReadOnly Property Count As Integer
            Get
                Return _items.Count
            End Get
        End Property

        Public Overrides Function GetEnumerator() As IEnumerator
            Return _items.GetEnumerator()
        End Function

        Protected Overrides Function GetParameter(ByVal index As Integer) As DbParameter
            Return _items(index)
        End Function

        Protected Overrides Function GetParameter(ByVal parameterName As String) As DbParameter
            Return Item(parameterName)
        End Function

        Public Overrides Function IndexOf(ByVal value As Object) As Integer
            Return _items.IndexOf(TryCast(value, OleDbParameter))
        End Function

        Public Overrides Function IndexOf(ByVal parameterName As String) As Integer
            For i As Integer = 0 To _items.Count - 1
                If String.Equals(_items(i).ParameterName, parameterName, StringComparison.OrdinalIgnoreCase) Then Return i
            Next
            Return -1
        End Function

        Public Overrides Sub Insert(ByVal index As Integer, ByVal value As Object)
            _items.Insert(index, CType(value, OleDbParameter))
        End Sub

        Public Overrides Sub Remove(ByVal value As Object)
            _items.Remove(CType(value, OleDbParameter))
        End Sub

        Public Overrides Sub RemoveAt(ByVal index As Integer)
            _items.RemoveAt(index)
        End Sub

        Public Overrides Sub RemoveAt(ByVal parameterName As String)
            _items.RemoveAt(IndexOf(parameterName))
        End Sub

        Protected Overrides Sub SetParameter(ByVal index As Integer, ByVal value As DbParameter)
            _items(index) = CType(value, OleDbParameter)
        End Sub

        Protected Overrides Sub SetParameter(ByVal parameterName As String, ByVal value As DbParameter)
            _items(IndexOf(parameterName)) = CType(value, OleDbParameter)
        End Sub

        Public Overrides ReadOnly Property SyncRoot As Object
            Get
                Return CType(_items, ICollection).SyncRoot
            End Get
        End Property
    End Class

    ''' <summary>A Jet command: the SQL is translated, and the parameters are bound by position.</summary>
    Public NotInheritable Class OleDbCommand
        Inherits DbCommand
        Implements ICloneable

        Private _connection As OleDbConnection
        Private _transaction As OleDbTransaction
        Private ReadOnly _parameters As New OleDbParameterCollection()
        Private _commandText As String = ""

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String)
            CommandText = cmdText
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            CommandText = cmdText
            _connection = connection
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection, ByVal transaction As OleDbTransaction)
            Me.New(cmdText, connection)
            _transaction = transaction
        End Sub

        Public Overrides Property CommandText As String
            Get
                Return _commandText
            End Get
            Set(ByVal value As String)
                _commandText = If(value, "")
            End Set
        End Property

        Public Overrides Property CommandTimeout As Integer = 30
        ''' <summary>
        ''' CommandType is stored but never read, so CommandText is always translated as SQL. OleDb
        ''' instead takes the text as a procedure name for StoredProcedure and as a table name for
        ''' TableDirect.
        ''' </summary>
        Public Overrides Property CommandType As CommandType = CommandType.Text
        Public Overrides Property DesignTimeVisible As Boolean = True
        Public Overrides Property UpdatedRowSource As UpdateRowSource = UpdateRowSource.Both

        Public Shadows Property Connection As OleDbConnection
            Get
                Return _connection
            End Get
            Set(ByVal value As OleDbConnection)
                _connection = value
            End Set
        End Property

        Protected Overrides Property DbConnection As DbConnection
            Get
                Return _connection
            End Get
            Set(ByVal value As DbConnection)
                _connection = CType(value, OleDbConnection)
            End Set
        End Property

        Public Shadows Property Transaction As OleDbTransaction
            Get
                Return _transaction
            End Get
            Set(ByVal value As OleDbTransaction)
                _transaction = value
            End Set
        End Property

        Protected Overrides Property DbTransaction As DbTransaction
            Get
                Return _transaction
            End Get
            Set(ByVal value As DbTransaction)
                _transaction = CType(value, OleDbTransaction)
            End Set
        End Property

        Public Shadows ReadOnly Property Parameters As OleDbParameterCollection
            Get
                Return _parameters
            End Get
        End Property

        Protected Overrides ReadOnly Property DbParameterCollection As DbParameterCollection
            Get
                Return _parameters
            End Get
        End Property

        ''' <summary>
        ''' Cancel does nothing here, while OleDbCommand tries to cancel the running command.
        ''' </summary>
        Public Overrides Sub Cancel()
        End Sub

        Public Overrides Sub Prepare()
        End Sub

        Protected Overrides Function CreateDbParameter() As DbParameter
            Return New OleDbParameter()
        End Function

        Public Shadows Function CreateParameter() As OleDbParameter
            Return New OleDbParameter()
        End Function

        ''' <summary>
        ''' Makes the SQLite command for the translated statement and hands it to work; a
        ''' qualifier that Jet resolves through a saved query is dropped on retry. The command is
        ''' disposed unless work keeps it (a reader does).
        ''' </summary>
        Private Function Run(Of T)(ByVal work As Func(Of SqliteCommand, T), Optional ByVal keep As Boolean = False) As T
            If _connection Is Nothing OrElse _connection.Inner Is Nothing Then
                Throw New InvalidOperationException("The command requires an open and available Connection. The connection's current state is closed.")
            End If
            Dim count As Integer
            Dim sql As String = JetSql.Translate(_commandText, count)
            ' OleDb reports a missing parameter value as an OleDbException, not as
            ' InvalidOperationException.
            If count > _parameters.Count Then
                Throw New InvalidOperationException("No value given for one or more required parameters.")
            End If
            Do
                Dim cmd As New SqliteCommand(sql, _connection.Inner)
                ' No check is made that a command on a connection with a pending transaction has
                ' that transaction set, while OleDbCommand throws InvalidOperationException in
                ' that case.
                If _transaction IsNot Nothing Then cmd.Transaction = _transaction.Inner
                For i As Integer = 0 To count - 1
                    cmd.Parameters.Add(New SqliteParameter("@p" & (i + 1).ToString(CultureInfo.InvariantCulture), _parameters(i).SqliteValue()))
                Next
                Dim ok As Boolean = False
                Try
                    Dim result As T = work(cmd)
                    ok = True
                    Return result
                Catch ex As SqliteException
                    Dim retry As String = JetSql.StripQualifier(sql, ex.Message)
                    ' Errors reach the caller as SqliteException, never as OleDbException, so code
                    ' that catches OleDbException does not see them.
                    If retry Is Nothing Then Throw
                    sql = retry
                Finally
                    If Not (ok AndAlso keep) Then cmd.Dispose()
                End Try
            Loop
        End Function

        Public Overrides Function ExecuteNonQuery() As Integer
            Return Run(Function(cmd) cmd.ExecuteNonQuery())
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Return Run(Function(cmd)
                           Using r As SqliteDataReader = cmd.ExecuteReader()
                               If Not r.Read() OrElse r.FieldCount = 0 Then Return Nothing
                               Return OleDbDataReader.Convert(r, 0)
                           End Using
                       End Function)
        End Function

        Public Shadows Function ExecuteReader() As OleDbDataReader
            Return ExecuteReader(CommandBehavior.Default)
        End Function

        Public Shadows Function ExecuteReader(ByVal behavior As CommandBehavior) As OleDbDataReader
            Dim closeConnection As OleDbConnection = If((behavior And CommandBehavior.CloseConnection) <> 0, _connection, Nothing)
            Return Run(Function(cmd) New OleDbDataReader(cmd, cmd.ExecuteReader(behavior And Not (CommandBehavior.CloseConnection Or CommandBehavior.SequentialAccess)), closeConnection), True)
        End Function

        Protected Overrides Function ExecuteDbDataReader(ByVal behavior As CommandBehavior) As DbDataReader
            Return ExecuteReader(behavior)
        End Function

        Public Function Clone() As Object Implements ICloneable.Clone
            Dim c As New OleDbCommand(_commandText, _connection, _transaction)
            For Each p As OleDbParameter In _parameters
                c.Parameters.Add(CType(p.Clone(), OleDbParameter))
            Next
            Return c
        End Function

    End Class

    ''' <summary>
    ''' Rows of a Jet query, read from SQLite. They are read all at once and the file let go, since Jet lets
    ''' another connection write a table while its rows are being read (SQLite would keep it locked).
    ''' </summary>
    Public NotInheritable Class OleDbDataReader
        Inherits DbDataReader

        Private ReadOnly _command As SqliteCommand
        Private ReadOnly _closeConnection As OleDbConnection
        Private ReadOnly _names As String()
        Private ReadOnly _types As Type()
        Private ReadOnly _typeNames As String()
        Private ReadOnly _schema As DataTable
        Private ReadOnly _recordsAffected As Integer
        Private ReadOnly _rows As New List(Of Object())
        Private _index As Integer = -1
        Private _closed As Boolean

        Friend Sub New(ByVal command As SqliteCommand, ByVal inner As SqliteDataReader, ByVal closeConnection As OleDbConnection)
            _command = command
            _closeConnection = closeConnection
            Using inner
                Dim n As Integer = inner.FieldCount
                _names = Enumerable.Range(0, n).Select(Function(i) inner.GetName(i)).ToArray()
                _types = Enumerable.Range(0, n).Select(Function(i) inner.GetFieldType(i)).ToArray()
                _typeNames = Enumerable.Range(0, n).Select(Function(i) inner.GetDataTypeName(i)).ToArray()
                _schema = If(n = 0, Nothing, inner.GetSchemaTable())
                Do While inner.Read()
                    _rows.Add(Enumerable.Range(0, n).Select(Function(i) Convert(inner, i)).ToArray())
                Loop
                _recordsAffected = inner.RecordsAffected
            End Using
        End Sub

        ''' <summary>A value as Jet gives it: a date stored as text in another layout is read by the locale.</summary>
        Friend Shared Function Convert(ByVal r As SqliteDataReader, ByVal i As Integer) As Object
            Try
                Return r.GetValue(i)
            Catch ex As FormatException
                Dim d As DateTime
                Dim s As String = r.GetString(i)
                If DateTime.TryParse(s, CultureInfo.CurrentCulture, DateTimeStyles.None, d) Then Return d
                Return s
            End Try
        End Function

        Public Overrides ReadOnly Property Depth As Integer
            Get
                Return 0
            End Get
        End Property

        Public Overrides ReadOnly Property FieldCount As Integer
            Get
                Return _names.Length
            End Get
        End Property

        Public Overrides ReadOnly Property HasRows As Boolean
            Get
                Return _rows.Count > 0
            End Get
        End Property

        Public Overrides ReadOnly Property IsClosed As Boolean
            Get
                Return _closed
            End Get
        End Property

        Public Overrides ReadOnly Property RecordsAffected As Integer
            Get
                Return _recordsAffected
            End Get
        End Property

        Default Public Overrides ReadOnly Property Item(ByVal ordinal As Integer) As Object
            Get
                Return GetValue(ordinal)
            End Get
        End Property

        Default Public Overrides ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return GetValue(GetOrdinal(name))
            End Get
        End Property

        Public Overrides Sub Close()
            _closed = True
            _command.Dispose()
            If _closeConnection IsNot Nothing Then _closeConnection.Close()
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso Not _closed Then Close()
            MyBase.Dispose(disposing)
        End Sub

        Public Overrides Function Read() As Boolean
            ' Read keeps working after Close here, while OleDbDataReader throws
            ' InvalidOperationException on a closed reader.
            _index += 1
            Return _index < _rows.Count
        End Function

        Public Overrides Function NextResult() As Boolean
            Return False
        End Function

        Public Overrides Function GetName(ByVal ordinal As Integer) As String
            Return _names(ordinal)
        End Function

        Public Overrides Function GetOrdinal(ByVal name As String) As Integer
            Dim i As Integer = Array.FindIndex(_names, Function(n) String.Equals(n, name, StringComparison.OrdinalIgnoreCase))
            If i < 0 Then Throw New IndexOutOfRangeException(name)
            Return i
        End Function

        Public Overrides Function GetDataTypeName(ByVal ordinal As Integer) As String
            Return _typeNames(ordinal)
        End Function

        Public Overrides Function GetFieldType(ByVal ordinal As Integer) As Type
            Return _types(ordinal)
        End Function

        Public Overrides Function GetSchemaTable() As DataTable
            Return _schema
        End Function

        Public Overrides Function GetValue(ByVal ordinal As Integer) As Object
            ' Before the first Read, or after the last one, this indexes outside the row list and
            ' throws ArgumentOutOfRangeException, while OleDbDataReader throws
            ' InvalidOperationException.
            Return _rows(_index)(ordinal)
        End Function

        Public Overrides Function GetValues(ByVal values() As Object) As Integer
            Dim n As Integer = Math.Min(values.Length, FieldCount)
            For i As Integer = 0 To n - 1
                values(i) = GetValue(i)
            Next
            Return n
        End Function

        Public Overrides Function IsDBNull(ByVal ordinal As Integer) As Boolean
            Return GetValue(ordinal) Is DBNull.Value
        End Function

        Public Overrides Function GetBoolean(ByVal ordinal As Integer) As Boolean
            ' The typed getters convert with Convert here, so GetInt32 on the text '12' gives 12.
            ' OleDbDataReader performs no conversion and throws InvalidCastException when the
            ' stored type differs.
            Return System.Convert.ToBoolean(GetValue(ordinal), CultureInfo.InvariantCulture)
        End Function

        Public Overrides Function GetByte(ByVal ordinal As Integer) As Byte
            Return System.Convert.ToByte(GetValue(ordinal), CultureInfo.InvariantCulture)
        End Function

        Public Overrides Function GetBytes(ByVal ordinal As Integer, ByVal dataOffset As Long, ByVal buffer() As Byte, ByVal bufferOffset As Integer, ByVal length As Integer) As Long
            Return Copy(CType(GetValue(ordinal), Byte()), dataOffset, buffer, bufferOffset, length)
        End Function

        Public Overrides Function GetChar(ByVal ordinal As Integer) As Char
            Return System.Convert.ToChar(GetValue(ordinal), CultureInfo.InvariantCulture)
        End Function

        Public Overrides Function GetChars(ByVal ordinal As Integer, ByVal dataOffset As Long, ByVal buffer() As Char, ByVal bufferOffset As Integer, ByVal length As Integer) As Long
            Return Copy(GetString(ordinal).ToCharArray(), dataOffset, buffer, bufferOffset, length)
        End Function

        Public Overrides Function GetDateTime(ByVal ordinal As Integer) As DateTime
            Return System.Convert.ToDateTime(GetValue(ordinal), CultureInfo.CurrentCulture)
        End Function

        Public Overrides Function GetDecimal(ByVal ordinal As Integer) As Decimal
            Return System.Convert.ToDecimal(GetValue(ordinal), CultureInfo.InvariantCulture)
        End Function

        Public Overrides Function GetDouble(ByVal ordinal As Integer) As Double
            Return System.Convert.ToDouble(GetValue(ordinal), CultureInfo.InvariantCulture)
        End Function

        Public Overrides Function GetFloat(ByVal ordinal As Integer) As Single
            Return System.Convert.ToSingle(GetValue(ordinal), CultureInfo.InvariantCulture)
        End Function

        Public Overrides Function GetGuid(ByVal ordinal As Integer) As Guid
            Return CType(GetValue(ordinal), Guid)
        End Function

        Public Overrides Function GetInt16(ByVal ordinal As Integer) As Short
            Return System.Convert.ToInt16(GetValue(ordinal), CultureInfo.InvariantCulture)
        End Function

        Public Overrides Function GetInt32(ByVal ordinal As Integer) As Integer
            Return System.Convert.ToInt32(GetValue(ordinal), CultureInfo.InvariantCulture)
        End Function

        Public Overrides Function GetInt64(ByVal ordinal As Integer) As Long
            Return System.Convert.ToInt64(GetValue(ordinal), CultureInfo.InvariantCulture)
        End Function

        Public Overrides Function GetString(ByVal ordinal As Integer) As String
            Return System.Convert.ToString(GetValue(ordinal), CultureInfo.CurrentCulture)
        End Function

        Private Shared Function Copy(Of T)(ByVal data As T(), ByVal dataOffset As Long, ByVal buffer As T(), ByVal bufferOffset As Integer, ByVal length As Integer) As Long
            If buffer Is Nothing Then Return data.Length
            Dim n As Integer = CInt(Math.Max(0, Math.Min(length, data.Length - dataOffset)))
            Array.Copy(data, dataOffset, buffer, bufferOffset, n)
            Return n
        End Function

        Public Overrides Function GetEnumerator() As IEnumerator
            Return New DbEnumerator(Me)
        End Function
    End Class

    Public NotInheritable Class OleDbDataAdapter
        Inherits DbDataAdapter

        Public Sub New()
        End Sub

        Public Sub New(ByVal selectCommand As OleDbCommand)
            Me.SelectCommand = selectCommand
        End Sub

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            Me.SelectCommand = New OleDbCommand(selectCommandText, selectConnection)
        End Sub

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnectionString As String)
            Me.New(selectCommandText, New OleDbConnection(selectConnectionString))
        End Sub

        Public Shadows Property SelectCommand As OleDbCommand
            Get
                Return CType(MyBase.SelectCommand, OleDbCommand)
            End Get
            Set(ByVal value As OleDbCommand)
                MyBase.SelectCommand = value
            End Set
        End Property

        Public Shadows Property InsertCommand As OleDbCommand
            Get
                Return CType(MyBase.InsertCommand, OleDbCommand)
            End Get
            Set(ByVal value As OleDbCommand)
                MyBase.InsertCommand = value
            End Set
        End Property

        Public Shadows Property UpdateCommand As OleDbCommand
            Get
                Return CType(MyBase.UpdateCommand, OleDbCommand)
            End Get
            Set(ByVal value As OleDbCommand)
                MyBase.UpdateCommand = value
            End Set
        End Property

        Public Shadows Property DeleteCommand As OleDbCommand
            Get
                Return CType(MyBase.DeleteCommand, OleDbCommand)
            End Get
            Set(ByVal value As OleDbCommand)
                MyBase.DeleteCommand = value
            End Set
        End Property
    End Class

End Namespace
