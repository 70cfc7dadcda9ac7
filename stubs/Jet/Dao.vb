' Stand-in for DAO 3.6 (the Jet data access objects), used off Windows. It fills the interfaces
' that the main program's DAO/Interop.DAO.vb declares, and adds the creatable DBEngine: open a database file
' (a SQLite file here), list and re-point its linked tables, and compact a file (VACUUM INTO).
' A front-end file records its links in the table MSysLinks(Name, Connect, SourceTableName).
Imports System.Collections
Imports System.Collections.Generic
Imports System.Data.OleDb
Imports Mono.Data.Sqlite

Namespace Global.DAO

    Public Interface _DAO
    End Interface

    Public Interface _Collection
        Inherits _DAO
    End Interface

    Public Interface _DynaCollection
        Inherits _Collection
    End Interface

    Public Interface TableDef
        Inherits _DAO
        ReadOnly Property Name As String
        Property Connect As String
        ReadOnly Property SourceTableName As String
        Sub RefreshLink()
    End Interface

    ''' <summary>The engine: the code creates it with New and leaves optional arguments out.</summary>
    Public Class DBEngine
        Implements _DBEngine

        ''' <summary>
        ''' Options, ReadOnly and Connect are ignored in this stub, while DAO's OpenDatabase honors
        ''' them, for example to open the file exclusively or read-only.
        ''' </summary>
        Public Function OpenDatabase(ByVal Name As String, Optional ByVal Options As Object = Nothing, Optional ByVal [ReadOnly] As Object = Nothing, Optional ByVal Connect As Object = Nothing) As Database
            Return New DaoDatabase(Name)
        End Function

        ''' <summary>Writes a compacted copy of SrcName to DstName, which must not exist yet.</summary>
        Public Sub CompactDatabase(ByVal SrcName As String, ByVal DstName As String, Optional ByVal DstLocale As Object = Nothing, Optional ByVal Options As Object = Nothing, Optional ByVal SrcLocale As Object = Nothing)
            Dim target As String = JetSql.LocalPath(DstName)
            If IO.File.Exists(target) Then Throw New IO.IOException("Database '" & DstName & "' already exists.")
            Using conn As SqliteConnection = JetSql.OpenFile(SrcName)
                Using cmd As New SqliteCommand("VACUUM INTO @f", conn)
                    cmd.Parameters.Add(New SqliteParameter("@f", target))
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        End Sub

        Private Function OpenDatabase_(ByVal Name As String, ByVal Options As Object, ByVal [ReadOnly] As Object, ByVal Connect As Object) As Database Implements _DBEngine.OpenDatabase
            Return OpenDatabase(Name, Options, [ReadOnly], Connect)
        End Function

        Private Sub CompactDatabase_(ByVal SrcName As String, ByVal DstName As String, ByVal DstLocale As Object, ByVal Options As Object, ByVal SrcLocale As Object) Implements _DBEngine.CompactDatabase
            CompactDatabase(SrcName, DstName, DstLocale, Options, SrcLocale)
        End Sub

        Private ReadOnly Property Workspaces As Workspaces Implements _DBEngine.Workspaces
            Get
                ' In this stub Workspaces always throws, while DAO's DBEngine returns its
                ' Workspaces collection.
                Throw New NotSupportedException("Workspaces are not part of this stand-in.")
            End Get
        End Property
    End Class

    Friend NotInheritable Class DaoDatabase
        Implements Database

        Friend Conn As SqliteConnection
        Private ReadOnly _tableDefs As DaoTableDefs

        Friend Sub New(ByVal name As String)
            Conn = JetSql.OpenFile(name)
            _tableDefs = New DaoTableDefs(Me)
        End Sub

        Public ReadOnly Property TableDefs As TableDefs Implements Database.TableDefs
            Get
                Return _tableDefs
            End Get
        End Property

        Public Sub Close() Implements Database.Close
            If Conn IsNot Nothing Then
                Conn.Close()
                Conn.Dispose()
                Conn = Nothing
            End If
        End Sub
    End Class

    ''' <summary>The local tables of the file, then its linked tables.</summary>
    Friend NotInheritable Class DaoTableDefs
        Implements TableDefs

        Private ReadOnly _items As New List(Of TableDef)

        Friend Sub New(ByVal db As DaoDatabase)
            ' Tables whose names start with sqlite or MSys are left out here, whereas DAO's
            ' TableDefs also lists the system tables.
            Using cmd As New SqliteCommand("SELECT name FROM sqlite_master WHERE type='table' AND name NOT LIKE 'sqlite%' AND name NOT LIKE 'MSys%' ORDER BY name", db.Conn)
                Using r As SqliteDataReader = cmd.ExecuteReader()
                    Do While r.Read()
                        _items.Add(New DaoTableDef(db, CStr(r(0)), "", ""))
                    Loop
                End Using
            End Using
            If JetSql.HasTable(db.Conn, "MSysLinks") Then
                Using cmd As New SqliteCommand("SELECT Name, Connect, SourceTableName FROM MSysLinks ORDER BY Name", db.Conn)
                    Using r As SqliteDataReader = cmd.ExecuteReader()
                        Do While r.Read()
                            _items.Add(New DaoTableDef(db, CStr(r(0)), If(IsDBNull(r(1)), "", CStr(r(1))), If(IsDBNull(r(2)), CStr(r(0)), CStr(r(2)))))
                        Loop
                    End Using
                End Using
            End If
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements TableDefs.GetEnumerator
            Return _items.GetEnumerator()
        End Function

        Default Public ReadOnly Property Item(ByVal Index As Object) As TableDef Implements TableDefs.Item
            Get
                If TypeOf Index Is String Then
                    For Each t As TableDef In _items
                        If String.Equals(t.Name, CStr(Index), StringComparison.OrdinalIgnoreCase) Then Return t
                    Next
                    Throw New IndexOutOfRangeException("Item not found in this collection.")
                End If
                Return _items(Convert.ToInt32(Index))
            End Get
        End Property
    End Class

    Friend NotInheritable Class DaoTableDef
        Implements TableDef

        Private ReadOnly _db As DaoDatabase
        Private ReadOnly _name As String
        Private ReadOnly _source As String

        Friend Sub New(ByVal db As DaoDatabase, ByVal name As String, ByVal connect As String, ByVal source As String)
            _db = db
            _name = name
            Me.Connect = connect
            _source = source
        End Sub

        Public ReadOnly Property Name As String Implements TableDef.Name
            Get
                Return _name
            End Get
        End Property

        Public Property Connect As String Implements TableDef.Connect

        Public ReadOnly Property SourceTableName As String Implements TableDef.SourceTableName
            Get
                Return _source
            End Get
        End Property

        ''' <summary>Checks that the source table is in the file Connect names, then stores the link.</summary>
        Public Sub RefreshLink() Implements TableDef.RefreshLink
            If _source = "" Then Throw New InvalidOperationException("'" & _name & "' is not a linked table.")
            Dim file As String = JetSql.ConnectPath(Connect)
            Using source As SqliteConnection = JetSql.OpenFile(file)
                If Not JetSql.HasTable(source, _source) Then
                    Throw New InvalidOperationException("The Microsoft Jet database engine cannot find the input table or query '" & _source & "'.")
                End If
            End Using
            Using cmd As New SqliteCommand("UPDATE MSysLinks SET Connect=@c WHERE Name=@n", _db.Conn)
                cmd.Parameters.Add(New SqliteParameter("@c", Connect))
                cmd.Parameters.Add(New SqliteParameter("@n", _name))
                cmd.ExecuteNonQuery()
            End Using
        End Sub
    End Class

End Namespace
