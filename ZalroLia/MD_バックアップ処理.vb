' Backs up and restores two things: the photo folder under the main database folder, and the
' single settings row. Photo backup clears the destination, then copies files and subfolders
' through 画像データバックアップ1, which hands each subfolder on to 画像データバックアップ2. GS_環境設定_複写 copies the
' TK_環境設定 row into TK_環境設定B, writing DateTime.MinValue for empty weekday dates. The restore
' methods read that row back through 環境設定B_READ and turn MinValue back into an empty value.
' GF_バックアップ_CHK compares today's date with the date stored for today's weekday to decide whether a
' backup is due.
Imports System.IO
Imports DAO                                            'DAO

Module MD_バックアップ処理
    ''' <summary>
    ''' One shared engine, used only by GS_DBコピー処理 for compaction.
    ''' </summary>
    Dim dbE As New DAO.DBEngine

    '---------------------------------------------------------------------------------
    '   機能     : 画像バックアップ処理
    '   機能説明 :
    '       1.  ローカルの"GP9画像データファイル"フォルダー に 日付のフォルダーを作成
    '       2.  “GP9画像データファイル"フォルダー内容　→　日付のフォルダーへコピー
    '---------------------------------------------------------------------------------
    '
    '画像フォルダーバックアップ処理
    '
    '---------------------------------------------------------------------------------
    Public Sub GS_画像データバックアップ(ByVal L_フォルダ As String)
        Try
            '   ローカルの"PND住宅画像データファイル"をサーバー内にコピー
            Call GS_画像バックアップデータフォルダ_削除(L_フォルダ)
            If Not Directory.Exists(F_バックアップ_Txtバックアップフォルダ.Text & "\" & L_フォルダ & "\") Then
                MkDir(F_バックアップ_Txtバックアップフォルダ.Text & "\" & L_フォルダ & "\")
            End If
            ' Everything under Data_Photo is copied into the per-call subfolder L_フォルダ of the
            ' backup path.
            Call 画像データバックアップ1(G_メインDBフォルダ & "\Data_Photo", F_バックアップ_Txtバックアップフォルダ.Text & "\" & L_フォルダ)
        Catch ex As Exception
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            MessageBox.Show(ex.Message, "GS_画像データバックアップ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)     'エラーレポート表示
        End Try
    End Sub
    '画像フォルダーバックアップ処理
    Public Sub 画像データバックアップ1(ByVal L_コピー元 As String, ByVal L_コピー先_IN As String)
        Try
            Dim L_コピー先 As String = L_コピー先_IN
            If Not System.IO.Directory.Exists(L_コピー先) Then
                System.IO.Directory.CreateDirectory(L_コピー先)
                ' A newly created destination takes the source folder's attributes. A folder that
                ' already exists keeps its own attributes.
                System.IO.File.SetAttributes(L_コピー先, System.IO.File.GetAttributes(L_コピー元))
            End If
            ' A separator is appended so that names can be concatenated. Example: "C:\Bk\Mon"
            ' becomes "C:\Bk\Mon\", so "a.jpg" lands at "C:\Bk\Mon\a.jpg".
            If L_コピー先.Chars(L_コピー先.Length - 1) <> System.IO.Path.DirectorySeparatorChar Then
                L_コピー先 &= System.IO.Path.DirectorySeparatorChar
            End If

            Dim top As String
            For Each top In System.IO.Directory.GetFiles(L_コピー元)
                ' Top-level files overwrite any same-named files already in the destination.
                System.IO.File.Copy(top, L_コピー先 & System.IO.Path.GetFileName(top), True)
            Next
            Dim dir As String
            For Each dir In System.IO.Directory.GetDirectories(L_コピー元)
                ' Each subfolder is first copied whole, then passed to 画像データバックアップ2, which copies
                ' its files again with overwrite and copies its own subfolders. Any exception
                ' shows a message and ends the loop, leaving whatever was already copied.
                Microsoft.VisualBasic.FileIO.FileSystem.CopyDirectory(dir, L_コピー先 & System.IO.Path.GetFileName(dir))
                Call 画像データバックアップ2(L_コピー元 & "\" & System.IO.Path.GetFileName(dir), L_コピー先 & System.IO.Path.GetFileName(dir))
            Next
        Catch ex As Exception
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            MessageBox.Show(ex.Message, "画像データバックアップ1", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)     'エラーレポート表示
        End Try

    End Sub
    ''' <summary>
    ''' Copies one level like 画像データバックアップ1, but does not recurse. Nested folders are handled only by
    ''' the whole-folder CopyDirectory call.
    ''' </summary>
    Public Sub 画像データバックアップ2(ByVal L_コピー元 As String, ByVal L_コピー先_IN As String)
        Try
            Dim L_コピー先 As String = L_コピー先_IN
            If Not System.IO.Directory.Exists(L_コピー先) Then
                System.IO.Directory.CreateDirectory(L_コピー先)
                System.IO.File.SetAttributes(L_コピー先, System.IO.File.GetAttributes(L_コピー元))
            End If
            If L_コピー先.Chars(L_コピー先.Length - 1) <> System.IO.Path.DirectorySeparatorChar Then
                L_コピー先 &= System.IO.Path.DirectorySeparatorChar
            End If

            Dim top As String
            For Each top In System.IO.Directory.GetFiles(L_コピー元)
                System.IO.File.Copy(top, L_コピー先 & System.IO.Path.GetFileName(top), True)
            Next
            Dim dir As String
            For Each dir In System.IO.Directory.GetDirectories(L_コピー元)
                Microsoft.VisualBasic.FileIO.FileSystem.CopyDirectory(dir, L_コピー先 & System.IO.Path.GetFileName(dir))
            Next
        Catch ex As Exception
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            MessageBox.Show(ex.Message, "画像データバックアップ2", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)     'エラーレポート表示
        End Try

    End Sub
    ''' <summary>
    ''' The whole backup subfolder is deleted recursively. A missing folder is skipped silently.
    ''' </summary>
    Public Sub GS_画像バックアップデータフォルダ_削除(ByVal L_フォルダ As String)
        Try
            If Not Directory.Exists(G_バックアップフォルダ & "\" & L_フォルダ) Then
            Else
                System.IO.Directory.Delete(G_バックアップフォルダ & "\" & L_フォルダ, True)
            End If

        Catch ex As Exception
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            MessageBox.Show(ex.Message, "GS_画像バックアップデータフォルダ_削除", MessageBoxButtons.OK, MessageBoxIcon.Exclamation) 'エラーレポート表示
        End Try
    End Sub

    ''' <summary>
    ''' The delete runs first so that the insert leaves one fresh row. A failed delete is only
    ''' reported, and the copy still goes ahead.
    ''' </summary>
    Public Sub GS_環境設定_複写(ByVal L_環境DB_バックアップ用 As String)        '環境設定を書き込む項目を設定する
        Try
            Dim CLS1 As New clsTK_環境設定B(1)
            If CLS1.deleteTK_環境設定B Then
            Else
                Call GS_ERRMSG("GS_環境設定_複写", "deleteTK_環境設定B エラー")
            End If

            Dim CLS As New clsTK_環境設定(1)
            Dim dt As New DataTable

            If CLS.getTK_環境設定(dt) Then
                CLS1 = New clsTK_環境設定B(1)
                ' Only row 0 is read. An empty table throws here and ends in the Catch, after the
                ' old TK_環境設定B row has already been deleted.
                CLS1.pstrバックアップフォルダ = dt.Rows(0)("バックアップフォルダ")
                CLS1.pstrメインDBフォルダ = dt.Rows(0)("メインDBフォルダ")
                CLS1.pblnサーバー機利用 = dt.Rows(0)("サーバー機利用")
                ' DBNull cannot be assigned to a Date, so an empty weekday date is stored as
                ' DateTime.MinValue. 日付_Value maps that back to an empty value on restore.
                If dt.Rows(0)("SUN1") Is DBNull.Value Then
                    CLS1.pdteSUN1 = System.DateTime.MinValue
                Else
                    CLS1.pdteSUN1 = dt.Rows(0)("SUN1")
                End If
                If dt.Rows(0)("MON1") Is DBNull.Value Then
                    CLS1.pdteMON1 = System.DateTime.MinValue
                Else
                    CLS1.pdteMON1 = dt.Rows(0)("MON1")
                End If
                If dt.Rows(0)("TUE1") Is DBNull.Value Then
                    CLS1.pdteTUE1 = System.DateTime.MinValue
                Else
                    CLS1.pdteTUE1 = dt.Rows(0)("TUE1")
                End If
                If dt.Rows(0)("WED1") Is DBNull.Value Then
                    CLS1.pdteWED1 = System.DateTime.MinValue
                Else
                    CLS1.pdteWED1 = dt.Rows(0)("WED1")
                End If
                If dt.Rows(0)("THU1") Is DBNull.Value Then
                    CLS1.pdteTHU1 = System.DateTime.MinValue
                Else
                    CLS1.pdteTHU1 = dt.Rows(0)("THU1")
                End If
                If dt.Rows(0)("FRI1") Is DBNull.Value Then
                    CLS1.pdteFRI1 = System.DateTime.MinValue
                Else
                    CLS1.pdteFRI1 = dt.Rows(0)("FRI1")
                End If
                If dt.Rows(0)("SAT1") Is DBNull.Value Then
                    CLS1.pdteSAT1 = System.DateTime.MinValue
                Else
                    CLS1.pdteSAT1 = dt.Rows(0)("SAT1")
                End If

                If CLS1.insertTK_環境設定B Then
                Else
                    Call GS_ERRMSG("GS_環境設定_複写", "insertTK_環境設定B エラー")
                End If

            Else
                Call GS_ERRMSG("GS_環境設定_複写", "getTK_環境設定 エラー")
            End If

        Catch ex As Exception
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            MessageBox.Show(ex.Message, "GS_環境設定_複写", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)     'エラーレポート表示
        End Try
    End Sub

    Public Sub GS_DBコピー処理(ByVal L_DB_新 As String, ByVal L_DB_旧 As String)
        Try
            ' The case-insensitive check on the last 25 characters allows only that exact file
            ' name, in any folder, as the target.
            If UCase(Microsoft.VisualBasic.Right(L_DB_旧, 25)) <> "QUAVORO-MANAGERV100RV.MDB" Then
                Call GS_ERRMSG("GS_DBコピー処理", "(" & L_DB_旧 & ")　バックアップのファイルが違います。バックアップ処理が出来ませんでした。")
                Exit Sub
            End If
            If GF_ファイル_フォルダ_チェック(L_DB_旧, "データ") = "無" Then
            Else
                Kill(L_DB_旧)
            End If
            ' Compaction doubles as the copy: L_DB_新 is compacted into the path L_DB_旧. That path
            ' must not exist beforehand, which is why the file is deleted just above.
            dbE.CompactDatabase(L_DB_新, L_DB_旧)

        Catch ex As Exception
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            MessageBox.Show(ex.Message, "GS_DBコピー処理", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Public Function GF_バックアップ_CHK() As String
        Try
            Dim wkDATE As String
            ' wkDATE is a string, and each G_xxx1 global is compared as a string too, so both must
            ' be in the same format for an equal date to match.
            wkDATE = GF_年月日_変換(Now)
            GF_バックアップ_CHK = "NO"
            ' Weekday with a Sunday start gives 1..7; minus one gives 0 = Sunday to 6 = Saturday.
            ' Example: on a Tuesday, 3 - 1 = 2 selects G_TUE1.
            Select Case Weekday(Now, FirstDayOfWeek.Sunday) - 1                      '今日の日の曜日を取得
                Case 0
                    ' A stored value that sorts below a single space counts as never backed up, so
                    ' "YES" is returned at once.
                    If G_SUN1 < " " Then     '100に"  "
                        GF_バックアップ_CHK = "YES"
                        Exit Function
                    Else
                        ' The result stays "NO" only when today's weekday slot already holds
                        ' today's date. Any other date, such as last week's, gives "YES".
                        If wkDATE = G_SUN1 Then      '今日が設定されている場合
                            '日付に変化なしの場合
                        Else
                            GF_バックアップ_CHK = "YES"
                            Exit Select
                        End If
                    End If

                Case 1
                    If G_MON1 < " " Then     '100に"  "
                        GF_バックアップ_CHK = "YES"
                        Exit Function
                    Else
                        If wkDATE = G_MON1 Then      '今日が設定されている場合
                            '日付に変化なしの場合
                        Else
                            GF_バックアップ_CHK = "YES"
                            Exit Select
                        End If
                    End If
                Case 2
                    If G_TUE1 < " " Then     '100に"  "
                        GF_バックアップ_CHK = "YES"
                        Exit Function
                    Else
                        If wkDATE = G_TUE1 Then      '今日が設定されている場合
                            '日付に変化なしの場合
                        Else
                            GF_バックアップ_CHK = "YES"
                            Exit Select
                        End If
                    End If
                Case 3
                    If G_WED1 < " " Then     '100に"  "
                        GF_バックアップ_CHK = "YES"
                        Exit Function
                    Else
                        If wkDATE = G_WED1 Then      '今日が設定されている場合
                            '日付に変化なしの場合
                        Else
                            GF_バックアップ_CHK = "YES"
                            Exit Select
                        End If
                    End If
                Case 4
                    If G_THU1 < " " Then     '100に"  "
                        GF_バックアップ_CHK = "YES"
                        Exit Function
                    Else
                        If wkDATE = G_THU1 Then      '今日が設定されている場合
                            '日付に変化なしの場合
                        Else
                            GF_バックアップ_CHK = "YES"
                            Exit Select
                        End If
                    End If
                Case 5
                    If G_FRI1 < " " Then     '100に"  "
                        GF_バックアップ_CHK = "YES"
                        Exit Function
                    Else
                        If wkDATE = G_FRI1 Then      '今日が設定されている場合
                            '日付に変化なしの場合
                        Else
                            GF_バックアップ_CHK = "YES"
                            Exit Select
                        End If
                    End If
                Case 6
                    If G_SAT1 < " " Then     '100に"  "
                        GF_バックアップ_CHK = "YES"
                        Exit Function
                    Else
                        If wkDATE = G_SAT1 Then      '今日が設定されている場合
                            '日付に変化なしの場合
                        Else
                            GF_バックアップ_CHK = "YES"
                            Exit Select
                        End If
                    End If
            End Select

        Catch ex As Exception
            ' Any error answers "NO", so a failure never triggers a backup.
            GF_バックアップ_CHK = "NO"
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            MessageBox.Show(ex.Message, "GF_バックアップ_CHK", MessageBoxButtons.OK, MessageBoxIcon.Exclamation) 'エラーレポート表示
        End Try
    End Function
    '---------------------------------------------------------------------------------
    '   機能     : 画像復元処理 (GS_画像データバックアップ の逆)
    '       バックアップファイルのフォルダの L_フォルダ & L_WeekDay → メインDBフォルダの Data_Photo
    '---------------------------------------------------------------------------------
    Public Sub GS_画像データ復元(ByVal L_フォルダ As String, ByVal L_WeekDay As String)
        Try
            ' The current Data_Photo folder is deleted before copying. If the copy then fails, the
            ' photos stay missing until a restore succeeds.
            Dim L_コピー先 As String = G_メインDBフォルダ & "\Data_Photo"
            If Directory.Exists(L_コピー先) Then
                System.IO.Directory.Delete(L_コピー先, True)
            End If
            ' The folder name and weekday are joined with no separator. Example: "Photo" and "MON"
            ' read from "<backup file folder>\PhotoMON".
            Call 画像データバックアップ1(GF_フォルダ_抽出(F_復元_Txtバックアップファイル.Text) & "\" & L_フォルダ & L_WeekDay, L_コピー先)
        Catch ex As Exception
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            MessageBox.Show(ex.Message, "GS_画像データ復元", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)     'エラーレポート表示
        End Try
    End Sub

    '   バックアップ用環境DB (L_環境DB) の TK_環境設定B を読み、F_復元 の画面に表示する
    Public Sub GS_環境設定_復元READ(ByVal L_環境DB As String)
        Try
            Dim dt As DataTable = 環境設定B_READ(L_環境DB)
            If dt Is Nothing Then Exit Sub
            ' G_バックアップフォルダ has just been set by 環境設定B_READ to the folder of L_環境DB. That folder is
            ' what is shown here.
            F_復元_Txtバックアップフォルダ.Text = G_バックアップフォルダ
            F_復元_TxtSUN1.Text = 日付_Text(dt.Rows(0)("SUN1"))
            F_復元_TxtMON1.Text = 日付_Text(dt.Rows(0)("MON1"))
            F_復元_TxtTUE1.Text = 日付_Text(dt.Rows(0)("TUE1"))
            F_復元_TxtWED1.Text = 日付_Text(dt.Rows(0)("WED1"))
            F_復元_TxtTHU1.Text = 日付_Text(dt.Rows(0)("THU1"))
            F_復元_TxtFRI1.Text = 日付_Text(dt.Rows(0)("FRI1"))
            F_復元_TxtSAT1.Text = 日付_Text(dt.Rows(0)("SAT1"))
        Catch ex As Exception
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            MessageBox.Show(ex.Message, "GS_環境設定_復元READ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)     'エラーレポート表示
        End Try
    End Sub

    '   TK_環境設定B (GS_環境設定_複写 で書いた内容) を TK_環境設定 に書き戻す
    Public Sub GS_環境設定_復元(ByVal L_環境DB As String)
        Try
            Dim dt As DataTable = 環境設定B_READ(L_環境DB)
            If dt Is Nothing Then Exit Sub
            Dim CLS As New clsTK_環境設定(1)
            CLS.pstrバックアップフォルダ = dt.Rows(0)("バックアップフォルダ")
            CLS.pstrメインDBフォルダ = dt.Rows(0)("メインDBフォルダ")
            CLS.pblnサーバー機利用 = dt.Rows(0)("サーバー機利用")
            CLS.pdteSUN1 = 日付_Value(dt.Rows(0)("SUN1"))
            CLS.pdteMON1 = 日付_Value(dt.Rows(0)("MON1"))
            CLS.pdteTUE1 = 日付_Value(dt.Rows(0)("TUE1"))
            CLS.pdteWED1 = 日付_Value(dt.Rows(0)("WED1"))
            CLS.pdteTHU1 = 日付_Value(dt.Rows(0)("THU1"))
            CLS.pdteFRI1 = 日付_Value(dt.Rows(0)("FRI1"))
            CLS.pdteSAT1 = 日付_Value(dt.Rows(0)("SAT1"))
            ' The row is updated in place rather than deleted and re-inserted. A false return is
            ' only reported.
            If CLS.updateTK_環境設定_復元 Then
            Else
                Call GS_ERRMSG("GS_環境設定_復元", "updateTK_環境設定_復元 エラー")
            End If
        Catch ex As Exception
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            MessageBox.Show(ex.Message, "GS_環境設定_復元", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)     'エラーレポート表示
        End Try
    End Sub

    '   GF_ConnectionString_RVSet は G_バックアップフォルダ の環境DBを開くので、先にそのフォルダを設定する
    Private Function 環境設定B_READ(ByVal L_環境DB As String) As DataTable
        Dim dt As New DataTable
        ' This global is changed as a side effect, and it stays changed after the read returns.
        G_バックアップフォルダ = GF_フォルダ_抽出(L_環境DB)
        ' On failure the error is reported here, and Nothing is returned so that callers just
        ' exit.
        If New clsTK_環境設定B(1).getTK_環境設定B(dt) Then Return dt
        Call GS_ERRMSG("環境設定B_READ", "getTK_環境設定B エラー")
        Return Nothing
    End Function

    Private Function 日付_Text(ByVal L_値 As Object) As String
        ' A Date set to Nothing equals DateTime.MinValue, so DBNull and MinValue both show as an
        ' empty text box. Any other date is returned converted to text.
        If 日付_Value(L_値) = Nothing Then Return ""
        Return L_値
    End Function

    Private Function 日付_Value(ByVal L_値 As Object) As Date
        ' DBNull is tested first with OrElse, so a null value is never compared with a date.
        If L_値 Is DBNull.Value OrElse L_値 = System.DateTime.MinValue Then Return Nothing
        Return L_値
    End Function
End Module
