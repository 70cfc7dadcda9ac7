Imports System.IO

''' <summary>The start and the main menu's screens, each opened from the program's own main menu.</summary>
<Collection("Database files")>
Public Class StartTests
    Implements IDisposable

    ''' <summary>
    ''' Each test instance gets its own JetFiles, whose StartFolder and DataFolder the tests read.
    ''' Dispose disposes it last, after every screen that could hold its data bases is closed. The
    ''' Collection attribute puts the class in the "Database files" xUnit collection, so its tests
    ''' do not run in parallel with other tests of that collection.
    ''' </summary>
    Private ReadOnly _files As New JetFiles()
    ''' <summary>
    ''' A per-instance folder under the temp path, named with a GUID in the "N" format (32 hex
    ''' digits, no hyphens) so that runs do not collide. Only Register and the running-program test
    ''' create it, which is why Dispose checks that it exists.
    ''' </summary>
    Private ReadOnly _pictures As String = Path.Combine(Path.GetTempPath(), "StartTests-" & Guid.NewGuid().ToString("N"))

    ''' <summary>
    ''' Closing runs inside a DialogLog scope, the same kind the tests read Messages from, so it
    ''' takes any message raised while the screens close. The menu is closed only in the second
    ''' pass, once the other screens are gone.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Using New DialogLog()
            ' The screens first: the menu asks before it closes over open screens.
            For Each screen As Form In Application.OpenForms.Cast(Of Form)().Reverse().ToList()
                If Not TypeOf screen Is FA_メインメニュー Then screen.Close()
            Next
            ' This second pass closes the menu and whatever the first pass left open, again over a
            ' copied list.
            For Each screen As Form In Application.OpenForms.Cast(Of Form)().ToList()
                screen.Close()
            Next
        End Using
        ' The pictures are deleted recursively, after the screens that showed them are closed.
        If Directory.Exists(_pictures) Then Directory.Delete(_pictures, True)
        _files.Dispose()
    End Sub

    ''' <summary>The start as Program.Main runs it, without its message loop: the menu's Load does the start.</summary>
    Private Shared Function StartMenu() As FA_メインメニュー
        ' Show raises the menu's Load, which does the start. DoEvents then handles the messages
        ' queued meanwhile, so the caller sees the screens the start opened.
        Dim menu As FA_メインメニュー = MainMenu()
        menu.Show()
        Application.DoEvents()
        Return menu
    End Function

    ''' <summary>
    ''' Runs open while each modal window that shows (screen or message box) is handed to work, which may use
    ''' it and returns the answer that closes it; keeps each window's title and message.
    ''' </summary>
    Private Shared Function Answering(ByVal open As Action, ByVal work As Func(Of Form, DialogResult)) As List(Of String)
        ' seen lists the windows in the order the ticks found them, each as "title: message".
        ' Tests index into it, so a change in the order of the program's windows changes which
        ' entry they check.
        Dim seen As New List(Of String)
        ' HashSet.Add returns False for a window already handed over, so a window that work keeps
        ' open across later ticks is given to work only once.
        Dim handled As New HashSet(Of Form)
        ' A Tick event means a Windows Forms timer, which ticks only while the UI thread pumps
        ' messages. open() blocks inside each modal window's own loop, and that loop delivers the
        ' ticks that find the window.
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick,
                Sub()
                    For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal AndAlso handled.Add(f)).ToList()
                        ' When MessageText gives Nothing, the entry ends after the ": ", so a
                        ' window titled X is listed as "X: ".
                        seen.Add(box.Text & ": " & If(MessageText(box), ""))
                        ' Outside the tick: a timer does not tick again while its own handler runs.
                        box.BeginInvoke(New MethodInvoker(
                            Sub()
                                ' work may itself open modal windows, for example by clicking a
                                ' button that asks a question. Their loops keep this timer
                                ' ticking, so nested calls answer those windows before this work
                                ' returns.
                                Dim answer As DialogResult = work(box)
                                ' Setting DialogResult on a modal window ends its ShowDialog. If
                                ' work already closed the window, for example through its close
                                ' button, no answer is set.
                                If Not box.IsDisposed AndAlso box.Visible Then box.DialogResult = answer
                            End Sub))
                    Next
                End Sub
            ' The timer starts before open() so that the first modal window is caught. open()
            ' returns only after every window it showed has been answered.
            timer.Start()
            open()
        End Using
        ' The timer is disposed when the Using ends, so windows that appear after open() returns
        ' are neither answered nor listed.
        Return seen
    End Function

    ''' <summary>Rows in a table, read through the program's own connection.</summary>
    Friend Shared Function Count(ByVal table As String) As Integer
        ' The table name is spliced into the SQL text as given, and the scalar COUNT(*) result is
        ' converted with CInt.
        Return CInt(Run("SELECT COUNT(*) FROM " & table))
    End Function

    ''' <summary>Runs SQL through the program's own connection (its OleDb stand-in, which the report program repeats) to the named data base.</summary>
    Friend Shared Function Run(ByVal sql As String, Optional ByVal connectionString As String = "GF_ConnectionString") As Object
        ' The method named by connectionString is looked up on the program's MD_変数宣言 and invoked
        ' with no arguments to get the connection string. Tests pass GF_ConnectionString_PASS and
        ' GF_ConnectionString_Set to reach the other data bases. The connection type is found by
        ' its full name in the program's own assembly, so the test opens the same kind of
        ' connection the program does. The result is the first column of the first row, which the
        ' INSERT and UPDATE callers ignore.
        Dim program As Reflection.Assembly = GetType(FA_メインメニュー).Assembly
        Dim text As Object = program.GetType("ZalroLia.MD_変数宣言").GetMethod(connectionString).Invoke(Nothing, Nothing)
        Using connection As Common.DbConnection = CType(Activator.CreateInstance(program.GetType("System.Data.OleDb.OleDbConnection"), text), Common.DbConnection)
            connection.Open()
            Dim command As Common.DbCommand = connection.CreateCommand()
            command.CommandText = sql
            Return command.ExecuteScalar()
        End Using
    End Function

    ''' <summary>Registers a picture file that exists: a T_データ管理 row through the program's own data class.</summary>
    Private Function Register(ByVal id As Integer, ByVal 説明 As String, Optional ByVal 分類 As String = "") As Boolean
        ' Writes an 8×8 PNG named after 説明 into the pictures folder, so the stored path points to
        ' a real file. It then inserts the row with the データ種類ID value 27 and returns the program's
        ' Boolean result, which the tests assert. Two calls with the same 説明 write the same file.
        Directory.CreateDirectory(_pictures)
        Dim file As String = Path.Combine(_pictures, 説明 & ".png")
        Using picture As New Drawing.Bitmap(8, 8)
            picture.Save(file, Drawing.Imaging.ImageFormat.Png)
        End Using
        Dim record As New clsT_データ管理(id)
        record.pintデータ種類ID = 27
        ' The default "" leaves the category empty. The menu test passes "家族", which becomes the
        ' category node above the file's node.
        record.pstrグループ01 = 分類
        record.pstr説明 = 説明
        record.pstr保管場所 = file
        record.pstr保管フォルダ = _pictures
        Return record.insertデータ管理()
    End Function

    ''' <summary>
    ''' Weekday with Sunday as the first day gives 1 to 7, and subtracting 1 indexes the array: a
    ''' Wednesday gives 4, then index 3, then "WED". The backup tests append this to the backup file
    ''' name and build the restore screen's control names from it.
    ''' </summary>
    Private Shared Function Today曜日() As String
        Return {"SUN", "MON", "TUE", "WED", "THU", "FRI", "SAT"}(Weekday(Today, FirstDayOfWeek.Sunday) - 1)
    End Function

    <Fact>
    Public Sub MainOpensTheMenuWithTheTreeOfTheRegisteredFiles()
        Assert.True(Register(1, "家族写真", "家族"))
        Dim children As New List(Of Form)
        Dim nodes As New List(Of String)
        ' The timer starts before Main, whose message loop delivers its ticks, so every tick runs
        ' on the UI thread between Main's messages.
        Using dialogs As New DialogLog(), timer As New Timer With {.Interval = 300}
            Dim ticks As Integer = 0
            ' Once the menu shows: keep and close its screens, then close the menu, which ends Main.
            AddHandler timer.Tick,
                Sub()
                    ticks += 1
                    ' The menu is read on each tick, since it only becomes visible once Main has
                    ' shown it.
                    Dim menu As FA_メインメニュー = MainMenu()
                    ' A guard of 100 ticks, about 30 seconds at 300 ms. ExitThread ends Main's
                    ' message loop, so the test fails on its assertions instead of hanging.
                    If ticks > 100 Then Application.ExitThread()
                    If Not menu.Visible OrElse ticks > 100 Then Return
                    ' The first tick that finds the menu visible reads the trees of its MDI
                    ' children and closes them. The next tick closes the menu, which ends Main's
                    ' loop.
                    If children.Count = 0 Then
                        children.AddRange(menu.MdiChildren)
                        For Each child As Form In children
                            ' Controls.Find with True also searches nested controls, so a
                            ' TreeView1 placed inside a container is found.
                            nodes.AddRange(child.Controls.Find("TreeView1", True).Cast(Of TreeView)().SelectMany(Function(t) AllNodes(t.Nodes)))
                            child.Close()
                        Next
                    Else
                        menu.Close()
                    End If
                End Sub
            timer.Start()
            MD_MP3.Program.Main()
            Assert.Empty(dialogs.Messages)
        End Using
        ' Single fails unless the start opened exactly one child, and IsType requires that child
        ' to be the tree screen.
        Assert.IsType(Of F_照会_Tree)(children.Single())
        ' The file's node, tagged with its データ管理ID, stands under its category's.
        Assert.Equal({"家族 0", "家族\家族写真 1"}, nodes)
        ' The program's main data folder setting must be the folder JetFiles prepared.
        Assert.Equal(_files.DataFolder, G_メインDBフォルダ)
    End Sub

    ''' <summary>
    ''' Flattens the tree depth first, each node before its children, as "FullPath Tag". FullPath
    ''' joins the texts from the root with the TreeView's path separator, and CStr gives "" for a
    ''' node without a tag. A file node under 家族 tagged 1 gives "家族\家族写真 1".
    ''' </summary>
    Private Shared Function AllNodes(ByVal nodes As TreeNodeCollection) As IEnumerable(Of String)
        Return nodes.Cast(Of TreeNode)().SelectMany(Function(n) {n.FullPath & " " & CStr(n.Tag)}.Concat(AllNodes(n.Nodes)))
    End Function

    <Fact>
    Public Sub FirstStartShowsTheAgreementWhoseConsentRecordsTheInstallDateAndTheNextStartOpensTheTree()
        ' The licence file as the build ships it, in place of the one JetFiles dated.
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "QUAVORO-ManagerPASS10.mdb"), Path.Combine(_files.StartFolder, "QUAVORO-ManagerPASS10.mdb"), True)
        Dim agreement As String = Nothing
        Dim seen As List(Of String) = Answering(
            Sub() StartMenu(),
            Function(box)
                ' Every window other than the agreement screen is answered OK. The agreement's
                ' text is kept and its close button clicked. The OK returned afterwards is not
                ' applied, because the screen is no longer visible.
                Dim screen As FZ_使用許諾契約書 = TryCast(box, FZ_使用許諾契約書)
                If screen Is Nothing Then Return DialogResult.OK
                agreement = screen.使用許諾契約書TextBox.Text
                screen.B_閉じる.PerformClick()
                Return DialogResult.OK
            End Function)

        ' Single means the agreement was the only modal window. Its expected title is read from a
        ' fresh instance rather than written out.
        Assert.StartsWith(New FZ_使用許諾契約書().Text & ": ", seen.Single())
        Assert.Contains("製品登録", agreement)
        ' Reads the other data base through GF_ConnectionString_PASS. After consent, no T_利用者 row
        ' may still lack its インストール日付.
        Assert.Equal(0, CInt(Run("SELECT COUNT(*) FROM T_利用者 WHERE インストール日付 IS NULL", "GF_ConnectionString_PASS")))
        Assert.Single(Application.OpenForms.OfType(Of F_照会_Tree)())

        ' Closing the tree and the menu sets up a second start on the same files.
        Application.OpenForms.OfType(Of F_照会_Tree)().Single().Close()
        MainMenu().Close()
        ' Empty: the second start shows no modal window, the agreement included, and still opens a
        ' tree.
        Assert.Empty(Answering(Sub() StartMenu(), Function(box) DialogResult.OK))
        Assert.Single(Application.OpenForms.OfType(Of F_照会_Tree)())
    End Sub

    <Fact>
    Public Sub StartWithAMissingDataBaseShowsTheFirstStartErrorAndExitsWithoutCompacting()
        ' The path is written with backslashes and turned into the platform's separator, which
        ' leaves it unchanged on Windows.
        File.Delete((_files.DataFolder & "\QUAVORO-ManagerDB.mdb").Replace("\"c, Path.DirectorySeparatorChar))
        ' The error screen's title is taken from a fresh instance, so the assertion follows the
        ' form's own Text.
        Dim errorTitle As String = New FX_初回起動エラー().Text

        Dim seen As List(Of String) = Answering(Sub() StartMenu(), Function(box) DialogResult.OK)

        ' Both windows are answered OK, in this order: first the one titled TABLE_NAME_STORE, then
        ' the first-start error screen.
        Assert.StartsWith("TABLE_NAME_STORE: ", seen(0))
        Assert.StartsWith(errorTitle & ": ", seen(1))
        ' The start leaves "DBERR" in G_環境設定_ERR.
        Assert.Equal("DBERR", G_環境設定_ERR)
    End Sub

    <Fact>
    Public Sub SecondStartWhileTheProgramRunsIsRefusedAndKeepsTheRunningOnesConnectionRow()
        ' The running program: a process of this one's name (a copy of sleep), and its connection row, busy with a bulk job.
        Directory.CreateDirectory(_pictures)
        ' Copying /bin/sleep under the current process's name gives a second running process with
        ' the same name. The test therefore needs a system that has /bin/sleep.
        Dim running As String = Path.Combine(_pictures, Process.GetCurrentProcess().ProcessName)
        File.Copy("/bin/sleep", running)
        ' The row names this computer, データ管理ID 5 and 処理区分 一括処理, so the last assertion can tell
        ' whether the refused start changed or deleted it.
        Run("INSERT INTO TY_接続状況 (コンピュータ, データ管理ID, 処理区分) VALUES ('" & SystemInformation.ComputerName & "', 5, '一括処理')")
        ' The argument makes the copy sleep 60 seconds, longer than the test runs. Finally kills
        ' it whatever the assertions do.
        Dim other As Process = Process.Start(running, "60")
        Try
            ' Main returns: the start ends after its message.
            Dim seen As List(Of String) = Answering(Sub() MD_MP3.Program.Main(), Function(box) DialogResult.OK)

            ' Single: the refusal message is the only modal window, and no tree opens after it.
            Assert.Contains("複数起動することはできません", seen.Single())
            Assert.Empty(Application.OpenForms.OfType(Of F_照会_Tree)())
            Assert.Equal("一括処理", Run("SELECT 処理区分 FROM TY_接続状況 WHERE データ管理ID = 5"))
        Finally
            other.Kill()
            ' Mono keeps a form that closed in its own Load in its list of open forms.
            For Each closed As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.IsDisposed).ToList()
                ' Only forms already disposed are removed, through Application's non-public shared
                ' RemoveForm, so Dispose and later tests do not meet them.
                GetType(Application).GetMethod("RemoveForm", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).Invoke(Nothing, {closed})
            Next
        End Try
    End Sub

    <Fact>
    Public Sub StartWithASettingsErrorOpensTheSettingsThenTheTreeOnce()
        ' Removing Data_Photo under the data folder is the settings error this start meets.
        Directory.Delete((_files.DataFolder & "\Data_Photo").Replace("\"c, Path.DirectorySeparatorChar), True)
        Dim settingsShown As Boolean = False

        Dim seen As List(Of String) = Answering(
            Sub() StartMenu(),
            Function(box)
                ' OrElse keeps the flag set once a settings screen has been handed over, whatever
                ' windows follow.
                settingsShown = settingsShown OrElse TypeOf box Is F_環境設定
                Return DialogResult.OK
            End Function)

        Assert.Contains("環境設定にエラーがありました", seen(0))
        Assert.True(settingsShown)
        ' The tree opens after the settings as an MDI child of the menu, and Single fails if it
        ' opened twice.
        Assert.Same(MainMenu(), Application.OpenForms.OfType(Of F_照会_Tree)().Single().MdiParent)
    End Sub

    <Fact>
    Public Sub FormSizeSettingScalesTheControlsByTheFormsWidthInBothPrograms()
        ' Both assemblies hold an MD_基本 with GS_フォームサイズ_設定, reached by reflection so that the two
        ' copies are checked alike.
        For Each program As Reflection.Assembly In {GetType(FA_メインメニュー).Assembly, GetType(FR_横_資料A4).Assembly}
            Using form As New Form With {.Width = 512}
                Dim box As New TextBox With {.Left = 100, .Width = 200}
                form.Controls.Add(box)
                program.GetType("ZalroLia.MD_基本").GetMethod("GS_フォームサイズ_設定").Invoke(Nothing, {form})
                ' For a form 512 wide, the expected Left and Width are half of the 100 and 200
                ' that were set.
                Assert.Equal({50, 100}, {box.Left, box.Width})
            End Using
        Next
    End Sub

    <Fact>
    Public Sub HelpMenuOpensTheManual()
        Using dialogs As New DialogLog()
            ' PerformClick raises the menu item's Click as a user's click would.
            StartMenu().操作説明ToolStripMenuItem.PerformClick()
            Assert.True(Application.OpenForms.OfType(Of FZ_説明表示_Help)().Single().Visible)
            Assert.Empty(dialogs.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub SettingsOpenOnlyWithNoOtherScreenAndSaveTheChangeOnClose()
        Dim menu As FA_メインメニュー = StartMenu()
        ' The tree opened by the start is still open, so the settings are refused with one
        ' message.
        Dim refused As List(Of String) = Answering(Sub() menu.環境設定ToolStripMenuItem.PerformClick(), Function(box) DialogResult.OK)
        Assert.Contains("他に起動している画面があります", refused.Single())
        ' The screens' own opener (the main program's MD_画面制御.GS_画面OPEN) refuses it as well.
        Dim opener As Reflection.MethodInfo = GetType(FA_メインメニュー).Assembly.GetType("ZalroLia.MD_画面制御").GetMethod("GS_画面OPEN")
        ' Invoke passes the menu and the form's name as a string, the way the program's own opener
        ' is called.
        refused = Answering(Sub() opener.Invoke(Nothing, {menu, "F_環境設定"}), Function(box) DialogResult.OK)
        Assert.Contains("他に起動している画面があります", refused.Single())

        ' With the tree closed, no other screen is open and the settings screen can open.
        Application.OpenForms.OfType(Of F_照会_Tree)().Single().Close()
        Dim shownFolder As String = Nothing
        Dim keptOpen As Boolean = False
        Dim seen As List(Of String) = Answering(
            Sub() menu.環境設定ToolStripMenuItem.PerformClick(),
            Function(box)
                ' The question starting with 入力内容を破棄 is answered No, so the screen keeps its
                ' input.
                If If(MessageText(box), "").StartsWith("入力内容を破棄") Then Return DialogResult.No
                Dim screen As F_環境設定 = TryCast(box, F_環境設定)
                If screen Is Nothing Then Return DialogResult.OK
                shownFolder = screen.メインDBフォルダTextBox.Text
                ' 中止 answered No, then closing with the folder cleared: the screen stays open.
                screen.B_キャンセル.PerformClick()
                screen.メインDBフォルダTextBox.Text = ""
                screen.Close()
                ' Visible stays True because closing with an empty folder is refused.
                keptOpen = screen.Visible
                ' The folder is restored and Cmb処理種類 changed. The OK returned then closes the
                ' screen, and the change is saved.
                screen.メインDBフォルダTextBox.Text = shownFolder
                screen.Cmb処理種類.Text = "楽器演奏"
                Return DialogResult.OK
            End Function)

        Assert.Equal(_files.DataFolder, shownFolder)
        Assert.True(keptOpen)
        ' Three windows come in order: the settings screen, the 入力内容を破棄 question from 中止, and the
        ' empty-folder message from the refused close. The nested question and message are caught
        ' while work is still running.
        Assert.Equal(3, seen.Count)
        Assert.Contains("メインDBフォルダが入力されていません。", seen(2))
        ' After the save, G_環境設定_ERR is "OK", the tree is open again once, and reading the
        ' settings back gives the new G_設定01.
        Assert.Equal("OK", G_環境設定_ERR)
        Assert.Single(Application.OpenForms.OfType(Of F_照会_Tree)())
        Assert.Equal("OK", GF_TK_環境設定_READ())
        Assert.Equal("楽器演奏", G_設定01)
    End Sub

    <Fact>
    Public Sub BackupAndRestoreAreRefusedForFreeware()
        Using dialogs As New DialogLog()
            Dim menu As FA_メインメニュー = StartMenu()
            menu.バックアップToolStripMenuItem.PerformClick()
            menu.復元処理ToolStripMenuItem.PerformClick()

            ' Each menu item shows one message, in the order clicked, and neither screen opens.
            Assert.Equal(2, dialogs.Messages.Count)
            Assert.Contains("バックアップ処理は出来ません", dialogs.Messages(0))
            Assert.Contains("復元処理は出来ません", dialogs.Messages(1))
            Assert.Empty(Application.OpenForms.Cast(Of Form)().Where(Function(f) TypeOf f Is F_バックアップ OrElse TypeOf f Is F_復元))
        End Using
    End Sub

    ''' <summary>Behind the gate: the backup screen, opened directly, copies the data base to today's slot and dates it.</summary>
    Private Function Backup() As List(Of String)
        ' The screen stays open for the caller, which closes it or leaves it to Dispose. The
        ' result is whatever the DialogLog collected during the click.
        Using dialogs As New DialogLog()
            Dim screen As New F_バックアップ()
            screen.Show()
            screen.B_実行.PerformClick()
            Return dialogs.Messages
        End Using
    End Function

    <Fact>
    Public Sub BackupWritesTodaysCopyAndDatesItsSlot()
        StartMenu()
        Dim folder As String = _files.StartFolder & "\バックアップフォルダ"

        ' The main data base cannot be copied (its folder, a LAN drive, is not there): the error shows, and the backup is neither reported nor dated.
        Run("UPDATE TK_環境設定 SET メインDBフォルダ = '" & _files.StartFolder & "\LAN' WHERE ID = 1", "GF_ConnectionString_Set")
        Dim failed As List(Of String) = Backup()
        Assert.Contains(failed, Function(m) m.StartsWith("F_バックアップ DBコピー処理: "))
        Assert.DoesNotContain(failed, Function(m) m.EndsWith("バックアップが完了しました。"))
        Assert.Equal("OK", GF_TK_環境設定_READ())
        ' GF_バックアップ_CHK still gives "YES" because the failed backup is not dated.
        Assert.Equal("YES", GF_バックアップ_CHK())
        Application.OpenForms.OfType(Of F_バックアップ)().Single().Close()
        ' Puts the main folder back to the data folder for the second run.
        Run("UPDATE TK_環境設定 SET メインDBフォルダ = '" & _files.DataFolder & "' WHERE ID = 1", "GF_ConnectionString_Set")

        ' Each message is cut after its first ": ", so "X: バックアップが完了しました。" leaves the completion
        ' text. Exactly one message is expected.
        Assert.Equal({"バックアップが完了しました。"}, Backup().Select(Function(m) m.Substring(m.IndexOf(": ") + 2)))

        ' The data base copy is named with the weekday after its .mdb, for example ending in
        ' .mdbWED on a Wednesday.
        Assert.True(File.Exists((folder & "\QUAVORO-ManagerDB.mdb" & Today曜日()).Replace("\"c, Path.DirectorySeparatorChar)))
        Assert.True(File.Exists((folder & "\QUAVORO-ManagerV100RV.mdb").Replace("\"c, Path.DirectorySeparatorChar)))
        Assert.Equal("OK", GF_TK_環境設定_READ())
        ' Once dated, GF_バックアップ_CHK gives "NO".
        Assert.Equal("NO", GF_バックアップ_CHK())
    End Sub

    <Fact>
    Public Sub RestoreReadsTheBackupsSlotsAndPutsTheBackedUpDataBack()
        StartMenu()
        ' One row exists when the backup is taken and a second is added after it, so putting the
        ' backup back must leave exactly one row.
        Assert.True(Register(1, "前"))
        Backup()
        Assert.True(Register(2, "後"))

        Dim screen As New F_復元()
        screen.Show()
        screen.Txtバックアップファイル.Text = Path.Combine(_files.StartFolder, "バックアップフォルダ", "QUAVORO-ManagerV100RV.mdb")
        ' Reading the backup's settings fills the screen's slot fields without showing any modal
        ' window.
        Assert.Empty(Answering(Sub() GS_環境設定_復元READ(screen.Txtバックアップファイル.Text), Function(box) DialogResult.OK))
        ' Slot fields are named Txt, then the weekday, then 1, for example TxtWED1. Only the date
        ' part of the slot is compared.
        Dim slot As TextBox = CType(screen.Controls.Find("Txt" & Today曜日() & "1", True).Single(), TextBox)
        Assert.Equal(Today.ToString("yyyy/MM/dd"), CDate(slot.Text).ToString("yyyy/MM/dd"))

        ' The button for today's slot, for example B_復元_WED. Yes confirms each question.
        Dim seen As List(Of String) = Answering(
            Sub() CType(screen.Controls.Find("B_復元_" & Today曜日(), True).Single(), Button).PerformClick(),
            Function(box) DialogResult.Yes)

        Assert.Contains("のデータに戻します", seen(0))
        Assert.Contains("のデータに復元をしました", seen(1))
        Assert.Equal(1, Count("T_データ管理"))
    End Sub

    <Fact>
    Public Sub ConnectionResetDeletesEveryComputersRowOnlyWhenConfirmed()
        Dim menu As FA_メインメニュー = StartMenu()
        ' A second computer's row, written as that computer's start writes it.
        Dim thisComputer As String = menu.Label_コンピュータ１
        menu.Label_コンピュータ１ = "OTHER-PC"
        GS_接続状況_クライアント作成()
        menu.Label_コンピュータ１ = thisComputer

        ' No at the confirmation leaves both rows.
        Answering(Sub() menu.システム接続状況リセットToolStripMenuItem.PerformClick(), Function(box) DialogResult.No)
        Assert.Equal(2, Count("TY_接続状況"))

        Dim seen As List(Of String) = Answering(Sub() menu.システム接続状況リセットToolStripMenuItem.PerformClick(), Function(box) DialogResult.Yes)
        ' With Yes every row goes, this computer's included.
        Assert.Contains("システム接続状況をリセット", seen.Single())
        Assert.Equal(0, Count("TY_接続状況"))
    End Sub

    <Fact>
    Public Sub ProductRegistrationShowsTheLicenceAndRefusesAWrongKey()
        Dim shown As String = Nothing
        Dim seen As List(Of String) = Answering(
            Sub() StartMenu().製品登録ToolStripMenuItem.PerformClick(),
            Function(box)
                Dim screen As F_パスワード = TryCast(box, F_パスワード)
                If screen Is Nothing Then Return DialogResult.OK
                shown = screen.ラベル_契約状況TextBox.Text
                screen.ご利用者名TextBox.Text = "利用者"
                screen.購入数TextBox.Text = "3"
                screen.パスワードTextBox.Text = "WRONG-KEY"
                screen.B_登録.PerformClick()
                ' Cancel closes the registration screen once the refusal of the wrong key has been
                ' answered.
                Return DialogResult.Cancel
            End Function)

        Assert.Equal("ライセンス登録がされていません。", shown)
        ' The refusal is the last window seen. 購入数 stays 0 because nothing was registered.
        Assert.Contains("登録ＫＥＹに間違いがあります", seen.Last())
        Assert.Equal(0, GF_利用者情報_購入数())
    End Sub

    <Fact>
    Public Sub LicenceAgreementMenuShowsTheAgreement()
        Dim text As String = Nothing
        Answering(Sub() StartMenu().使用許諾契約書ToolStripMenuItem.PerformClick(),
                  Function(box)
                      If TypeOf box Is FZ_使用許諾契約書_表示 Then text = CType(box, FZ_使用許諾契約書_表示).使用許諾契約書TextBox.Text
                      Return DialogResult.OK
                  End Function)
        Assert.Contains("製品登録", text)
    End Sub

    <Fact>
    Public Sub OrderMenuOpensTheOrderFormThatPricesTheLicences()
        Dim total As String = Nothing
        Answering(Sub() StartMenu().ご注文ToolStripMenuItem.PerformClick(),
                  Function(box)
                      Dim screen As F_ご注文 = TryCast(box, F_ご注文)
                      If screen Is Nothing Then Return DialogResult.OK
                      ' One new and two additional licences; the computed total is expected to be
                      ' 7000.
                      screen.新規ご購入数TextBox.Text = "1"
                      screen.追加ご購入数TextBox.Text = "2"
                      screen.B_計算.PerformClick()
                      total = screen.合計金額TextBox.Text
                      Return DialogResult.OK
                  End Function)
        Assert.Equal(7000, CInt(total))
    End Sub

    <Fact>
    Public Sub ChangeHistoryMenuListsTheChanges()
        Dim change As New clsTR_変更内容(1)
        change.pstr変更日付 = "2024/01/01"
        change.pstr変更内容 = "初版"
        Assert.True(change.insert変更内容())
        Using dialogs As New DialogLog()
            StartMenu().システム変更履歴ToolStripMenuItem.PerformClick()
            Dim screen As FZ_システム変更履歴表示 = Application.OpenForms.OfType(Of FZ_システム変更履歴表示)().Single()
            ' SubItems(2) is the column that holds the change's content.
            Assert.Equal("初版", screen.ListView1.Items.Cast(Of ListViewItem)().Single().SubItems(2).Text)
            Assert.Empty(dialogs.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub ChangeHistoryWithARowWithoutContentShowsTheErrorAndKeepsTheListShown()
        ' Written with SQL, so the row has only its ID and date.
        Run("INSERT INTO TR_変更内容 (変更ID, 変更日付) VALUES (1, '2024/01/01')")
        Using dialogs As New DialogLog()
            StartMenu().システム変更履歴ToolStripMenuItem.PerformClick()
            Dim screen As FZ_システム変更履歴表示 = Application.OpenForms.OfType(Of FZ_システム変更履歴表示)().Single()
            ' One message names zMakeList, and the list stays visible after it.
            Assert.Contains("zMakeList", dialogs.Messages.Single())
            Assert.True(screen.ListView1.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub ChangeHistoryRegistrationRefusesAnEmptyContent()
        Dim menu As FA_メインメニュー = StartMenu()
        ' The menu opens the registration screen on the developer's machine.
        menu.Label_コンピュータ１ = "DEV01-PC"
        menu.システム変更履歴ToolStripMenuItem.PerformClick()
        Dim screen As FZ_システム変更履歴登録 = Application.OpenForms.OfType(Of FZ_システム変更履歴登録)().Single()
        ' Clearing leaves 変更内容 empty; only the date is filled in before registering.
        screen.B_クリアー.PerformClick()
        screen.Date変更日付.Text = "2024/01/01"

        Dim seen As List(Of String) = Answering(Sub() screen.B_登録.PerformClick(), Function(box) DialogResult.Yes)

        ' Nothing is written, and the refusal is the only window.
        Assert.Equal(0, Count("TR_変更内容"))
        Assert.Contains("変更内容が入力されていません。", seen.Single())
    End Sub

    <Fact>
    Public Sub VersionMenuShowsTheVersion()
        Dim text As String = Nothing
        Answering(Sub() StartMenu().バージョン情報ToolStripMenuItem.PerformClick(),
                  Function(box)
                      ' Joins the Text of the about box's top-level controls, so the version may
                      ' sit in any of them.
                      If TypeOf box Is F_AboutBox Then text = String.Join(" ", box.Controls.Cast(Of Control)().Select(Function(c) c.Text))
                      Return DialogResult.OK
                  End Function)
        Assert.Contains(Application.ProductVersion, text)
    End Sub

    <Fact>
    Public Sub ExitAsksOverOpenScreensAndThenDropsThisComputersConnection()
        Dim menu As FA_メインメニュー = StartMenu()
        ' The start wrote one TY_接続状況 row for this computer.
        Assert.Equal(1, Count("TY_接続状況"))

        ' Yes answers the exit question. Single shows that the tree still open adds no other
        ' window.
        Dim seen As List(Of String) = Answering(Sub() menu.システム終了ToolStripMenuItem.PerformClick(), Function(box) DialogResult.Yes)

        Assert.Contains("システムを終了してもよろしいですか", seen.Single())
        ' The menu closed and was disposed, and this computer's row was deleted.
        Assert.True(menu.IsDisposed)
        Assert.Equal(0, Count("TY_接続状況"))
    End Sub
End Class
