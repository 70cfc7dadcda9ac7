Imports System.IO

''' <summary>
''' The jobs of the 照会 screen F_照会_Tree: browse and search the tree, preview, browse this machine's folders,
''' register, change and unregister files, and the missing-file view; on fresh database files and real files.
''' </summary>
<Collection("Database files")>
Public Class TreeTests
    Implements IDisposable

    ''' <summary>
    ''' Fresh database files for each test, disposed last in Dispose. The Collection attribute keeps
    ''' these tests from running in parallel with other tests of the "Database files" collection.
    ''' </summary>
    Private ReadOnly _files As New JetFiles()
    ''' <summary>
    ''' A unique temp folder for the test's real files. New always creates it, so Dispose deletes it
    ''' without checking.
    ''' </summary>
    Private ReadOnly _folder As String = Path.Combine(Path.GetTempPath(), "TreeTests_" & Guid.NewGuid().ToString("N"))
    ''' <summary>
    ''' Starts answering modal windows as soon as the instance is built, and keeps doing so until
    ''' Dispose.
    ''' </summary>
    Private ReadOnly _replies As New Replies()
    ''' <summary>
    ''' Set by OpenTree; Dispose closes and disposes these only when a test opened them.
    ''' </summary>
    Private _menu As FA_メインメニュー
    Private _tree As F_照会_Tree

    Public Sub New()
        ' CreateDirectory also creates _folder itself. The 旅行写真 subfolder is the one the folder
        ' pane test expects to find.
        Directory.CreateDirectory(Path.Combine(_folder, "旅行写真"))
    End Sub

    ''' <summary>
    ''' Closes the tree before its menu, stops the replies, then removes the real files and the data
    ''' base files.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        If _tree IsNot Nothing Then _tree.Close() : _tree.Dispose()
        If _menu IsNot Nothing Then _menu.Close() : _menu.Dispose()
        _replies.Dispose()
        Directory.Delete(_folder, True)
        _files.Dispose()
    End Sub

    ''' <summary>Answers each modal window that opens (No when its message holds NoTo, else Yes) and keeps its message.</summary>
    Private NotInheritable Class Replies
        Implements IDisposable

        ''' <summary>
        ''' Tick writes here from a pool thread while the test thread reads through Saw, so both
        ''' sides lock on the list.
        ''' </summary>
        Public ReadOnly Messages As New List(Of String)
        ''' <summary>
        ''' When set, a message containing it is answered No. Every other window gets Yes, and so
        ''' does every window while it is Nothing.
        ''' </summary>
        Public NoTo As String = Nothing
        ''' <summary>
        ''' Each window is recorded and answered once, even when it stays open across ticks.
        ''' </summary>
        Private ReadOnly _answered As New HashSet(Of Form)
        Private ReadOnly _timer As Threading.Timer

        Public Sub New()
            ' A System.Threading timer calls Tick on a thread-pool thread every 200 ms, starting
            ' after 200 ms. It therefore keeps answering while the test thread is blocked in a
            ' modal window's ShowDialog.
            _timer = New Threading.Timer(AddressOf Tick, Nothing, 200, 200)
        End Sub

        Private Sub Tick(ByVal state As Object)
            Try
                ' OpenForms is read from the pool thread while the UI thread may change it, hence
                ' the catch below.
                For Each box As Form In Application.OpenForms.Cast(Of Form)().ToList()
                    If Not box.Modal OrElse Not _answered.Add(box) Then Continue For
                    ' Falls back to the window's title when MessageText gives Nothing.
                    Dim text As String = If(MessageText(box), box.Text)
                    SyncLock Messages
                        Messages.Add(text)
                    End SyncLock
                    ' With NoTo set to "既にシステム内に登録されています", the duplicate-path question gets No and
                    ' every other message gets Yes.
                    Dim answer As DialogResult = If(NoTo IsNot Nothing AndAlso text.Contains(NoTo), DialogResult.No, DialogResult.Yes)
                    ' BeginInvoke sets DialogResult on the form's own thread, which ends its modal
                    ' loop.
                    box.BeginInvoke(Sub() box.DialogResult = answer)
                Next
            Catch ex As InvalidOperationException
                ' The list of open forms changed while it was read; the next tick reads it again.
            End Try
        End Sub

        ''' <summary>
        ''' Joins all messages with " | " and asserts that part occurs. Tests call this after the
        ''' clicking call returns, and that call cannot return before its modal window was recorded
        ''' and answered.
        ''' </summary>
        Public Sub Saw(ByVal part As String)
            SyncLock Messages
                Assert.Contains(part, String.Join(" | ", Messages))
            End SyncLock
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            _timer.Dispose()
        End Sub
    End Class

    ''' <summary>
    ''' A 40×30 PNG in _folder, the size the viewer tests check; returns its full path.
    ''' </summary>
    Private Function Picture(ByVal name As String) As String
        Dim file As String = Path.Combine(_folder, name)
        Using image As New Drawing.Bitmap(40, 30)
            image.Save(file, Drawing.Imaging.ImageFormat.Png)
        End Using
        Return file
    End Function

    Private Shared Sub Register(ByVal id As Integer, ByVal file As String, ByVal category As String, ByVal description As String)
        Dim record As New clsT_データ管理(id)
        ' Uses the データ種類ID value 1 and the file's own folder as storage folder, and asserts that
        ' the insert succeeded.
        record.pintデータ種類ID = 1
        record.pstrグループ01 = category
        record.pstr説明 = description
        record.pstr保管場所 = file
        record.pstr保管フォルダ = Path.GetDirectoryName(file)
        Assert.True(record.insertデータ管理())
    End Sub

    ''' <summary>Starts the program's main menu (its default instance), whose Load opens the 照会 screen, then picks 入力・照会.</summary>
    Private Function OpenTree() As F_照会_Tree
        _menu = MainMenu()
        _menu.Show()
        _menu.入力_照会ToolStripMenuItem.PerformClick()
        ' Single: the start's Load opened a tree, and picking the menu item does not open a second
        ' one.
        _tree = Application.OpenForms.OfType(Of F_照会_Tree)().Single()
        Assert.Same(_menu, _tree.MdiParent)
        Return _tree
    End Function

    ''' <summary>Opens a folder in the folder list as a click does (the list's MouseUp lists the folder's files).</summary>
    Private Shared Sub OpenFolder(ByVal tree As F_照会_Tree, ByVal folder As String)
        ' Setting Path alone does not list the files. The protected OnMouseUp is invoked by
        ' reflection with a left-button event, so the list's MouseUp handlers run as they would
        ' after a click.
        tree.lstDirList.Path = folder
        tree.lstDirList.GetType().GetMethod("OnMouseUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(tree.lstDirList, {New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)})
    End Sub

    Private Shared Function Rows() As DataTable
        Dim table As New DataTable
        ' Reads the program's description query into a fresh table, so tests can check the stored
        ' rows and their columns.
        Call New cls照会(999999).getListQ_データ管理_説明(table, "")
        Return table
    End Function

    Private Shared Function All(ByVal nodes As TreeNodeCollection) As IEnumerable(Of TreeNode)
        ' Depth first, each node before its children.
        Return nodes.Cast(Of TreeNode)().SelectMany(Function(n) {n}.Concat(All(n.Nodes)))
    End Function

    ''' <summary>
    ''' Returns Nothing when no node has that text, which the category test asserts.
    ''' </summary>
    Private Shared Function Find(ByVal tree As F_照会_Tree, ByVal text As String) As TreeNode
        Return All(tree.TreeView1.Nodes).FirstOrDefault(Function(n) n.Text = text)
    End Function

    ''' <summary>The texts of the record nodes (tagged with their データ管理ID), sorted.</summary>
    Private Shared Function Records(ByVal tree As F_照会_Tree) As String()
        ' Val of the tag's text is 0 for a tag of "0" or none, so only nodes with a positive ID
        ' stay. Sorting makes the assertions independent of the tree's order.
        Return All(tree.TreeView1.Nodes).Where(Function(n) Val(CStr(n.Tag)) > 0).Select(Function(n) n.Text).OrderBy(Function(t) t).ToArray()
    End Function

    Private Shared Function Sorted(ByVal items As IEnumerable) As String()
        ' Converts each item with CStr and sorts, so list contents compare in any order.
        Return items.Cast(Of Object)().Select(Function(i) CStr(i)).OrderBy(Function(t) t).ToArray()
    End Function

    <Fact>
    Public Sub SearchKeepsDescriptionsContainingOrStartingWithTheWord()
        Register(1, Picture("a.png"), "旅行", "海の写真")
        Register(2, Picture("b.png"), "旅行", "山の写真")
        Register(3, Picture("c.png"), "家族", "誕生日の海")
        Dim tree As F_照会_Tree = OpenTree()

        ' 文字検索 keeps descriptions containing 海 anywhere: 海の写真 and 誕生日の海, but not 山の写真.
        tree.Txt文字検索.Text = "海"
        tree.B_文字検索.PerformClick()
        Assert.Equal({"海の写真", "誕生日の海"}, Records(tree))

        ' 先頭から検索 keeps only descriptions starting with the word, which drops 誕生日の海.
        tree.B_先頭から検索.PerformClick()
        Assert.Equal({"海の写真"}, Records(tree))
        ' Each load names its category nodes afresh, also where its first row's categories are the last load's last.
        Assert.DoesNotContain(All(tree.TreeView1.Nodes), Function(n) n.Name = "Nb_0000000000")

        ' Clearing reloads all three entries.
        tree.B_クリアー.PerformClick()
        Assert.Equal(3, Records(tree).Length)
        Assert.DoesNotContain(All(tree.TreeView1.Nodes), Function(n) n.Name = "Nb_0000000000")

        ' Searching after the clear gives the message and leaves the three entries shown.
        tree.B_文字検索.PerformClick()
        _replies.Saw("検索文字を入力して下さい。")
        Assert.Equal(3, Records(tree).Length)
    End Sub

    <Fact>
    Public Sub SelectingAnImageNodeShowsTheFileInTheImageViewer()
        Dim file As String = Picture("a.png")
        Register(1, file, "旅行", "海の写真")
        Dim tree As F_照会_Tree = OpenTree()

        ' Setting SelectedNode raises the tree's selection events, as a click would.
        tree.TreeView1.SelectedNode = Find(tree, "海の写真")

        Assert.Equal(file, tree.Txt保管場所.Text)
        Assert.Equal("変更登録", tree.B_登録.Text)
        ' The image shows in ImageKit1, not in the picture box or the browser, and its width is
        ' the 40 pixels Picture wrote.
        Assert.True(tree.ImageKit1.Visible)
        Assert.False(tree.PictureBox1.Visible)
        Assert.False(tree.WebBrowser.Visible)
        Assert.Equal(40, CInt(tree.ImageKit1.ImageWidth))
        Assert.Empty(_replies.Messages)
    End Sub

    <Fact>
    Public Sub ImageDisplayButtonShowsTheSelectedPictureFullSize()
        Register(1, Picture("a.png"), "旅行", "海の写真")
        Dim tree As F_照会_Tree = OpenTree()
        tree.TreeView1.SelectedNode = Find(tree, "海の写真")

        tree.B_画像表示.PerformClick()

        ' The full-size view is a separate fm_Disp form showing the picture at its 40×30 size.
        Dim view As fm_Disp = Application.OpenForms.OfType(Of fm_Disp)().Single()
        Assert.Equal(40, CInt(view.ImageKit1.ImageWidth))
        Assert.Equal(30, CInt(view.ImageKit1.ImageHeight))
        view.Close()
        Assert.Empty(_replies.Messages)
    End Sub

    <Fact>
    Public Sub OpeningInTheDefaultProgramIsRefusedWithoutAFileAndForAMissingOne()
        ' The stored path names a folder that does not exist, so the entry's file is missing.
        Register(1, "Z:\消えた\b.png", "家族", "ない写真")
        Dim tree As F_照会_Tree = OpenTree()

        ' The first click comes with nothing selected.
        tree.B_既定から起動.PerformClick()
        _replies.Saw("ファイルが選択されていません。")

        tree.TreeView1.SelectedNode = Find(tree, "ない写真")
        tree.B_既定から起動.PerformClick()
        _replies.Saw("保管場所にデータがありません。")
    End Sub

    <Fact>
    Public Sub FolderPaneListsThisMachinesFoldersAndCanHideRegisteredFiles()
        Register(1, Picture("a.png"), "旅行", "海の写真")
        Picture("b.png")
        Dim tree As F_照会_Tree = OpenTree()
        ' The drive list is filled from this machine when the screen opens.
        Assert.NotEqual(0, tree.Drive1.Items.Count)

        ' With registered files hidden, a.png is left out and only b.png shows.
        tree.Chk登録ファイル.Checked = True
        OpenFolder(tree, _folder)
        Assert.Contains("旅行写真", Sorted(tree.lstDirList.Items))
        Assert.Equal({"b.png"}, Sorted(tree.ListBox1.Items))

        ' Unchecking lists the folder again without reopening it.
        tree.Chk登録ファイル.Checked = False
        Assert.Equal({"a.png", "b.png"}, Sorted(tree.ListBox1.Items))
        Assert.Empty(_replies.Messages)
    End Sub

    <Fact>
    Public Sub FilePickedInTheFolderPaneIsRegisteredUnderItsCategory()
        ' Takes ID 1 with a file in the subfolder that is never written. The entry registered
        ' below therefore gets ID 2, and 旅行 starts with no entry.
        Register(1, Path.Combine(_folder, "旅行写真", "x.png"), "家族", "前の写真")
        Picture("a.png")
        Dim tree As F_照会_Tree = OpenTree()
        tree.Chk入力.Checked = True
        tree.Chk登録ファイル.Checked = True
        OpenFolder(tree, _folder)

        ' Picking a.png fills in 画像 as its data type.
        tree.ListBox1.SelectedItem = "a.png"
        Assert.Equal("画像", tree.Cmbデータ種類.Text)
        tree.Cmb分類名01.Text = "旅行"
        tree.Txt説明.Text = "海の写真"
        tree.B_登録.PerformClick()

        _replies.Saw("新規登録しました。")
        Dim row As DataRow = Rows().Rows.Cast(Of DataRow)().Single(Function(r) CInt(r("データ管理ID")) = 2)
        ' The stored path is the folder and the name joined with a backslash.
        Assert.Equal(_folder & "\a.png", row("保管場所"))
        Assert.Equal("旅行", row("分類名01"))
        Assert.Equal("画像", row("データ種類"))
        ' The new node is the only one under 旅行 and carries ID 2.
        Assert.Equal(2, CInt(Find(tree, "旅行").Nodes.Cast(Of TreeNode)().Single().Tag))
        ' Once registered, a.png is hidden from the folder list, which is then empty.
        Assert.Empty(tree.ListBox1.Items)
    End Sub

    <Fact>
    Public Sub FilePickedInTheFolderPaneProposesOnlyItsOwnDataType()
        Picture("a.png")
        File.WriteAllText(Path.Combine(_folder, "memo.rtf"), "x")
        Dim tree As F_照会_Tree = OpenTree()
        tree.Chk入力.Checked = True
        OpenFolder(tree, _folder)

        tree.ListBox1.SelectedItem = "a.png"
        Assert.Equal("画像", tree.Cmbデータ種類.Text)
        ' memo.rtf gives its name without the extension as description and leaves the data type
        ' empty.
        tree.ListBox1.SelectedItem = "memo.rtf"
        Assert.Equal("memo", tree.Txt説明.Text)
        Assert.Equal("", tree.Cmbデータ種類.Text)

        ' A name without a folder is the whole name, and one without an extension its own data name, in both programs.
        For Each program As Reflection.Assembly In {GetType(F_照会_Tree).Assembly, GetType(FR_横_資料A4).Assembly}
            Assert.Equal("a.png", program.GetType("ZalroLia.MD_基本").GetMethod("GF_データセット_抽出").Invoke(Nothing, {"a.png"}))
            Assert.Equal("README", program.GetType("ZalroLia.MD_基本").GetMethod("GF_データ名_抽出").Invoke(Nothing, {"README"}))
        Next
        Assert.Empty(_replies.Messages)
    End Sub

    <Fact>
    Public Sub RegistrationIsRefusedWithoutCategoryForAnUnknownTypeAndForAnotherEntrysPath()
        Dim file As String = Picture("a.png")
        Register(1, file, "旅行", "海の写真")
        Dim tree As F_照会_Tree = OpenTree()
        tree.Chk入力.Checked = True
        tree.Cmb分類名01.Text = ""
        tree.Txt保管場所.Text = file
        tree.Txt説明.Text = "もう一枚"
        tree.Cmbデータ種類.Text = "画像"
        ' The duplicate-path question will be answered No, so that registration stops.
        _replies.NoTo = "既にシステム内に登録されています"

        ' The first click fails on the empty category.
        tree.B_登録.PerformClick()
        _replies.Saw("分類名01が入力されていません。")

        tree.Cmb分類名01.Text = "旅行"
        ' A data type missing from the master is refused next.
        tree.Cmbデータ種類.Text = "絵巻"
        tree.B_登録.PerformClick()
        _replies.Saw("データ種類がデータ種類マスターに登録されていません。")

        tree.Cmbデータ種類.Text = "画像"
        ' With a valid category and type, the same path as entry 1 raises the question first. No
        ' leaves one row.
        tree.B_登録.PerformClick()
        _replies.Saw("入力されたファイルは、既にシステム内に登録されています。新たに登録しますか？")

        Assert.Equal(1, Rows().Rows.Count)
        Assert.Equal({"海の写真"}, Records(tree))

        ' Another file, and an entry changed under its own file, are not taken for registered ones (No would stop them).
        tree.Txt保管場所.Text = Picture("b.png")
        tree.B_登録.PerformClick()
        _replies.Saw("新規登録しました。")
        ' Changing entry 1 under its own path must not count as a path taken by another entry.
        tree.TreeView1.SelectedNode = Find(tree, "海の写真")
        tree.Txt説明.Text = "海辺の写真"
        tree.B_登録.PerformClick()
        _replies.Saw("更新しました。")
        Assert.Equal({"もう一枚", "海辺の写真"}, Records(tree))
    End Sub

    <Fact>
    Public Sub FileWhosePathHoldsAQuoteIsRegisteredAfterTheNotice()
        ' The apostrophe in the file name is the quote the notice is about.
        Dim file As String = Picture("it's.png")
        Dim tree As F_照会_Tree = OpenTree()
        tree.Chk入力.Checked = True
        tree.Cmb分類名01.Text = "旅行"
        tree.Txt保管場所.Text = file
        tree.Txt説明.Text = "海の写真"
        tree.Cmbデータ種類.Text = "画像"

        tree.B_登録.PerformClick()

        ' Both the notice and the success message appear, and the stored path keeps the quote.
        _replies.Saw("保管場所にクオーテション文字を含んでいて")
        _replies.Saw("新規登録しました。")
        Assert.Equal(file, Rows().Rows.Cast(Of DataRow)().Single()("保管場所"))
        Assert.Equal({"海の写真"}, Records(tree))
    End Sub

    <Fact>
    Public Sub ChangedEntryIsSavedAndMovedToItsNewCategory()
        Register(1, Picture("a.png"), "旅行", "海の写真")
        Dim tree As F_照会_Tree = OpenTree()
        tree.Chk入力.Checked = True
        tree.TreeView1.SelectedNode = Find(tree, "海の写真")

        ' The entry is moved to 家族 and renamed in one update.
        tree.Cmb分類名01.Text = "家族"
        tree.Txt説明.Text = "海辺の家族"
        tree.B_登録.PerformClick()

        _replies.Saw("更新しました。")
        Dim row As DataRow = Rows().Rows.Cast(Of DataRow)().Single()
        Assert.Equal("海辺の家族", row("説明"))
        Assert.Equal("家族", row("分類名01"))
        Assert.Equal({"海辺の家族"}, Sorted(Find(tree, "家族").Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text)))
        ' 旅行 held only this entry, so its node is gone.
        Assert.Null(Find(tree, "旅行"))
    End Sub

    <Fact>
    Public Sub UnregisteringRemovesTheEntryButKeepsTheFileAndRefusesACategory()
        Dim file As String = Picture("a.png")
        Register(1, file, "旅行", "海の写真")
        Register(2, Picture("b.png"), "旅行", "山の写真")
        Dim tree As F_照会_Tree = OpenTree()
        tree.Chk入力.Checked = True
        tree.Chk登録ファイル.Checked = True
        OpenFolder(tree, _folder)
        ' Both files are registered and hidden, so the list starts empty.
        Assert.Empty(tree.ListBox1.Items)

        ' A category node is refused, and no row is deleted.
        tree.TreeView1.SelectedNode = Find(tree, "旅行")
        tree.B_登録解除.PerformClick()
        _replies.Saw("分類を選択されています。")
        Assert.Equal(2, Rows().Rows.Count)

        tree.TreeView1.SelectedNode = Find(tree, "海の写真")
        tree.B_登録解除.PerformClick()

        _replies.Saw("登録解除しました。")
        ' Only the row with ID 2 remains.
        Assert.Equal(2, CInt(Rows().Rows.Cast(Of DataRow)().Single()("データ管理ID")))
        Assert.Equal({"山の写真"}, Records(tree))
        Assert.True(IO.File.Exists(file))
        ' The kept file is listed again in the folder pane, which hides registered files.
        Assert.Equal({"a.png"}, Sorted(tree.ListBox1.Items))
    End Sub

    <Fact>
    Public Sub StorageErrorViewKeepsOnlyEntriesWhoseFileIsMissing()
        Register(1, Picture("a.png"), "旅行", "ある写真")
        ' b.png is never written, so entry 2's file is missing.
        Register(2, Path.Combine(_folder, "b.png"), "家族", "ない写真")
        Dim tree As F_照会_Tree = OpenTree()
        tree.Chk入力.Checked = True

        tree.B_保管場所Err.PerformClick()

        Assert.Equal({"ない写真"}, Records(tree))
        ' Only the category of the missing entry stays at the top level.
        Assert.Equal({"家族"}, tree.TreeView1.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text).ToArray())
        Assert.Empty(_replies.Messages)
    End Sub

    <Fact>
    Public Sub OperationAssistantMarksTheChosenJobsStepsAndOpensTheMasterItNames()
        Dim tree As F_照会_Tree = OpenTree()

        ' The item text must match the combo's item exactly, full-width spaces included.
        tree.Cmb操作パターン.SelectedItem = "　　　　　　　　　　　　　　左ツリーを最新表示"
        Assert.Equal("←「最新表示」ボタンをクリックしました。", tree.lblヘルプ01.Text)
        ' The step's button takes G_操作デフォルトカラー_BackColor.
        Assert.Equal(G_操作デフォルトカラー_BackColor, tree.B_最新表示.BackColor)

        tree.Cmb操作パターン.SelectedItem = "分類マスター関連　　　　　　分類マスターを新規登録"
        ' Choosing a master job opens F_分類登録. DoEvents lets its queued messages run before its
        ' hint is read.
        Dim master As F_分類登録 = Application.OpenForms.OfType(Of F_分類登録)().Single()
        Application.DoEvents()
        Dim hint As String = master.lblヘルプ01.Text
        master.Close()
        Assert.Contains("①分類名を入力します。", hint)
        Assert.Empty(_replies.Messages)
    End Sub
End Class
