' Stand-in for the Jet database engine (Microsoft.Jet.OLEDB.4.0 and DAO), used off Windows:
' the Jet SQL dialect that the program sends is turned into SQLite SQL here, and each database
' file is a SQLite file opened through Mono.Data.Sqlite.
Imports System.Collections.Generic
Imports System.Globalization
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    ''' <summary>Jet SQL to SQLite SQL, file paths, and the opening of a front-end file with its links.</summary>
    Friend NotInheritable Class JetSql

        Private Sub New()
        End Sub

        Private Const Mark As Char = ChrW(1)
        Private Shared ReadOnly FunctionsLock As New Object
        Private Shared FunctionsDone As Boolean

        ''' <summary>Turns a path written with backslashes into one this system opens.</summary>
        Public Shared Function LocalPath(ByVal path As String) As String
            If path Is Nothing Then Return ""
            path = path.Trim()
            If path.Contains("|DataDirectory|") Then
                Dim dataDir As String = TryCast(AppDomain.CurrentDomain.GetData("DataDirectory"), String)
                If String.IsNullOrEmpty(dataDir) Then dataDir = AppDomain.CurrentDomain.BaseDirectory
                path = path.Replace("|DataDirectory|", dataDir.TrimEnd("\"c, "/"c))
            End If
            If IO.Path.DirectorySeparatorChar = "/"c Then
                path = path.Replace("\"c, "/"c)
                Do While path.Contains("//")
                    path = path.Replace("//", "/")
                Loop
            End If
            Return path
        End Function

        ''' <summary>The file named by a DAO Connect string (";DATABASE=path").</summary>
        Public Shared Function ConnectPath(ByVal connect As String) As String
            If connect Is Nothing Then Return ""
            For Each part As String In connect.Split(";"c)
                Dim eq As Integer = part.IndexOf("="c)
                If eq > 0 AndAlso String.Equals(part.Substring(0, eq).Trim(), "DATABASE", StringComparison.OrdinalIgnoreCase) Then
                    Return part.Substring(eq + 1).Trim()
                End If
            Next
            Return ""
        End Function

        ''' <summary>Opens an existing file as SQLite (a missing file is an error, as in Jet).</summary>
        Public Shared Function OpenFile(ByVal path As String) As SqliteConnection
            Dim file As String = LocalPath(path)
            If file = "" OrElse Not IO.File.Exists(file) Then
                Throw New FileNotFoundException("Could not find file '" & path & "'.", path)
            End If
            RegisterFunctions()
            Dim conn As New SqliteConnection("Data Source=" & file & ";Version=3;FailIfMissing=True;Pooling=False")
            conn.Open()
            Return conn
        End Function

        ''' <summary>
        ''' Opens a front-end file: each file named in MSysLinks is attached, a linked table whose
        ''' name differs from its source gets a TEMP view, and each saved query in MSysQueries
        ''' becomes a TEMP view (a view stored in the file could not see attached tables).
        ''' </summary>
        Public Shared Function OpenDatabase(ByVal path As String) As SqliteConnection
            Dim conn As SqliteConnection = OpenFile(path)
            If HasTable(conn, "MSysLinks") Then
                Dim links As New List(Of String())
                Using cmd As New SqliteCommand("SELECT Name, Connect, SourceTableName FROM MSysLinks", conn)
                    Using r As SqliteDataReader = cmd.ExecuteReader()
                        Do While r.Read()
                            links.Add(New String() {CStr(r(0)), If(IsDBNull(r(1)), "", CStr(r(1))), If(IsDBNull(r(2)), CStr(r(0)), CStr(r(2)))})
                        Loop
                    End Using
                End Using
                Dim aliases As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
                For Each link As String() In links
                    Dim file As String = LocalPath(ConnectPath(link(1)))
                    If file = "" OrElse Not IO.File.Exists(file) Then Continue For
                    Dim schema As String = Nothing
                    If Not aliases.TryGetValue(file, schema) Then
                        schema = "link" & (aliases.Count + 1).ToString(CultureInfo.InvariantCulture)
                        Using cmd As New SqliteCommand("ATTACH DATABASE @f AS " & schema, conn)
                            cmd.Parameters.Add(New SqliteParameter("@f", file))
                            cmd.ExecuteNonQuery()
                        End Using
                        aliases.Add(file, schema)
                    End If
                    If Not String.Equals(link(0), link(2), StringComparison.OrdinalIgnoreCase) Then
                        Exec(conn, "CREATE TEMP VIEW [" & link(0) & "] AS SELECT * FROM " & schema & ".[" & link(2) & "]")
                    End If
                Next
            End If
            If HasTable(conn, "MSysQueries") Then
                Dim queries As New List(Of String())
                Using cmd As New SqliteCommand("SELECT Name, SQL FROM MSysQueries ORDER BY Seq", conn)
                    Using r As SqliteDataReader = cmd.ExecuteReader()
                        Do While r.Read()
                            queries.Add(New String() {CStr(r(0)), CStr(r(1))})
                        Loop
                    End Using
                End Using
                For Each q As String() In queries
                    Exec(conn, "CREATE TEMP VIEW [" & q(0) & "] AS " & q(1))
                Next
            End If
            Return conn
        End Function

        Public Shared Function HasTable(ByVal conn As SqliteConnection, ByVal name As String) As Boolean
            Using cmd As New SqliteCommand("SELECT COUNT(*) FROM sqlite_master WHERE type='table' AND name=@n", conn)
                cmd.Parameters.Add(New SqliteParameter("@n", name))
                Return Convert.ToInt64(cmd.ExecuteScalar()) > 0
            End Using
        End Function

        Public Shared Sub Exec(ByVal conn As SqliteConnection, ByVal sql As String)
            Using cmd As New SqliteCommand(sql, conn)
                cmd.ExecuteNonQuery()
            End Using
        End Sub

        ''' <summary>
        ''' Translates one Jet statement. Every parameter marker (@name, ?, or a bare name in a
        ''' VALUES list) becomes @p1, @p2, ... in order; count returns how many there are.
        ''' </summary>
        Public Shared Function Translate(ByVal sql As String, ByRef count As Integer) As String
            Dim literals As New List(Of String)
            Dim text As New StringBuilder()
            Dim i As Integer = 0
            Do While i < sql.Length
                Dim c As Char = sql(i)
                If c = "'"c OrElse c = """"c Then
                    Dim sb As New StringBuilder()
                    Dim j As Integer = i + 1
                    Do While j < sql.Length
                        If sql(j) = c Then
                            If j + 1 < sql.Length AndAlso sql(j + 1) = c Then
                                sb.Append(c) : j += 2 : Continue Do
                            End If
                            Exit Do
                        End If
                        sb.Append(sql(j)) : j += 1
                    Loop
                    text.Append(AddLiteral(literals, "'" & sb.ToString().Replace("'", "''") & "'"))
                    i = j + 1
                ElseIf c = "#"c AndAlso sql.IndexOf("#"c, i + 1) > i Then
                    Dim j As Integer = sql.IndexOf("#"c, i + 1)
                    text.Append(AddLiteral(literals, "'" & JetDate(sql.Substring(i + 1, j - i - 1)) & "'"))
                    i = j + 1
                ElseIf c = "["c AndAlso sql.IndexOf("]"c, i) > i Then
                    Dim j As Integer = sql.IndexOf("]"c, i)
                    text.Append(AddLiteral(literals, sql.Substring(i, j - i + 1)))
                    i = j + 1
                Else
                    text.Append(c) : i += 1
                End If
            Loop
            Dim s As String = text.ToString()

            ' DELETE field-list FROM t  ->  DELETE FROM t
            s = Regex.Replace(s, "^(\s*DELETE)\s+(?!FROM\b)[^;]*?\bFROM\b", "$1 FROM", RegexOptions.IgnoreCase)
            ' UPDATE t SET t.col = ...  ->  SET col = ...
            Dim upd As Match = Regex.Match(s, "^\s*UPDATE\s+([\w]+)", RegexOptions.IgnoreCase)
            If upd.Success Then s = Regex.Replace(s, "\b" & Regex.Escape(upd.Groups(1).Value) & "\.", "")
            ' Bare names in a VALUES list are parameters in Jet.
            Dim vm As Match = Regex.Match(s, "\bVALUES\s*\(", RegexOptions.IgnoreCase)
            ' Only the bare names in the first VALUES list become parameters here, while Jet
            ' treats any name it cannot resolve, anywhere in the statement, as a parameter.
            If vm.Success Then s = s.Substring(0, vm.Index + vm.Length) & BareNames(s.Substring(vm.Index + vm.Length))
            ' LEFT and RIGHT are join words in SQLite: Jet's functions of those names go by other names.
            s = Regex.Replace(s, "\b(LEFT|RIGHT)(?=\s*\()", "JET_$1", RegexOptions.IgnoreCase)
            ' A function result compared with a text literal compares without case, as in Jet.
            s = Regex.Replace(s, "\)(\s*(=|<>)\s*)(" & Mark & "\d+" & Mark & ")", ")$1$3 COLLATE NOCASE")
            ' Parameter markers, by position.
            Dim n As Integer = 0
            s = Regex.Replace(s, "@\w+|\?", Function(m As Match)
                                                 n += 1
                                                 Return "@p" & n.ToString(CultureInfo.InvariantCulture)
                                             End Function)
            count = n
            ' Put the literals back.
            s = Regex.Replace(s, Mark & "(\d+)" & Mark, Function(m As Match) literals(Integer.Parse(m.Groups(1).Value, CultureInfo.InvariantCulture)))
            Return s
        End Function

        ''' <summary>
        ''' Drops the qualifier of a column SQLite could not resolve: T.x where only a saved query
        ''' over T is in FROM, which Jet resolves through the query. Nothing when there is none.
        ''' </summary>
        Public Shared Function StripQualifier(ByVal sql As String, ByVal message As String) As String
            Dim m As Match = Regex.Match(message, "no such column: ([^\s.]+)\.([^\s]+)")
            If Not m.Success Then Return Nothing
            Dim stripped As String = Regex.Replace(sql, "(?<![\w.])" & Regex.Escape(m.Groups(1).Value) & "\.(?=" & Regex.Escape(m.Groups(2).Value) & "\b)", "")
            If stripped = sql Then Return Nothing
            Return stripped
        End Function

        Private Shared Function AddLiteral(ByVal literals As List(Of String), ByVal value As String) As String
            literals.Add(value)
            Return Mark & (literals.Count - 1).ToString(CultureInfo.InvariantCulture) & Mark
        End Function

        Private Shared Function BareNames(ByVal rest As String) As String
            Dim depth As Integer = 0
            Dim start As Integer = 0
            Dim result As New StringBuilder()
            For k As Integer = 0 To rest.Length - 1
                Dim c As Char = rest(k)
                If c = "("c Then
                    depth += 1
                ElseIf (c = ","c OrElse c = ")"c) AndAlso depth = 0 Then
                    Dim item As String = rest.Substring(start, k - start)
                    Dim name As String = item.Trim()
                    If Regex.IsMatch(name, "^[^\d\W]\w*$") AndAlso
                       Not Regex.IsMatch(name, "^(NULL|TRUE|FALSE)$", RegexOptions.IgnoreCase) Then
                        item = item.Replace(name, "?")
                    End If
                    result.Append(item).Append(c)
                    start = k + 1
                    If c = ")"c Then
                        result.Append(rest.Substring(k + 1))
                        Return result.ToString()
                    End If
                ElseIf c = ")"c Then
                    depth -= 1
                End If
            Next
            Return rest
        End Function

        ''' <summary>A Jet #date# literal as SQLite text; Jet reads it as US first, then by the locale.</summary>
        Private Shared Function JetDate(ByVal value As String) As String
            Dim d As DateTime
            If Not DateTime.TryParse(value, CultureInfo.InvariantCulture, DateTimeStyles.None, d) Then
                d = DateTime.Parse(value, CultureInfo.CurrentCulture)
            End If
            Return d.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
        End Function

        ''' <summary>Jet's Mid, Len, Left, Right and Now for SQL run on SQLite.</summary>
        Private Shared Sub RegisterFunctions()
            SyncLock FunctionsLock
                If FunctionsDone Then Return
                SqliteFunction.RegisterFunction(GetType(JetMid))
                SqliteFunction.RegisterFunction(GetType(JetMid2))
                SqliteFunction.RegisterFunction(GetType(JetLen))
                SqliteFunction.RegisterFunction(GetType(JetLeft))
                SqliteFunction.RegisterFunction(GetType(JetRight))
                SqliteFunction.RegisterFunction(GetType(JetNow))
                FunctionsDone = True
            End SyncLock
        End Sub

        Private Shared Function Str(ByVal value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return Nothing
            Return Convert.ToString(value, CultureInfo.InvariantCulture)
        End Function

        <SqliteFunction(Name:="MID", Arguments:=3, FuncType:=FunctionType.Scalar)>
        Private NotInheritable Class JetMid
            Inherits SqliteFunction
            Public Overrides Function Invoke(ByVal args() As Object) As Object
                Dim s As String = Str(args(0))
                If s Is Nothing OrElse IsDBNull(args(1)) OrElse IsDBNull(args(2)) Then Return DBNull.Value
                ' Jet's Mid raises an error for a start below 1 or a negative length, while this
                ' stub clamps them instead; for example, Mid('abc', 0, 2) gives start 0 and length
                ' 2, so the result is 'ab'.
                Dim start As Integer = Math.Max(Convert.ToInt32(args(1)), 1) - 1
                Dim length As Integer = Math.Max(Convert.ToInt32(args(2)), 0)
                If start >= s.Length Then Return ""
                Return s.Substring(start, Math.Min(length, s.Length - start))
            End Function
        End Class

        <SqliteFunction(Name:="MID", Arguments:=2, FuncType:=FunctionType.Scalar)>
        Private NotInheritable Class JetMid2
            Inherits SqliteFunction
            Public Overrides Function Invoke(ByVal args() As Object) As Object
                Dim s As String = Str(args(0))
                If s Is Nothing OrElse IsDBNull(args(1)) Then Return DBNull.Value
                Dim start As Integer = Math.Max(Convert.ToInt32(args(1)), 1) - 1
                If start >= s.Length Then Return ""
                Return s.Substring(start)
            End Function
        End Class

        <SqliteFunction(Name:="LEN", Arguments:=1, FuncType:=FunctionType.Scalar)>
        Private NotInheritable Class JetLen
            Inherits SqliteFunction
            Public Overrides Function Invoke(ByVal args() As Object) As Object
                Dim s As String = Str(args(0))
                If s Is Nothing Then Return DBNull.Value
                Return s.Length
            End Function
        End Class

        <SqliteFunction(Name:="JET_LEFT", Arguments:=2, FuncType:=FunctionType.Scalar)>
        Private NotInheritable Class JetLeft
            Inherits SqliteFunction
            Public Overrides Function Invoke(ByVal args() As Object) As Object
                Dim s As String = Str(args(0))
                If s Is Nothing OrElse IsDBNull(args(1)) Then Return DBNull.Value
                ' A negative length gives an empty string here, while Jet's Left raises an error
                ' for it.
                Return s.Substring(0, Math.Min(Math.Max(Convert.ToInt32(args(1)), 0), s.Length))
            End Function
        End Class

        <SqliteFunction(Name:="JET_RIGHT", Arguments:=2, FuncType:=FunctionType.Scalar)>
        Private NotInheritable Class JetRight
            Inherits SqliteFunction
            Public Overrides Function Invoke(ByVal args() As Object) As Object
                Dim s As String = Str(args(0))
                If s Is Nothing OrElse IsDBNull(args(1)) Then Return DBNull.Value
                ' A negative length gives an empty string here, while Jet's Right raises an error
                ' for it.
                Dim n As Integer = Math.Min(Math.Max(Convert.ToInt32(args(1)), 0), s.Length)
                Return s.Substring(s.Length - n)
            End Function
        End Class

        <SqliteFunction(Name:="NOW", Arguments:=0, FuncType:=FunctionType.Scalar)>
        Private NotInheritable Class JetNow
            Inherits SqliteFunction
            Public Overrides Function Invoke(ByVal args() As Object) As Object
                ' Now gives text here, while Jet's Now gives a Date/Time value.
                Return DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
            End Function
        End Class

    End Class

End Namespace
