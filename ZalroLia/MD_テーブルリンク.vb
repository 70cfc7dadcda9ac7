''' <summary>
''' Compacts Access .mdb files in place and re-points the linked tables of a program database at a
''' data database. Compaction writes to the same path with "X" appended, then deletes the original
''' and renames the copy into its place. GF_RefreshLinks first calls TABLE_NAME_STORE, which fills
''' the module-level WK_TABLE and TB_CNT with the data database's local tables. It then refreshes
''' only those linked tables whose source name TABLE_NAME_CHK finds in that list, so the list must
''' be stored before any check runs.
''' </summary>
Module MD_テーブルリンク
    ''' <summary>
    ''' Count of filled WK_TABLE slots. Names sit at 1..TB_CNT and slot 0 is never used, so the
    ''' 0..200 array holds at most 200 names.
    ''' </summary>
    Dim TB_CNT As Integer
    Dim WK_TABLE(200) As String

    '最適化 _ 修復
    Sub GS_最適化処理(ByVal L_DB As String)
        Try
            Dim dbE As New DAO.DBEngine
            Dim L_DB_A1 As String        'ローカルバックアップ元データベース
            Dim L_Save_DB As String               '一時保存用
            Dim SW_RET As String                   'スイッチ
            L_DB_A1 = L_DB
            ' Example: "C:\D\a.mdb" compacts into "C:\D\a.mdbX". CompactDatabase cannot write over
            ' an existing file, so a leftover copy is deleted first.
            L_Save_DB = L_DB & "X"
            '------------------------------------------------------------------------
            '拡張子 のチェック
            '------------------------------------------------------------------------
            If UCase(Microsoft.VisualBasic.Right(L_DB, 3)) <> "MDB" Then
                Call GS_ERRMSG("GS_最適化処理", "(" & L_DB & ")　最適化処理のファイルが違います。最適化処理が出来ませんでした。")
                Exit Sub
            End If

            SW_RET = Dir(L_Save_DB)
            If IsDBNull(SW_RET) = True Or SW_RET = "" Then
            Else
                Kill(L_Save_DB)
            End If

            ' The original is deleted only after compaction returns. If compaction throws, the
            ' Catch runs and the original file stays untouched.
            dbE.CompactDatabase(L_DB_A1, L_Save_DB)
            '
            '       元ファイルの削除　&　リネーム
            Kill(L_DB_A1)
            Rename(L_Save_DB, L_DB_A1)

        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_最適化処理", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    '最適化 _ 修復
    Sub GS_最適化処理_Pwd(ByVal L_DB As String)
        Try
            Dim dbE As New DAO.DBEngine
            Dim L_DB_A1 As String        'ローカルバックアップ元データベース
            Dim L_Save_DB As String               '一時保存用
            L_DB_A1 = L_DB
            L_Save_DB = L_DB & "X"
            '------------------------------------------------------------------------
            '拡張子 のチェック
            '------------------------------------------------------------------------
            If UCase(Microsoft.VisualBasic.Right(L_DB, 3)) <> "MDB" Then
                Call GS_ERRMSG("GS_最適化処理_Pwd", "(" & L_DB & ")　最適化処理のファイルが違います。最適化処理が出来ませんでした。")
                Exit Sub
            End If

            ' Any result other than "無" is treated as an existing file, and that file is deleted.
            If GF_ファイル_フォルダ_チェック(L_Save_DB, "データ") = "無" Then
            Else
                Kill(L_Save_DB)
            End If

            ' The compacted copy is written with the same password connect string that is used to
            ' open the source.
            dbE.CompactDatabase(L_DB_A1, L_Save_DB, , , ";pwd=YOUR_DB_PASSWORD")
            '
            '       元ファイルの削除　&　リネーム
            Kill(L_DB_A1)
            Rename(L_Save_DB, L_DB_A1)

        Catch ex As Exception
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            MessageBox.Show(ex.Message, "GS_最適化処理_Pwd", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    '~~~この処理はローカル同士はおかしい
    Public Function GF_RefreshLinks(ByVal DB_Name As String, ByVal PG_Name As String) As String

        Dim mdb1 As DAO.Database
        Dim DBE As New DAO.DBEngine
        Dim tb4 As DAO.TableDef
        Dim err_SW As Integer
        Dim wkSW As String

        ' The result is returned unchanged ("OK", "ERR" or "DBERR") unless a refresh fails. No
        ' link is touched unless storing the list returned "OK".
        wkSW = TABLE_NAME_STORE(DB_Name)
        If wkSW = "OK" Then
            ' The program database is opened exclusively and writable, because linked table
            ' definitions are changed.
            mdb1 = DBE.OpenDatabase(PG_Name, True, False, ";pwd=YOUR_DB_PASSWORD")

            For Each tb4 In mdb1.TableDefs
                ' The connect string is re-pointed on every linked table, but RefreshLink is
                ' called only for tables whose source name is in the stored list.
                If Len(tb4.Connect) > 0 Then        ' tb4がリンクテーブルのとき
                    tb4.Connect = ";DATABASE=" & DB_Name
                    err_SW = 0
                    ' Errors no longer raise, so Err.Number is read after RefreshLink. The first
                    ' failure reports the table and returns "ERR" immediately.
                    On Error Resume Next

                    If TABLE_NAME_CHK(tb4.SourceTableName) = "MATCH" Then            'リストにある場合
                        tb4.RefreshLink()                ' テーブルリンクを作成
                        err_SW = Err.Number
                        '   「エラー処理ルーチン」へジャンプ
                        If err_SW <> 0 Then
                            Call GS_ERRMSG("GF_RefreshLinks", tb4.SourceTableName & "のテーブルが接続できませんでした。")
                            wkSW = "ERR"
                            Return wkSW
                        End If
                    Else
                    End If
                End If
            Next tb4
            mdb1.Close()
            DBE = Nothing
            mdb1 = Nothing
        Else
        End If
        Return wkSW

    End Function
    Private Function TABLE_NAME_STORE(ByVal DB_Name As String) As String
        Try
            Dim mdb3 As DAO.Database
            Dim DBE As New DAO.DBEngine
            Dim tb4 As DAO.TableDef
            TABLE_NAME_STORE = "OK"

            TB_CNT = 0
            mdb3 = DBE.OpenDatabase(DB_Name)
            For Each tb4 In mdb3.TableDefs
                ' Only local tables (empty Connect) whose name starts with "T" or "d" are
                ' collected; the comparison is case-sensitive.
                If Len(tb4.Connect) = 0 And (Microsoft.VisualBasic.Left(tb4.Name, 1) = "T" Or Left(tb4.Name, 1) = "d") Then
                    TB_CNT = TB_CNT + 1
                    ' The 201st qualifying table makes the function return "ERR" before that name
                    ' is stored.
                    If TB_CNT > 200 Then
                        Call GS_ERRMSG("TABLE_NAME_STORE", "設定テーブル(" & DB_Name & ")のＭＡＸは２００までです。接続できませんでした。")
                        TABLE_NAME_STORE = "ERR"
                        Exit Function
                    End If
                    WK_TABLE(TB_CNT) = tb4.Name
                End If
            Next
            mdb3.Close()

        Catch ex As Exception
            G_環境設定_ERR = "DBERR"
            TABLE_NAME_STORE = "DBERR"
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "TABLE_NAME_STORE", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function
    Private Function TABLE_NAME_CHK(ByVal TB_Name As String) As String
        Try
            Dim S As Integer
            TABLE_NAME_CHK = "UNMATCH"
            ' A linear search over 1..TB_CNT. Setting S to TB_CNT ends the loop after a match.
            ' With TB_CNT at 0 the result is "UNMATCH".
            For S = 1 To TB_CNT
                If WK_TABLE(S) = TB_Name Then
                    TABLE_NAME_CHK = "MATCH"
                    S = TB_CNT
                End If
            Next
        Catch ex As Exception
            TABLE_NAME_CHK = "UNMATCH"
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "TABLE_NAME_CHK", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function


End Module
