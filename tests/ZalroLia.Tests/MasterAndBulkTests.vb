Imports System.IO
Imports System.Reflection

''' <summary>
''' The master screens (categories, data types, icons, their pickers) and the bulk jobs of the tree
''' screen, each opened as the program opens it: the main menu is shown (its start opens the tree
''' screen), then a menu item or a button is clicked. Modal screens are driven by steps that a timer
''' runs when they appear; message boxes are answered Yes (No where their text starts with _no) and their text is kept.
''' </summary>
<Collection("Database files")>
Public Class MasterAndBulkTests
    Implements IDisposable

    ''' <summary>
    ''' Built before the constructor body runs, so fresh database files and settings are in place
    ''' before the main menu is created. Its Dispose is called last in Dispose, after every form is
    ''' gone.
    ''' </summary>
    Private ReadOnly _files As New JetFiles()
    ''' <summary>
    ''' Texts of the message boxes, in the order Tick met them. Several tests compare the whole
    ''' list, so an extra box fails them.
    ''' </summary>
    Private ReadOnly _messages As New List(Of String)
    ''' <summary>
    ''' One action per modal screen that is not a message box, taken in queue order by Tick. Tests
    ''' fill it before the click, because the click only returns once the modal screen closes.
    ''' </summary>
    Private ReadOnly _steps As New Queue(Of Action(Of Form))
    ''' <summary>
    ''' Text prefix; a box whose message starts with it is answered No. While it is Nothing, every
    ''' box is answered Yes.
    ''' </summary>
    Private _no As String
    ''' <summary>
    ''' A box stays open for a while after it is answered, so without this list later ticks would
    ''' count its message twice or hand it a second step.
    ''' </summary>
    Private ReadOnly _seen As New List(Of Form)
    Private ReadOnly _made As New List(Of String)
    ''' <summary>
    ''' A Windows Forms timer ticks on this thread, even inside the message loop of a modal form, so
    ''' Tick runs while a PerformClick that opened a dialog is still waiting.
    ''' </summary>
    Private WithEvents _timer As New Timer With {.Interval = 100}
    Private ReadOnly _menu As FA_メインメニュー
    Private ReadOnly _tree As F_照会_Tree

    Public Sub New()
        ' Registered before anything is created, so Dispose removes the temp tree that Folder
        ' builds even if a test fails midway.
        _made.Add(Path.Combine(Path.GetTempPath(), "mbtests"))
        _menu = MainMenu()
        ' Started before Show, so any box raised while the menu starts is answered, not left
        ' blocking.
        _timer.Start()
        _menu.Show()
        ' Single fails unless the menu's start opened exactly one tree screen.
        _tree = Application.OpenForms.OfType(Of F_照会_Tree)().Single()
        ' The input mode shows the register, picker and bulk buttons.
        Ctl(_tree, "Chk入力").Checked = True
        ' A clean start raises no message box.
        Assert.Empty(_messages)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Later forms are disposed first, so children such as the tree screen go before the main
        ' menu.
        For Each open As Form In Application.OpenForms.Cast(Of Form)().Reverse().ToList()
            open.Dispose()
        Next
        ' Stopped only after the forms are gone, so a box raised while disposing still gets
        ' answered.
        _timer.Stop()
        _timer.Dispose()
        For Each folder As String In _made
            If Directory.Exists(folder) Then Directory.Delete(folder, True)
        Next
        ' Last, so the database files are removed only after no form holds them.
        _files.Dispose()
    End Sub

    Private Sub Tick(ByVal sender As Object, ByVal e As EventArgs) Handles _timer.Tick
        For Each box As Form In Application.OpenForms.Cast(Of Form)().ToList()
            ' Only modal forms are handled, each once.
            If Not box.Modal OrElse _seen.Contains(box) Then Continue For
            _seen.Add(box)
            ' MessageText returns Nothing for any window that is not a message box, which
            ' separates boxes from screens.
            Dim text As String = MessageText(box)
            If text IsNot Nothing Then
                _messages.Add(text)
                ' Setting DialogResult on a modal form ends its dialog with that value. With _no =
                ' "入力中の情報を破棄", the text "入力中の情報を破棄して終了してもよろしいですか？" gives No.
                box.DialogResult = If(_no IsNot Nothing AndAlso text.StartsWith(_no), DialogResult.No, DialogResult.Yes)
            ElseIf _steps.Count > 0 Then
                ' BeginInvoke runs the step after this handler returns, inside the screen's own
                ' loop. A step can then click buttons that open further modal screens, whose steps
                ' come next in the queue.
                box.BeginInvoke(_steps.Dequeue(), box)
            Else
                ' A screen with no step queued is recorded and closed, so the test fails on the
                ' message list instead of hanging.
                _messages.Add("unexpected " & box.Name)
                box.Close()
            End If
        Next
    End Sub

    ''' <summary>A control of a screen (the designers declare them Friend).</summary>
    Private Shared Function Ctl(ByVal owner As Object, ByVal name As String) As Object
        Dim flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance
        ' The controls are looked up as properties, since a WithEvents field is compiled as one.
        ' An unknown name gives Nothing and a NullReferenceException; callers use the returned
        ' Object late bound.
        Return owner.GetType().GetProperty(name, flags).GetValue(owner)
    End Function

    ''' <summary>Clicks the list item whose first column is the text, as the screens' one-click lists take it.</summary>
    Private Shared Sub Pick(ByVal owner As Form, ByVal text As String, Optional ByVal column As Integer = 0)
        Dim list As ListView = CType(Ctl(owner, "ListView1"), ListView)
        ' First throws when no row matches. column 1 matches on the second column, as in
        ' Pick(master, "旅行", 1).
        Dim item As ListViewItem = list.Items.Cast(Of ListViewItem)().First(Function(i) i.SubItems(column).Text = text)
        item.Selected = True
        item.Focused = True
        ' The screens react to ItemActivate on the selected, focused item. It is raised here
        ' through the protected OnItemActivate, since no real mouse activation takes place.
        GetType(ListView).GetMethod("OnItemActivate", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(list, {EventArgs.Empty})
    End Sub

    Private Sub Await(ByVal done As Func(Of Boolean))
        ' Messages are pumped so the timer and the queued steps can run. After 20 seconds it
        ' returns silently, and the asserts that follow report the failure.
        Dim until As Date = Date.Now.AddSeconds(20)
        While Not done() AndAlso Date.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
    End Sub

    Private Shared Function Rows(ByVal condition As String) As DataTable
        Dim table As New DataTable
        ' The condition is put into the query as it stands ("1 = 1" takes every row), and rows
        ' come ordered by ID, so tests can index them by position.
        Call New clsT_データ管理(999999).getListデータ管理(table, condition, "ORDER BY データ管理ID")
        Return table
    End Function

    Private Shared Function AddCategory(ByVal name As String) As Integer
        ' The value from GF_分類_MaxID is used as the new category's ID, and the category gets the
        ' folder icons.
        Dim id As Integer = CInt(GF_分類_MaxID())
        Dim category As New clsT_分類名(id)
        category.pstr分類名 = name
        category.pstrアイコンファイル = "000_フォルダ.bmp"
        category.pstrアイコンファイル_クリック後 = "001_フォルダ_O.bmp"
        Assert.True(category.insert分類名())
        Return id
    End Function

    Private Shared Sub Register(ByVal id As Integer, ByVal file As String, ByVal 分類ID01 As Integer, ByVal 分類ID02 As Integer, Optional ByVal データ種類ID As Integer = 1)
        Dim record As New clsT_データ管理(id)
        record.pintデータ種類ID = データ種類ID
        record.pint分類ID01 = 分類ID01
        record.pint分類ID02 = 分類ID02
        record.pstr説明 = "説明" & id
        record.pstr保管場所 = file
        ' The storage folder is everything before the last backslash. For example
        ' "\tmp\mbtests\a\a.jpg" gives "\tmp\mbtests\a". A path with no backslash makes Substring
        ' throw.
        record.pstr保管フォルダ = file.Substring(0, file.LastIndexOf("\"c))
        Assert.True(record.insertデータ管理())
    End Sub

    ''' <summary>Reloads the tree and selects the node of a category, as a click on it does.</summary>
    Private Sub SelectCategory(ByVal name As String)
        ' The tree is reloaded so categories inserted straight into the database appear as nodes.
        CType(Ctl(_tree, "B_最新表示"), Button).PerformClick()
        Dim tree As TreeView = CType(Ctl(_tree, "TreeView1"), TreeView)
        Dim all As New List(Of TreeNode)
        ' Breadth-first walk over every level, since a category can sit anywhere in the tree.
        Dim queue As New Queue(Of TreeNode)(tree.Nodes.Cast(Of TreeNode)())
        While queue.Count > 0
            Dim node As TreeNode = queue.Dequeue()
            all.Add(node)
            For Each child As TreeNode In node.Nodes
                queue.Enqueue(child)
            Next
        End While
        ' Setting SelectedNode raises the tree's selection events, as a click does. First throws
        ' if no node has the text.
        tree.SelectedNode = all.First(Function(n) n.Text = name)
    End Sub

    Private Function Folder(ByVal ParamArray parts() As String) As String
        Dim local As String = Path.Combine({Path.GetTempPath(), "mbtests"}.Concat(parts).ToArray())
        ' Created with the platform's separators.
        Directory.CreateDirectory(local)
        ' Returned with backslashes, the form the program stores and splits on; Register relies on
        ' it.
        Return local.Replace("/"c, "\"c)
    End Function

    Private Sub Menu(ByVal item As String)
        ' PerformClick runs the handler at once. If the handler opens a modal screen, this returns
        ' only after it closes.
        CType(Ctl(_menu, item), ToolStripMenuItem).PerformClick()
    End Sub

    Private Sub Click(ByVal owner As Object, ByVal button As String)
        CType(Ctl(owner, button), Button).PerformClick()
    End Sub

    <Fact>
    Public Sub CategoryMasterAddsChangesAndDeletesThroughItsButtons()
        ' The category master opens modeless, so it is found among the open forms.
        Menu("分類登録ToolStripMenuItem")
        Dim master As F_分類登録 = Application.OpenForms.OfType(Of F_分類登録)().Single()
        Ctl(master, "Txt分類名").Text = "旅行"
        ' The step for the icon picker that B_アイコン選択 opens modally.
        _steps.Enqueue(Sub(icons As Form)
                           Pick(icons, "画像")
                           Click(icons, "B_決定")
                       End Sub)
        Click(master, "B_アイコン選択")
        Await(Function() Ctl(master, "Txtアイコンファイル").Text <> "")
        Assert.Equal("004_画像.bmp", Ctl(master, "Txtアイコンファイル").Text)
        ' The confirmation is answered Yes, then the completion box is logged.
        Click(master, "B_登録")
        Dim id As Integer = GF_分類ID_設定("旅行")
        Assert.NotEqual(0, id)
        Dim read As New DataTable
        Assert.True(New clsT_分類名(id).get分類名(read))
        ' Picking 004_画像.bmp stored 005_画像_O.bmp as the clicked icon, which the assertion checks.
        Assert.Equal("005_画像_O.bmp", read.Rows(0)("アイコンファイル_クリック後"))

        ' The list's first column shows the ID padded to two digits; ID 7 is "07".
        Pick(master, CStr(id).PadLeft(2, "0"c))
        Assert.Equal("旅行", Ctl(master, "Txt分類名").Text)
        Ctl(master, "Txt分類名").Text = "家族旅行"
        Click(master, "B_登録")
        Assert.Equal(id, GF_分類ID_設定("家族旅行"))

        Pick(master, "家族旅行", 1)
        ' Closing answered No keeps the screen and the category shown, which the delete then takes.
        _no = "入力中の情報を破棄"
        Click(master, "B_閉じる")
        ' The delete takes the category still shown after the refused close.
        Click(master, "btnDelete")
        Assert.False(New clsT_分類名(id).分類名Exist())
        ' The exact sequence of boxes, confirmations before completions, is part of the behaviour
        ' checked.
        Assert.Equal({"分類=「旅行」を新規登録してもよろしいですか？", "新規登録しました。", "分類=「家族旅行」を更新してもよろしいですか？", "更新しました。",
                      "入力中の情報を破棄して終了してもよろしいですか？", "分類名=「家族旅行」を削除してもよろしいですか？", "削除しました。"}, _messages)
    End Sub

    <Fact>
    Public Sub CategoryMasterRefusesDeletingUsedOrSystemCategoriesAndBadNames()
        Dim used As Integer = AddCategory("旅行")
        ' A data record in the category marks it as used.
        Register(1, Folder("a") & "\a.jpg", used, 0)
        Menu("分類登録ToolStripMenuItem")
        Dim master As F_分類登録 = Application.OpenForms.OfType(Of F_分類登録)().Single()

        Pick(master, "旅行", 1)
        Assert.False(CType(Ctl(master, "btnDelete"), Button).Enabled)
        Assert.Equal("この分類は使用されています。削除する場合は対象ファイルを登録解除後操作願います。", Ctl(master, "Label_存在メッセージ").Text)
        ' A category the program itself uses; deleting it is refused with its own message.
        Pick(master, "スキャナー", 1)
        Assert.False(CType(Ctl(master, "btnDelete"), Button).Enabled)
        Assert.Equal("この分類はシステムで使用されています。削除出来ません。", Ctl(master, "Label_存在メッセージ").Text)

        Click(master, "B_クリアー")
        Ctl(master, "Txtアイコンファイル").Text = "004_画像.bmp"
        ' Each name is refused with one box: duplicate, empty, reserved. Hence the count of 3.
        For Each name As String In {"旅行", "", "分類無し"}
            Ctl(master, "Txt分類名").Text = name
            Click(master, "B_登録")
        Next
        Assert.Equal(3, _messages.Count)
        Assert.Contains("同じ分類名が登録されています。", _messages(0))
        Assert.Contains("分類名が入力されていません。", _messages(1))
        Assert.Contains("分類名に'分類無し'は登録出来ません。", _messages(2))
        ' Nothing was deleted or overwritten.
        Assert.True(New clsT_分類名(used).分類名Exist())
    End Sub

    <Fact>
    Public Sub CategoryPickerOfTheTreeFillsTheCallersComboOrAddsTheTypedCategory()
        _steps.Enqueue(Sub(picker As Form)
                           Pick(picker, "スキャナー")
                           Click(picker, "B_決定")
                       End Sub)
        ' Opens the category picker modally; the queued step picks and confirms.
        Click(_tree, "B_分類02選択")
        ' Both conditions are waited for: the step has run and the picker is gone.
        Await(Function() _steps.Count = 0 AndAlso Not Application.OpenForms.OfType(Of F_分類選択)().Any())
        Assert.Equal("スキャナー", Ctl(_tree, "Cmb分類名02").Text)

        ' A name not in the list: the picker opens with it filled in and offers to register it.
        Ctl(_tree, "Cmb分類名03").Text = "旅行"
        _steps.Enqueue(Sub(picker As Form)
                           Assert.Equal("旅行", Ctl(picker, "Txt分類名").Text)
                           ' This click blocks until the icon picker closes. The second queued
                           ' step drives that picker, so the order of the two steps matters.
                           Click(picker, "B_アイコン選択")
                           Click(picker, "B_登録")
                       End Sub)
        _steps.Enqueue(Sub(icons As Form)
                           Pick(icons, "音楽")
                           Click(icons, "B_決定")
                       End Sub)
        Click(_tree, "B_分類03選択")
        Await(Function() _messages.Count > 0)
        Assert.Equal({"分類=「旅行」を新規登録してもよろしいですか？", "新規登録完了、照会画面に分類を記入しました。"}, _messages)
        Assert.Equal("旅行", Ctl(_tree, "Cmb分類名03").Text)
        Dim read As New DataTable
        Assert.True(New clsT_分類名(GF_分類ID_設定("旅行")).get分類名(read))
        ' The new category keeps the icon picked in the nested icon picker.
        Assert.Equal("008_音楽.bmp", read.Rows(0)("アイコンファイル"))
    End Sub

    <Fact>
    Public Sub DataTypeMasterAddsADataTypeAndDeletesIt()
        Menu("データ種類登録ToolStripMenuItem")
        Dim master As F_データ種類登録 = Application.OpenForms.OfType(Of F_データ種類登録)().Single()
        Ctl(master, "Txtデータ種類").Text = "写真集"
        _steps.Enqueue(Sub(icons As Form)
                           Pick(icons, "画像")
                           Click(icons, "B_決定")
                       End Sub)
        Click(master, "B_アイコン選択")
        Await(Function() Ctl(master, "Txtアイコンファイル").Text <> "")
        Click(master, "B_登録")
        Dim id As Integer = GF_データ種類ID_設定("写真集")
        Assert.NotEqual(0, id)

        Pick(master, "写真集", 1)
        ' Closing answered No keeps the screen and the data type shown, which the delete then takes.
        _no = "入力中の情報を破棄"
        Click(master, "B_閉じる")
        Click(master, "btnDelete")
        ' After deletion the name no longer resolves to an ID; 0 is what the assertions take as
        ' absent.
        Assert.Equal(0, GF_データ種類ID_設定("写真集"))
        Assert.Equal({"データ種類=「写真集」を新規登録してもよろしいですか？", "新規登録しました。", "入力中の情報を破棄して終了してもよろしいですか？",
                      "データ種類=「写真集」を削除してもよろしいですか？", "削除しました。"}, _messages)
    End Sub

    <Fact>
    Public Sub DataTypeMasterKeepsTheFixedAndUsedDataTypes()
        ' The record uses data type 1 and no categories.
        Register(1, Folder("a") & "\a.jpg", 0, 0)
        Menu("データ種類登録ToolStripMenuItem")
        Dim master As F_データ種類登録 = Application.OpenForms.OfType(Of F_データ種類登録)().Single()

        ' The fixed data type allows neither registering nor deleting.
        Pick(master, "ファイル", 1)
        Assert.False(CType(Ctl(master, "btnDelete"), Button).Enabled)
        Assert.False(CType(Ctl(master, "B_登録"), Button).Enabled)
        Pick(master, "画像", 1)
        Assert.False(CType(Ctl(master, "btnDelete"), Button).Enabled)
        Assert.Equal("このデータ種類は使用されています。削除する場合は対象ファイルを登録解除後操作願います。", Ctl(master, "Label_存在メッセージ").Text)
        ' A type no record uses may be deleted.
        Pick(master, "音楽", 1)
        Assert.True(CType(Ctl(master, "btnDelete"), Button).Enabled)
        Assert.Empty(_messages)
    End Sub

    <Fact>
    Public Sub DataTypePickerOfTheTreeFillsItsDataTypeCombo()
        _steps.Enqueue(Sub(picker As Form)
                           Pick(picker, "楽譜")
                           Click(picker, "B_決定")
                       End Sub)
        Click(_tree, "B_データ種類選択")
        ' Waits for the step to run and the picker to close before reading the tree's combo.
        Await(Function() _steps.Count = 0 AndAlso Not Application.OpenForms.OfType(Of F_データ種類選択)().Any())
        Assert.Equal("楽譜", Ctl(_tree, "Cmbデータ種類").Text)
        Assert.Empty(_messages)
    End Sub

    <Fact>
    Public Sub FolderIsRegisteredWithSubFolderCategoriesAndTypesFromExtensions()
        Dim root As String = Folder("写真")
        ' One subfolder holding a picture, a PDF and a file with no extension, so all three type
        ' rules are exercised.
        IO.File.WriteAllText(Path.Combine(Folder("写真", "旅行"), "a.jpg"), "x")
        IO.File.WriteAllText(Path.Combine(Folder("写真", "旅行"), "b.pdf"), "x")
        IO.File.WriteAllText(Path.Combine(Folder("写真", "旅行"), "readme"), "x")
        ' The directory list is reached late bound; its Path is the folder the bulk job takes.
        CType(Ctl(_tree, "lstDirList"), Object).Path = root
        Dim proposed As String = Nothing
        _steps.Enqueue(Sub(bulk As Form)
                           ' The screen proposes the chosen folder's name as the second category.
                           proposed = Ctl(bulk, "Cmb分類名02").Text
                           Ctl(bulk, "Cmb分類名01").Text = "アルバム"
                           Click(bulk, "B_登録")
                           ' A refused run leaves the modal screen open; close it so the test fails, not hangs.
                           If Not _messages.Any(Function(m) m.Contains("完了")) Then bulk.Close()
                       End Sub)
        ' Blocks until the step's register run ends and the screen closes.
        Click(_tree, "B_フォルダ選択一括登録")
        Assert.Contains("フォルダ一括登録からの一括登録処理が完了しました。", _messages)
        Assert.Equal("写真", proposed)

        Dim added As DataTable = Rows("1 = 1")
        ' Every file is registered, the one with no extension included.
        Assert.Equal(3, added.Rows.Count)
        For Each row As DataRow In added.Rows
            Assert.Equal("アルバム", row("グループ01"))
            ' The three groups hold, in order, the typed category, the proposed folder name and
            ' the subfolder's name.
            Assert.Equal(proposed, row("グループ02"))
            Assert.Equal("旅行", row("グループ03"))
        Next
        Dim inOrder As DataRow() = added.Rows.Cast(Of DataRow)().OrderBy(Function(r) CStr(r("保管場所"))).ToArray()
        ' Sorted by storage path: a.jpg gives type 1, b.pdf gives 2, the extensionless readme
        ' gives 27.
        Assert.Equal({1, 2, 27}, inOrder.Select(Function(r) CInt(r("データ種類ID"))).ToArray())
        ' The description is the file name without its extension.
        Assert.Equal({"a", "b", "readme"}, inOrder.Select(Function(r) CStr(r("説明"))).ToArray())
    End Sub

    <Fact>
    Public Sub FolderRegistrationUnderTheMusicPatternKeepsTheTypedCategoriesWhenTheScreenIsResizedOrItsHelpToggled()
        ' Choosing the music pattern presets the bulk screen's first category and data type.
        _tree.Cmb操作パターン.SelectedItem = "各種ファイルの登録　　　　　音源ファイル(MP3,WMA)の登録"
        CType(Ctl(_tree, "lstDirList"), Object).Path = Folder("音楽", "ライブ")
        Dim preset As String() = Nothing
        Dim kept As String() = Nothing
        _steps.Enqueue(Sub(bulk As Form)
                           preset = {Ctl(bulk, "Cmb分類名01").Text, Ctl(bulk, "Cmbデータ種類").Text}
                           Ctl(bulk, "Cmb分類名01").Text = "クラシック"
                           Ctl(bulk, "Cmb分類名02").Text = "ピアノ"
                           Ctl(bulk, "Cmbデータ種類").Text = "ファイル"
                           ' A resize and a toggle of the help check box must not reset the typed
                           ' values.
                           bulk.Width += 40
                           CType(Ctl(bulk, "Chk操作順連続表示"), CheckBox).Checked = True
                           CType(Ctl(bulk, "Chk操作順連続表示"), CheckBox).Checked = False
                           kept = {Ctl(bulk, "Cmb分類名01").Text, Ctl(bulk, "Cmb分類名02").Text, Ctl(bulk, "Cmbデータ種類").Text}
                           ' Closed without registering, so no database rows change.
                           bulk.Close()
                       End Sub)
        Click(_tree, "B_フォルダ選択一括登録")
        Await(Function() _steps.Count = 0 AndAlso Not Application.OpenForms.OfType(Of F_フォルダ一括登録)().Any())

        Assert.Equal({"音楽", "サウンド"}, preset)
        Assert.Equal({"クラシック", "ピアノ", "ファイル"}, kept)
    End Sub

    <Fact>
    Public Sub FolderRegistrationRefusesTheRootFolder()
        ' On this platform "/" is the root; the tree refuses before opening any bulk screen.
        CType(Ctl(_tree, "lstDirList"), Object).Path = "/"
        Click(_tree, "B_フォルダ選択一括登録")
        Assert.Equal({"ドライブ直下は選択出来ません。ドライブ下位のフォルダから選択して下さい。"}, _messages)
        Assert.Empty(Application.OpenForms.OfType(Of F_フォルダ一括登録)())
    End Sub

    <Fact>
    Public Sub CategoryIsUnregisteredAsAWhole()
        Dim travel As Integer = AddCategory("旅行")
        Dim work As Integer = AddCategory("仕事")
        Register(1, Folder("a") & "\a.jpg", travel, 0)
        Register(2, Folder("a") & "\b.jpg", travel, 0)
        Register(3, Folder("a") & "\c.jpg", work, 0)
        SelectCategory("旅行")
        _steps.Enqueue(Sub(bulk As Form)
                           Assert.Equal("旅行", Ctl(bulk, "Txt分類名01").Text)
                           Click(bulk, "B_登録")
                       End Sub)
        Click(_tree, "B_分類毎登録解除")
        Await(Function() _steps.Count = 0 AndAlso Not Application.OpenForms.OfType(Of F_分類毎登録解除)().Any())

        ' Only the record in the other category remains.
        Assert.Equal({3}, Rows("1 = 1").Rows.Cast(Of DataRow)().Select(Function(r) CInt(r("データ管理ID"))).ToArray())
    End Sub

    <Fact>
    Public Sub CategoryDataTypeAndRemarksAreChangedInBulk()
        Dim travel As Integer = AddCategory("旅行")
        Dim family As Integer = AddCategory("家族")
        Register(1, Folder("a") & "\a.jpg", travel, 0)
        Register(2, Folder("a") & "\b.jpg", travel, 0)
        Register(3, Folder("a") & "\c.jpg", 0, 0)
        ' Same category but data type 3, so the data type filter below leaves it out.
        Register(4, Folder("a") & "\d.mp3", travel, 0, 3)
        SelectCategory("旅行")
        ' Only the pictures of the category: the tree names their data type as well.
        Ctl(_tree, "Cmbデータ種類").Text = "画像"
        _steps.Enqueue(Sub(bulk As Form)
                           Assert.Equal("旅行", Ctl(bulk, "Txt分類名01_元").Text)
                           Ctl(bulk, "Cmb分類名01_新").Text = "家族"
                           Ctl(bulk, "Cmbデータ種類_新").Text = "文書"
                           Ctl(bulk, "Txt備考_新").Text = "まとめ"
                           Click(bulk, "B_登録")
                       End Sub)
        Click(_tree, "B_分類変更")
        Await(Function() _steps.Count = 0 AndAlso Not Application.OpenForms.OfType(Of F_分類_データ種類_備考一括変更)().Any())

        ' The ID is concatenated into the condition, for example "分類ID01 = 5".
        Dim changed As DataTable = Rows("分類ID01 = " & family)
        Assert.Equal({1, 2}, changed.Rows.Cast(Of DataRow)().Select(Function(r) CInt(r("データ管理ID"))).ToArray())
        Assert.All(changed.Rows.Cast(Of DataRow)(), Sub(r)
                                                        Assert.Equal(2, CInt(r("データ種類ID")))
                                                        Assert.Equal("まとめ", r("備考"))
                                                    End Sub)
        ' The record outside the category keeps data type 1.
        Assert.Equal(1, CInt(Rows("データ管理ID = 3").Rows(0)("データ種類ID")))
        ' The music record keeps its category and type.
        Assert.Equal({travel, 3}, {CInt(Rows("データ管理ID = 4").Rows(0)("分類ID01")), CInt(Rows("データ管理ID = 4").Rows(0)("データ種類ID"))})
    End Sub

    <Fact>
    Public Sub CategoryAndRemarksAloneAreChangedInBulkWithoutANewDataType()
        Dim travel As Integer = AddCategory("旅行")
        Dim family As Integer = AddCategory("家族")
        Dim sea As Integer = AddCategory("海")
        Register(1, Folder("a") & "\a.jpg", travel, family)
        Register(2, Folder("a") & "\b.jpg", travel, family)
        Register(3, Folder("a") & "\c.jpg", travel, 0)
        SelectCategory("家族")
        _steps.Enqueue(Sub(bulk As Form)
                           Assert.Equal("家族", Ctl(bulk, "Txt分類名02_元").Text)
                           ' Nothing new is typed yet, so this first register is refused with a
                           ' box, not applied.
                           Click(bulk, "B_登録")
                           Ctl(bulk, "Cmb分類名03_新").Text = "海"
                           Ctl(bulk, "Txt備考_新").Text = "まとめ"
                           Click(bulk, "B_登録")
                           ' The screen stays open after the run, so the step closes it.
                           bulk.Close()
                       End Sub)
        Click(_tree, "B_分類変更")
        Await(Function() _steps.Count = 0 AndAlso Not Application.OpenForms.OfType(Of F_分類_データ種類_備考一括変更)().Any())

        Assert.Contains("変更する項目がありません。", _messages(0))
        Assert.Equal("一括変更処理が完了しました。", _messages.Last())
        Dim changed As DataTable = Rows("分類ID03 = " & sea)
        Assert.Equal({1, 2}, changed.Rows.Cast(Of DataRow)().Select(Function(r) CInt(r("データ管理ID"))).ToArray())
        Assert.All(changed.Rows.Cast(Of DataRow)(), Sub(r)
                                                        Assert.Equal({travel, family, 1}, {CInt(r("分類ID01")), CInt(r("分類ID02")), CInt(r("データ種類ID"))})
                                                        Assert.Equal("まとめ", r("備考"))
                                                    End Sub)
        ' Record 3 lacks the selected second category, so its remarks are left alone.
        Assert.NotEqual("まとめ", Rows("データ管理ID = 3").Rows(0)("備考"))
    End Sub

    <Fact>
    Public Sub StorageFolderIsMovedInBulkWhereTheMovedFileIsThere()
        Dim old As String = Folder("old")
        Dim moved As String = Folder("new")
        Register(1, old & "\a.jpg", 0, 0)
        Register(2, old & "\b.jpg", 0, 0)
        ' Only a.jpg exists in the new folder; the job moves just the records whose file is found
        ' there, so the count is 1.
        IO.File.WriteAllText(Path.Combine(Path.GetTempPath(), "mbtests", "new", "a.jpg"), "x")
        _steps.Enqueue(Sub(bulk As Form)
                           Ctl(bulk, "Txt保管場所フォルダ_旧").Text = old
                           Ctl(bulk, "Txt保管場所フォルダ_新").Text = moved
                           Click(bulk, "B_登録")
                           bulk.Close()
                       End Sub)
        Click(_tree, "B_保管場所フォルダ変更")
        Await(Function() _steps.Count = 0 AndAlso Not Application.OpenForms.OfType(Of F_保管場所_フォルダ一括変更)().Any())

        Assert.Equal({"変換処理が完了しました。(処理件数=1)"}, _messages)
        Dim table As DataTable = Rows("1 = 1")
        ' Rows are ordered by ID, so row 0 is record 1 and row 1 is record 2.
        Assert.Equal(moved & "\a.jpg", table.Rows(0)("保管場所"))
        Assert.Equal(moved, table.Rows(0)("保管フォルダ"))
        Assert.Equal(old & "\b.jpg", table.Rows(1)("保管場所"))
    End Sub

    <Fact>
    Public Sub BulkJobsRefuseAMissingCategoryOrFolder()
        ' With no category selected, both jobs refuse before opening a screen, so they need no
        ' step; otherwise Tick would log "unexpected".
        Click(_tree, "B_分類毎登録解除")
        Click(_tree, "B_分類変更")
        _steps.Enqueue(Sub(bulk As Form)
                           Click(bulk, "B_登録")
                           bulk.Close()
                       End Sub)
        ' The folder screen opens; registering with empty folders is refused.
        Click(_tree, "B_保管場所フォルダ変更")
        CType(Ctl(_tree, "lstDirList"), Object).Path = Folder("写真")
        _steps.Enqueue(Sub(bulk As Form)
                           ' The proposed first category is cleared so registration is refused.
                           Ctl(bulk, "Cmb分類名01").Text = ""
                           Click(bulk, "B_登録")
                           bulk.Close()
                       End Sub)
        Click(_tree, "B_フォルダ選択一括登録")
        ' Waits for all four refusals, which arrive in the order of the clicks.
        Await(Function() _messages.Count >= 4)

        Assert.Contains("変更する分類が選択されていません。", _messages(0))
        Assert.Contains("変更する分類が選択されていません。", _messages(1))
        Assert.Contains("変更する項目がありません。", _messages(2))
        Assert.Contains("分類名01が入力されていません。", _messages(3))
    End Sub
End Class
