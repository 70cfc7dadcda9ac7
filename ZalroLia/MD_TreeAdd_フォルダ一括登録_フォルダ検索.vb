' Collects the distinct file extensions found in a folder and up to four levels of subfolders
' below it, and fills a combo box with "*.*" followed by those extensions as sorted "*.ext"
' patterns. GF_フォルダ内検索 resets the module-level arrays and scans the root. It then hands each
' subfolder to フォルダ内検索2, which chains through 3, 4 and 5, one function per depth. Every level
' appends to the shared W_フィルタ array through W_フィルタ_Index, so the private levels rely on
' GF_フォルダ内検索 having reset that state first. Each function returns "OK" or "ERR", and an "ERR" from
' any level stops the walk before the combo box is changed.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Module MD_TreeAdd_フォルダ一括登録_フォルダ検索

    ''' <summary>
    ''' Name of the file currently being examined; every level overwrites it as scratch.
    ''' </summary>
    Dim W_ファイル As String
    ''' <summary>
    ''' Slot of the most recently stored pattern in W_フィルタ; each new pattern goes one slot higher,
    ''' so slot 0 keeps its "ZZZZZ" filler.
    ''' </summary>
    Dim W_フィルタ_Index As Integer
    ''' <summary>
    ''' Raw patterns in the order found, from slot 1 upward; unused slots hold "ZZZZZ", which the
    ''' sort step uses to find where the collected entries end.
    ''' </summary>
    Dim W_フィルタ(1000) As String
    ''' <summary>
    ''' Sorted copy of W_フィルタ.
    ''' </summary>
    Dim W_フィルタ1(1000) As String
    ''' <summary>
    ''' De-duplicated sorted patterns in slots 1 up to the final WK_Index; slot 0 stays empty as the
    ''' first comparison value.
    ''' </summary>
    Dim WK_フィルタ(1000) As String

    '-------------------------------------------------------------------------------
    '　機能：指定フォルダ内に存在するファイルのフィルタを取得する
    '　引数：L_フォルダ     : 検索対象のフォルダ
    ''' <param name="L_Object_フィルタ">フィルタを取得するコンボボックス</param>
    '-------------------------------------------------------------------------------
    Public Function GF_フォルダ内検索(ByVal L_フォルダ As String, ByVal L_Object_フィルタ As Object, ByVal L_階層 As Integer) As String

        ' L_階層 sets how many subfolder levels below L_フォルダ are allowed. With 2, files in root,
        ' root\a and root\a\b are collected, but a folder at root\a\b\c makes フォルダ内検索3 report an
        ' error. Values of 4 or more still stop at フォルダ内検索5, which rejects any folder below it.
        Dim RtnCD As String
        Dim WK_フォルダ As String = Nothing
        Dim Files4 As String()
        Dim WK_ファイル As String = Nothing
        Dim Files3 As String()
        Dim WK_Index As Integer
        Dim WK_Index1 As Integer
        Dim D_every1 As Integer = Nothing

        Try

            RtnCD = "OK"

            ' Resets all 1001 slots on each call so patterns from an earlier search cannot carry
            ' into this one.
            For WK_Index = 0 To 1000
                W_フィルタ(WK_Index) = "ZZZZZ"
                WK_フィルタ(WK_Index) = ""
            Next

            W_フィルタ_Index = 0

            ' 抽出元のフォルダが無ければエラー
            If IO.Directory.Exists(L_フォルダ) = False Then
                Call GS_ERRMSG("GF_フォルダ内検索", "抽出するフォルダがありませんでした。")
                RtnCD = "ERR"
                Exit Try
            End If

            ' No pattern is given here, so every file in the root is read; the lower levels use
            ' the pattern passed down to them.
            Files3 = IO.Directory.GetFiles(L_フォルダ)
            For Each WK_ファイル In Files3
                W_ファイル = IO.Path.GetFileName(WK_ファイル)

                ' Compares only with the last stored pattern, so just consecutive repeats are
                ' skipped: files ending txt, txt, csv, txt store *.txt, *.csv, *.txt. Full
                ' de-duplication happens after sorting. Storing past slot 1000 throws, and the
                ' exception is caught below as "ERR".
                If W_フィルタ(W_フィルタ_Index) = "*." + GF_拡張子_抽出(W_ファイル) Then
                Else
                    W_フィルタ_Index = W_フィルタ_Index + 1
                    W_フィルタ(W_フィルタ_Index) = "*." + GF_拡張子_抽出(W_ファイル)
                End If
            Next

            Files4 = IO.Directory.GetDirectories(L_フォルダ)
            For Each WK_フォルダ In Files4
                ' When L_階層 is below 1, a root holding any subfolder is rejected before the combo
                ' box is changed.
                If L_階層 < 1 Then
                    Call GS_ERRMSG("GF_フォルダ内検索", "下位のフォルダ階層にフォルダがあります。5階層より下の階層のファイルは登録できません。(07)")
                    RtnCD = "ERR"
                    Exit Try
                End If

                ' Rebuilds the subfolder path from its name and passes "*.*" as the file pattern
                ' for every deeper level; an "ERR" from any deeper level ends the loop with that
                ' result.
                RtnCD = フォルダ内検索2(L_フォルダ + "\" + IO.Path.GetFileName(WK_フォルダ), "*.*", L_階層)
                If RtnCD = "ERR" Then
                    Exit Try
                End If
            Next

            ' ファイルフィルタを配列ソート
            W_フィルタ.CopyTo(W_フィルタ1, 0)
            ' Sorting brings equal patterns together, and the loop below stops at the first
            ' "ZZZZZ" filler, so only entries that sort ahead of the filler are kept.
            Array.Sort(W_フィルタ1)
            WK_Index = 0
            For D_every1 = 0 To 1000
                Select Case True
                    Case W_フィルタ1(D_every1) = "ZZZZZ"
                        Exit For
                    ' A pattern equal to the last kept one is skipped. For example, *.csv, *.txt,
                    ' *.txt leaves WK_フィルタ(1) = *.csv, WK_フィルタ(2) = *.txt and WK_Index = 2.
                    Case WK_フィルタ(WK_Index) = W_フィルタ1(D_every1)
                    Case Else
                        WK_Index = WK_Index + 1
                        WK_フィルタ(WK_Index) = W_フィルタ1(D_every1)
                End Select
            Next D_every1

            ' ファイルフィルタ取得
            L_Object_フィルタ.Items.Clear()
            ' Items is reached late-bound, so the passed object must expose an Items collection
            ' with Clear and Add. The all-files pattern always comes first, followed by the unique
            ' patterns in sorted order.
            L_Object_フィルタ.Items.Add("*.*")

            For WK_Index1 = 1 To WK_Index
                Select Case True
                    Case W_フィルタ1(WK_Index1) = " "
                    Case Else
                        L_Object_フィルタ.Items.Add(WK_フィルタ(WK_Index1))
                End Select
            Next WK_Index1

        Catch ex As Exception
            ' Any exception, including an index past slot 1000, becomes "ERR" after the cursor is
            ' reset and the message is shown.
            RtnCD = "ERR"
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_フォルダ内検索", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

        Return RtnCD
    End Function

    '-------------------------------------------------------------------------------
    '　機能：検索の深さ1 指定フォルダ内に存在するファイルを抽出し、
    '　　　：取得ファイルの拡張子をフィルタとして格納する。
    '　引数：L_フォルダ     : 検索対象のフォルダ
    '　　　：L_フィルタ     : 検索対象ファイルの拡張子（例. "*.*"）
    '-------------------------------------------------------------------------------
    Private Function フォルダ内検索2(ByVal L_フォルダ As String, ByVal L_フィルタ As String, ByVal L_階層 As Integer) As String

        ' Depth one below the root: collects this folder's files that match L_フィルタ into the shared
        ' arrays and passes its subfolders on to フォルダ内検索3.
        Dim RtnCD As String
        Dim WK_フォルダ As String = Nothing
        Dim Files4 As String()
        Dim WK_ファイル As String = Nothing
        Dim Files3 As String()

        Try
            RtnCD = "OK"

            ' 抽出元のフォルダが無ければエラー
            If IO.Directory.Exists(L_フォルダ) = False Then
                Call GS_ERRMSG("フォルダ内検索2", "抽出するフォルダがありませんでした。")
                RtnCD = "ERR"
                Exit Try
            End If

            Files3 = IO.Directory.GetFiles(L_フォルダ, L_フィルタ)
            For Each WK_ファイル In Files3
                W_ファイル = IO.Path.GetFileName(WK_ファイル)

                ' Compares with the last pattern stored by any level, including the caller, so a
                ' repeat is skipped only when it directly follows the same extension, even across
                ' folders.
                If W_フィルタ(W_フィルタ_Index) = "*." + GF_拡張子_抽出(W_ファイル) Then
                Else
                    W_フィルタ_Index = W_フィルタ_Index + 1
                    W_フィルタ(W_フィルタ_Index) = "*." + GF_拡張子_抽出(W_ファイル)
                End If
            Next

            Files4 = IO.Directory.GetDirectories(L_フォルダ)
            For Each WK_フォルダ In Files4
                ' A folder two levels below the root is allowed only when L_階層 is at least 2; each
                ' deeper level raises this threshold by one.
                If L_階層 < 2 Then
                    Call GS_ERRMSG("フォルダ内検索2", "下位のフォルダ階層にフォルダがあります。5階層より下の階層のファイルは登録できません。(08)")
                    RtnCD = "ERR"
                    Exit Try
                End If
                RtnCD = フォルダ内検索3(L_フォルダ + "\" + IO.Path.GetFileName(WK_フォルダ), L_フィルタ, L_階層)
                ' The level where an error arises shows the message; callers only pass "ERR"
                ' upward.
                If RtnCD = "ERR" Then
                    Exit Try
                End If
            Next

        Catch ex As Exception
            RtnCD = "ERR"
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "フォルダ内検索2", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

        Return RtnCD
    End Function

    '-------------------------------------------------------------------------------
    '　機能：検索の深さ2 指定フォルダ内に存在するファイルを抽出し、
    '　　　：取得ファイルの拡張子をフィルタとして格納する。
    '　引数：L_フォルダ     : 検索対象のフォルダ
    '　　　：L_フィルタ     : 検索対象ファイルの拡張子（例. "*.*"）
    '-------------------------------------------------------------------------------
    Private Function フォルダ内検索3(ByVal L_フォルダ As String, ByVal L_フィルタ As String, ByVal L_階層 As Integer) As String

        ' Depth two: same steps as フォルダ内検索2, going on into フォルダ内検索4 only when L_階層 is at least 3.
        Dim RtnCD As String
        Dim WK_フォルダ As String = Nothing
        Dim Files4 As String()
        Dim WK_ファイル As String = Nothing
        Dim Files3 As String()

        Try
            RtnCD = "OK"

            ' 抽出元のフォルダが無ければエラー
            If IO.Directory.Exists(L_フォルダ) = False Then
                Call GS_ERRMSG("フォルダ内検索3", "抽出するフォルダがありませんでした。")
                RtnCD = "ERR"
                Exit Try
            End If

            Files3 = IO.Directory.GetFiles(L_フォルダ, L_フィルタ)
            For Each WK_ファイル In Files3
                W_ファイル = IO.Path.GetFileName(WK_ファイル)

                If W_フィルタ(W_フィルタ_Index) = "*." + GF_拡張子_抽出(W_ファイル) Then
                Else
                    W_フィルタ_Index = W_フィルタ_Index + 1
                    W_フィルタ(W_フィルタ_Index) = "*." + GF_拡張子_抽出(W_ファイル)
                End If
            Next

            Files4 = IO.Directory.GetDirectories(L_フォルダ)
            For Each WK_フォルダ In Files4
                If L_階層 < 3 Then
                    Call GS_ERRMSG("フォルダ内検索3", "下位のフォルダ階層にフォルダがあります。5階層より下の階層のファイルは登録できません。(09)")
                    RtnCD = "ERR"
                    Exit Try
                End If

                RtnCD = フォルダ内検索4(L_フォルダ + "\" + IO.Path.GetFileName(WK_フォルダ), L_フィルタ, L_階層)
                If RtnCD = "ERR" Then
                    Exit Try
                End If
            Next

        Catch ex As Exception
            RtnCD = "ERR"
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "フォルダ内検索3", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

        Return RtnCD
    End Function

    '-------------------------------------------------------------------------------
    '　機能：検索の深さ3 指定フォルダ内に存在するファイルを抽出し、
    '　　　：取得ファイルの拡張子をフィルタとして格納する。
    '　引数：L_フォルダ     : 検索対象のフォルダ
    '　　　：L_フィルタ     : 検索対象ファイルの拡張子（例. "*.*"）
    '-------------------------------------------------------------------------------
    Private Function フォルダ内検索4(ByVal L_フォルダ As String, ByVal L_フィルタ As String, ByVal L_階層 As Integer) As String

        ' Depth three: goes on into フォルダ内検索5 only when L_階層 is at least 4.
        Dim RtnCD As String
        Dim WK_フォルダ As String = Nothing
        Dim Files4 As String()
        Dim WK_ファイル As String = Nothing
        Dim Files3 As String()

        Try
            RtnCD = "OK"

            ' 抽出元のフォルダが無ければエラー
            If IO.Directory.Exists(L_フォルダ) = False Then
                Call GS_ERRMSG("フォルダ内検索4", "抽出するフォルダがありませんでした。")
                RtnCD = "ERR"
                Exit Try
            End If

            Files3 = IO.Directory.GetFiles(L_フォルダ, L_フィルタ)
            For Each WK_ファイル In Files3
                W_ファイル = IO.Path.GetFileName(WK_ファイル)

                If W_フィルタ(W_フィルタ_Index) = "*." + GF_拡張子_抽出(W_ファイル) Then
                Else
                    W_フィルタ_Index = W_フィルタ_Index + 1
                    W_フィルタ(W_フィルタ_Index) = "*." + GF_拡張子_抽出(W_ファイル)
                End If
            Next

            Files4 = IO.Directory.GetDirectories(L_フォルダ)
            For Each WK_フォルダ In Files4
                If L_階層 < 4 Then
                    Call GS_ERRMSG("フォルダ内検索4", "下位のフォルダ階層にフォルダがあります。5階層より下の階層のファイルは登録できません。(10)")
                    RtnCD = "ERR"
                    Exit Try
                End If

                RtnCD = フォルダ内検索5(L_フォルダ + "\" + IO.Path.GetFileName(WK_フォルダ), L_フィルタ, L_階層)
                If RtnCD = "ERR" Then
                    Exit Try
                End If
            Next

        Catch ex As Exception
            RtnCD = "ERR"
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "フォルダ内検索4", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

        Return RtnCD
    End Function

    '-------------------------------------------------------------------------------
    '　機能：検索の深さ4 指定フォルダ内に存在するファイルを抽出し、
    '　　　：取得ファイルの拡張子をフィルタとして格納する。
    '　引数：L_フォルダ     : 検索対象のフォルダ
    '　　　：L_フィルタ     : 検索対象ファイルの拡張子（例. "*.*"）
    '-------------------------------------------------------------------------------
    Private Function フォルダ内検索5(ByVal L_フォルダ As String, ByVal L_フィルタ As String, ByVal L_階層 As Integer) As String

        ' Deepest level: its files are still collected, but any subfolder is an error whatever
        ' L_階層 holds, which limits the walk to four levels below the root.
        Dim RtnCD As String
        Dim WK_フォルダ As String = Nothing
        Dim Files4 As String()
        Dim WK_ファイル As String = Nothing
        Dim Files3 As String()

        Try
            RtnCD = "OK"

            ' 抽出元のフォルダが無ければエラー
            If IO.Directory.Exists(L_フォルダ) = False Then
                Call GS_ERRMSG("フォルダ内検索5", "抽出するフォルダがありませんでした。")
                RtnCD = "ERR"
                Exit Try
            End If

            Files3 = IO.Directory.GetFiles(L_フォルダ, L_フィルタ)
            For Each WK_ファイル In Files3
                W_ファイル = IO.Path.GetFileName(WK_ファイル)

                If W_フィルタ(W_フィルタ_Index) = "*." + GF_拡張子_抽出(W_ファイル) Then
                Else
                    W_フィルタ_Index = W_フィルタ_Index + 1
                    W_フィルタ(W_フィルタ_Index) = "*." + GF_拡張子_抽出(W_ファイル)
                End If

            Next

            Files4 = IO.Directory.GetDirectories(L_フォルダ)
            ' The loop body runs at most once, because the first subfolder found returns "ERR".
            For Each WK_フォルダ In Files4
                Call GS_ERRMSG("フォルダ内検索5", "下位のフォルダ階層にフォルダがあります。5階層より下の階層のファイルは登録できません。(11)")
                RtnCD = "ERR"
                Exit Try
            Next

        Catch ex As Exception
            RtnCD = "ERR"
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "フォルダ内検索5", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

        Return RtnCD
    End Function

End Module
