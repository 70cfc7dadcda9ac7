Imports System.IO
Imports System.Reflection

''' <summary>
''' Printing on a paper size: the report program's start with the fields the main program writes.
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
    Public Sub WrongOrMissingFieldsOpenNoReportAndTheProgramEnds()
        StartReport("FR_横_資料A5¢¢資料A4¢横")
        Assert.Empty(Application.OpenForms)

        Using program As Process = Process.Start(ReportProgram())
            Assert.True(program.WaitForExit(30000))
            Assert.Equal(0, program.ExitCode)
        End Using
        Assert.Empty(_dialogs.Messages)
    End Sub

    Private Function ReportProgram() As ProcessStartInfo
        Dim start As New ProcessStartInfo(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "QUAVORO-ManagerV100_Report.exe"))
        start.UseShellExecute = False
        Return start
    End Function
End Class
