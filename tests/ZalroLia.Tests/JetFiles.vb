Imports System.IO

''' <summary>
''' Test helper: installs fresh copies of the database files that the build made beside the tests
''' in the program's start folder (where its connection strings look; under the test host that
''' is the host's folder), makes it the current folder, points the front end's links and the
''' settings row at them through the program's own code, and removes them again.
''' </summary>
Public NotInheritable Class JetFiles
    Implements IDisposable

    Private ReadOnly _made As New List(Of String)
    Private ReadOnly _madeDirs As New List(Of String)
    Private ReadOnly _currentDirectory As String = Environment.CurrentDirectory
    Public ReadOnly StartFolder As String = Application.StartupPath
    Public ReadOnly DataFolder As String = Application.StartupPath & "\Data"

    Public Sub New()
        Dim built As String = AppDomain.CurrentDomain.BaseDirectory
        ' The program is started from its own folder; some of its file names are relative.
        Environment.CurrentDirectory = StartFolder
        Dim frontEnd As String = StartFolder & "\QUAVORO-Manager.mdb"
        Dim backEnds As New List(Of String)
        CopyFiles(built, StartFolder, backEnds)
        CopyFiles(Path.Combine(built, "Data"), DataFolder, backEnds)
        For Each folder As String In {DataFolder & "\Data_Photo", StartFolder & "\バックアップフォルダ"}
            MakeFolder(folder)
        Next
        backEnds.Remove(frontEnd)
        For Each file As String In backEnds
            Assert.NotEqual("ERR", GF_RefreshLinks(file, frontEnd))
        Next
        Dim settings As New clsTK_環境設定(1)
        settings.pstrメインDBフォルダ = DataFolder
        settings.pstrバックアップフォルダ = StartFolder & "\バックアップフォルダ"
        settings.pblnサーバー機利用 = False
        settings.pstr設定01 = "一般"
        Assert.True(settings.updateTK_環境設定_設定())
    End Sub

    Private Sub MakeFolder(ByVal folder As String)
        Dim local As String = folder.Replace("\"c, Path.DirectorySeparatorChar)
        If Not Directory.Exists(local) Then
            Directory.CreateDirectory(local)
            _madeDirs.Insert(0, local)
        End If
    End Sub

    Private Sub CopyFiles(ByVal from As String, ByVal toFolder As String, ByVal copied As List(Of String))
        MakeFolder(toFolder)
        For Each file As String In Directory.GetFiles(from)
            If Not (file.EndsWith(".mdb", StringComparison.OrdinalIgnoreCase) OrElse file.EndsWith(".mde", StringComparison.OrdinalIgnoreCase)) Then Continue For
            Dim target As String = toFolder & "\" & Path.GetFileName(file)
            Dim local As String = target.Replace("\"c, Path.DirectorySeparatorChar)
            If Not IO.File.Exists(local) Then _made.Add(local)
            IO.File.Copy(file, local, True)
            copied.Add(target)
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Environment.CurrentDirectory = _currentDirectory
        For Each file As String In _made
            IO.File.Delete(file)
        Next
        For Each folder As String In _madeDirs
            If Directory.Exists(folder) AndAlso Directory.GetFileSystemEntries(folder).Length = 0 Then Directory.Delete(folder)
        Next
    End Sub
End Class

''' <summary>
''' Test helper: the program reports errors in message boxes; this closes each one that opens
''' while it watches (a timer of the calling thread ticks in the box's own loop) and keeps its text.
''' </summary>
Public NotInheritable Class DialogLog
    Implements IDisposable

    Public ReadOnly Messages As New List(Of String)
    Private WithEvents _timer As New Timer With {.Interval = 200}

    Public Sub New()
        _timer.Start()
    End Sub

    Private Sub Tick(ByVal sender As Object, ByVal e As EventArgs) Handles _timer.Tick
        For Each box As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not box.Modal Then Continue For
            Dim text As Reflection.FieldInfo = box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            Messages.Add(box.Text & ": " & If(text Is Nothing, "", CStr(text.GetValue(box))))
            box.Close()
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _timer.Stop()
        _timer.Dispose()
    End Sub
End Class
