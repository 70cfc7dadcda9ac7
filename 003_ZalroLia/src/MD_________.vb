Imports System.IO
Imports DAO                                            'DAO

Module MD_バックアップ処理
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
                Call 画像データバックアップ2(L_コピー元 & "\" & System.IO.Path.GetFileName(dir), L_コピー先 & System.IO.Path.GetFileName(dir))
            Next
        Catch ex As Exception
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            MessageBox.Show(ex.Message, "画像データバックアップ1", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)     'エラーレポート表示
        End Try

    End Sub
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
                CLS1.pstrバックアップフォルダ = dt.Rows(0)("バックアップフォルダ")
                CLS1.pstrメインDBフォルダ = dt.Rows(0)("メインDBフォルダ")
                CLS1.pblnサーバー機利用 = dt.Rows(0)("サーバー機利用")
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
            If UCase(Microsoft.VisualBasic.Right(L_DB_旧, 22)) <> "QUAVORO-MANAGERV100RV.MDB" Then
                Call GS_ERRMSG("GS_DBコピー処理", "(" & L_DB_旧 & ")　バックアップのファイルが違います。バックアップ処理が出来ませんでした。")
                Exit Sub
            End If
            If GF_ファイル_フォルダ_チェック(L_DB_旧, "") = "無" Then
            Else
                Kill(L_DB_旧)
            End If
            dbE.CompactDatabase(L_DB_新, L_DB_旧)

        Catch ex As Exception
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            MessageBox.Show(ex.Message, "GS_DBコピー処理", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Public Function GF_バックアップ_CHK() As String
        Try
            Dim wkDATE As String
            wkDATE = GF_年月日_変換(Now)
            GF_バックアップ_CHK = "NO"
            Select Case Weekday(Now, FirstDayOfWeek.Sunday) - 1                      '今日の日の曜日を取得
                Case 0
                    If G_SUN1 < " " Then     '100に"  "
                        GF_バックアップ_CHK = "YES"
                        Exit Function
                    Else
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
            GF_バックアップ_CHK = "NO"
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            MessageBox.Show(ex.Message, "GF_バックアップ_CHK", MessageBoxButtons.OK, MessageBoxIcon.Exclamation) 'エラーレポート表示
        End Try
    End Function
End Module
