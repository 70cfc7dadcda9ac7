Imports System.IO

''' <summary>
''' Test helper: installs fresh copies of the database files that the build made beside the tests
''' in the program's start folder (where its connection strings look; under the test host that
''' is the host's folder), with the folders the program ships beside them, makes it the current
''' folder, points the front end's links and the settings row at them through the program's own
''' code, records the installation date as the licence agreement's 同意する does (the tests begin
''' behind the first start's check), and at the end removes what was not there before from the
''' start, data and backup folders (what it installed and what the jobs wrote: ini files, backups, pictures).
''' </summary>
Public NotInheritable Class JetFiles
    Implements IDisposable

    Private ReadOnly _currentDirectory As String = Environment.CurrentDirectory
    Public ReadOnly StartFolder As String = Application.StartupPath
    Public ReadOnly DataFolder As String = Application.StartupPath & "\Data"
    Private ReadOnly _before As New HashSet(Of String)

    Public Sub New()
        For Each folder As String In Watched().Where(AddressOf Directory.Exists)
            _before.UnionWith(Directory.GetFileSystemEntries(folder))
        Next
        Dim built As String = AppDomain.CurrentDomain.BaseDirectory
        ' The program is started from its own folder; some of its file names are relative.
        Environment.CurrentDirectory = StartFolder
        Dim frontEnd As String = StartFolder & "\QUAVORO-Manager.mdb"
        Dim backEnds As New List(Of String)
        CopyFiles(built, StartFolder, backEnds)
        CopyFiles(Path.Combine(built, "Data"), DataFolder, backEnds)
        For Each folder As String In {DataFolder & "\Data_Photo", StartFolder & "\バックアップフォルダ"}
            Directory.CreateDirectory(folder.Replace("\"c, Path.DirectorySeparatorChar))
        Next
        ' The start checks PDF; the tree and the master screens read the icon folders.
        For Each name As String In {"ICON", "ICON_L", "ICON_PG", "F_WORK", "PDF"}
            Dim target As String = Path.Combine(StartFolder, name)
            If Not Directory.Exists(target) Then FileIO.FileSystem.CopyDirectory(Path.Combine(built, name), target)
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
        GF_試用設定()
    End Sub

    Private Function Watched() As String()
        Return {StartFolder, Path.Combine(StartFolder, "バックアップフォルダ"), Path.Combine(StartFolder, "Data")}
    End Function

    Private Shared Sub CopyFiles(ByVal from As String, ByVal toFolder As String, ByVal copied As List(Of String))
        Directory.CreateDirectory(toFolder.Replace("\"c, Path.DirectorySeparatorChar))
        For Each file As String In Directory.GetFiles(from)
            If Not (file.EndsWith(".mdb", StringComparison.OrdinalIgnoreCase) OrElse file.EndsWith(".mde", StringComparison.OrdinalIgnoreCase)) Then Continue For
            Dim target As String = toFolder & "\" & Path.GetFileName(file)
            IO.File.Copy(file, target.Replace("\"c, Path.DirectorySeparatorChar), True)
            copied.Add(target)
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Environment.CurrentDirectory = _currentDirectory
        For Each entry As String In Watched().Where(AddressOf Directory.Exists).SelectMany(AddressOf Directory.GetFileSystemEntries).Where(Function(e) Not _before.Contains(e)).ToList()
            If Directory.Exists(entry) Then Directory.Delete(entry, True) Else File.Delete(entry)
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
            Messages.Add(box.Text & ": " & If(MessageText(box), ""))
            box.Close()
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _timer.Stop()
        _timer.Dispose()
    End Sub
End Class

''' <summary>Test helpers: the program's own windows, reached as the program holds them.</summary>
Public Module ProgramWindows
    ''' <summary>The main menu's default instance (My.Forms of the program), the form Program.Main runs and the screens' MDI parent.</summary>
    Public Function MainMenu() As FA_メインメニュー
        Dim forms As Object = GetType(FA_メインメニュー).Assembly.GetType("ZalroLia.My.MyProject").GetProperty("Forms", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing)
        Return CType(CallByName(forms, "FA_メインメニュー", CallType.Get), FA_メインメニュー)
    End Function

    ''' <summary>The message of a message box (Mono's message box window keeps it in msgbox_text); Nothing for any other window.</summary>
    Public Function MessageText(ByVal box As Form) As String
        Dim field As Reflection.FieldInfo = box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Return If(field Is Nothing, Nothing, CStr(field.GetValue(box)))
    End Function
End Module
