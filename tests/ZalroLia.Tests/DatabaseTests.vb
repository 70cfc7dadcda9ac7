<CollectionDefinition("Database files", DisableParallelization:=True)>
Public Class DatabaseFilesCollection
End Class

''' <summary>The data jobs through the program's own data classes and modules, on fresh database files.</summary>
<Collection("Database files")>
Public Class DatabaseTests
    Implements IDisposable

    Private ReadOnly _files As New JetFiles()
    Private ReadOnly _dialogs As New DialogLog()

    Public Sub Dispose() Implements IDisposable.Dispose
        _dialogs.Dispose()
        _files.Dispose()
    End Sub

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
        Assert.Equal("OK", GF_TK_環境設定_READ())
        Assert.Equal(_files.DataFolder, G_メインDBフォルダ)
        Assert.Equal("OK", GF_LINKTABLE_CHK())
        ' The main menu's default instance names this computer.
        MainMenu().Label_コンピュータ１ = "PC-TEST"

        GS_接続状況_クライアント作成()
        GS_接続状況_クライアント作成()

        ' One row, this computer's: the second call finds it and adds none.
        Assert.Equal(1, StartTests.Count("TY_接続状況"))
        Assert.Equal("PC-TEST", StartTests.Run("SELECT コンピュータ FROM TY_接続状況"))
        Assert.Empty(_dialogs.Messages)
    End Sub

    <Fact>
    Public Sub CategoryIsAddedReadChangedAndDeleted()
        Dim id As Integer = CInt(GF_分類_MaxID())
        Dim category As New clsT_分類名(id)
        category.pstr分類名 = "旅行"
        category.pstrアイコンファイル = "000_フォルダ.bmp"
        category.pstrアイコンファイル_クリック後 = "001_フォルダ_O.bmp"
        Assert.True(category.insert分類名())

        Dim read As New DataTable
        Assert.True(New clsT_分類名(id).get分類名(read))
        Assert.Equal("旅行", read.Rows(0)("分類名"))

        category.pstr分類名 = "家族旅行"
        Assert.True(category.update分類名())
        Assert.True(New clsT_分類名(id).get分類名(read))
        Assert.Equal("家族旅行", read.Rows(0)("分類名"))

        Assert.True(category.delete分類名())
        Assert.False(New clsT_分類名(id).分類名Exist())
        Assert.Empty(_dialogs.Messages)
    End Sub

    <Fact>
    Public Sub RegisteredRecordIsFoundByItsPathAndOtherPathsAreNot()
        Assert.True(Register(1, "/data/写真/a.jpg", 0, "旅行"))

        Dim found As New DataTable
        Dim checker As New clsT_データ管理(999999)
        Assert.True(checker.getデータ管理_保管場所チェック(found, 999999, "/data/写真/a.jpg"))
        Assert.Equal(1, CInt(found.Rows(0)("データ管理ID")))
        Assert.False(checker.getデータ管理_保管場所チェック(found, 1, "/data/写真/a.jpg"))
        Assert.False(checker.getデータ管理_保管場所チェック(found, 999999, "/data/写真/b.jpg"))
        Assert.Empty(_dialogs.Messages)
    End Sub

    <Fact>
    Public Sub FirstKeyOnAnEmptyTableCanBeRegisteredAndTheNextFollowsIt()
        Assert.Equal(1L, GF_データ管理_MaxID())
        Assert.True(Register(1, "/data/a.jpg", 0, ""))

        Assert.Equal(2L, GF_データ管理_MaxID())
        Assert.Empty(_dialogs.Messages)
    End Sub

    <Fact>
    Public Sub SavedQueryFilteredByTheBaseTableKeyGivesTheRecordWithItsNames()
        Assert.True(Register(1, "/data/a.jpg", 0, "旅行"))
        Assert.True(Register(2, "/data/b.jpg", 32, ""))

        Dim rows As New DataTable
        Assert.True(New cls照会(999999).getQ_データ管理_説明(rows, "2"))
        Assert.Equal(1, rows.Rows.Count)
        Assert.Equal("スキャナー", rows.Rows(0)("分類名01"))
        Assert.Equal("ファイル", rows.Rows(0)("データ種類"))

        Assert.True(New cls照会(999999).getQ_データ管理_説明(rows, "1"))
        Assert.Equal("旅行", rows.Rows(0)("分類名01"))
        Assert.Empty(_dialogs.Messages)
    End Sub

    <Fact>
    Public Sub CategoryStillInUseIsReportedSoItIsNotDeleted()
        Assert.True(Register(1, "/data/a.jpg", 32, ""))

        Assert.True(GF_データ管理_分類ID存在チェック(32))
        Assert.False(GF_データ管理_分類ID存在チェック(33))
        Assert.Empty(_dialogs.Messages)
    End Sub
End Class
