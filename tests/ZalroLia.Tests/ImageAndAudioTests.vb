Imports System.IO
Imports System.Drawing
Imports System.Reflection

''' <summary>
''' Scanning, viewing and editing images, pairing audio with scores to practise, and the code chart
''' screens, through the screens as the program opens them from the 照会 screen, on fresh database files.
''' </summary>
<Collection("Database files")>
Public Class ImageAndAudioTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit makes a new instance per test, so each test has its own database files and its own
    ''' answering timer.
    ''' </summary>
    Private ReadOnly _files As New JetFiles()
    ''' <summary>
    ''' Field initializers run before the constructor body, so the answering timer is already
    ''' started when the main menu is shown and any box raised during start-up is answered and
    ''' recorded.
    ''' </summary>
    Private ReadOnly _answers As New Answers()

    ''' <summary>Starts the program as its Main does: the main menu, whose Load opens the 照会 screen.</summary>
    Public Sub New()
        MainMenu().Show()
        ' Start-up must raise no message box.
        Assert.Empty(_answers.Messages)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The open-form list is copied before disposing, because disposing a form removes it from
        ' Application.OpenForms; the reversed order disposes the forms opened last first.
        For Each open As Form In Application.OpenForms.Cast(Of Form)().Reverse().ToList()
            open.Dispose()
        Next
        ' The timer and the files are released only after every form is gone.
        _answers.Dispose()
        _files.Dispose()
    End Sub

    ' ---- scan ----

    <Fact>
    Public Sub ScannerButtonOpensTheScanScreenWhoseScanSavesThePageAndRegistersIt()
        Dim scan As fm_Scan = ScanOnePage()

        ' The scan screen picks the scanner named "Blank Page Scanner" into Combo1.
        Assert.Equal("Blank Page Scanner", Find(scan, "Combo1").Text)
        ' Index 1 of G_Scan_データ管理ID holds the key of the first page scanned.
        Dim id As Long = G_Scan_データ管理ID(1)
        ' The page is stored under Data_Photo as the key padded to six digits, so key 1 gives
        ' "000001.png"; the row keeps this backslash form, and only the file check goes through
        ' Local.
        Dim png As String = _files.DataFolder & "\Data_Photo\" & id.ToString("000000") & ".png"
        Assert.True(File.Exists(Local(png)))
        Dim row As DataRow = Record(id)
        Assert.True(CBool(row("スキャナー取り込み区分")))
        Assert.Equal(png, row("保管場所"))
        Assert.Equal(32, CInt(row("データ種類ID")))
        ' Scanned pages land in kind 32 under a first group that begins with a space.
        Assert.Equal(" スキャナー取り込み未処理分", row("グループ01"))
        ' "縦" follows from the scanned page being 827 wide and 1169 high.
        Assert.Equal("縦", row("画像縦横"))
        Assert.Equal("1 件", Find(scan, "lbl取込件数").Text)
        Assert.Empty(_answers.Messages)
    End Sub

    <Fact>
    Public Sub FreewareWithMoreThan22ScannedPagesIsRefusedTheScanScreen()
        ' Twenty-three scanned rows of kind 32 with the scanner flag set, one more than 22, are
        ' enough for the scanner button to refuse the scan screen.
        For id As Integer = 1 To 23
            Dim page As New clsT_データ管理(id)
            page.pintデータ種類ID = 32
            page.pstr説明 = "頁" & id
            page.pstr保管場所 = _files.DataFolder & "\Data_Photo\" & id.ToString("000000") & ".png"
            page.pblnスキャナー取り込み区分 = True
            Assert.True(page.insertデータ管理())
        Next

        Press(OpenTree(), "B_スキャナー")

        Assert.Empty(Application.OpenForms.OfType(Of fm_Scan)())
        Assert.Contains(_answers.Messages, Function(m) m.Contains("スキャナー取込件数は20件までです。"))
    End Sub

    <Fact>
    Public Sub ScanWithTheScannerBoxEmptyAsksForAScannerAndRegistersNoPage()
        Press(OpenTree(), "B_スキャナー")
        Dim scan As fm_Scan = Application.OpenForms.OfType(Of fm_Scan)().Single()
        ' With the scanner box emptied, scanning shows the select-a-scanner message and the page
        ' index stays at 0.
        Find(scan, "Combo1").Text = ""

        Press(scan, "B_スキャナー取込")

        Assert.Contains(_answers.Messages, Function(m) m.Contains("スキャナーを選択して下さい。"))
        Assert.Equal(0, G_Scan_データ管理ID_Index)
    End Sub

    <Fact>
    Public Sub UpdateOfAScannedPageIsReportedCompleteOnlyWhenItsRowWasSaved()
        Dim scan As fm_Scan = ScanOnePage()
        Dim id As Long = G_Scan_データ管理ID(1)
        Find(scan, "Txt説明").Text = "頁一"

        Press(scan, "B_登録")
        Assert.Equal("頁一", Record(id)("説明"))
        Assert.Contains(_answers.Messages, Function(m) m.Contains("登録処理が完了しました。"))

        _answers.Messages.Clear()
        ' Deleting the row makes the next update find nothing to change.
        Assert.True(New clsT_データ管理(CInt(id)).deleteデータ管理())
        Find(scan, "Txt説明").Text = "頁二"
        Press(scan, "B_登録")

        Assert.Contains(_answers.Messages, Function(m) m.Contains("T_データ管理が更新出来ませんでした。"))
        Assert.DoesNotContain(_answers.Messages, Function(m) m.Contains("登録処理が完了しました。"))
        ' The failed save leaves G_複写_Txt説明_NEW at the value of the last save that succeeded, not
        ' "頁二".
        Assert.Equal("頁一", G_複写_Txt説明_NEW)
    End Sub

    ' ---- view ----

    <Fact>
    Public Sub ImageDisplayButtonShowsTheScannedPageFullSize()
        Dim scan As fm_Scan = ScanOnePage()

        Press(scan, "B_画像表示")

        Dim view As fm_Disp = Application.OpenForms.OfType(Of fm_Disp)().Single()
        ' Declared Object so the ImageKit control's properties are read by late binding.
        Dim shown As Object = Find(view, "ImageKit1")
        ' A nonzero ImageHandle means a picture is loaded, and 827 by 1169 is the scanned page at
        ' full size.
        Assert.NotEqual(0, CInt(shown.ImageHandle))
        Assert.Equal(827, CInt(shown.ImageWidth))
        Assert.Equal(1169, CInt(shown.ImageHeight))
        Assert.Empty(_answers.Messages)
    End Sub

    <Fact>
    Public Sub ImageChecksOfTheModuleSeeTheScannedPageAndRefuseAFileThatIsNoPicture()
        Dim scan As fm_Scan = ScanOnePage()
        ' Once a scanned page exists, the slide-picture check answers "有".
        Assert.Equal("有", GF_スライド画像データ_チェック())

        Dim note As String = _files.DataFolder & "\note.png"
        File.WriteAllText(Local(note), "no picture")

        ' A text file named .png makes the read return "ERR" and show a read-error message.
        Assert.Equal("ERR", GF_画像読み込み処理(note, Find(scan, "ImageKit1")))
        Assert.Contains(_answers.Messages, Function(m) m.Contains("画像ファイル読み込みエラー"))
    End Sub

    ' ---- edit ----

    <Fact>
    Public Sub RotatingByPlusAndMinus90ThenClosingSavesThePngTurned()
        Dim scan As fm_Scan = ScanOnePage()
        Dim png As String = Local(_files.DataFolder & "\Data_Photo\" & G_Scan_データ管理ID(1).ToString("000000") & ".png")
        Dim before As Size = PictureSize(png)

        Press(scan, "B_画像編集")
        Dim edit As fm_Edit = Application.OpenForms.OfType(Of fm_Edit)().Single()
        ' Plus 90, plus 90 and minus 90 leave a net turn of 90 degrees, so the saved picture has
        ' width and height swapped.
        Press(edit, "B_90")
        Press(edit, "B_90")
        Press(edit, "B_90M")
        ' Closing asks whether to apply the edit; Answers picks the first button, so the turned
        ' picture is written back to the page's file.
        edit.Close()

        Assert.Contains(_answers.Messages, Function(m) m.Contains("編集した画像を反映します。"))
        Assert.Equal(New Size(before.Height, before.Width), PictureSize(png))
        Assert.True(edit.IsDisposed)
    End Sub

    <Fact>
    Public Sub PaintEditorAbortAnsweredNoLetsTheFinishButtonApplyTheEdits()
        Press(ScanOnePage(), "B_画像編集")
        Press(Application.OpenForms.OfType(Of fm_Edit)().Single(), "B_ペイント")
        Dim paint As fm_Paint_Edit = Application.OpenForms.OfType(Of fm_Paint_Edit)().Single()
        ' The abort question is answered いいえ, so the paint editor stays open with its edits.
        _answers.NoTo = "編集を中止します。"

        Press(paint, "B_中止")
        Assert.False(paint.IsDisposed)
        ' The finish button is driven through OnMouseUp rather than a click; it shows the apply
        ' message, the second recorded after the abort question, and closes the editor.
        Raise(Find(paint, "B_終了"), "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))

        Assert.True(paint.IsDisposed)
        Assert.Equal(2, _answers.Messages.Count)
        Assert.Contains("編集した画像を反映します。", _answers.Messages(1))
    End Sub

    <Fact>
    Public Sub FileReadButtonOfTheEditScreenReadsAPictureFromTheFolderListThatIsSavedForThePage()
        Dim scan As fm_Scan = ScanOnePage()
        Dim png As String = Local(_files.DataFolder & "\Data_Photo\" & G_Scan_データ管理ID(1).ToString("000000") & ".png")
        Using picture As New Bitmap(400, 300)
            ' A 400 by 300 picture in the data folder, a size unlike the scanned page, so the
            ' saved file shows which one was kept.
            picture.Save(Local(_files.DataFolder & "\photo.png"), Imaging.ImageFormat.Png)
        End Using
        Press(scan, "B_画像編集")
        Dim edit As fm_Edit = Application.OpenForms.OfType(Of fm_Edit)().Single()

        Press(edit, "B_ファイル読込")
        Dim files As fm_File = Application.OpenForms.OfType(Of fm_File)().Single()
        Dim folders As Object = Find(files, "lstDirList")
        ' The folder list is pointed at the data folder; the mouse-up that follows fills ListBox1
        ' with that folder's files.
        folders.Path = Local(_files.DataFolder)
        Raise(folders, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
        CType(Find(files, "ListBox1"), ListBox).SelectedItem = "photo.png"
        Press(files, "B_決定")
        ' Choosing the file loads it into the edit screen, whose width turns to 400 before it is
        ' closed and applied to the page.
        Assert.Equal(400, CInt(CType(Find(edit, "ImageKit1"), Object).ImageWidth))
        edit.Close()

        Assert.Contains(_answers.Messages, Function(m) m.Contains("表示している画像を反映します。"))
        Assert.Equal(New Size(400, 300), PictureSize(png))
    End Sub

    <Fact>
    Public Sub RotatingBy330DegreesTurnsThePicture()
        Dim scan As fm_Scan = ScanOnePage()
        Press(scan, "B_画像編集")
        Dim edit As fm_Edit = Application.OpenForms.OfType(Of fm_Edit)().Single()
        ' 330 degrees is the same turn as minus 30, so the picture's new width is the bounding box
        ' of 827 by 1169 turned by 30 degrees.
        Find(edit, "角度").Text = "330"

        Press(edit, "B_回転")

        Assert.Empty(_answers.Messages)
        ' 827 × cos 30° + 1169 × sin 30° = 716.2 + 584.5 = 1300.7, rounded to 1301.
        Dim turned As Integer = CInt(Math.Round(827 * Math.Cos(Math.PI / 6) + 1169 * Math.Sin(Math.PI / 6)))
        Assert.Equal(turned, CInt(CType(Find(edit, "ImageKit1"), Object).ImageWidth))
    End Sub

    <Fact>
    Public Sub AngleBetweenTwoClickedPointsClimbingToTheRightIsRoundedToTwoPlaces()
        Dim scan As fm_Scan = ScanOnePage()
        Press(scan, "B_画像編集")
        Dim edit As fm_Edit = Application.OpenForms.OfType(Of fm_Edit)().Single()
        ' With the angle-point box ticked, two mouse-downs on the picture set the angle.
        CType(Find(edit, "Chk角度ポイント"), CheckBox).Checked = True
        ' The clicks are raised on the ImageKit's first child control, the one that takes the
        ' mouse.
        Dim picture As Control = Find(edit, "ImageKit1").Controls(0)
        For Each point As Point In {New Point(50, 80), New Point(150, 50)}
            Raise(picture, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, point.X, point.Y, 0))
        Next

        ' Atan(-30 / 100) is -16.699 degrees.
        Assert.Equal("-16.7", Find(edit, "角度").Text)
        Assert.Empty(_answers.Messages)
    End Sub

    <Fact>
    Public Sub RoundingInBothProgramsGoesAwayFromZeroAndRoundsUpAnyFraction()
        For Each program As Assembly In {GetType(fm_Edit).Assembly, GetType(FR_横_資料A4).Assembly}
            Dim 基本 As Type = program.GetType("ZalroLia.MD_基本")
            ' Wraps the reflective call to a shared rounding routine that takes the value and the
            ' count of places.
            Dim round As Func(Of String, Double, Long, Double) = Function(name, x, places) CDbl(基本.GetMethod(name).Invoke(Nothing, {x, places}))
            ' −2.46 to one place gives −2.5: the half-up rounding works on the magnitude, so
            ' negatives move away from zero.
            Assert.Equal(-2.5, round("GF_四捨五入", -2.46, 1))
            ' Rounding up leaves an exact 1.2 as it is, takes 2.05 to 3 at no places and −1.21 to
            ' −1.3, away from zero.
            Assert.Equal(1.2, round("GF_切り上げ", 1.2, 1))
            Assert.Equal(3, round("GF_切り上げ", 2.05, 0))
            Assert.Equal(-1.3, round("GF_切り上げ", -1.21, 1))
        Next
    End Sub

    <Fact>
    Public Sub FileReadOfAFileThatIsNoPictureKeepsTheFileScreenOpenAndThePageInTheEditScreen()
        Dim scan As fm_Scan = ScanOnePage()
        File.WriteAllText(Local(_files.DataFolder & "\note.png"), "no picture")
        Press(scan, "B_画像編集")
        Dim edit As fm_Edit = Application.OpenForms.OfType(Of fm_Edit)().Single()
        Press(edit, "B_ファイル読込")
        Dim files As fm_File = Application.OpenForms.OfType(Of fm_File)().Single()
        Dim folders As Object = Find(files, "lstDirList")
        folders.Path = Local(_files.DataFolder)
        Raise(folders, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
        CType(Find(files, "ListBox1"), ListBox).SelectedItem = "note.png"

        ' The non-picture file shows the read error and then asks for a picture, leaving the file
        ' screen open and the edit screen on the 827-wide scanned page.
        Press(files, "B_決定")

        Assert.Contains(_answers.Messages, Function(m) m.Contains("画像ファイル読込エラー"))
        Assert.Contains(_answers.Messages, Function(m) m.Contains("画像を選択して下さい。"))
        Assert.False(files.IsDisposed)
        Assert.Equal(827, CInt(CType(Find(edit, "ImageKit1"), Object).ImageWidth))
    End Sub

    ' ---- audio with scores ----

    <Fact>
    Public Sub PairingAudioWithScoresRegistersThreeNumberedRowsUnderTheTune()
        ' Three unpaired rows: the tune as kind 3 and two scores as kind 1, each 追番 set to its
        ' key.
        Register(1, "/music/tune.mp3", 3, False)
        Register(2, "/music/score1.png", 1, False)
        Register(3, "/music/score2.png", 1, False)
        Dim tree As F_照会_Tree = OpenTree()
        ' Each selection fills the 照会 screen's fields before the matching pick button copies them
        ' into the audio or score slot.
        SelectEntry(tree, 1, "/music/tune.mp3") : Press(tree, "B_選択_音源")
        SelectEntry(tree, 2, "/music/score1.png") : Press(tree, "B_選択_楽譜1")
        SelectEntry(tree, 3, "/music/score2.png") : Press(tree, "B_選択_楽譜2")
        ' Read before pairing, this is the key the first new row takes; the three new rows follow
        ' it in order tune, score 1, score 2.
        Dim first As Long = GF_データ管理_MaxID()

        ' The pairing screen opens modally, so the action has to be queued before the button that
        ' opens it; its timer runs inside the modal loop.
        WhenShown(Of F_音源_楽譜_登録)(Sub(pair)
                                       Find(pair, "Txt説明").Text = "練習曲"
                                       Press(pair, "B_登録")
                                   End Sub)
        Press(tree, "B_登録処理")

        Assert.Contains(_answers.Messages, Function(m) m.Contains("登録が完了しました。"))
        Dim paths As String() = {"/music/tune.mp3", "/music/score1.png", "/music/score2.png"}
        For i As Integer = 0 To 2
            Dim row As DataRow = Record(first + i)
            Assert.Equal(paths(i), row("保管場所"))
            Assert.Equal(i + 1, CInt(row("追番")))
            Assert.Equal("練習曲", row("グループ"))
            Assert.Equal("音楽", row("グループ01"))
            Assert.Equal("楽器演奏", row("グループ02"))
            Assert.True(CBool(row("チェック項目01")))
        Next
        ' A successful pairing clears the picked audio on the 照会 screen.
        Assert.Equal("", Find(tree, "Txt音源").Text)

        ' A score whose record is gone (removed from another computer meanwhile): nothing is reported done.
        SelectEntry(tree, 1, "/music/tune.mp3") : Press(tree, "B_選択_音源")
        ' Key 99 was never registered, so the pairing finds no source row for score 1.
        Find(tree, "Txtデータ管理ID_楽譜1").Text = "99" : Find(tree, "Txt楽譜1").Text = "/music/gone.png"
        _answers.Messages.Clear()
        Dim stayed As Boolean
        WhenShown(Of F_音源_楽譜_登録)(Sub(pair)
                                       Find(pair, "Txt説明").Text = "練習曲"
                                       Press(pair, "B_登録")
                                       ' The pairing screen stays open after the refused save, so
                                       ' the action closes it to let the 登録処理 press return.
                                       stayed = pair.Visible
                                       If stayed Then pair.Close()
                                   End Sub)
        Press(tree, "B_登録処理")

        Assert.True(stayed)
        Assert.Contains(_answers.Messages, Function(m) m.Contains("登録元のデータがありません。"))
        Assert.DoesNotContain(_answers.Messages, Function(m) m.Contains("登録が完了しました。"))
        ' The refused pairing leaves the 照会 screen's picks in place.
        Assert.Equal("/music/gone.png", Find(tree, "Txt楽譜1").Text)
    End Sub

    <Fact>
    Public Sub PlayOpensThePractiseScreenForOneOrTwoScoresWithThePlayerToldTheAudio()
        Dim score As String = Score60()
        ' Rows registered paired carry the groups and check flag that the play lookup matches on.
        Register(1, "/music/tune.mp3", 3, True)
        Register(2, score, 1, True)
        Dim tree As F_照会_Tree = OpenTree()
        SelectEntry(tree, 1, "/music/tune.mp3")

        Press(tree, "B_Play")

        Assert.Empty(_answers.Messages)
        Dim one As F_楽器練習_楽譜01 = Application.OpenForms.OfType(Of F_楽器練習_楽譜01)().Single()
        ' The practise screen opens as a child of the main menu, with the player given the tune's
        ' path and the 60-high score loaded.
        Assert.Same(MainMenu(), one.MdiParent)
        Assert.Equal("/music/tune.mp3", CType(Find(one, "AxWindowsMediaPlayer1"), Object).URL)
        Assert.Equal(60, CInt(CType(Find(one, "ImageKit1"), Object).ImageHeight))

        ' A second paired score makes Play open the two-score screen instead.
        Register(3, score, 1, True)
        Press(tree, "B_Play")

        Dim two As F_楽器練習_楽譜02 = Application.OpenForms.OfType(Of F_楽器練習_楽譜02)().Single()
        Assert.Equal("/music/tune.mp3", CType(Find(two, "AxWindowsMediaPlayer1"), Object).URL)
        Assert.Equal(60, CInt(CType(Find(two, "ImageKit2"), Object).ImageHeight))
        Assert.Empty(_answers.Messages)
    End Sub

    <Fact>
    Public Sub PlayWithNothingSelectedOrNoPairedScoreIsRefused()
        Dim tree As F_照会_Tree = OpenTree()
        ' The first press has nothing selected; the second has a paired tune with no score, and
        ' each gives its own message while no practise screen opens.
        Press(tree, "B_Play")
        Register(1, "/music/tune.mp3", 3, True)
        SelectEntry(tree, 1, "/music/tune.mp3")
        Press(tree, "B_Play")

        Assert.Equal(2, _answers.Messages.Count)
        Assert.Contains("音源・楽譜をペア登録した音源または楽譜のデータを選択して下さい。", _answers.Messages(0))
        Assert.Contains("表示する情報がありません。", _answers.Messages(1))
        Assert.Empty(Application.OpenForms.OfType(Of F_楽器練習_楽譜01)())
    End Sub

    ' ---- code charts ----

    <Fact>
    Public Sub CodeChartInputKeepsItsPictureWhenTheCloseIsRefusedAndReportsNoFailedSaveAsDone()
        Dim score As String = Score60()
        Register(2, score, 1, True)
        ' The chart fields are written onto row 2, which has to exist first for the update to
        ' succeed.
        WriteChart(2)
        Dim tree As F_照会_Tree = OpenTree()
        SelectEntry(tree, 2, score)
        Find(tree, "Txt音源").Text = "/music/tune.mp3"
        ' As the 照会 screen's コード譜入力 opens it once its checks pass.
        OpenScreen(tree, "F_コード譜入力")
        Dim input As F_コード譜入力 = Application.OpenForms.OfType(Of F_コード譜入力)().Single()
        Dim kit As Object = Find(input, "ImageKit1")
        ' The score is loaded straight into the input screen's picture through the ImageKit file
        ' interface.
        kit.File.FileName = score
        kit.File.LoadFile(IMAGEKIT7Lib.LoadFileConstants.ikLoad)

        ' The discard question is answered いいえ, so closing is refused and the screen keeps its
        ' picture.
        _answers.NoTo = "破棄"
        input.Close()

        Assert.False(input.IsDisposed)
        Assert.NotEqual(0, CInt(kit.ImageHandle))

        ' The record is removed from another computer meanwhile: the save fails and says so.
        Assert.True(New clsT_データ管理(2).deleteデータ管理())
        _answers.Messages.Clear()
        Press(input, "B_登録")

        Assert.Contains(_answers.Messages, Function(m) m.Contains("T_データ管理が更新出来ませんでした。"))
        Assert.DoesNotContain(_answers.Messages, Function(m) m.Contains("登録が完了しました。"))
        ' The failed save leaves the 照会 screen's audio field as it was.
        Assert.Equal("/music/tune.mp3", Find(tree, "Txt音源").Text)
    End Sub

    <Fact>
    Public Sub CodeChartDisplayKeepsItsScoreWhenTheCloseIsRefused()
        Dim score As String = Score60()
        Register(1, "/music/tune.mp3", 3, True)
        Register(2, score, 1, True)
        Register(3, score, 1, True)
        WriteChart(2)
        Dim tree As F_照会_Tree = OpenTree()
        SelectEntry(tree, 2, score)
        ' As the 照会 screen's コード譜表示 opens it once its checks pass: the paired files, then the screen.
        MD_Tree楽譜.GF_Play_Display()
        OpenScreen(tree, "F_コード譜表示")
        Dim chart As F_コード譜表示 = Application.OpenForms.OfType(Of F_コード譜表示)().Single()
        Dim kit As Object = Find(chart, "ImageKit1")
        Assert.Equal(60, CInt(kit.ImageHeight))

        _answers.NoTo = "破棄"
        chart.Close()

        Assert.False(chart.IsDisposed)
        Assert.NotEqual(0, CInt(kit.ImageHandle))
    End Sub

    <Fact>
    Public Sub CodeChartRegistrationOfARecordThatIsGoneIsNotReportedDone()
        Dim tree As F_照会_Tree = OpenTree()
        OpenScreen(tree, "F_コード譜登録")
        Dim form As F_コード譜登録 = Application.OpenForms.OfType(Of F_コード譜登録)().Single()
        Find(form, "Txt説明").Text = "練習曲"
        Find(form, "Txt音源").Text = "/music/tune.mp3"
        ' Key 99 has no row, so the registration has no source record and the screen stays open.
        Find(form, "Txtデータ管理ID_音源").Text = "99"

        Press(form, "B_登録")

        Assert.Contains(_answers.Messages, Function(m) m.Contains("登録元のデータがありません。"))
        Assert.DoesNotContain(_answers.Messages, Function(m) m.Contains("登録が完了しました。"))
        Assert.False(form.IsDisposed)
    End Sub

    ' ---- helpers ----

    ''' <summary>The 照会 screen that the start opened.</summary>
    Private Shared Function OpenTree() As F_照会_Tree
        ' Single fails the test unless exactly one 照会 screen is open.
        Return Application.OpenForms.OfType(Of F_照会_Tree)().Single()
    End Function

    ''' <summary>照会 › スキャナー, then スキャナー取込 on the scan screen: one page from the scanner stand-in.</summary>
    Private Function ScanOnePage() As fm_Scan
        Press(OpenTree(), "B_スキャナー")
        Dim scan As fm_Scan = Application.OpenForms.OfType(Of fm_Scan)().Single()
        Press(scan, "B_スキャナー取込")
        Return scan
    End Function

    ''' <summary>What selecting an entry's node puts in the 照会 screen's fields.</summary>
    Private Shared Sub SelectEntry(ByVal tree As F_照会_Tree, ByVal id As Integer, ByVal path As String)
        ' The fields are set directly, with no node of the tree selected.
        Find(tree, "Txtデータ管理ID").Text = CStr(id)
        Find(tree, "Txt保管場所").Text = path
        Find(tree, "Txt説明").Text = "練習曲"
        Find(tree, "Cmb分類名01").Text = "音楽"
        Find(tree, "Cmb分類名02").Text = "楽器演奏"
        Find(tree, "Txtグループ").Text = "練習曲"
    End Sub

    Private Shared Sub Register(ByVal id As Integer, ByVal path As String, ByVal type As Integer, ByVal paired As Boolean)
        Dim entry As New clsT_データ管理(id)
        entry.pintデータ種類ID = type
        entry.pstr説明 = "練習曲"
        entry.pstr保管場所 = path
        ' 追番 is the key, so the entries number 1, 2, 3 in the order registered.
        entry.pint追番 = id
        If paired Then
            entry.pstrグループ01 = "音楽"
            entry.pstrグループ02 = "楽器演奏"
            ' As the pairing screen writes them: the play query matches empty groups, not NULL.
            entry.pstrグループ03 = "" : entry.pstrグループ04 = "" : entry.pstrグループ05 = ""
            entry.pstrグループ = "練習曲"
            entry.pblnチェック項目01 = True
        End If
        Assert.True(entry.insertデータ管理())
    End Sub

    ''' <summary>The main program's GS_画面OPEN (the report program holds a module of the same name).</summary>
    Private Shared Sub OpenScreen(ByVal tree As F_照会_Tree, ByVal name As String)
        GetType(F_照会_Tree).Assembly.GetType("ZalroLia.MD_画面制御").GetMethod("GS_画面OPEN").Invoke(Nothing, {tree, name})
    End Sub

    ''' <summary>A 40 x 60 score picture in the data folder.</summary>
    Private Function Score60() As String
        ' Local turns the backslashes into the platform's separator before the file is written.
        Dim score As String = Local(_files.DataFolder & "\score.png")
        Using page As New Bitmap(40, 60)
            page.Save(score, Imaging.ImageFormat.Png)
        End Using
        Return score
    End Function

    ''' <summary>A code chart on an entry, as the code chart input screen saves it.</summary>
    Private Shared Sub WriteChart(ByVal id As Integer)
        Dim chart As New clsT_データ管理(id)
        ' Only the description and text items 01, 02 and 11 are set; updateデータ管理_コード譜 writes them
        ' onto an existing row.
        chart.pstr説明 = "練習曲" : chart.pstr文字項目01 = "ポップス" : chart.pstr文字項目02 = "歌手" : chart.pstr文字項目11 = "C G Am F"
        Assert.True(chart.updateデータ管理_コード譜())
    End Sub

    Private Shared Function Record(ByVal id As Long) As DataRow
        Dim rows As New DataTable
        ' Rows(0) is taken only after the read reported success; with no row it throws and fails
        ' the test.
        Assert.True(New clsT_データ管理(CInt(id)).getデータ管理(rows))
        Return rows.Rows(0)
    End Function

    Private Shared Function Find(ByVal form As Form, ByVal name As String) As Control
        ' Searches every nested child, and Single demands exactly one control of that name.
        Return form.Controls.Find(name, True).Single()
    End Function

    ''' <summary>Clicks a control of a form: raises its Click event, as the user's click does.</summary>
    Private Shared Sub Press(ByVal form As Form, ByVal name As String)
        Raise(Find(form, name), "OnClick", EventArgs.Empty)
    End Sub

    Private Shared Sub Raise(ByVal control As Object, ByVal method As String, ByVal e As EventArgs)
        ' GetMethod on Control finds the protected On… method, and invoking it on the given
        ' control runs that control's override, so its handlers fire as for a real event.
        GetType(Control).GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {e})
    End Sub

    Private Shared Function Local(ByVal path As String) As String
        ' On a backslash platform the path comes back unchanged.
        Return path.Replace("\"c, IO.Path.DirectorySeparatorChar)
    End Function

    Private Shared Function PictureSize(ByVal path As String) As Size
        ' Reading the bytes into memory first keeps the file unlocked, which Image.FromFile would
        ' not.
        Using picture As Image = Image.FromStream(New MemoryStream(File.ReadAllBytes(path)))
            Return picture.Size
        End Using
    End Function

    ''' <summary>Runs the action once on the first shown form of type T (a modal screen blocks the caller).</summary>
    Private Sub WhenShown(Of T As Form)(ByVal action As Action(Of T))
        ' A Windows Forms timer ticks on the UI thread, including inside a modal dialog's loop, so
        ' the action can drive a screen whose ShowDialog is blocking the caller.
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   ' Only a visible form counts; until one is shown, each tick
                                   ' returns and waits for the next.
                                   Dim shown As T = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) f.Visible)
                                   If shown Is Nothing Then Return
                                   ' The timer is stopped and disposed before the action, so the
                                   ' action runs once even if it opens another modal loop where
                                   ' ticks would go on.
                                   timer.Stop()
                                   timer.Dispose()
                                   action(shown)
                               End Sub
        timer.Start()
    End Sub

    ''' <summary>
    ''' Answers each message box that opens with its first button (はい / OK), or いいえ when its text holds
    ''' NoTo, and keeps its text; the program's own modal screens are left open.
    ''' </summary>
    Private NotInheritable Class Answers
        Implements IDisposable

        ''' <summary>
        ''' Each entry is the box's title, ": " and its text, in the order the boxes were answered.
        ''' </summary>
        Public ReadOnly Messages As New List(Of String)
        ''' <summary>
        ''' Nothing means every question gets はい.
        ''' </summary>
        Public NoTo As String = Nothing
        Private WithEvents _timer As New Timer With {.Interval = 200}

        Public Sub New()
            _timer.Start()
        End Sub

        Private Sub Tick(ByVal sender As Object, ByVal e As EventArgs) Handles _timer.Tick
            For Each box As Form In Application.OpenForms.Cast(Of Form)().ToList()
                ' A modal form whose type comes from the Windows Forms assembly is taken as a
                ' message box; the program's own modal screens come from other assemblies and are
                ' skipped.
                If Not box.Modal OrElse box.GetType().Assembly IsNot GetType(Form).Assembly Then Continue For
                Dim text As String = If(MessageText(box), "")
                Messages.Add(box.Text & ": " & text)
                Dim buttons As FieldInfo = box.GetType().GetField("msgbox_buttons", BindingFlags.NonPublic Or BindingFlags.Instance)
                ' The kind of buttons is read from the box's private msgbox_buttons field; if the
                ' field is missing, the box is answered as OK.
                Dim kind As MessageBoxButtons = If(buttons Is Nothing, MessageBoxButtons.OK, CType(buttons.GetValue(box), MessageBoxButtons))
                Dim answer As DialogResult = If(NoTo IsNot Nothing AndAlso text.Contains(NoTo), DialogResult.No, DialogResult.Yes)
                ' Setting DialogResult on a modal form closes it; Yes/No boxes get いいえ when their
                ' text holds NoTo and はい otherwise, and any other kind gets OK.
                box.DialogResult = If(kind = MessageBoxButtons.YesNo OrElse kind = MessageBoxButtons.YesNoCancel, answer, DialogResult.OK)
            Next
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            _timer.Stop()
            _timer.Dispose()
        End Sub
    End Class
End Class
