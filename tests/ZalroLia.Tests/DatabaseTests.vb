''' <summary>
''' Drives the program's start-up modules and data classes against the database files that each test
''' instance gets from JetFiles. It checks return values and rows read back through StartTests, and
''' expects no text in DialogLog unless a failure is being tested. The empty DatabaseFilesCollection
''' names the "Database files" collection with parallelization disabled, so xUnit runs every class
''' joined to it one test at a time. Those tests share process-wide state such as the current
''' directory, the program's globals and the main menu's computer label.
''' </summary>
<CollectionDefinition("Database files", DisableParallelization:=True)>
Public Class DatabaseFilesCollection
End Class

''' <summary>The data jobs through the program's own data classes and modules, on fresh database files.</summary>
<Collection("Database files")>
Public Class DatabaseTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test starts with its own database files
    ''' and an empty dialog log, and Dispose releases both.
    ''' </summary>
    Private ReadOnly _files As New JetFiles()
    Private ReadOnly _dialogs As New DialogLog()

    Public Sub Dispose() Implements IDisposable.Dispose
        _dialogs.Dispose()
        _files.Dispose()
    End Sub

    ''' <summary>
    ''' Inserts one row of data kind 27 with the given key, first classification and first group, a
    ''' description made from the key (key 1 gives "説明1"), the path as storage place and its folder
    ''' from Path.GetDirectoryName; a failed insert comes back as False.
    ''' </summary>
    Private Function Register(ByVal id As Integer, ByVal path As String, ByVal 分類ID01 As Integer, ByVal group01 As String) As Boolean
        Dim record As New clsT_データ管理(id)
        record.pintデータ種類ID = 27
        record.pint分類ID01 = 分類ID01
        record.pstrグループ01 = group01
        record.pstr説明 = "説明" & id
        record.pstr保管場所 = path
        record.pstr保管フォルダ = IO.Path.GetDirectoryName(path)
        Return record.insertデータ管理()
    End Function

    <Fact>
    Public Sub StartReadsSettingsAndWritesThisComputersConnectionRow()
        ' The settings read has to run first, since it is what sets G_メインDBフォルダ to the test's data
        ' folder, checked on the next line.
        Assert.Equal("OK", GF_TK_環境設定_READ())
        Assert.Equal(_files.DataFolder, G_メインDBフォルダ)
        Assert.Equal("OK", GF_LINKTABLE_CHK())
        ' The main menu's default instance names this computer.
        MainMenu().Label_コンピュータ１ = "PC-TEST"

        GS_接続状況_クライアント作成()
        GS_接続状況_クライアント作成()

        ' One row, this computer's: the second call finds it and adds none.
        Assert.Equal(1, StartTests.Count("TY_接続状況"))
        ' The row carries the name put on the label, not the machine's own name.
        Assert.Equal("PC-TEST", StartTests.Run("SELECT コンピュータ FROM TY_接続状況"))
        Assert.Empty(_dialogs.Messages)
    End Sub

    <Fact>
    Public Sub StartClearsOnlyThisComputersConnectionRow()
        Dim menu As FA_メインメニュー = MainMenu()
        menu.Label_コンピュータ１ = "PC-TEST"
        ' PC-TEST records display of record 3; switching the label makes the same setter write a
        ' second row for OTHER-PC with record 5.
        GS_接続状況_クライアント作成()
        GS_接続状況_設定(3, "表示処理")
        ' Another computer shows record 5, as its display work records it.
        menu.Label_コンピュータ１ = "OTHER-PC"
        GS_接続状況_設定(5, "表示処理")
        ' The label is set back before the start routine runs again, so only PC-TEST's 処理区分 is
        ' emptied while OTHER-PC keeps "表示処理" and record 5.
        menu.Label_コンピュータ１ = "PC-TEST"

        GS_接続状況_クライアント作成()

        Assert.Equal("", StartTests.Run("SELECT 処理区分 FROM TY_接続状況 WHERE コンピュータ = 'PC-TEST'"))
        Assert.Equal("表示処理", StartTests.Run("SELECT 処理区分 FROM TY_接続状況 WHERE コンピュータ = 'OTHER-PC'"))
        Assert.Equal(5, CInt(StartTests.Run("SELECT データ管理ID FROM TY_接続状況 WHERE コンピュータ = 'OTHER-PC'")))
        Assert.Empty(_dialogs.Messages)
    End Sub

    <Fact>
    Public Sub LinkCheckFailsWhenTheLinkDatabaseCannotBeOpened()
        ' The link database is opened by its name in the current folder; this one lacks it.
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "LinkCheck-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(folder)
        ' The Finally restores the start folder and removes the empty temporary folder even when
        ' the assertion fails, so later tests in the collection find the link database again.
        Try
            Environment.CurrentDirectory = folder
            Assert.Equal("ERR", GF_LINKTABLE_CHK())
        Finally
            Environment.CurrentDirectory = _files.StartFolder
            IO.Directory.Delete(folder)
        End Try
        ' Exactly one dialog was recorded, and it begins with "LINKTABLE: ".
        Assert.StartsWith("LINKTABLE: ", _dialogs.Messages.Single())
    End Sub

    <Fact>
    Public Sub FirstKeyOnAnEmptyTableCanBeRegisteredAndTheNextFollowsIt()
        ' GF_データ管理_MaxID yields the next free key rather than the largest one: 1 on the empty
        ' table, 2 once row 1 is in.
        Assert.Equal(1L, GF_データ管理_MaxID())
        Assert.True(Register(1, "/data/a.jpg", 0, ""))

        Assert.Equal(2L, GF_データ管理_MaxID())
        Assert.Empty(_dialogs.Messages)
    End Sub

    <Fact>
    Public Sub NullColumnsOfARowBlankTheDateBoxFillTheCallersVariableAndFailTheRequiredChecksInBothPrograms()
        ' One row has both columns DBNull, the other a date and an empty name, so the checks meet
        ' both a null and a zero-length value.
        Dim table As New DataTable
        table.Columns.Add("日付", GetType(Date))
        table.Columns.Add("名称", GetType(String))
        Dim empty As DataRow = table.Rows.Add(DBNull.Value, DBNull.Value)
        Dim dated As DataRow = table.Rows.Add(#5/6/2024#, "")
        ' The report program builds its own copies of the two modules.
        Dim report As Reflection.Assembly = GetType(FR_横_資料A4).Assembly
        ' Each module is found by full type name in each assembly, because both define modules of
        ' the same names; Invoke passes Nothing as the instance for these shared routines.
        For Each program As Reflection.Assembly In {GetType(FA_メインメニュー).Assembly, report}
            Dim 変数宣言 As Type = program.GetType("ZalroLia.MD_変数宣言")
            Dim 基本 As Type = program.GetType("ZalroLia.MD_基本")
            Dim box As New TextBox With {.Text = "前の日付"}
            変数宣言.GetMethod("GS_FR_日付記入").Invoke(Nothing, {box, empty("日付")})
            ' A DBNull date clears whatever the box held; a real date is written in CStr's format,
            ' so the expected text uses the same conversion.
            Assert.Equal("", box.Text)
            変数宣言.GetMethod("GS_FR_日付記入").Invoke(Nothing, {box, dated("日付")})
            Assert.Equal(CStr(#5/6/2024#), box.Text)

            ' GF_NULL_CHK fails on the DBNull name and GF_ZERO_CHK on both DBNull and the empty
            ' string, and each failure shows the required-input message.
            Assert.Equal(1, 基本.GetMethod("GF_NULL_CHK").Invoke(Nothing, {empty("名称"), "名称", ""}))
            Assert.Equal(1, 基本.GetMethod("GF_ZERO_CHK").Invoke(Nothing, {empty("名称"), "名称"}))
            Assert.Equal(1, 基本.GetMethod("GF_ZERO_CHK").Invoke(Nothing, {dated("名称"), "名称"}))

            ' The fillers write into the caller's variable, the first argument.
            For Each fill As Object() In New Object()() {New Object() {"GS_記入_ALPH", empty("名称"), Nothing}, New Object() {"GS_記入_OLE", empty("名称"), Nothing},
                                                         New Object() {"GS_記入_NULLから変換", empty("名称"), ""}, New Object() {"GS_記入_NUM", empty("名称"), 0},
                                                         New Object() {"GS_記入_ALPH_FORM_TO", "", Nothing}}
                ' Reflection copies ByRef results back into the argument array, so args(0) holds
                ' what the filler wrote; starting it at "前の値" shows it was replaced by Nothing, ""
                ' or 0 as each table row expects.
                Dim args As Object() = {"前の値", fill(1)}
                基本.GetMethod(CStr(fill(0))).Invoke(Nothing, args)
                Assert.Equal(fill(2), args(0))
            Next
            ' Given DBNull, GS_FORM_記入_項目設定 puts the default, its second argument, into the first.
            Dim named As Object() = {empty("名称"), "既定の名称"}
            基本.GetMethod("GS_FORM_記入_項目設定").Invoke(Nothing, named)
            Assert.Equal("既定の名称", named(0))
        Next
        ' Lets pending window messages run before the recorded dialogs are counted.
        Application.DoEvents()
        ' Three failed checks in each of the two programs make six messages.
        Assert.Equal(6, _dialogs.Messages.Count)
        Assert.All(_dialogs.Messages, Sub(m) Assert.EndsWith(": 名称は必ず入力してください。", m))
    End Sub
End Class
