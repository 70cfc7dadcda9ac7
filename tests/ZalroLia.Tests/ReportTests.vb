Imports System.IO
Imports System.Reflection
Imports System.Threading

''' <summary>
''' Printing on a paper size: the report program's start with the fields the main program writes,
''' and the main program's print button that starts it.
''' </summary>
<Collection("Database files")>
Public Class ReportTests
    Implements IDisposable

    ' The fields the main program writes for one registered landscape image printed on A4.
    Private Const A4横 As String = "FR_横_資料A4¢¢資料A4¢横¢¢0¢0¢0¢0¢0¢¢¢¢¢¢"

    Private ReadOnly _files As New JetFiles()
    Private ReadOnly _dialogs As New DialogLog()
    Private ReadOnly _image As String = Path.Combine(Path.GetTempPath(), "report-test.png")
    ' The report program's start module (a Friend module, named like the main program's ones).
    Private ReadOnly _reportMain As Type = GetType(FR_横_資料A4).Assembly.GetType("ZalroLia.Report_Main")

    Public Sub New()
        ' The report program's Main points |DataDirectory| at its folder before it starts.
        AppDomain.CurrentDomain.SetData("DataDirectory", Application.StartupPath)
        Using picture As New Drawing.Bitmap(300, 200)
            picture.Save(_image, Drawing.Imaging.ImageFormat.Png)
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each form As Form In Application.OpenForms.Cast(Of Form)().ToList()
            form.Close()
            form.Dispose()
        Next
        _dialogs.Dispose()
        _files.Dispose()
        File.Delete(_image)
    End Sub

    Private Sub Register(ByVal id As Integer, ByVal 説明 As String, ByVal 縦横 As String)
        Dim record As New clsT_データ管理(id)
        record.pintデータ種類ID = 27
        record.pstr説明 = 説明
        record.pstr保管場所 = _image
        record.pstr保管フォルダ = Path.GetDirectoryName(_image)
        record.pstr画像縦横 = 縦横
        record.pstrグループ = ""
        record.pstrグループ01 = ""
        record.pstrグループ02 = ""
        record.pstrグループ03 = ""
        record.pstrグループ04 = ""
        record.pstrグループ05 = ""
        Assert.True(record.insertデータ管理())
    End Sub

    Private Sub StartReport(ByVal fields As String)
        _reportMain.GetMethod("GS_レポート起動").Invoke(Nothing, {fields})
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub StartWithTheMainProgramsFieldsShowsTheRegisteredImageOnAnA4LandscapePage()
        Register(1, "資料A4", "横")

        StartReport(A4横)

        Dim report As FR_横_資料A4 = Application.OpenForms.OfType(Of FR_横_資料A4)().Single()
        Dim rows As DataTable = report.DataSet_印刷用.Tables("Q_データ管理_印刷データ")
        Assert.Equal(1, rows.Rows.Count)
        Assert.Equal(_image, rows.Rows(0)("保管場所"))
        Dim page As Panel = report.ReportViewer1.Controls.OfType(Of Panel)().Single()
        Assert.NotNull(page.Controls.OfType(Of PictureBox)().Single().Image)
        Assert.True(page.Width > page.Height)
        Assert.Empty(_dialogs.Messages)
    End Sub

    <Fact>
    Public Sub FolderClearingOfTheReportProgramDeletesItsJpegPagesWhateverTheCase()
        Dim folder As String = Path.Combine(Path.GetTempPath(), "ReportTests_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(folder, "頁"))
        For Each name As String In {"a.jpg", "B.JPG", "c.txt"}
            File.WriteAllText(Path.Combine(folder, "頁", name), "x")
        Next

        GetType(FR_横_資料A4).Assembly.GetType("ZalroLia.MD_基本").GetMethod("GS_フォルダ_削除1").Invoke(Nothing, {folder, "頁"})

        Assert.Equal({"c.txt"}, Directory.GetFiles(Path.Combine(folder, "頁")).Select(Function(f) Path.GetFileName(f)).ToArray())
        Directory.Delete(folder, True)
    End Sub

    <Fact>
    Public Sub WrongOrMissingFieldsOpenNoReportAndTheProgramEnds()
        StartReport("FR_横_資料A5¢¢資料A4¢横")
        Assert.Empty(Application.OpenForms)

        Using program As Process = Process.Start(ReportProgram())
            Assert.True(program.WaitForExit(30000))
            Assert.Equal(0, program.ExitCode)
        End Using
        Assert.Empty(_dialogs.Messages)
    End Sub

    <Fact>
    Public Sub PrintA4OnARegisteredPngStartsTheReportProgramWithItsFields()
        Register(1, "資料A4", "")
        Assert.Equal("OK", GF_TK_環境設定_READ())
        Dim menu As FA_メインメニュー = MainMenu()
        menu.Label_コンピュータ１ = "PC-TEST"
        GS_接続状況_クライアント作成()
        ' The menu opens the tree screen as a child of the shown main menu; here it stands alone.
        Dim tree As New F_照会_Tree
        tree.Show()
        tree.TreeView1.SelectedNode = FindNode(tree.TreeView1.Nodes, "1")
        Assert.True(tree.B_印刷A4.Visible)

        ' The program starts the report program from its own folder, with this environment, and waits
        ' until it ends; a watcher reads its command line and then ends it, as the user would close it.
        Dim installed As String = Path.Combine(Application.StartupPath, "QUAVORO-ManagerV100_Report.exe")
        File.Copy(ReportProgram().FileName, installed, True)
        Environment.SetEnvironmentVariable("MONO_PATH", AppDomain.CurrentDomain.BaseDirectory)
        Dim watcher As New Thread(AddressOf WatchReportProgram)
        watcher.Start()
        Try
            tree.B_印刷A4.PerformClick()
        Finally
            _clicked = True
            watcher.Join()
            Environment.SetEnvironmentVariable("MONO_PATH", Nothing)
            File.Delete(installed)
        End Try

        Assert.NotNull(_started)
        Assert.Equal(A4横, _started.Last())
        Assert.True(_stayedUp, "the report program ended without its report form")
        Assert.Empty(_dialogs.Messages)
    End Sub

    Private _started As String()
    Private _stayedUp As Boolean
    Private _clicked As Boolean

    Private Shared Function FindNode(ByVal nodes As TreeNodeCollection, ByVal tag As String) As TreeNode
        For Each node As TreeNode In nodes
            If CStr(node.Tag) = tag Then Return node
            Dim found As TreeNode = FindNode(node.Nodes, tag)
            If found IsNot Nothing Then Return found
        Next
        Return Nothing
    End Function

    ' Finds the report program that this test started (its command line names it, its environment
    ' holds the MONO_PATH set here; /proc files are read as text, as they report no length), keeps that
    ' line, waits until its report viewer is loaded, checks that its form keeps it running (with no
    ' form it ends at once) and ends it. It stops when the click has returned or at the time limit, so
    ' the button's WaitForExit can never hang.
    Private Sub WatchReportProgram()
        Dim marker As String = "MONO_PATH=" & AppDomain.CurrentDomain.BaseDirectory & ChrW(0)
        Dim limit As Date = Now.AddSeconds(60)
        Do While Now < limit AndAlso Not Volatile.Read(_clicked)
            For Each folder As String In Directory.GetDirectories("/proc")
                Try
                    Dim line As String() = File.ReadAllText(folder & "/cmdline").TrimEnd(ChrW(0)).Split(ChrW(0))
                    If Not line.Any(Function(part) part.EndsWith("V100_Report.exe")) Then Continue For
                    If Not File.ReadAllText(folder & "/environ").Contains(marker) Then Continue For
                    _started = line
                    Using program As Process = Process.GetProcessById(CInt(Path.GetFileName(folder)))
                        Do Until program.HasExited OrElse Now > limit OrElse File.ReadAllText(folder & "/maps").Contains("ReportViewer.WinForms")
                            Thread.Sleep(200)
                        Loop
                        _stayedUp = Not program.WaitForExit(3000)
                        If Not program.HasExited Then program.Kill()
                    End Using
                    Return
                Catch ex As Exception
                End Try
            Next
            Thread.Sleep(200)
        Loop
    End Sub

    Private Function ReportProgram() As ProcessStartInfo
        Dim start As New ProcessStartInfo(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "QUAVORO-ManagerV100_Report.exe"))
        start.UseShellExecute = False
        Return start
    End Function
End Class
