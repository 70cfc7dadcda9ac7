''' <summary>
''' Main menu window that runs start-up and shutdown for the application and opens the other screens
''' through GS_画面OPEN. Load refuses a second running copy except on one named machine, refreshes the
''' table links to the database files, checks the settings and backup state, registers this client's
''' connection and opens the tree view. Closing and FormClosed both read the shared flag G_環境設定_ERR:
''' when Load set it to "DBERR" they skip releasing the connection record and compacting the
''' databases. Menu handlers mostly check that the target form may be opened, check the connection
''' state, then open it.
''' </summary>
Public Class FA_メインメニュー
    ''' <summary>
    ''' Holds the name returned by GetMachineName in Load; closing uses it to delete only this
    ''' machine's connection record, and the change-history menu compares it with the same fixed
    ''' machine name that Load does.
    ''' </summary>
    Public Label_コンピュータ１ As String
    Public G_START As String
    Public FormName As String
    Public FilePath As String
    Public FileName As String
    Private Sub FA_メインメニュー_FormClosed(ByVal sender As Object, _
          ByVal e As System.Windows.Forms.FormClosedEventArgs) _
          Handles Me.FormClosed
        Try
            ' Load sets "DBERR" when it stops a second copy, so the database files still in use by
            ' the first copy are not compacted from here.
            If G_環境設定_ERR = "DBERR" Then Return
            ' The work database is compacted on every normal close, while the main database below
            ' is compacted only when the check on its Jet lock file (.ldb) returns "無"; that lock
            ' file exists while a session holds the database open.
            Call GS_最適化処理(Application.StartupPath & "\QUAVORO-ManagerWK.mdb")
            If GF_ファイル_フォルダ_チェック(Application.StartupPath & "\QUAVORO-Manager.ldb", "データ") = "無" Then
                Call GS_最適化処理_Pwd(Application.StartupPath & "\QUAVORO-Manager.mdb")
            End If
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " FA_メインメニュー_FormClosed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub FA_メインメニュー_FormClosing(ByVal sender As Object, _
          ByVal e As System.Windows.Forms.FormClosingEventArgs) _
          Handles Me.FormClosing
        Dim WK_FMT_GAMEN_NAM As String
        Dim WK_STR As Object
        Try
            ' Same early exit as in FormClosed, so a rejected second copy never deletes the
            ' connection record of the running one.
            If G_環境設定_ERR = "DBERR" Then Return
            ' An empty result means no other system screen is open, so the connection record is
            ' removed without asking; otherwise the returned screen name is shown in the question.
            WK_FMT_GAMEN_NAM = GF_システム起動フォーム_チェック()
            If WK_FMT_GAMEN_NAM = "" Then '｛ｼｽﾃﾑ起動して無ければ
                'ソフトロック解除
                Call GS_接続状況_DELETE(Label_コンピュータ１)
            Else
                WK_STR = WK_FMT_GAMEN_NAM & "が起動していますがシステムを終了してもよろしいですか？"
                ' The default button is No, so pressing Enter keeps the application open and the
                ' record stays in place.
                If MessageBox.Show(WK_STR, " ", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
                    e.Cancel = False
                    'ソフトロック解除
                    Call GS_接続状況_DELETE(Label_コンピュータ１)
                Else
                    e.Cancel = True
                End If
            End If

        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " FA_メインメニュー_FormClosing", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    Private Sub FA_メインメニュー_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        Dim WK_Splash As F_Splash
        Dim WK_STR As String
        Dim WK_Process As System.Diagnostics.Process()
        Dim NowProcess As System.Diagnostics.Process
        Dim ProcessName As String
        Try
            ' Reset to "OK" first, so the close handlers do their cleanup unless a later step in
            ' Load changes the flag.
            G_環境設定_ERR = "OK"
            NowProcess = System.Diagnostics.Process.GetCurrentProcess()
            ProcessName = NowProcess.ProcessName
            ' GetProcessesByName includes this process too, so two running copies give an array
            ' with upper bound 1, and the UBound > 0 test below detects any other copy.
            WK_Process = System.Diagnostics.Process.GetProcessesByName(ProcessName)
            Label_コンピュータ１ = GetMachineName()
            ' On the machine whose name matches this string, the single-instance check is skipped
            ' and several copies may run.
            If Label_コンピュータ１ = "DEV01-PC" Then
            Else
                If UBound(WK_Process) > 0 Then
                    WK_STR = "このアプリケーションを複数起動することはできません。"
                    MsgBox(WK_STR, vbExclamation)
                    G_環境設定_ERR = "DBERR"    '起動中のシステムのソフトロック解除・最適化をしない
                    ' Close raises FormClosing and FormClosed, which see "DBERR" and return at
                    ' once; Return then stops the rest of Load.
                    Close()
                    Return
                End If
            End If
            Call GF_利用者情報_チェック(Me)
            If GF_TK_環境設定_READ() = "DBERR" Then Return

            Call RefreshLinks_処理()
            ' Or, not OrElse, is used, so both the input check and the link-table check always
            ' run, even when the first already returned "ERR".
            If GF_環境設定_入力チェック() = "ERR" Or GF_LINKTABLE_CHK() = "ERR" Then
                ' The flag stays "ON" while the settings screen is open and is set back to "OFF"
                ' at the end of Load.
                G_初期_環境設定 = "ON"
                Call GS_ERRMSG("FA_メインメニュー_Load", "環境設定にエラーがありました。環境設定を行って下さい。")
                '環境設定画面起動
                Call GS_画面OPEN(Me, "F_環境設定")
                System.Windows.Forms.Cursor.Current = Cursors.Default
            Else
                G_初期_環境設定 = "OFF"
            End If

            ' The splash form is shown, painted once by Refresh and then closed and disposed, so
            ' it only flashes up and does not stay open.
            WK_Splash = New F_Splash
            With WK_Splash
                .Show()
                .Refresh()
                .Close()
                .Dispose()
            End With

            G_RectTop = 0
            G_RectLeft = 0
            G_RectRight = 0
            G_RectBottom = 0

            ' Select Case True runs only the first case that is true. If the backup check is not
            ' "YES", nothing below runs. If it is "YES" and G_初回起動 is False, only the install
            ' registration runs. Otherwise the third case is tested: a main DB folder of "D:\Data"
            ' starts with "D", which lies between "C" and "Z", so it qualifies, while "\\srv\db"
            ' starts with "\" and qualifies only when G_サーバー機利用 is True.
            Select Case True

                Case GF_バックアップ_CHK() <> "YES"      '「バックアップ」非選択の場合

                Case G_初回起動 = False
                    'プログラム管理テーブルへインストール登録
                    Call TK_環境設定_UPADATE_初回起動()

                Case G_サーバー機利用 = True Or (UCase(Mid(G_メインDBフォルダ, 1, 1)) >= "C" And UCase(Mid(G_メインDBフォルダ, 1, 1)) <= "Z")
                    '最適化処理
                    Call GS_最適化処理(G_メインDBフォルダ & "\QUAVORO-ManagerDB.mdb")

                    ' With a purchase count of 0 the backup screen is not opened; any other count
                    ' opens it right after compacting.
                    If GF_利用者情報_購入数() = 0 Then '「フリーウェア」ご利用の場合
                    Else
                        '画面OPEN
                        Call GS_画面OPEN(Me, "F_バックアップ")

                    End If
            End Select

            G_アイコンフォルダ = Application.StartupPath & "\ICON"
            G_アイコンフォルダ_L = Application.StartupPath & "\ICON_L"
            G_アイコンフォルダPROG = Application.StartupPath & "\ICON_PG"

            ' The wait cursor stays on until the Shown handler calls GS_Cursors_Default.
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            'コンピュー名＆利用者情報作成
            Call GS_接続状況_クライアント作成()
            Call GS_画面OPEN(Me, "F_照会_Tree")
            G_Cmb操作パターン = ""
            G_初期_環境設定 = "OFF"
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " FA_メインメニュー_Load", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Returns "OK" or "ERR" depending on the update result of clsTK_環境設定. If an exception is
    ''' caught, the function value was already set to "OK" at that point.
    ''' </summary>
    Private Function TK_環境設定_UPADATE_初回起動() As String
        Try
            Dim Cls_TK As New clsTK_環境設定(9999999)
            Dim clsDataTable = New System.Data.DataTable()
            TK_環境設定_UPADATE_初回起動 = "OK"
            If Cls_TK.updateTK_環境設定_初回起動() Then
            Else
                TK_環境設定_UPADATE_初回起動 = "ERR"
            End If

        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " TK_環境設定_UPADATE_初回起動", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function
    ''' <summary>
    ''' Relinks the three database files into the main database in a fixed order: work, main DB,
    ''' then master tables. At the first "DBERR" it returns "DBERR", opens the start-up error screen
    ''' and skips the later links. If all three succeed, the function value is never assigned and
    ''' stays Nothing.
    ''' </summary>
    Private Function RefreshLinks_処理() As String
        Dim WK_RtnCode As String
        Try
            '管理テーブル
            WK_RtnCode = GF_RefreshLinks(Application.StartupPath & "\QUAVORO-ManagerWK.mdb", Application.StartupPath & "\QUAVORO-Manager.mdb")
            If WK_RtnCode = "DBERR" Then RefreshLinks_処理 = WK_RtnCode : Call GS_画面OPEN(Me, "FX_初回起動エラー") : Exit Function
            'サンプル台帳データベース
            WK_RtnCode = GF_RefreshLinks(G_メインDBフォルダ & "\QUAVORO-ManagerDB.mdb", Application.StartupPath & "\QUAVORO-Manager.mdb")
            If WK_RtnCode = "DBERR" Then RefreshLinks_処理 = WK_RtnCode : Call GS_画面OPEN(Me, "FX_初回起動エラー") : Exit Function
            'マスターテーブル用データベース
            WK_RtnCode = GF_RefreshLinks(G_メインDBフォルダ & "\QUAVORO-ManagerMA.mdb", Application.StartupPath & "\QUAVORO-Manager.mdb")
            If WK_RtnCode = "DBERR" Then RefreshLinks_処理 = WK_RtnCode : Call GS_画面OPEN(Me, "FX_初回起動エラー") : Exit Function

        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " RefreshLinks_処理", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function

    '---------------------------------------------------------------------------------------
    ' Procedure : FA_メインメニュー_Resize
    ' DateTime  : 15/11/18
    ' Purpose   : ここより、各種ボタン処理
    '---------------------------------------------------------------------------------------
    Private Sub FA_メインメニュー_Resize(sender As System.Object, e As System.EventArgs) Handles Me.Resize
        ' Each resize re-centres the background image and repaints the window, so the image stays
        ' in the middle of the new size.
        Call Resize_処理()
    End Sub
    Private Sub Resize_処理()
        Try
            Me.BackgroundImageLayout = ImageLayout.Center
            Me.Refresh()
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " Resize_処理", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try


    End Sub
    Private Sub システム終了ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As _
      System.EventArgs) Handles システム終了ToolStripMenuItem.Click
        Try
            ' Close goes through FormClosing, so the confirmation and the removal of the
            ' connection record also apply to this menu item.
            Close()
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " システム終了ToolStripMenuItem_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub FA_メインメニュー_Shown(sender As System.Object, e As System.EventArgs) Handles Me.Shown
        Try
            ' Resets the cursor that Load left as a wait cursor, once the form is first shown.
            Call GS_Cursors_Default()
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " FA_メインメニュー_Shown", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub 入力_照会ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As _
      System.EventArgs) Handles 入力_照会ToolStripMenuItem.Click
        Try
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            '画面OPEN
            Call GS_画面OPEN(Me, "F_照会_Tree")
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " 入力_照会ToolStripMenuItem_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    Private Sub 操作説明ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 操作説明ToolStripMenuItem.Click
        Try
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            Call GS_説明画面起動(Me, 説明ToolStripMenuItem１)
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    Private Sub バージョン情報ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles バージョン情報ToolStripMenuItem.Click
        Try
            ' When the check returns "ERR" the screen is not opened; the same check-then-open
            ' pattern is used by the handlers below.
            If GF_起動フォーム_チェック("F_AboutBox") = "ERR" Then Exit Sub
            Call GS_画面OPEN(Me, "F_AboutBox")
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " バージョン情報ToolStripMenuItem_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub 分類登録ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 分類登録ToolStripMenuItem.Click
        Try
            ' This refreshes G_Open_F_照会_Tree before it is tested. The connection check is skipped
            ' only when the tree screen is open and its description text is not empty. For
            ' example, with the tree open and the text "abc", neither case matches and the form
            ' opens at once.
            Call GS_画面状況_検索()
            Select Case True
                Case G_Open_F_照会_Tree = False
                    ' Any result other than "ERR" lets the form open, while the backup and restore
                    ' handlers require exactly "OK".
                    If GF_接続状況_CHK(0, "") = "ERR" Then Exit Sub
                Case G_Open_F_照会_Tree = True And F_照会_Tree_Txt説明.Text = ""
                    If GF_接続状況_CHK(0, "") = "ERR" Then Exit Sub
            End Select
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            Call GS_画面OPEN(Me, "F_分類登録")
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " 分類登録ToolStripMenuItem_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    Private Sub データ種類登録ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles データ種類登録ToolStripMenuItem.Click
        Try
            ' Same open-state and connection rule as the classification menu item above.
            Call GS_画面状況_検索()
            Select Case True
                Case G_Open_F_照会_Tree = False
                    If GF_接続状況_CHK(0, "") = "ERR" Then Exit Sub
                Case G_Open_F_照会_Tree = True And F_照会_Tree_Txt説明.Text = ""
                    If GF_接続状況_CHK(0, "") = "ERR" Then Exit Sub
            End Select
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            Call GS_画面OPEN(Me, "F_データ種類登録")

        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " データ種類登録ToolStripMenuItem_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub 分類データ種類備考一括変更ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        Try
            ' Unlike the other menu handlers, this method has no Handles clause, so a menu click
            ' reaches it only if it is wired up somewhere else.
            If GF_起動フォーム_チェック("F_分類_データ種類_備考一括変更") = "ERR" Then Exit Sub
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            Call GS_画面OPEN(Me, "F_分類_データ種類_備考一括変更")

        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " 分類データ種類備考一括変更ToolStripMenuItem_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub 環境設定ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 環境設定ToolStripMenuItem.Click
        Try
            If GF_起動フォーム_チェック("F_環境設定") = "ERR" Then Exit Sub

            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            Call GS_画面OPEN(Me, "F_環境設定")
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " 環境設定ToolStripMenuItem_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub バックアップToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles バックアップToolStripMenuItem.Click
        Dim WK_STR As String
        Try
            ' The purchase-count check runs before the open-form check and the connection check,
            ' so freeware users get only the message.
            If GF_利用者情報_購入数() = 0 Then 'フリーウェアでご利用の場合
                WK_STR = "フリーウェアでご利用の場合、バックアップ処理は出来ません。" & vbCr
                WK_STR = WK_STR & "バックアップ処理を利用する場合は、誠にすみませんがご購入頂く様お願い致します。"
                Call GS_ERRMSG("バックアップToolStripMenuItem_Click", WK_STR)
                Exit Sub
            End If

            If GF_起動フォーム_チェック("F_バックアップ") = "ERR" Then Exit Sub

            ' Only an exact "OK" opens the screen; any other result leaves the menu without a
            ' message from this handler.
            If GF_接続状況_CHK(0, "") = "OK" Then
                System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
                Call GS_画面OPEN(Me, "F_バックアップ")
            End If
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " バックアップToolStripMenuItem_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub 復元処理ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 復元処理ToolStripMenuItem.Click
        Dim WK_STR As String
        Try
            ' Same order as backup: purchase count first, then the open-form check, then a
            ' connection state of exactly "OK".
            If GF_利用者情報_購入数() = 0 Then 'フリーウェアでご利用の場合
                WK_STR = "フリーウェアでご利用の場合、復元処理は出来ません。" & vbCr
                WK_STR = WK_STR & "復元処理を利用する場合は、誠にすみませんがご購入頂く様お願い致します。"
                Call GS_ERRMSG("復元処理ToolStripMenuItem_Click", WK_STR)
                Exit Sub
            End If
            If GF_起動フォーム_チェック("F_復元") = "ERR" Then Exit Sub

            If GF_接続状況_CHK(0, "") = "OK" Then
                System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
                Call GS_画面OPEN(Me, "F_復元")
            End If
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " 復元処理ToolStripMenuItem_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub 製品登録ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 製品登録ToolStripMenuItem.Click
        Try
            ' Screen opened through the product registration menu item; it uses the same open-form
            ' check as the other items.
            If GF_起動フォーム_チェック("F_パスワード") = "ERR" Then Exit Sub

            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            Call GS_画面OPEN(Me, "F_パスワード")
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " 製品登録ToolStripMenuItem_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub 使用許諾契約書ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 使用許諾契約書ToolStripMenuItem.Click
        Try
            ' This screen has the same single-open check, and a wait cursor is shown until the
            ' screen takes over.
            If GF_起動フォーム_チェック("FZ_使用許諾契約書_表示") = "ERR" Then Exit Sub
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            Call GS_画面OPEN(Me, "FZ_使用許諾契約書_表示")

        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " 使用許諾契約書ToolStripMenuItem_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub ご注文ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ご注文ToolStripMenuItem.Click
        Try
            ' Same check-then-open pattern, with a wait cursor set between the check and the open.
            If GF_起動フォーム_チェック("F_ご注文") = "ERR" Then Exit Sub

            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            Call GS_画面OPEN(Me, "F_ご注文")
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " ご注文ToolStripMenuItem_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub システム接続状況リセットToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles システム接続状況リセットToolStripMenuItem.Click
        Try
            Dim WK_STR As Object = "システム接続状況をリセットしてもよろしいですか？" & vbCr & _
                 "この処理は、PC・機器の故障、LAN環境でのシステム強制終了、購入数を超えたご利用などで" & _
                 "生じたトラブルに対応します。"

            If MessageBox.Show(WK_STR, "システム接続状況リセット", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                ' "ALL" clears the connection records of every machine, while closing the menu
                ' clears only this machine's record; the default button is No.
                Call GS_接続状況_DELETE("ALL")
            End If

        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " システム接続状況リセットToolStripMenuItem_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    Private Sub システム変更履歴ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles システム変更履歴ToolStripMenuItem.Click
        Try
            ' The machine name chosen at Load decides which screen opens: the change-history entry
            ' screen on the matching machine, the read-only history screen on all others.
            If Label_コンピュータ１ = "DEV01-PC" Then
                If GF_起動フォーム_チェック("FZ_システム変更履歴登録") = "ERR" Then Exit Sub
                Call GS_画面OPEN(Me, "FZ_システム変更履歴登録")
            Else
                If GF_起動フォーム_チェック("FZ_システム変更履歴表示") = "ERR" Then Exit Sub
                Call GS_画面OPEN(Me, "FZ_システム変更履歴表示")
            End If

        Catch ex As Exception
            ' This handler sets the cursor directly instead of calling GS_Cursors_Default as the
            ' other handlers do.
            System.Windows.Forms.Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " システム変更履歴ToolStripMenuItem_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try
    End Sub

End Class
