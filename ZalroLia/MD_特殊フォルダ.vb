''' <summary>
''' Resolves a fixed set of Windows special folders through Environment.GetFolderPath, caches their
''' paths in module-level fields, and keeps a combo box's text in step with a directory list's
''' current path. GS_特殊フォルダ抽出 returns nothing directly: it writes its result into the shared fields
''' G_特殊フォルダ and G_特殊フォルダ_ドライブ, and callers copy those right after each call. GS_特殊フォルダ_初期設定 fills
''' the combo and the six cached _Folder paths, so it must run before GS_特殊フォルダ_Text設定, which
''' compares against those caches. GS_特殊フォルダ prints every resolved folder to the console and does
''' not touch the shared state.
''' </summary>
Module MD_特殊フォルダ
    '   特殊フォルダ
    Public G_特殊フォルダ_ドライブ As String
    ''' <summary>
    ''' Output slot of GS_特殊フォルダ抽出, overwritten on every call, so a value must be copied out before
    ''' the next call.
    ''' </summary>
    Public G_特殊フォルダ As String

    ''' <summary>
    ''' Each label constant is used three ways: as a combo item, as a Select key in GS_特殊フォルダ抽出, and
    ''' as the text written back by GS_特殊フォルダ_Text設定, so renaming one keeps all three in step.
    ''' </summary>
    Public Const G_デスクトップ As String = "デスクトップ"
    Public Const G_お気に入り As String = "お気に入り"
    Public Const G_マイドキュメント As String = "マイドキュメント"
    Public Const G_マイミュージック As String = "マイミュージック"
    Public Const G_マイピクチャー As String = "マイピクチャー"
    Public Const G_マイビデオ As String = "マイビデオ"

    ''' <summary>
    ''' Cached paths that stay Nothing until GS_特殊フォルダ_初期設定 runs, and that are empty when
    ''' GetFolderPath returned an empty string.
    ''' </summary>
    Public G_デスクトップ_Folder As String
    Public G_お気に入り_Folder As String
    Public G_マイドキュメント_Folder As String
    Public G_マイミュージック_Folder As String
    Public G_マイピクチャー_Folder As String
    Public G_マイビデオ_Folder As String

    ''' <summary>
    ''' The combo is typed as Object, so Items, Clear and Add are resolved by late binding at run
    ''' time, and any control that exposes them is accepted.
    ''' </summary>
    Public Sub GS_特殊フォルダ_初期設定(ByVal L_Cmb特殊フォルダ As Object)
        ' 特殊フォルダ抽出
        Try
            '--------------------------------------------------------------------------
            L_Cmb特殊フォルダ.Items.Clear()
            ' This empty first entry is the "no special folder" choice that GS_特殊フォルダ_Text設定
            ' selects when the path matches none of the caches.
            L_Cmb特殊フォルダ.Items.Add("")
            L_Cmb特殊フォルダ.Items.Add(G_デスクトップ)
            L_Cmb特殊フォルダ.Items.Add(G_お気に入り)
            L_Cmb特殊フォルダ.Items.Add(G_マイドキュメント)
            L_Cmb特殊フォルダ.Items.Add(G_マイミュージック)
            L_Cmb特殊フォルダ.Items.Add(G_マイピクチャー)
            L_Cmb特殊フォルダ.Items.Add(G_マイビデオ)

            ' Each extraction call overwrites G_特殊フォルダ, so every copy into a _Folder field must
            ' come right after its own call and before the next one.
            GS_特殊フォルダ抽出(G_デスクトップ)
            G_デスクトップ_Folder = G_特殊フォルダ

            GS_特殊フォルダ抽出(G_お気に入り)
            G_お気に入り_Folder = G_特殊フォルダ

            GS_特殊フォルダ抽出(G_マイドキュメント)
            G_マイドキュメント_Folder = G_特殊フォルダ

            GS_特殊フォルダ抽出(G_マイミュージック)
            G_マイミュージック_Folder = G_特殊フォルダ

            GS_特殊フォルダ抽出(G_マイピクチャー)
            G_マイピクチャー_Folder = G_特殊フォルダ

            GS_特殊フォルダ抽出(G_マイビデオ)
            G_マイビデオ_Folder = G_特殊フォルダ
            '--------------------------------------------------------------------------
        Catch ex As Exception
            ' Restores the default cursor before the message box is shown. The exception is
            ' swallowed here, so any _Folder fields not yet assigned keep their earlier values.
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            MessageBox.Show(ex.Message, "GS_特殊フォルダ_初期設定", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    ''' <summary>
    ''' Checks the list's late-bound Path against the cached folders in a fixed order, and the first
    ''' match wins. If two special folders resolved to the same path, the earlier label is shown. A
    ''' plain string comparison is used, so a path with a trailing separator does not match a cache
    ''' without one.
    ''' </summary>
    Public Sub GS_特殊フォルダ_Text設定(ByVal L_Cmb特殊フォルダ As Object, _
                                        ByVal L_lstDirList As Object)
        ' 特殊フォルダ抽出
        Try
            '--------------------------------------------------------------------------
            If G_デスクトップ_Folder = L_lstDirList.Path Then
                L_Cmb特殊フォルダ.Text = G_デスクトップ
            ElseIf G_お気に入り_Folder = L_lstDirList.Path Then
                L_Cmb特殊フォルダ.Text = G_お気に入り
            ElseIf G_マイドキュメント_Folder = L_lstDirList.Path Then
                L_Cmb特殊フォルダ.Text = G_マイドキュメント
            ElseIf G_マイミュージック_Folder = L_lstDirList.Path Then
                L_Cmb特殊フォルダ.Text = G_マイミュージック
            ElseIf G_マイピクチャー_Folder = L_lstDirList.Path Then
                L_Cmb特殊フォルダ.Text = G_マイピクチャー
            ElseIf G_マイビデオ_Folder = L_lstDirList.Path Then
                L_Cmb特殊フォルダ.Text = G_マイビデオ
            Else

                ' No cached folder matched, so the combo is set to the empty entry added during
                ' initialisation.
                L_Cmb特殊フォルダ.Text = ""

            End If
            '--------------------------------------------------------------------------
        Catch ex As Exception
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            MessageBox.Show(ex.Message, "GS_特殊フォルダ_Text設定", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
    ''' <summary>
    ''' Select Case True runs the first Case whose comparison is true. Names outside the listed
    ''' labels match no case and leave W_Aft empty. Besides the six module constants, extra folders
    ''' such as Cookies or Startup are accepted by their literal labels.
    ''' </summary>
    Public Sub GS_特殊フォルダ抽出(ByVal L_特殊フォルダ名 As String)
        ' 特殊フォルダ抽出
        Dim W_Aft As String

        Try
            '--------------------------------------------------------------------------
            W_Aft = ""

            ' Each Case compares the whole label string, so a label with even a slightly different
            ' spelling falls through to the empty result.
            Select Case True
                Case L_特殊フォルダ名 = "共有ファイルフォルダ"
                    W_Aft = System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonProgramFiles)

                Case L_特殊フォルダ名 = "クッキーフォルダ"
                    W_Aft = System.Environment.GetFolderPath(System.Environment.SpecialFolder.Cookies)

                Case L_特殊フォルダ名 = G_デスクトップ
                    W_Aft = System.Environment.GetFolderPath(System.Environment.SpecialFolder.DesktopDirectory)

                Case L_特殊フォルダ名 = G_お気に入り
                    W_Aft = System.Environment.GetFolderPath(System.Environment.SpecialFolder.Favorites)

                Case L_特殊フォルダ名 = "履歴"
                    W_Aft = System.Environment.GetFolderPath(System.Environment.SpecialFolder.History)

                Case L_特殊フォルダ名 = "インターネットキャッシュ"
                    W_Aft = System.Environment.GetFolderPath(System.Environment.SpecialFolder.InternetCache)

                Case L_特殊フォルダ名 = "プログラムファイル"
                    W_Aft = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ProgramFiles)

                Case L_特殊フォルダ名 = "スタートメニュー"
                    W_Aft = System.Environment.GetFolderPath(System.Environment.SpecialFolder.StartMenu)

                Case L_特殊フォルダ名 = "スタートメニューのプログラム"
                    W_Aft = System.Environment.GetFolderPath(System.Environment.SpecialFolder.Programs)

                Case L_特殊フォルダ名 = "スタートアップ"
                    W_Aft = System.Environment.GetFolderPath(System.Environment.SpecialFolder.Startup)

                Case L_特殊フォルダ名 = "最近使用したドキュメント"
                    W_Aft = System.Environment.GetFolderPath(System.Environment.SpecialFolder.Recent)

                Case L_特殊フォルダ名 = "「送る」フォルダ"
                    W_Aft = System.Environment.GetFolderPath(System.Environment.SpecialFolder.SendTo)

                Case L_特殊フォルダ名 = "ウィンドウズシステムフォルダ"
                    W_Aft = System.Environment.GetFolderPath(System.Environment.SpecialFolder.System)

                Case L_特殊フォルダ名 = "テンプレート"
                    W_Aft = System.Environment.GetFolderPath(System.Environment.SpecialFolder.Templates)

                Case L_特殊フォルダ名 = "すべてのユーザーのApplication Dataフォルダ"
                    W_Aft = System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData)

                Case L_特殊フォルダ名 = "現在のローミングユーザーのApplication Dataフォルダ"
                    W_Aft = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData)

                Case L_特殊フォルダ名 = "現在の非ローミングユーザーのApplication Dataフォルダ"
                    W_Aft = System.Environment.GetFolderPath(System.Environment.SpecialFolder.LocalApplicationData)

                Case L_特殊フォルダ名 = G_マイドキュメント
                    W_Aft = System.Environment.GetFolderPath(System.Environment.SpecialFolder.Personal)

                Case L_特殊フォルダ名 = G_マイミュージック
                    W_Aft = System.Environment.GetFolderPath(System.Environment.SpecialFolder.MyMusic)

                Case L_特殊フォルダ名 = G_マイピクチャー
                    W_Aft = System.Environment.GetFolderPath(System.Environment.SpecialFolder.MyPictures)

                Case L_特殊フォルダ名 = G_マイビデオ
                    W_Aft = System.Environment.GetFolderPath(System.Environment.SpecialFolder.MyVideos)

            End Select

            ' An empty result, from an unknown name or from GetFolderPath returning empty, clears
            ' both output fields, so callers see no stale path from a previous call.
            If W_Aft = "" Then
                G_特殊フォルダ_ドライブ = ""
                G_特殊フォルダ = ""

            Else
                ' Mid is 1-based, so this takes only the first character. For "D:\Data" the drive
                ' field becomes "D"; for a UNC path such as "\\srv\share" it becomes "\".
                G_特殊フォルダ_ドライブ = Mid(W_Aft, 1, 1)
                G_特殊フォルダ = W_Aft

            End If
            '--------------------------------------------------------------------------
        Catch ex As Exception
            ' If an exception reaches here, neither output field is updated, so a caller that
            ' copies G_特殊フォルダ afterwards gets the value left by the previous call.
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            MessageBox.Show(ex.Message, "GS_特殊フォルダ抽出", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
    ''' <summary>
    ''' Resolves each folder afresh rather than reading the caches, and writes one "label, two
    ''' spaces, path" line per folder to the console. The order and set of folders differ from the
    ''' combo's.
    ''' </summary>
    Public Sub GS_特殊フォルダ()
        Try
            ' Folders that do not exist on this machine resolve to an empty string, so their lines
            ' show only the label.
            Console.WriteLine("共有ファイルフォルダ  " & System.Environment.GetFolderPath( _
                System.Environment.SpecialFolder.CommonProgramFiles))
            Console.WriteLine("クッキーフォルダ  " & System.Environment.GetFolderPath( _
                System.Environment.SpecialFolder.Cookies))
            Console.WriteLine("デスクトップ  " & System.Environment.GetFolderPath( _
                System.Environment.SpecialFolder.DesktopDirectory))
            Console.WriteLine("お気に入り  " & System.Environment.GetFolderPath( _
                System.Environment.SpecialFolder.Favorites))
            Console.WriteLine("  " & System.Environment.GetFolderPath( _
                System.Environment.SpecialFolder.History))
            Console.WriteLine("インターネットキャッシュ  " & System.Environment.GetFolderPath( _
                System.Environment.SpecialFolder.InternetCache))
            Console.WriteLine("  " & System.Environment.GetFolderPath( _
                System.Environment.SpecialFolder.Personal))
            Console.WriteLine("プログラムファイル  " & System.Environment.GetFolderPath( _
                System.Environment.SpecialFolder.ProgramFiles))
            Console.WriteLine("スタートメニュー  " & System.Environment.GetFolderPath( _
                System.Environment.SpecialFolder.StartMenu))
            Console.WriteLine("スタートメニューのプログラム  " & System.Environment.GetFolderPath( _
                System.Environment.SpecialFolder.Programs))
            Console.WriteLine("スタートアップ  " & System.Environment.GetFolderPath( _
                System.Environment.SpecialFolder.Startup))
            Console.WriteLine("最近使用したドキュメント  " & System.Environment.GetFolderPath( _
                System.Environment.SpecialFolder.Recent))
            Console.WriteLine("「送る」フォルダ  " & System.Environment.GetFolderPath( _
                System.Environment.SpecialFolder.SendTo))
            Console.WriteLine("ウィンドウズシステムフォルダ  " & System.Environment.GetFolderPath( _
                System.Environment.SpecialFolder.System))
            Console.WriteLine("テンプレート  " & System.Environment.GetFolderPath( _
                System.Environment.SpecialFolder.Templates))
            Console.WriteLine("すべてのユーザーのApplication Dataフォルダ  " & System.Environment.GetFolderPath( _
                System.Environment.SpecialFolder.CommonApplicationData))
            Console.WriteLine("現在のローミングユーザーのApplication Dataフォルダ  " & System.Environment.GetFolderPath( _
                System.Environment.SpecialFolder.ApplicationData))
            Console.WriteLine("現在の非ローミングユーザーのApplication Dataフォルダ  " & System.Environment.GetFolderPath( _
                System.Environment.SpecialFolder.LocalApplicationData))

            ' The four user-media folders are printed last, after the system and application-data
            ' folders.
            Console.WriteLine("マイドキュメント  " & System.Environment.GetFolderPath( _
                System.Environment.SpecialFolder.Personal))
            Console.WriteLine("マイミュージック  " & System.Environment.GetFolderPath( _
                System.Environment.SpecialFolder.MyMusic))
            Console.WriteLine("マイピクチャー  " & System.Environment.GetFolderPath( _
                System.Environment.SpecialFolder.MyPictures))
            Console.WriteLine("マイビデオ  " & System.Environment.GetFolderPath( _
                System.Environment.SpecialFolder.MyVideos))
        Catch ex As Exception
            ' An exception stops the listing part way through; lines already written stay on the
            ' console.
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            MessageBox.Show(ex.Message, "GS_特殊フォルダ", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
End Module
