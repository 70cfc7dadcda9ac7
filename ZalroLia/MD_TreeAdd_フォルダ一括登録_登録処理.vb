' Registers every file under a chosen folder, down to five folder levels, as data-management
' records: each file first becomes a row in the work table TW_データ管理, and the rows are then moved
' on to T_データ管理. GF_フォルダ一括登録 loads the data-type, classification and extension lookups, empties
' the work table and walks the tree through フォルダ一括登録1 to フォルダ一括登録5. Each level passes the folder
' names gathered so far as group values to TW_データ管理_登録処理, which builds and inserts one row per
' file. After the walk, group names that match a known classification are turned into
' classification IDs, and the work rows are copied into the main table. Module-level state ties
' the steps together: the running ID counter, the extension arrays filled by GS_拡張子_ストアー, the file
' counters that drive the progress bar, and the G_中止 flag, which is checked after every DoEvents.
Imports System.IO              'ディレクトリー関連のクラス フォルダー数

Module MD_TreeAdd_フォルダ一括登録_登録処理

    ''' <summary>
    ''' Name, without its directory, of the file being registered. It is overwritten for every file
    ''' by whichever level function is running, so it is only valid straight after that assignment.
    ''' </summary>
    Dim W_ファイル As String

    Dim W_分類ID01 As Long
    Dim W_Cmb分類名01 As String
    Dim W_分類ID02 As Long
    Dim W_Cmb分類名02 As String
    Dim W_分類ID03 As Long
    Dim W_Cmb分類名03 As String
    Dim W_分類ID04 As Long
    Dim W_Cmb分類名04 As String
    Dim W_分類ID05 As Long
    Dim W_Cmb分類名05 As String

    ''' <summary>
    ''' Highest 1-based index that insertTW_データ管理 reads from the WW_ arrays below.
    ''' </summary>
    Dim WW_データ管理_CNT As Long
    ''' <summary>
    ''' Running record ID. GF_フォルダ一括登録 resets it to 0 and TW_データ管理_登録処理 raises it by one per file,
    ''' so the first file of a run gets ID 1.
    ''' </summary>
    Dim W_データ管理ID As Long

    ''' <summary>
    ''' Number of extension rows loaded into the W_拡張子 arrays. Valid entries are indexes 0 to
    ''' W_拡張子_Index - 1.
    ''' </summary>
    Dim W_拡張子_Index As Long

    ''' <summary>
    ''' Parallel arrays, one slot per row to insert. The same index in each array describes one
    ''' record. VB bounds of (10000) give slots 0 to 10000.
    ''' </summary>
    Dim WW_データ種類ID(10000) As Long
    Dim WW_分類ID01(10000) As Long
    Dim WW_分類ID02(10000) As Long
    Dim WW_分類ID03(10000) As Long
    Dim WW_分類ID04(10000) As Long
    Dim WW_分類ID05(10000) As Long
    Dim WW_説明(10000) As String
    Dim WW_保管場所(10000) As String
    Dim WW_備考(10000) As String
    Dim WW_追番(10000) As Integer
    Dim WW_スキャナー取り込み区分(10000) As Boolean
    Dim WW_保管フォルダ(10000) As String
    Dim WW_画像縦横(10000) As String
    Dim WW_グループ(10000) As String
    Dim WW_グループ01(10000) As String
    Dim WW_グループ02(10000) As String
    Dim WW_グループ03(10000) As String
    Dim WW_グループ04(10000) As String
    Dim WW_グループ05(10000) As String

    '拡張子テーブル
    Dim W_拡張子ID(10000) As Long
    Dim W_拡張子_処理(10000) As String
    ''' <summary>
    ''' Extension text that GF_拡張子からデータ種類ID_設定 compares with the extension taken from an uppercased
    ''' path. The comparison is an exact string equality.
    ''' </summary>
    Dim W_拡張子(10000) As String
    ''' <summary>
    ''' Data type ID that goes with the extension at the same index. This is the value returned on a
    ''' match.
    ''' </summary>
    Dim W_拡張子_データ種類ID(10000) As Long
    Dim W_拡張子_処理可能(10000) As Boolean
    Dim W_拡張子_office_Ver(10000) As String
    Dim W_拡張子_印刷ボタン表示(10000) As Boolean
    Dim W_拡張子_データ種類(10000) As String


    ''' <summary>
    ''' Total number of files under the folder, set by GF_フォルダ全ファイル数. It is the denominator of the
    ''' progress percentage.
    ''' </summary>
    Public G_ファイル数 As Integer               'ファイル数
    ''' <summary>
    ''' Files registered so far. It is the numerator of the progress percentage and is reset to 0 by
    ''' GF_フォルダ全ファイル数.
    ''' </summary>
    Public G_ファイル処理数 As Integer              'ファイル数


    ''' <summary>
    ''' Moves the progress bar to the share of files done, scaled by L_処理容量_率 and shifted by L_前回率,
    ''' so that one phase can fill only part of the bar. G_ファイル数 must already be set, because it is
    ''' the divisor.
    ''' </summary>
    Public Sub GS_処理状況_ファイル件数(ByVal L_処理容量_率 As Double,
                                        ByVal L_前回率 As Integer)

        Dim W_処理状況 As Integer
        Try

            ' With a rate of 0.96 and offset 0, 48 of 100 files gives Fix(48*100*0.96/100) =
            ' Fix(46.08) = 46. With rate 0.78 and offset 22, 50 of 100 gives 39 + 22 = 61. A zero
            ' G_ファイル数 makes the quotient infinite, and the conversion to Integer then fails into
            ' the Catch.
            W_処理状況 = (Fix(G_ファイル処理数 * 100 * L_処理容量_率 / G_ファイル数)) + L_前回率
            Select Case True
                ' The bar only moves forward. A computed value at or below the current one leaves
                ' both the bar and the label unchanged.
                Case FZ_処理状況_ProgressBar1.Value >= W_処理状況
                    '≪処理 説明≫
                    'プログレスの値がフォルダー数を越えているとき

                Case Else
                    FZ_処理状況_ProgressBar1.Value = W_処理状況

                    ' The label always shows the bar's own value, so the two cannot disagree.
                    FZ_処理状況_Label1.Text = FZ_処理状況_ProgressBar1.Value & " %"
            End Select

            ' Letting Windows process pending messages here also runs UI event handlers. A change
            ' to G_中止 can only reach the checks in the registration loops this way.
            Application.DoEvents()       '強制描画処理(WindowsにDoEventsメソッドへ処理が移る)

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_処理状況_ファイル件数", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try

    End Sub


    '**************************************************
    '***** 機　能 　ディレクトリー内のファイル数のカウント
    '***** 戻り値 　ファイル数
    '***** 引き数 　
    '***** 機能説明 　フォルダー内に全ファイル数（階層下）
    '**************************************************
    Public Function GF_GetDirFileCount(ByVal d As DirectoryInfo) As Long

        ' Recursive total: the files in d plus the totals of every subfolder, at any depth and for
        ' every file type. For example, 3 files in the root, 2 in root\A and 1 in root\A\B give 6.
        ' If a folder fails, a message is shown and that call returns the Long default of 0, so
        ' only that branch is missing from the sum.
        Dim fileCount As Long     'ファイル数
        Dim dirCount As DirectoryInfo   'フォルダー
        Dim dirs() As DirectoryInfo   'フォルダーインフォメーション
        Dim fis() As FileInfo         'ファイルインフォメーション

        Try

            ' Reset on every call, because each recursive call has its own count that its caller
            ' adds in.
            fileCount = 0

            'このフォルダーにあるファイルの数
            fis = d.GetFiles()
            fileCount = fis.Length

            'このフォルダーにあるフォルダー
            dirs = d.GetDirectories()

            'さらに内側にあるフォルダ
            For Each dirCount In dirs
                'サブフォルダー内にファイルを数える
                fileCount += GF_GetDirFileCount(dirCount)
            Next

            Return fileCount

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_GetDirFileCount", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try

    End Function

    ''' <summary>
    ''' Sets G_ファイル数 to the full count for the folder tree and restarts G_ファイル処理数 at 0. It must run
    ''' before registration for the percentage to be meaningful. The count includes files that
    ''' L_フィルタ would later leave out.
    ''' </summary>
    Public Function GF_フォルダ全ファイル数(ByVal L_FolderName As String) As Long
        Dim W_DirInfo As DirectoryInfo
        Try
            W_DirInfo = New DirectoryInfo(L_FolderName)

            G_ファイル数 = GF_GetDirFileCount(W_DirInfo)

            GF_フォルダ全ファイル数 = G_ファイル数

            G_ファイル処理数 = 0

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_フォルダ全ファイル数", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try
    End Function


    ''' <summary>
    ''' Counts only the files directly inside L_フォルダ, not those in subfolders, and shows the count
    ''' in a message box each time.
    ''' </summary>
    Public Function GF_全ファイル数(ByVal L_FolderName As String) As Long

        Dim W_Count As Long

        Try

            W_Count = Directory.GetFiles(L_FolderName).Length

            MessageBox.Show(L_FolderName & " のフォルダ内のファイル数は、" & W_Count & " 個です。")

            GF_全ファイル数 = W_Count

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_全ファイル数", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try

    End Function

    Public Function GF_サブフォルダ数(ByVal L_FolderName As String) As Long
        Dim W_Count As Long

        Try
            ' GetFileSystemEntries returns both files and subfolders of the top level only, so
            ' W_Count is their combined number.
            W_Count = Directory.GetFileSystemEntries(L_FolderName).Length

            MessageBox.Show(L_FolderName & " のフォルダ内のフォルダ及びファイル数は、" & W_Count & " 個です。")

            GF_サブフォルダ数 = W_Count

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_サブフォルダ数", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try

    End Function


    ''' <summary>
    ''' Maps a file path to a data type ID through the extension table. 27 is the result when no
    ''' loaded extension matches or when the lookup fails. GS_拡張子_ストアー must have run first; with no
    ''' rows loaded, the loop is skipped and 27 comes back.
    ''' </summary>
    Public Function GF_拡張子からデータ種類ID_設定(ByVal L_保管場所 As String) As Long

        Dim W_保管場所 As String
        Dim W_Index As Integer
        Dim W_拡張子 As String

        Try

            ' The path is uppercased before the extension is taken. A table entry must therefore
            ' equal what GF_拡張子_抽出 gives for the uppercased form in order to match.
            W_保管場所 = UCase(L_保管場所)

            W_拡張子 = GF_拡張子_抽出(W_保管場所)

            GF_拡張子からデータ種類ID_設定 = 27

            ' The loop does not stop at the first match. If the same extension appears twice, the
            ' ID from the later row wins.
            For W_Index = 0 To W_拡張子_Index - 1

                If MD_TreeAdd_フォルダ一括登録_登録処理.W_拡張子(W_Index) = W_拡張子 Then
                    GF_拡張子からデータ種類ID_設定 = W_拡張子_データ種類ID(W_Index)
                End If

            Next

        Catch ex As Exception
            ' A failed lookup still yields the default type, so the caller always receives an ID.
            GF_拡張子からデータ種類ID_設定 = 27
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_拡張子からデータ種類ID_設定", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try

    End Function

    ''' <summary>
    ''' Loads every extension row (the condition "1=1" selects all) into the parallel W_拡張子 arrays
    ''' from index 0. W_拡張子_Index ends equal to the number of rows.
    ''' </summary>
    Public Sub GS_拡張子_ストアー()
        Dim W_TP_拡張子 As clsTP_拡張子
        Dim W_dt As DataTable
        Dim W_Index As Long

        Try

            W_TP_拡張子 = New clsTP_拡張子(999999)

            W_dt = New DataTable

            ' Resetting the index makes a reload replace the previous contents instead of
            ' appending after them.
            W_拡張子_Index = 0

            If W_TP_拡張子.getList拡張子(W_dt, "1=1") Then

                ' Runs once per row: the loop stops when W_拡張子_Index reaches Rows.Count. The
                ' arrays hold at most 10001 rows.
                While W_dt.Rows.Count >= W_拡張子_Index + 1

                    W_拡張子ID(W_拡張子_Index) = CStr(W_dt.Rows(W_拡張子_Index)("拡張子ID"))
                    W_拡張子_処理(W_拡張子_Index) = W_dt.Rows(W_拡張子_Index)("処理")
                    W_拡張子(W_拡張子_Index) = W_dt.Rows(W_拡張子_Index)("拡張子")
                    W_拡張子_データ種類ID(W_拡張子_Index) = CStr(W_dt.Rows(W_拡張子_Index)("データ種類ID"))
                    W_拡張子_処理可能(W_拡張子_Index) = CStr(W_dt.Rows(W_拡張子_Index)("処理可能"))
                    W_拡張子_office_Ver(W_拡張子_Index) = W_dt.Rows(W_拡張子_Index)("office_Ver")
                    W_拡張子_印刷ボタン表示(W_拡張子_Index) = CStr(W_dt.Rows(W_拡張子_Index)("印刷ボタン表示"))
                    W_拡張子_Index += 1

                End While

            End If

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_拡張子_ストアー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try

    End Sub

    ''' <summary>
    ''' For every classification loaded by GS_分類名_テーブルストアー (indexes 1 to G_分類_Index), runs five
    ''' UPDATEs on the work table. Any row whose グループnn equals the classification name gets that ID
    ''' in 分類IDnn, and the group text is cleared. The result is "OK" if any update reported success,
    ''' "ERR" on an exception, and otherwise stays unassigned.
    ''' </summary>
    Public Function GF_TW_データ管理_分類ID_クループ変換_一括変換() As String

        Dim W_clsTW_データ管理 As clsTW_データ管理
        Dim W_Index As Long
        Dim W_SQL As String
        Dim W_dt As DataTable

        Try

            W_clsTW_データ管理 = New clsTW_データ管理(99999999)

            W_dt = New DataTable

            GS_分類名_テーブルストアー()

            '***** クループ01
            For W_Index = 1 To G_分類_Index

                ' Entries with ID 0 are skipped. Elsewhere 0 means "no classification", and
                ' TW_データ管理_登録処理 uses it to keep the name as group text.
                If G_分類ID(W_Index) = 0 Then

                Else
                    ' Single quotes in the name are doubled so it stays one SQL string literal.
                    ' For example, A'B is written as 'A''B'.
                    W_SQL = "UPDATE TW_データ管理 SET 分類ID01 = " & G_分類ID(W_Index) & ", グループ01='' WHERE グループ01 = '" & Replace(G_分類名(W_Index), "'", "''") & "'"

                    If W_clsTW_データ管理.updateデータ管理_変換(W_SQL) Then : GF_TW_データ管理_分類ID_クループ変換_一括変換 = "OK"
                    End If

                    W_SQL = "UPDATE TW_データ管理 SET 分類ID02 = " & G_分類ID(W_Index) & ", グループ02='' WHERE グループ02 = '" & Replace(G_分類名(W_Index), "'", "''") & "'"

                    If W_clsTW_データ管理.updateデータ管理_変換(W_SQL) Then : GF_TW_データ管理_分類ID_クループ変換_一括変換 = "OK"
                    End If

                    W_SQL = "UPDATE TW_データ管理 SET 分類ID03 = " & G_分類ID(W_Index) & ", グループ03='' WHERE グループ03 = '" & Replace(G_分類名(W_Index), "'", "''") & "'"

                    If W_clsTW_データ管理.updateデータ管理_変換(W_SQL) Then : GF_TW_データ管理_分類ID_クループ変換_一括変換 = "OK"
                    End If

                    W_SQL = "UPDATE TW_データ管理 SET 分類ID04 = " & G_分類ID(W_Index) & ", グループ04='' WHERE グループ04 = '" & Replace(G_分類名(W_Index), "'", "''") & "'"

                    If W_clsTW_データ管理.updateデータ管理_変換(W_SQL) Then : GF_TW_データ管理_分類ID_クループ変換_一括変換 = "OK"
                    End If

                    W_SQL = "UPDATE TW_データ管理 SET 分類ID05 = " & G_分類ID(W_Index) & ", グループ05='' WHERE グループ05 = '" & Replace(G_分類名(W_Index), "'", "''") & "'"

                    If W_clsTW_データ管理.updateデータ管理_変換(W_SQL) Then : GF_TW_データ管理_分類ID_クループ変換_一括変換 = "OK"
                    End If

                End If

            Next
        Catch ex As Exception
            GF_TW_データ管理_分類ID_クループ変換_一括変換 = "ERR"
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_TW_データ管理_分類ID_クループ変換_一括変換", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function

    ''' <summary>
    ''' Inserts rows through clsT_データ管理, starting from the current maximum ID given by
    ''' GF_データ管理_MaxID. The result is "OK" or "ERR" from the insert; after an exception the function
    ''' is left unassigned.
    ''' </summary>
    Public Function GF_T_データ管理_追加登録処理()

        Dim W_clsT_データ管理 As clsT_データ管理
        Dim W_データ管理ID As Long

        Try
            W_clsT_データ管理 = New clsT_データ管理(999999)

            W_データ管理ID = GF_データ管理_MaxID()

            If W_clsT_データ管理.insertデータ管理_フォルダ一括追加(W_データ管理ID) Then : GF_T_データ管理_追加登録処理 = "OK"
            Else : GF_T_データ管理_追加登録処理 = "ERR"
            End If

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_T_データ管理_追加登録処理", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try

    End Function

    ''' <summary>
    ''' Runs GS_TW_データ管理_作成 and reports any exception in a message box. It returns no value of its
    ''' own.
    ''' </summary>
    Public Function GF_T_データ管理_追加登録用処理()

        '①TW_データ管理を作成（分類IDとグループ入れ替え）
        '②分類ID01～分類ID05、グループ01～グループ05が同一データ種類の処理（①は終わっている）
        'すでに登録されている分とTW_データ管理を比較して合致する描くへきグループ01~グループ05に分類IDを書き、
        ')とグループに、Where条件のデータ種類と合致するグループ01～グループ05をセットする。
        '③TW_データ管理のデータをT_データ管理に登録
        ' グループ01～グループ05　書き込み

        Try
            Call GS_TW_データ管理_作成()
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_T_データ管理_追加登録用処理", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Function

    ''' <summary>
    ''' Hands the five caller-supplied group values to insertデータ管理_T_データ管理から and reports "OK" or
    ''' "ERR". GF_フォルダ一括登録 calls it once after the folder walk.
    ''' </summary>
    Public Function GF_T_データ管理から登録処理(ByVal L_グループ01 As String, ByVal L_グループ02 As String, ByVal L_グループ03 As String, ByVal L_グループ04 As String, ByVal L_グループ05 As String)

        Dim W_clsTW_データ管理 As clsTW_データ管理

        Try

            W_clsTW_データ管理 = New clsTW_データ管理(999999)

            If W_clsTW_データ管理.insertデータ管理_T_データ管理から(L_グループ01, L_グループ02, L_グループ03, L_グループ04, L_グループ05) Then : GF_T_データ管理から登録処理 = "OK"
            Else : GF_T_データ管理から登録処理 = "ERR"
            End If

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_T_データ管理から登録処理", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Function

    ''' <summary>
    ''' Copies the work-table rows into T_データ管理. An exception leaves the result unassigned, which
    ''' GF_フォルダ一括登録 also treats as failure, because it only accepts "OK".
    ''' </summary>
    Public Function GF_TW_データ管理から追加()

        Dim W_clsT_データ管理 As clsT_データ管理

        Try

            W_clsT_データ管理 = New clsT_データ管理(999999)

            If W_clsT_データ管理.insertデータ管理_TW_データ管理から追加() Then : GF_TW_データ管理から追加 = "OK"
            Else : GF_TW_データ管理から追加 = "ERR"
            End If

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_TW_データ管理から追加", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Function

    ''' <summary>
    ''' Empties TW_データ管理 so that later steps see only rows from the current run. The delete's result
    ''' is not checked.
    ''' </summary>
    Public Sub GS_TW_データ管理_削除処理()

        Dim W_clsTW_データ管理 As clsTW_データ管理

        Try

            W_clsTW_データ管理 = New clsTW_データ管理(999999)

            If W_clsTW_データ管理.deleteAllデータ管理() Then
            End If

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_TW_データ管理_削除処理", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    ''' <summary>
    ''' Sets the bar to an absolute value. Unlike GS_処理状況_ファイル件数 it can move the bar backwards, and
    ''' it is used for the fixed stages 0, 97, 98 and 99.
    ''' </summary>
    Public Sub GS_処理状況(L_Value As Integer)
        Try
            FZ_処理状況_ProgressBar1.Value = L_Value

            FZ_処理状況_Label1.Text = FZ_処理状況_ProgressBar1.Value & " %"
            Application.DoEvents()       '強制描画処理(WindowsにDoEventsメソッドへ処理が移る)
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_処理状況", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub


    '********************************************************************************************************
    '****** フォルダー一括登録
    '********************************************************************************************************
    Public Function GF_フォルダ一括登録(ByVal L_フォルダ As String, ByVal L_フィルタ As String, ByVal L_階層 As Integer, ByVal L_グループ01 As String, ByVal L_グループ02 As String, ByVal L_グループ03 As String, ByVal L_グループ04 As String, ByVal L_グループ05 As String) As String

        ' The default result. Any failing step below overwrites it with "ERR". A cancel leaves
        ' whatever value it held at that point.
        GF_フォルダ一括登録 = "OK"

        Try
            Dim W_sw As New Stopwatch

            Call GS_処理状況(0)

            ' IDs restart at 1 each run. This fits because the work table is emptied a few lines
            ' below.
            W_データ管理ID = 0

            ' The data-type, classification and extension lookups are loaded before any file is
            ' handled. TW_データ管理_登録処理 resolves IDs from them for every file.
            Call GS_データ種類_テーブルストアー()

            Call GS_分類名_テーブルストアー()

            Call GS_拡張子_ストアー()

            '***** TW_データ管理 削除
            Call GS_TW_データ管理_削除処理()
            '***** TW_データ管理 削除 終了

            If Not System.IO.Directory.Exists(L_フォルダ) Then
                Call GS_ERRMSG("GF_フォルダ一括登録", "抽出するフォルダがありませんでした。")
                GF_フォルダ一括登録 = "ERR"
                Exit Function
            End If

            '選択ディレクトリーの配下ファイルを処理する
            '注）選択ディレクトリーの配下ファイルは配下のディレクトリより先にする必要有

            '登録処理
            For Each W_ファイルパス As String In System.IO.Directory.GetFiles(L_フォルダ, L_フィルタ)

                ' Files directly in the chosen folder are registered with all five group values
                ' empty.
                W_ファイル = System.IO.Path.GetFileName(W_ファイルパス)

                ' The description comes from GF_データ名_抽出 applied to the file name. The stored path
                ' is rebuilt from the folder and the name.
                Call TW_データ管理_登録処理(GF_データ名_抽出(W_ファイル), L_フォルダ & "\" & W_ファイル, "", "", "", "", "")

                Application.DoEvents()       '強制描画処理(WindowsにDoEventsメソッドへ処理が移る)


                ' Cancel protocol: "Yes" shows the message once and changes the flag to "End". The
                ' enclosing loops and levels then see "End" and leave silently, without a second
                ' message.
                Select Case True
                    Case G_中止 = "End" : Exit Function
                    Case G_中止 = "Yes" : MessageBox.Show(G_Form_Msg, "ユーザーにより中止されました。") : G_中止 = "End" : Exit Function
                    Case Else
                End Select


            Next
            'フォルダー名取得

            For Each W_ディレクトリ As String In System.IO.Directory.GetDirectories(L_フォルダ)

                ' L_階層 is the deepest level whose files may be registered. At the root, a
                ' subfolder with L_階層 below 1 ends the whole run at once with "ERR". For example,
                ' with L_階層 = 2, files in root, root\A and root\A\B are registered, and a folder
                ' root\A\B\C makes フォルダ一括登録2 report an error.
                If L_階層 < 1 Then
                    Call GS_ERRMSG("GF_フォルダ一括登録", "下位のフォルダ階層にフォルダがあります。5階層より下の階層のファイルは登録できません。(01)")
                    GF_フォルダ一括登録 = "ERR"
                    Exit Function
                Else
                    '次の階層
                    If フォルダ一括登録1(L_フォルダ & "\" & System.IO.Path.GetFileName(W_ディレクトリ), L_フィルタ, L_階層, System.IO.Path.GetFileName(W_ディレクトリ)) = "ERR" Then GF_フォルダ一括登録 = "ERR"
                    ' An "ERR" from a subfolder is recorded, but the loop goes on with the next
                    ' subfolder. Only the depth check at this level exits immediately.
                    Application.DoEvents()       '強制描画処理(WindowsにDoEventsメソッドへ処理が移る)

                    Select Case True
                        Case G_中止 = "End" : Exit Function
                        Case G_中止 = "Yes" : MessageBox.Show(G_Form_Msg, "ユーザーにより中止されました。") : G_中止 = "End" : Exit Function
                        Case Else
                    End Select

                End If

            Next

            ' If any level failed, the transfer steps below are skipped. The rows already written
            ' stay in the work table only.
            If GF_フォルダ一括登録 = "ERR" Then
                Exit Function
            End If

            Application.DoEvents()       '強制描画処理(WindowsにDoEventsメソッドへ処理が移る)

            Select Case True
                Case G_中止 = "End" : Exit Function
                Case G_中止 = "Yes" : MessageBox.Show(G_Form_Msg, "ユーザーにより中止されました。") : G_中止 = "End" : Exit Function
                Case Else
            End Select

            ' Runs after the walk with the caller's group values. Its result is not checked.
            Call GF_T_データ管理から登録処理(L_グループ01, L_グループ02, L_グループ03, L_グループ04, L_グループ05)

            ' Fixed stage after the file phase, which filled the bar up to 96.
            Call GS_処理状況(97)

            Application.DoEvents()       '強制描画処理(WindowsにDoEventsメソッドへ処理が移る)

            Select Case True
                Case G_中止 = "End" : Exit Function
                Case G_中止 = "Yes" : MessageBox.Show(G_Form_Msg, "ユーザーにより中止されました。") : G_中止 = "End" : Exit Function
                Case Else
            End Select

            'データのグループに分類名があったものを分類IDに変換して　分類名は消す
            Call GF_TW_データ管理_分類ID_クループ変換_一括変換()

            ' The conversion above has run; its result is not checked either.
            Call GS_処理状況(98)

            Application.DoEvents()       '強制描画処理(WindowsにDoEventsメソッドへ処理が移る)

            Select Case True
                Case G_中止 = "End" : Exit Function
                Case G_中止 = "Yes" : MessageBox.Show(G_Form_Msg, "ユーザーにより中止されました。") : G_中止 = "End" : Exit Function
                Case Else
            End Select

            ' Only this copy step's result, apart from the walk, affects the value returned to the
            ' caller.
            If GF_TW_データ管理から追加() <> "OK" Then GF_フォルダ一括登録 = "ERR"

            Call GS_処理状況(99)

            Application.DoEvents()       '強制描画処理(WindowsにDoEventsメソッドへ処理が移る)

            Select Case True
                Case G_中止 = "End" : Exit Function
                Case G_中止 = "Yes" : MessageBox.Show(G_Form_Msg, "ユーザーにより中止されました。") : G_中止 = "End" : Exit Function
                Case Else
            End Select


        Catch ex As Exception
            ' Any exception not handled by a called routine ends the run as "ERR" after a message.
            GF_フォルダ一括登録 = "ERR"
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_フォルダ一括登録", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try

    End Function


    '********************************************************************************************************
    '****** フォルダー一括登録　階層別処理
    '********************************************************************************************************
    Private Function フォルダ一括登録1(ByVal L_フォルダ As String, ByVal L_フィルタ As String, ByVal L_階層 As Integer, ByVal L_グループ01 As String) As String

        フォルダ一括登録1 = "OK"

        ' Level 1: L_グループ01 is the name of this first-level folder, and it becomes the first group
        ' value of every file inside it. The deeper level functions follow the same pattern, each
        ' adding one more folder name.
        Try
            ' Re-checked because the path is rebuilt from the parent folder and the subfolder
            ' name.
            If Not System.IO.Directory.Exists(L_フォルダ) Then
                Call GS_ERRMSG("フォルダ一括登録2", "抽出するフォルダがありませんでした。")
                フォルダ一括登録1 = "ERR"
                Exit Function
            End If

            '選択ディレクトリーの配下ファイルを処理する
            '注）選択ディレクトリーの配下ファイルは配下のディレクトリより先にする必要有

            '登録処理
            For Each W_ファイルパス As String In System.IO.Directory.GetFiles(L_フォルダ, L_フィルタ)

                W_ファイル = System.IO.Path.GetFileName(W_ファイルパス)

                ' Files here carry only the first-level folder name as a group.
                Call TW_データ管理_登録処理(GF_データ名_抽出(W_ファイル), L_フォルダ & "\" & W_ファイル, L_グループ01, "", "", "", "")

                Application.DoEvents()       '強制描画処理(WindowsにDoEventsメソッドへ処理が移る)

                Select Case True
                    Case G_中止 = "End" : Exit Function
                    Case G_中止 = "Yes" : MessageBox.Show(G_Form_Msg, "ユーザーにより中止されました。") : G_中止 = "End" : Exit Function
                    Case Else
                End Select

            Next

            'フォルダー名取得

            For Each W_ディレクトリ As String In System.IO.Directory.GetDirectories(L_フォルダ)

                ' Subfolders at this level need L_階層 of at least 2, or this branch stops with
                ' "ERR".
                If L_階層 < 2 Then
                    Call GS_ERRMSG("フォルダ一括登録2", "下位のフォルダ階層にフォルダがあります。5階層より下の階層のファイルは登録できません。(02)")
                    フォルダ一括登録1 = "ERR"
                    Exit Function
                Else
                    '次の階層
                    If フォルダ一括登録2(L_フォルダ & "\" & System.IO.Path.GetFileName(W_ディレクトリ), L_フィルタ, L_階層, L_グループ01, System.IO.Path.GetFileName(W_ディレクトリ)) = "ERR" Then フォルダ一括登録1 = "ERR"
                    Application.DoEvents()       '強制描画処理(WindowsにDoEventsメソッドへ処理が移る)

                    Select Case True
                        Case G_中止 = "End" : Exit Function
                        Case G_中止 = "Yes" : MessageBox.Show(G_Form_Msg, "ユーザーにより中止されました。") : G_中止 = "End" : Exit Function
                        Case Else
                    End Select

                End If

            Next

        Catch ex As Exception
            フォルダ一括登録1 = "ERR"
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "フォルダ一括登録2", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function

    '********************************************************************************************************
    '****** フォルダー一括登録　階層別処理
    '********************************************************************************************************
    Private Function フォルダ一括登録2(ByVal L_フォルダ As String, ByVal L_フィルタ As String, ByVal L_階層 As Integer, ByVal L_グループ01 As String, ByVal L_グループ02 As String) As String

        フォルダ一括登録2 = "OK"

        ' Level 2: files receive the level-1 and level-2 folder names. For example, root\A\B\x.pdf
        ' gets "A" and "B".
        Try
            If Not System.IO.Directory.Exists(L_フォルダ) Then
                Call GS_ERRMSG("フォルダ一括登録2", "抽出するフォルダがありませんでした。")
                フォルダ一括登録2 = "ERR"
                Exit Function
            End If

            '選択ディレクトリーの配下ファイルを処理する
            '注）選択ディレクトリーの配下ファイルは配下のディレクトリより先にする必要有

            '登録処理
            For Each W_ファイルパス As String In System.IO.Directory.GetFiles(L_フォルダ, L_フィルタ)

                W_ファイル = System.IO.Path.GetFileName(W_ファイルパス)

                Call TW_データ管理_登録処理(GF_データ名_抽出(W_ファイル), L_フォルダ & "\" & W_ファイル, L_グループ01, L_グループ02, "", "", "")

                Application.DoEvents()       '強制描画処理(WindowsにDoEventsメソッドへ処理が移る)

                Select Case True
                    Case G_中止 = "End" : Exit Function
                    Case G_中止 = "Yes" : MessageBox.Show(G_Form_Msg, "ユーザーにより中止されました。") : G_中止 = "End" : Exit Function
                    Case Else
                End Select

            Next

            'フォルダー名取得

            For Each W_ディレクトリ As String In System.IO.Directory.GetDirectories(L_フォルダ)

                ' Subfolders here need L_階層 of at least 3.
                If L_階層 < 3 Then
                    Call GS_ERRMSG("フォルダ一括登録2", "下位のフォルダ階層にフォルダがあります。5階層より下の階層のファイルは登録できません。(03)")
                    フォルダ一括登録2 = "ERR"
                    Exit Function
                Else
                    '次の階層
                    If フォルダ一括登録3(L_フォルダ & "\" & System.IO.Path.GetFileName(W_ディレクトリ), L_フィルタ, L_階層, L_グループ01, L_グループ02, System.IO.Path.GetFileName(W_ディレクトリ)) = "ERR" Then フォルダ一括登録2 = "ERR"
                    Application.DoEvents()       '強制描画処理(WindowsにDoEventsメソッドへ処理が移る)

                    Select Case True
                        Case G_中止 = "End" : Exit Function
                        Case G_中止 = "Yes" : MessageBox.Show(G_Form_Msg, "ユーザーにより中止されました。") : G_中止 = "End" : Exit Function
                        Case Else
                    End Select

                End If


            Next

        Catch ex As Exception
            フォルダ一括登録2 = "ERR"
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "フォルダ一括登録2", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function

    '********************************************************************************************************
    '****** フォルダー一括登録　階層別処理
    '********************************************************************************************************
    Private Function フォルダ一括登録3(ByVal L_フォルダ As String, ByVal L_フィルタ As String, ByVal L_階層 As Integer, ByVal L_グループ01 As String, ByVal L_グループ02 As String, ByVal L_グループ03 As String) As String

        フォルダ一括登録3 = "OK"

        ' Level 3: files receive three folder names as groups.
        Try

            If Not System.IO.Directory.Exists(L_フォルダ) Then
                Call GS_ERRMSG("フォルダ一括登録3", "抽出するフォルダがありませんでした。")
                フォルダ一括登録3 = "ERR"
                Exit Function
            End If

            '選択ディレクトリーの配下ファイルを処理する
            '注）選択ディレクトリーの配下ファイルは配下のディレクトリより先にする必要有

            '登録処理
            For Each W_ファイルパス As String In System.IO.Directory.GetFiles(L_フォルダ, L_フィルタ)

                W_ファイル = System.IO.Path.GetFileName(W_ファイルパス)

                Call TW_データ管理_登録処理(GF_データ名_抽出(W_ファイル), L_フォルダ & "\" & W_ファイル, L_グループ01, L_グループ02, L_グループ03, "", "")

                Application.DoEvents()       '強制描画処理(WindowsにDoEventsメソッドへ処理が移る)


                Select Case True
                    Case G_中止 = "End" : Exit Function
                    Case G_中止 = "Yes" : MessageBox.Show(G_Form_Msg, "ユーザーにより中止されました。") : G_中止 = "End" : Exit Function
                    Case Else
                End Select

            Next

            'フォルダー名取得

            For Each W_ディレクトリ As String In System.IO.Directory.GetDirectories(L_フォルダ)

                ' Subfolders here need L_階層 of at least 4.
                If L_階層 < 4 Then
                    Call GS_ERRMSG("フォルダ一括登録3", "下位のフォルダ階層にフォルダがあります。5階層より下の階層のファイルは登録できません。(04)")
                    フォルダ一括登録3 = "ERR"
                    Exit Function
                Else

                    '次の階層
                    If フォルダ一括登録4(L_フォルダ & "\" & System.IO.Path.GetFileName(W_ディレクトリ), L_フィルタ, L_階層, L_グループ01, L_グループ02, L_グループ03, System.IO.Path.GetFileName(W_ディレクトリ)) = "ERR" Then フォルダ一括登録3 = "ERR"
                    Application.DoEvents()       '強制描画処理(WindowsにDoEventsメソッドへ処理が移る)

                    Select Case True
                        Case G_中止 = "End" : Exit Function
                        Case G_中止 = "Yes" : MessageBox.Show(G_Form_Msg, "ユーザーにより中止されました。") : G_中止 = "End" : Exit Function
                        Case Else
                    End Select

                End If


            Next

        Catch ex As Exception
            フォルダ一括登録3 = "ERR"
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "フォルダ一括登録3", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function

    '********************************************************************************************************
    '****** フォルダー一括登録　階層別処理
    '********************************************************************************************************
    Private Function フォルダ一括登録4(ByVal L_フォルダ As String, ByVal L_フィルタ As String, ByVal L_階層 As Integer, ByVal L_グループ01 As String, ByVal L_グループ02 As String, ByVal L_グループ03 As String, ByVal L_グループ04 As String) As String

        フォルダ一括登録4 = "OK"

        ' Level 4: files receive four folder names as groups.
        Try
            If Not System.IO.Directory.Exists(L_フォルダ) Then
                Call GS_ERRMSG("フォルダ一括登録4", "抽出するフォルダがありませんでした。")
                フォルダ一括登録4 = "ERR"
                Exit Function
            End If

            '選択ディレクトリーの配下ファイルを処理する
            '注）選択ディレクトリーの配下ファイルは配下のディレクトリより先にする必要有

            '登録処理
            For Each W_ファイルパス As String In System.IO.Directory.GetFiles(L_フォルダ, L_フィルタ)

                W_ファイル = System.IO.Path.GetFileName(W_ファイルパス)

                Call TW_データ管理_登録処理(GF_データ名_抽出(W_ファイル), L_フォルダ & "\" & W_ファイル, L_グループ01, L_グループ02, L_グループ03, L_グループ04, "")

                Application.DoEvents()       '強制描画処理(WindowsにDoEventsメソッドへ処理が移る)

                Select Case True
                    Case G_中止 = "End" : Exit Function
                    Case G_中止 = "Yes" : MessageBox.Show(G_Form_Msg, "ユーザーにより中止されました。") : G_中止 = "End" : Exit Function
                    Case Else
                End Select

            Next

            'フォルダー名取得

            For Each W_ディレクトリ As String In System.IO.Directory.GetDirectories(L_フォルダ)

                ' Subfolders here need L_階層 of at least 5.
                If L_階層 < 5 Then
                    Call GS_ERRMSG("フォルダ一括登録4", "下位のフォルダ階層にフォルダがあります。5階層より下の階層のファイルは登録できません。(05)")
                    フォルダ一括登録4 = "ERR"
                    Exit Function
                Else
                    '次の階層
                    If フォルダ一括登録5(L_フォルダ & "\" & System.IO.Path.GetFileName(W_ディレクトリ), L_フィルタ, L_階層, L_グループ01, L_グループ02, L_グループ03, L_グループ04, System.IO.Path.GetFileName(W_ディレクトリ)) = "ERR" Then フォルダ一括登録4 = "ERR"
                    Application.DoEvents()       '強制描画処理(WindowsにDoEventsメソッドへ処理が移る)

                    Select Case True
                        Case G_中止 = "End" : Exit Function
                        Case G_中止 = "Yes" : MessageBox.Show(G_Form_Msg, "ユーザーにより中止されました。") : G_中止 = "End" : Exit Function
                        Case Else
                    End Select

                End If

            Next

        Catch ex As Exception
            フォルダ一括登録4 = "ERR"
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "フォルダ一括登録4", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function

    '********************************************************************************************************
    '****** フォルダー一括登録　階層別処理
    '********************************************************************************************************
    Private Function フォルダ一括登録5(ByVal L_フォルダ As String, ByVal L_フィルタ As String, ByVal L_階層 As Integer, ByVal L_グループ01 As String, ByVal L_グループ02 As String, ByVal L_グループ03 As String, ByVal L_グループ04 As String, ByVal L_グループ05 As String) As String

        フォルダ一括登録5 = "OK"

        ' Level 5, the deepest level: files receive all five folder names.
        Try
            If Not System.IO.Directory.Exists(L_フォルダ) Then
                Call GS_ERRMSG("フォルダ一括登録5", "抽出するフォルダがありませんでした。")
                フォルダ一括登録5 = "ERR"
                Exit Function
            End If

            '選択ディレクトリーの配下ファイルを処理する
            '注）選択ディレクトリーの配下ファイルは配下のディレクトリより先にする必要有

            '登録処理
            For Each W_ファイルパス As String In System.IO.Directory.GetFiles(L_フォルダ, L_フィルタ)

                W_ファイル = System.IO.Path.GetFileName(W_ファイルパス)

                Call TW_データ管理_登録処理(GF_データ名_抽出(W_ファイル), L_フォルダ & "\" & W_ファイル, L_グループ01, L_グループ02, L_グループ03, L_グループ04, L_グループ05)

                Application.DoEvents()       '強制描画処理(WindowsにDoEventsメソッドへ処理が移る)

                Select Case True
                    Case G_中止 = "End" : Exit Function
                    Case G_中止 = "Yes" : MessageBox.Show(G_Form_Msg, "ユーザーにより中止されました。") : G_中止 = "End" : Exit Function
                    Case Else
                End Select

            Next

            'フォルダー名取得

            For Each W_ディレクトリ As String In System.IO.Directory.GetDirectories(L_フォルダ)
                ' Any subfolder at this depth, whatever L_階層 is, ends this branch with "ERR" at
                ' the first one found. No files below this level are registered.
                Call GS_ERRMSG("フォルダ一括登録5", "下位のフォルダ階層にフォルダがあります。5階層より下の階層のファイルは登録できません。(06)")
                フォルダ一括登録5 = "ERR"
                Exit Function
            Next

        Catch ex As Exception
            フォルダ一括登録5 = "ERR"
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "フォルダ一括登録5", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function

    '********************************************************************************************************
    '****** フォルダー一括登録　TW_データ管理_登録処理
    '********************************************************************************************************

    Private Function TW_データ管理_登録処理(ByVal L_Txt説明_Text As String,
                               ByVal L_Txt保管場所_Text As String,
                               ByVal L_グループ01 As String,
                               ByVal L_グループ02 As String,
                               ByVal L_グループ03 As String,
                               ByVal L_グループ04 As String,
                               ByVal L_グループ05 As String) As String

        '①改名
        '②移動
        '③TW_データ管理　に登録

        Dim W_clsTW_データ管理 As clsTW_データ管理

        ' Starts as "ERR", so a skipped file or an exception returns "ERR". Only a successful
        ' insert changes it to "OK". The level functions ignore this result.
        TW_データ管理_登録処理 = "ERR"

        Try

            ' The ID is raised before the checks below, so a skipped file still uses up a number.
            W_データ管理ID += 1

            ' The new record object is created with the ID for this file.
            W_clsTW_データ管理 = New clsTW_データ管理(W_データ管理ID)        ' TW_データ管理のオブジェクト生成

            With W_clsTW_データ管理

                '　説明、保管場所が空白の時、データ登録を中止して終了する

                'データ種類

                If F_フォルダ一括登録_Cmbデータ種類.Text > " " Then
                    ' Text that compares above a space means a data type was chosen on the form.
                    ' That type then applies to every file, whatever its extension.
                    .pintデータ種類ID = GF_データ種類ID_設定(F_フォルダ一括登録_Cmbデータ種類.Text)
                Else
                    ' With no data type chosen, the type is looked up from the file's extension.
                    .pintデータ種類ID = GF_拡張子からデータ種類ID_設定(L_Txt保管場所_Text)
                End If

                '分類名001
                .pint分類ID01 = GF_分類ID_設定(F_フォルダ一括登録_Cmb分類名01.Text)
                '分類名002
                .pint分類ID02 = GF_分類ID_設定(F_フォルダ一括登録_Cmb分類名02.Text)
                '分類名003
                .pint分類ID03 = GF_分類ID_設定(F_フォルダ一括登録_Cmb分類名03.Text)
                '分類名004
                .pint分類ID04 = GF_分類ID_設定(F_フォルダ一括登録_Cmb分類名04.Text)
                '分類名005
                .pint分類ID05 = GF_分類ID_設定(F_フォルダ一括登録_Cmb分類名05.Text)


                ' An empty description (Nothing compares as empty) or one whose first character
                ' sorts below a space skips the file with a message. The row is not inserted.
                If L_Txt説明_Text < " " Then
                    Call GS_ERRMSG("TW_データ管理_登録処理", L_Txt保管場所_Text & "が登録できませんでしたのでスキップしました。")
                    Exit Function
                Else
                    '説明
                    .pstr説明 = GF_禁止文字変換(L_Txt説明_Text)
                End If

                ' The same rule applies to the stored path.
                If L_Txt保管場所_Text < " " Then
                    Call GS_ERRMSG("TW_データ管理_登録処理", L_Txt保管場所_Text & "が登録できませんでしたのでスキップしました。")
                    Exit Function
                Else
                    '保管場所
                    .pstr保管場所 = L_Txt保管場所_Text
                End If

                '備考
                If F_フォルダ一括登録_Txt備考.Text Is DBNull.Value Or F_フォルダ一括登録_Txt備考.Text < " " Then
                    ' Blank remarks are stored as an empty string.
                    .pstr備考 = ""
                Else
                    .pstr備考 = F_フォルダ一括登録_Txt備考.Text
                End If

                '追番
                .pint追番 = Nothing

                'スキャナー取り込み区分
                .pblnスキャナー取り込み区分 = False
                '保管フォルダ
                .pstr保管フォルダ = GF_フォルダ_抽出(L_Txt保管場所_Text)

                '画像縦横
                .pstr画像縦横 = ""

                'グループ
                .pstrグループ = ""

                'グループ01
                If .pint分類ID01 = 0 Then
                    ' A resolved ID of 0 keeps the typed classification name as group text.
                    ' GF_TW_データ管理_分類ID_クループ変換_一括変換 can later turn that text into an ID if the name
                    ' exists in the classification table.
                    .pstrグループ01 = GF_禁止文字変換(F_フォルダ一括登録_Cmb分類名01.Text)
                Else
                    .pstrグループ01 = ""
                End If
                'グループ02
                If .pint分類ID02 = 0 Then
                    .pstrグループ02 = GF_禁止文字変換(F_フォルダ一括登録_Cmb分類名02.Text)
                Else
                    .pstrグループ02 = ""
                End If
                'グループ03
                If .pint分類ID03 = 0 Then
                    .pstrグループ03 = GF_禁止文字変換(F_フォルダ一括登録_Cmb分類名03.Text)
                Else
                    .pstrグループ03 = ""
                End If
                'グループ04
                If .pint分類ID04 = 0 Then
                    .pstrグループ04 = GF_禁止文字変換(F_フォルダ一括登録_Cmb分類名04.Text)
                Else
                    .pstrグループ04 = ""
                End If
                'グループ05
                If .pint分類ID05 = 0 Then
                    .pstrグループ05 = GF_禁止文字変換(F_フォルダ一括登録_Cmb分類名05.Text)
                Else
                    .pstrグループ05 = ""
                End If


                ' Case True always runs. The folder-name groups are written starting at the first
                ' blank classification combo and shift right from there; names beyond slot 05 are
                ' dropped. For example, with combos 01 and 02 filled and 03 blank, root\A\B\C\x
                ' gets グループ03 "A", 04 "B" and 05 "C".
                Select Case True
                    Case True
                        'グループ01
                        If F_フォルダ一括登録_Cmb分類名01.Text < " " Then
                            .pstrグループ01 = GF_禁止文字変換(L_グループ01)
                            .pstrグループ02 = GF_禁止文字変換(L_グループ02)
                            .pstrグループ03 = GF_禁止文字変換(L_グループ03)
                            .pstrグループ04 = GF_禁止文字変換(L_グループ04)
                            .pstrグループ05 = GF_禁止文字変換(L_グループ05)
                        ElseIf F_フォルダ一括登録_Cmb分類名02.Text < " " Then
                            .pstrグループ02 = GF_禁止文字変換(L_グループ01)
                            .pstrグループ03 = GF_禁止文字変換(L_グループ02)
                            .pstrグループ04 = GF_禁止文字変換(L_グループ03)
                            .pstrグループ05 = GF_禁止文字変換(L_グループ04)
                        ElseIf F_フォルダ一括登録_Cmb分類名03.Text < " " Then
                            .pstrグループ03 = GF_禁止文字変換(L_グループ01)
                            .pstrグループ04 = GF_禁止文字変換(L_グループ02)
                            .pstrグループ05 = GF_禁止文字変換(L_グループ03)
                        ElseIf F_フォルダ一括登録_Cmb分類名04.Text < " " Then
                            .pstrグループ04 = GF_禁止文字変換(L_グループ01)
                            .pstrグループ05 = GF_禁止文字変換(L_グループ02)
                        ElseIf F_フォルダ一括登録_Cmb分類名05.Text < " " Then
                            .pstrグループ05 = GF_禁止文字変換(L_グループ01)
                        Else
                        End If
                End Select

                ' Shows the current file's description on the form while the walk runs.
                F_フォルダ一括登録_Txt説明.Text = GF_禁止文字変換(L_Txt説明_Text)

                '<データ挿入>
                If .insertデータ管理() Then : TW_データ管理_登録処理 = "OK"

                    ' Only successful inserts are counted. With a rate of 0.96 and offset 0, this
                    ' phase fills the bar up to 96%, which leaves 97 to 99 for the later stages.
                    G_ファイル処理数 += 1

                    Call GS_処理状況_ファイル件数(0.96, 0)

                    Application.DoEvents()       '強制描画処理(WindowsにDoEventsメソッドへ処理が移る)

                End If

            End With

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "TW_データ管理_登録処理", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Function

    '********************************************************************************************************
    '****** TW_データ管理　追加
    '********************************************************************************************************
    Private Function insertTW_データ管理() As Boolean

        ' Builds one parameterised INSERT and executes it once for each index from 1 to
        ' WW_データ管理_CNT. OleDb binds placeholders by position, so the order of Parameters.Add must
        ' follow the column order in the SQL.
        Dim W_Index As Long

        Dim W_SQL As String
        W_SQL = "INSERT INTO TW_データ管理("
        W_SQL = W_SQL & "データ種類ID, "
        W_SQL = W_SQL & "分類ID01, 分類ID02, 分類ID03, 分類ID04, 分類ID05, "
        W_SQL = W_SQL & "説明, 保管場所, 備考, 追番, 更新日, "
        W_SQL = W_SQL & "スキャナー取り込み区分, 保管フォルダ, 画像縦横, グループ, "
        W_SQL = W_SQL & "グループ01, グループ02, グループ03, グループ04, グループ05 ) "
        W_SQL = W_SQL & "VALUES(@データ種類ID, "
        W_SQL = W_SQL & "@分類ID01, @分類ID02, @分類ID03, @分類ID04, @分類ID05, "
        W_SQL = W_SQL & "@説明, @保管場所, @備考, @追番, @更新日, "
        W_SQL = W_SQL & "@スキャナー取り込み区分, @保管フォルダ, @画像縦横, @グループ, "
        W_SQL = W_SQL & "グループ01, @グループ02, @グループ03, @グループ04, @グループ05)"

        Dim W_con As OleDb.OleDbConnection = New OleDb.OleDbConnection
        Dim W_com As OleDb.OleDbCommand = New OleDb.OleDbCommand

        Try
            W_con = New OleDb.OleDbConnection
            ' The connection string comes from GF_ConnectionString. The connection stays open for
            ' the whole loop.
            W_con.ConnectionString = GF_ConnectionString()

            W_com.Connection = W_con

            W_con.Open()

            W_com.CommandText = W_SQL

            For W_Index = 1 To WW_データ管理_CNT
                W_com.Parameters.Add(New OleDb.OleDbParameter("@データ種類ID", OleDb.OleDbType.Integer))
                W_com.Parameters("@データ種類ID").Value = WW_データ種類ID(W_Index)

                W_com.Parameters.Add(New OleDb.OleDbParameter("@分類ID01", OleDb.OleDbType.Integer))
                W_com.Parameters("@分類ID01").Value = WW_分類ID01(W_Index)
                W_com.Parameters.Add(New OleDb.OleDbParameter("@分類ID02", OleDb.OleDbType.Integer))
                W_com.Parameters("@分類ID02").Value = WW_分類ID02(W_Index)
                W_com.Parameters.Add(New OleDb.OleDbParameter("@分類ID03", OleDb.OleDbType.Integer))
                W_com.Parameters("@分類ID03").Value = WW_分類ID03(W_Index)
                W_com.Parameters.Add(New OleDb.OleDbParameter("@分類ID04", OleDb.OleDbType.Integer))
                W_com.Parameters("@分類ID04").Value = WW_分類ID04(W_Index)
                W_com.Parameters.Add(New OleDb.OleDbParameter("@分類ID05", OleDb.OleDbType.Integer))
                W_com.Parameters("@分類ID05").Value = WW_分類ID05(W_Index)

                W_com.Parameters.Add(New OleDb.OleDbParameter("@説明", OleDb.OleDbType.Char))
                W_com.Parameters("@説明").Value = WW_説明(W_Index)
                W_com.Parameters.Add(New OleDb.OleDbParameter("@保管場所", OleDb.OleDbType.Char))
                W_com.Parameters("@保管場所").Value = WW_保管場所(W_Index)
                W_com.Parameters.Add(New OleDb.OleDbParameter("@備考", OleDb.OleDbType.Char))
                W_com.Parameters("@備考").Value = WW_備考(W_Index)
                W_com.Parameters.Add(New OleDb.OleDbParameter("@追番", OleDb.OleDbType.Integer))
                W_com.Parameters("@追番").Value = WW_追番(W_Index)
                W_com.Parameters.Add(New OleDb.OleDbParameter("@更新日", OleDb.OleDbType.Date))
                ' Each row is stamped with the time it is inserted.
                W_com.Parameters("@更新日").Value = Now
                W_com.Parameters.Add(New OleDb.OleDbParameter("@スキャナー取り込み区分", OleDb.OleDbType.Boolean))
                W_com.Parameters("@スキャナー取り込み区分").Value = WW_スキャナー取り込み区分(W_Index)
                W_com.Parameters.Add(New OleDb.OleDbParameter("@保管フォルダ", OleDb.OleDbType.Char))
                W_com.Parameters("@保管フォルダ").Value = WW_保管フォルダ(W_Index)
                W_com.Parameters.Add(New OleDb.OleDbParameter("@画像縦横", OleDb.OleDbType.Char))
                W_com.Parameters("@画像縦横").Value = WW_画像縦横(W_Index)
                W_com.Parameters.Add(New OleDb.OleDbParameter("@グループ", OleDb.OleDbType.Char))
                W_com.Parameters("@グループ").Value = WW_グループ(W_Index)

                W_com.Parameters.Add(New OleDb.OleDbParameter("@グループ01", OleDb.OleDbType.Char))
                W_com.Parameters("@グループ01").Value = WW_グループ01(W_Index)
                W_com.Parameters.Add(New OleDb.OleDbParameter("@グループ02", OleDb.OleDbType.Char))
                W_com.Parameters("@グループ02").Value = WW_グループ02(W_Index)
                W_com.Parameters.Add(New OleDb.OleDbParameter("@グループ03", OleDb.OleDbType.Char))
                W_com.Parameters("@グループ03").Value = WW_グループ03(W_Index)
                W_com.Parameters.Add(New OleDb.OleDbParameter("@グループ04", OleDb.OleDbType.Char))
                W_com.Parameters("@グループ04").Value = WW_グループ04(W_Index)
                W_com.Parameters.Add(New OleDb.OleDbParameter("@グループ05", OleDb.OleDbType.Char))
                W_com.Parameters("@グループ05").Value = WW_グループ05(W_Index)

                W_com.ExecuteNonQuery()

            Next

            Return True

        Catch ex As Exception
            ' Unlike the other routines, which show a message box, this one rethrows with the full
            ' exception text wrapped in cls情報管理Exception.
            Throw New cls情報管理Exception(ex.ToString())

        Finally

            ' The connection is closed on both the success and the failure path.
            If W_con IsNot Nothing Then

                W_con.Close()

            End If

        End Try

    End Function

    ''' <summary>
    ''' Reads the rows from getListデータ管理_追加登録用 and inserts each one through a single reused
    ''' clsTW_データ管理 object. Only the twelve fields assigned below change from one insert to the
    ''' next.
    ''' </summary>
    Public Sub GS_TW_データ管理_作成()
        Dim W_clsTW_データ管理 As clsTW_データ管理    'clsTW_データ管理クラスの使用
        Dim W_Index As Long
        Dim W_dt As DataTable

        Try

            W_clsTW_データ管理 = New clsTW_データ管理(999999)

            W_dt = New DataTable

            W_Index = 0

            If W_clsTW_データ管理.getListデータ管理_追加登録用(W_dt) Then

                While W_dt.Rows.Count >= W_Index + 1

                    W_clsTW_データ管理.pintデータ管理ID = W_dt.Rows(W_Index)("データ管理ID")
                    W_clsTW_データ管理.pint分類ID01 = W_dt.Rows(W_Index)("分類ID01")
                    W_clsTW_データ管理.pint分類ID02 = W_dt.Rows(W_Index)("分類ID02")
                    W_clsTW_データ管理.pint分類ID03 = W_dt.Rows(W_Index)("分類ID03")
                    W_clsTW_データ管理.pint分類ID04 = W_dt.Rows(W_Index)("分類ID04")
                    W_clsTW_データ管理.pint分類ID05 = W_dt.Rows(W_Index)("分類ID05")
                    W_clsTW_データ管理.pstrグループ01 = W_dt.Rows(W_Index)("グループ01")
                    W_clsTW_データ管理.pstrグループ02 = W_dt.Rows(W_Index)("グループ02")
                    W_clsTW_データ管理.pstrグループ03 = W_dt.Rows(W_Index)("グループ03")
                    W_clsTW_データ管理.pstrグループ04 = W_dt.Rows(W_Index)("グループ04")
                    W_clsTW_データ管理.pstrグループ05 = W_dt.Rows(W_Index)("グループ05")
                    W_clsTW_データ管理.pstr保管場所 = W_dt.Rows(W_Index)("保管場所")
                    ' The index is advanced before the insert, so a failed insert still moves on
                    ' to the next row.
                    W_Index += 1

                    If W_clsTW_データ管理.insertデータ管理() Then : G_ファイル処理数 += 1

                        ' Rate 0.78 with offset 22 maps this phase onto 22 to 100%. For example,
                        ' 50 of 100 rows shows 61.
                        Call GS_処理状況_ファイル件数(0.78, 22)

                        Application.DoEvents()       '強制描画処理(WindowsにDoEventsメソッドへ処理が移る)

                    Else

                    End If

                End While

            End If

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_TW_データ管理_作成", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try

    End Sub

End Module
