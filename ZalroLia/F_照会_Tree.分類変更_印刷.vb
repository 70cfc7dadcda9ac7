Partial Public Class F_照会_Tree
    Inherits System.Windows.Forms.Form


#Region "分類毎登録解除"


    ''' <summary>
    ''' Thin wrapper; the checks and the screen opening are in 分類毎登録解除処理.
    ''' </summary>
    Private Sub B_分類毎登録解除_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B_分類毎登録解除.Click
        Try
            分類毎登録解除処理()
        Catch ex As Exception
            GS_Cursors_Default()
            Call MessageBox.Show(ex.Message, Me.Name & " B_分類毎登録解除_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Opens the per-category unregistration screen only after four checks, in order: connection
    ''' OK, a tree node selected, no file description shown, and no active search.
    ''' </summary>
    Private Sub 分類毎登録解除処理()
        Try
            If GF_接続状況_CHK(0, "") = "OK" Then
            Else
                Exit Sub
            End If

            ' ListBox1_SelectedIndexChanged clears the tree selection when a file is picked, so
            ' this check also catches that case.
            If IsNothing(TreeView1.SelectedNode) Then
                GS_ERRMSG("B_分類毎登録解除_Click", "変更する分類が選択されていません。")
                Exit Sub
            Else
            End If
            ' Description text starting with any character above a space means a file's details
            ' are loaded. The action is refused until a category is chosen instead.
            If Txt説明.Text > " " Then
                GS_ERRMSG("B_分類毎登録解除_Click", "ファイルをを選択しています。分類を選択して下さい。")
                Exit Sub
            Else
            End If

            ' Search handlers set G_文字検索 to other values such as "先頭から検索"; only "検索無し" lets
            ' unregistration proceed.
            If G_文字検索 <> "検索無し" Then
                GS_ERRMSG("B_分類毎登録解除_Click", "検索中です。分類毎登録解除をされる場合は、クリアーボタンをクリックして検索を解除して下さい。")
                Exit Sub
            Else
            End If

            ヘルプ非表示()

            GS_画面OPEN(Me, "F_分類毎登録解除")

        Catch ex As Exception
            GS_Cursors_Default()
            Call MessageBox.Show(ex.Message, Me.Name & " 分類毎登録解除処理", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub


#End Region

#Region "分類変更"


    Private Sub B_分類変更_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B_分類変更.Click
        Try
            分類変更処理()
        Catch ex As Exception
            GS_Cursors_Default()
            Call MessageBox.Show(ex.Message, Me.Name & " B_分類変更_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Runs the same checks as 分類毎登録解除処理 except the search-mode test, then opens the bulk change
    ''' screen for category, data type and notes.
    ''' </summary>
    Private Sub 分類変更処理()
        Try
            If GF_接続状況_CHK(0, "") = "OK" Then
            Else
                Exit Sub
            End If

            If IsNothing(TreeView1.SelectedNode) Then
                GS_ERRMSG("B_分類変更_Click", "変更する分類が選択されていません。")
                Exit Sub
            Else
            End If
            If Txt説明.Text > " " Then
                ' The caption passed here names the unregistration handler, so the message shows
                ' that name.
                GS_ERRMSG("B_分類毎登録解除_Click", "ファイルをを選択しています。分類を選択して下さい。")
                Exit Sub
            Else
            End If

            ヘルプ非表示()

            GS_画面OPEN(Me, "F_分類_データ種類_備考一括変更")

        Catch ex As Exception
            GS_Cursors_Default()
            Call MessageBox.Show(ex.Message, Me.Name & " 分類変更処理", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub


#End Region

#Region "既定以外から起動"

    'ボタン押下時表示
    Private Sub B_既定以外から起動_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B_既定以外から起動.Click
        Try
            ' Requires stored data (the G_Idx_Err + 1 marker means none), then a filled 保管場所, then
            ' a live connection.
            If G_SelectedImageIndex = G_Idx_Err + 1 Then
                GS_ERRMSG("B_既定以外から起動_Click", "保管場所にデータがありません。")
                Exit Sub
            Else
            End If

            If Txt保管場所.Text = "" Then
                GS_ERRMSG("B_既定以外から起動_Click", "ファイルが選択されていません。")
                Exit Sub
            Else
            End If

            If GF_接続状況_CHK(0, "") = "ERR" Then
                Exit Sub
            End If

            ' The instructions are shown first because the next step launches the shell "Open
            ' with" chooser. Its remember-this checkbox controls whether the chosen program
            ' becomes the default.
            Call MessageBox.Show("次に表示される画面の「この種類のファイルを開くとき・・・」の項目はチェックをはずして下さい。" & Chr(13) & _
                                 "選択されたプログラムで以降処理される場合は、「この種類のファイルを開くとき・・・」の項目をチェックして下さい。")
            ' By default Shell returns without waiting, so the clearing below runs while the
            ' chooser may still be open. The path was already placed in the command line before
            ' the form is cleared.
            Call Shell("rundll32.exe shell32.dll,OpenAs_RunDLL " & Txt保管場所.Text, vbNormalFocus)

            GS_クリアー処理()
            GS_クリアー処理_RESET()

        Catch ex As Exception
            GS_Cursors_Default()
            Call MessageBox.Show(ex.Message, Me.Name & " B_既定以外から起動_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try
    End Sub


    'ボタン押下時表示
    Private Sub B_既定以外から起動_フォルダ_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B_既定以外から起動_フォルダ.Click
        ' Works from the folder listing rather than the stored record, so it can open files that
        ' are not registered.
        Dim sWork As String
        Try

            ' The path is built before the empty-selection check. With no selection it ends in
            ' "\", but the method exits before using it.
            sWork = lstDirList.Path & "\" & ListBox1.SelectedItem

            If ListBox1.SelectedItem < " " Then
                GS_ERRMSG("B_既定以外から起動_フォルダ_Click", "ファイルが選択されていません。")
                Exit Sub
            Else
            End If

            If GF_接続状況_CHK(0, "") = "ERR" Then
                Exit Sub
            End If

            If GF_接続状況_CHK(0, "") = "ERR" Then
                Exit Sub
            End If


            Call MessageBox.Show("次に表示される画面の「この種類のファイルを開くとき・・・」の項目はチェックをはずして下さい。" & Chr(13) & _
                                 "選択されたプログラムで以降処理される場合は、「この種類のファイルを開くとき・・・」の項目をチェックして下さい。")
            ' Opens the same "Open with" chooser as B_既定以外から起動_Click, using the listed file's
            ' path.
            Call Shell("rundll32.exe shell32.dll,OpenAs_RunDLL " & sWork, vbNormalFocus)

            GS_クリアー処理()
            GS_クリアー処理_RESET()

        Catch ex As Exception
            GS_Cursors_Default()
            Call MessageBox.Show(ex.Message, Me.Name & " B_既定以外から起動_フォルダ_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try
    End Sub


#End Region

#Region "画像表示"


    'ボタン押下時表示
    Private Sub B_画像表示_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B_画像表示.Click
        Try
            ' The image screen is shown only when there is stored data.
            If G_SelectedImageIndex = G_Idx_Err + 1 Then
                GS_ERRMSG("B_画像表示_Click", "保管場所にデータがありません。")
                Exit Sub
            Else
            End If

            ' The form's ImageKit1 is handed over through G_Form_ImageKit before fm_Disp opens.
            G_Form_ImageKit = ImageKit1

            ヘルプ非表示()

            GS_画面OPEN(Me, "fm_Disp")

        Catch ex As Exception
            GS_Cursors_Default()
            Call MessageBox.Show(ex.Message, Me.Name & " B_画像表示_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try
    End Sub

#End Region

#Region "印刷"
    '印刷登録処理共通呼び出し

    Private Sub B_印刷A4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B_印刷A4.Click
        ' The button is disabled for the whole run and re-enabled on every exit: both early
        ' returns, the normal end and the Catch.
        Try
            GS_ボタン制御(B_印刷A4, False)

            Dim a照会 As New cls照会("99999")
            Dim rTBL As New DataTable


            ' Nothing is printed when the selection marker says the location has no data.
            If G_SelectedImageIndex = G_Idx_Err + 1 Then
                GS_ERRMSG("B_印刷A4_Click", "保管場所にデータがありません。")
                GS_ボタン制御(B_印刷A4, True)
                Exit Sub
            Else
            End If

            ' Printing is refused when GF_保管場所チェック returns ERR for the stored path.
            If GF_保管場所チェック(Txt保管場所.Text) = "ERR" Then
                GS_ERRMSG("B_印刷A4_Click", "保管場所のフォルダ名、データ名に' ’ # ＃の文字が入力されています。印刷出来ません。" & Chr(13) & _
                                         "印刷される場合は文字を修正して下さい。")

                GS_ボタン制御(B_印刷A4, True)

                Exit Sub
            Else
            End If

            ' Copies the form state into the G_P_ globals used for printing. Each category combo
            ' is converted to an ID with GF_分類ID_設定.
            G_P_Txt説明 = Txt説明.Text
            G_P_分類ID01 = GF_分類ID_設定(Cmb分類名01.Text)
            G_P_分類ID02 = GF_分類ID_設定(Cmb分類名02.Text)
            G_P_分類ID03 = GF_分類ID_設定(Cmb分類名03.Text)
            G_P_分類ID04 = GF_分類ID_設定(Cmb分類名04.Text)
            G_P_分類ID05 = GF_分類ID_設定(Cmb分類名05.Text)
            ' When an ID comes back 0, the combo's raw text goes into the matching G_P_グループ slot.
            ' Otherwise that slot keeps whatever value it already held.
            If G_P_分類ID01 = 0 Then
                G_P_グループ01 = Cmb分類名01.Text
            Else
                'skip'
            End If
            If G_P_分類ID02 = 0 Then
                G_P_グループ02 = Cmb分類名02.Text
            Else
                'skip
            End If
            If G_P_分類ID03 = 0 Then
                G_P_グループ03 = Cmb分類名03.Text
            Else
                'skip
            End If
            If G_P_分類ID04 = 0 Then
                G_P_グループ04 = Cmb分類名04.Text
            Else
                'skip'
            End If
            If G_P_分類ID05 = 0 Then
                G_P_グループ05 = Cmb分類名05.Text
            Else
                'skip
            End If

            G_P_グループ = Txtグループ.Text

            Dim 印刷起動数 As Integer = 0
            Dim IncHokan As String
            Dim IRET As String


            ' If the description still equals the value saved at selection, registration is
            ' skipped and treated as unchanged. Otherwise GF_登録処理 decides the outcome string.
            If Txt説明.Text = G_F_照会_Tree_説明_選択時 Then
                IRET = "変更無しOK"
            Else
                IRET = GF_登録処理("印刷")
            End If

            ' This runs for every IRET value, before the outcome is examined.
            Call GS_データ管理_縦横更新_Update(Txtデータ管理ID.Text, Txt保管場所.Text)
            Call GS_接続状況_REST()

            ' Only "変更有りOK" and "変更無しOK" lead to printing. Any other result prints nothing and
            ' just re-enables the button.
            Select Case IRET
                Case "変更有りOK"

                    ' After a changed record was registered, the user is told that printing
                    ' follows.
                    Call MessageBox.Show("続け印刷します。")

                    IncHokan = "横"
                    ' Each orientation is queried separately into the same rTBL. A True result
                    ' counts one report and passes that count as its index, e.g. if only "縦" finds
                    ' data, report "FR_縦_資料A4" gets index 1.
                    Dim IRET1做 As Boolean = a照会.getListQ_データ管理_印刷データ(rTBL, G_P_Txt説明, IncHokan)
                    If IRET1做 Then
                        印刷起動数 += 1
                        GS_外部レポート_パラメータ設定(印刷起動数, "FR_" & IncHokan & "_資料A4", IncHokan)
                    Else
                        'skip
                    End If

                    IncHokan = "縦"
                    IRET1做 = a照会.getListQ_データ管理_印刷データ(rTBL, G_P_Txt説明, IncHokan)
                    If IRET1做 Then
                        印刷起動数 += 1
                        GS_外部レポート_パラメータ設定(印刷起動数, "FR_" & IncHokan & "_資料A4", IncHokan)
                    Else
                        'skip
                    End If

                Case "変更無しOK"

                    IncHokan = "横"
                    Dim IRET1做 = a照会.getListQ_データ管理_印刷データ(rTBL, G_P_Txt説明, IncHokan)
                    If IRET1做 Then
                        印刷起動数 += 1
                        GS_外部レポート_パラメータ設定(印刷起動数, "FR_" & IncHokan & "_資料A4", IncHokan)
                    Else
                        'skip
                    End If

                    IncHokan = "縦"
                    IRET1做 = a照会.getListQ_データ管理_印刷データ(rTBL, G_P_Txt説明, IncHokan)
                    If IRET1做 Then
                        印刷起動数 += 1
                        GS_外部レポート_パラメータ設定(印刷起動数, "FR_" & IncHokan & "_資料A4", IncHokan)
                    Else
                        'skip
                    End If

                    ' When neither orientation found print data for an unchanged description, the
                    ' record is registered once and both queries are retried. The new IRET is not
                    ' examined; the retry runs regardless.
                    If 印刷起動数 = 0 Then


                        IRET = GF_登録処理("印刷")

                        IncHokan = "横"
                        IRET1做 = a照会.getListQ_データ管理_印刷データ(rTBL, G_P_Txt説明, IncHokan)
                        If IRET1做 Then
                            印刷起動数 += 1
                            GS_外部レポート_パラメータ設定(印刷起動数, "FR_" & IncHokan & "_資料A4", IncHokan)
                        Else
                            'skip
                        End If

                        IncHokan = "縦"
                        IRET1做 = a照会.getListQ_データ管理_印刷データ(rTBL, G_P_Txt説明, IncHokan)
                        If IRET1做 Then
                            印刷起動数 += 1
                            GS_外部レポート_パラメータ設定(印刷起動数, "FR_" & IncHokan & "_資料A4", IncHokan)
                        Else
                            'skip
                        End If

                    Else
                        'skip
                    End If

                Case Else
                    'skip
            End Select

            ' The external report program is launched once for all reports queued above, and only
            ' when at least one was set.
            If 印刷起動数 > 0 Then
                GS_外部レポート起動()
            Else
                'skip
            End If

            GS_ボタン制御(B_印刷A4, True)

        Catch ex As Exception
            ' The button is re-enabled here too, so a failure never leaves it disabled.
            GS_ボタン制御(B_印刷A4, True)

            GS_Cursors_Default()
            Call MessageBox.Show(ex.Message, Me.Name & " B_印刷A4_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try
    End Sub
    ''' <summary>
    ''' Same flow as B_印刷A4_Click, including the retry for an unchanged description, but report
    ''' names end in "_資料B5". For example, if both orientations are found, "FR_横_資料B5" gets index 1
    ''' and "FR_縦_資料B5" gets index 2.
    ''' </summary>
    Private Sub B_印刷B5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B_印刷B5.Click
        Try
            GS_ボタン制御(B_印刷B5, False)

            Dim a照会 As New cls照会("99999")
            Dim rTBL As New DataTable


            If G_SelectedImageIndex = G_Idx_Err + 1 Then
                GS_ERRMSG("B_印刷B5_Click", "保管場所にデータがありません。")
                GS_ボタン制御(B_印刷B5, True)
                Exit Sub
            Else
            End If

            If GF_保管場所チェック(Txt保管場所.Text) = "ERR" Then
                ' The caption names the A4 handler, although this runs for B5.
                GS_ERRMSG("B_印刷A4_Click", "保管場所のフォルダ名、データ名に' ’ # ＃の文字が入力されています。印刷出来ません。" & Chr(13) & _
                                         "印刷される場合は文字を修正して下さい。")

                GS_ボタン制御(B_印刷B5, True)

                Exit Sub
            Else
            End If

            G_P_Txt説明 = Txt説明.Text
            G_P_分類ID01 = GF_分類ID_設定(Cmb分類名01.Text)
            G_P_分類ID02 = GF_分類ID_設定(Cmb分類名02.Text)
            G_P_分類ID03 = GF_分類ID_設定(Cmb分類名03.Text)
            G_P_分類ID04 = GF_分類ID_設定(Cmb分類名04.Text)
            G_P_分類ID05 = GF_分類ID_設定(Cmb分類名05.Text)
            If G_P_分類ID01 = 0 Then
                G_P_グループ01 = Cmb分類名01.Text
            Else
                'skip'
            End If
            If G_P_分類ID02 = 0 Then
                G_P_グループ02 = Cmb分類名02.Text
            Else
                'skip
            End If
            If G_P_分類ID03 = 0 Then
                G_P_グループ03 = Cmb分類名03.Text
            Else
                'skip
            End If
            If G_P_分類ID04 = 0 Then
                G_P_グループ04 = Cmb分類名04.Text
            Else
                'skip'
            End If
            If G_P_分類ID05 = 0 Then
                G_P_グループ05 = Cmb分類名05.Text
            Else
                'skip
            End If

            G_P_グループ = Txtグループ.Text

            Dim 印刷起動数 As Integer = 0
            Dim IncHokan As String
            Dim IRET As String


            ' An unchanged description skips GF_登録処理 and goes straight to the orientation queries.
            If Txt説明.Text = G_F_照会_Tree_説明_選択時 Then
                IRET = "変更無しOK"
            Else
                IRET = GF_登録処理("印刷")
            End If

            Call GS_データ管理_縦横更新_Update(Txtデータ管理ID.Text, Txt保管場所.Text)
            Call GS_接続状況_REST()

            Select Case IRET
                Case "変更有りOK"

                    Call MessageBox.Show("続け印刷します。")

                    IncHokan = "横"
                    Dim IRET1做 As Boolean = a照会.getListQ_データ管理_印刷データ(rTBL, G_P_Txt説明, IncHokan)
                    If IRET1做 Then
                        印刷起動数 += 1
                        GS_外部レポート_パラメータ設定(印刷起動数, "FR_" & IncHokan & "_資料B5", IncHokan)
                    Else
                        'skip
                    End If

                    IncHokan = "縦"
                    IRET1做 = a照会.getListQ_データ管理_印刷データ(rTBL, G_P_Txt説明, IncHokan)
                    If IRET1做 Then
                        印刷起動数 += 1
                        GS_外部レポート_パラメータ設定(印刷起動数, "FR_" & IncHokan & "_資料B5", IncHokan)
                    Else
                        'skip
                    End If

                Case "変更無しOK"

                    IncHokan = "横"
                    Dim IRET1做 = a照会.getListQ_データ管理_印刷データ(rTBL, G_P_Txt説明, IncHokan)
                    If IRET1做 Then
                        印刷起動数 += 1
                        GS_外部レポート_パラメータ設定(印刷起動数, "FR_" & IncHokan & "_資料B5", IncHokan)
                    Else
                        'skip
                    End If

                    IncHokan = "縦"
                    IRET1做 = a照会.getListQ_データ管理_印刷データ(rTBL, G_P_Txt説明, IncHokan)
                    If IRET1做 Then
                        印刷起動数 += 1
                        GS_外部レポート_パラメータ設定(印刷起動数, "FR_" & IncHokan & "_資料B5", IncHokan)
                    Else
                        'skip
                    End If

                    ' Fallback for an unchanged description with no print rows: register once,
                    ' then query both orientations again.
                    If 印刷起動数 = 0 Then


                        IRET = GF_登録処理("印刷")

                        IncHokan = "横"
                        IRET1做 = a照会.getListQ_データ管理_印刷データ(rTBL, G_P_Txt説明, IncHokan)
                        If IRET1做 Then
                            印刷起動数 += 1
                            GS_外部レポート_パラメータ設定(印刷起動数, "FR_" & IncHokan & "_資料B5", IncHokan)
                        Else
                            'skip
                        End If

                        IncHokan = "縦"
                        IRET1做 = a照会.getListQ_データ管理_印刷データ(rTBL, G_P_Txt説明, IncHokan)
                        If IRET1做 Then
                            印刷起動数 += 1
                            GS_外部レポート_パラメータ設定(印刷起動数, "FR_" & IncHokan & "_資料B5", IncHokan)
                        Else
                            'skip
                        End If

                    Else
                        'skip
                    End If

                Case Else
                    'skip
            End Select

            ' Launches only when at least one B5 report was queued.
            If 印刷起動数 > 0 Then
                GS_外部レポート起動()
            Else
                'skip
            End If

            GS_ボタン制御(B_印刷B5, True)

        Catch ex As Exception
            GS_ボタン制御(B_印刷B5, True)

            GS_Cursors_Default()
            Call MessageBox.Show(ex.Message, Me.Name & " B_印刷B5_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try
    End Sub
    ''' <summary>
    ''' Same flow as B_印刷A4_Click, with report names ending in "_資料B4".
    ''' </summary>
    Private Sub B_印刷B4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B_印刷B4.Click
        Try
            GS_ボタン制御(B_印刷B4, False)

            Dim a照会 As New cls照会("99999")
            Dim rTBL As New DataTable


            ' Early exits re-enable B_印刷B4 before returning, since it was disabled at the start.
            If G_SelectedImageIndex = G_Idx_Err + 1 Then
                GS_ERRMSG("B_印刷B4_Click", "保管場所にデータがありません。")
                GS_ボタン制御(B_印刷B4, True)
                Exit Sub
            Else
            End If

            If GF_保管場所チェック(Txt保管場所.Text) = "ERR" Then
                GS_ERRMSG("B_印刷A4_Click", "保管場所のフォルダ名、データ名に' ’ # ＃の文字が入力されています。印刷出来ません。" & Chr(13) & _
                                         "印刷される場合は文字を修正して下さい。")

                GS_ボタン制御(B_印刷B4, True)

                Exit Sub
            Else
            End If

            G_P_Txt説明 = Txt説明.Text
            G_P_分類ID01 = GF_分類ID_設定(Cmb分類名01.Text)
            G_P_分類ID02 = GF_分類ID_設定(Cmb分類名02.Text)
            G_P_分類ID03 = GF_分類ID_設定(Cmb分類名03.Text)
            G_P_分類ID04 = GF_分類ID_設定(Cmb分類名04.Text)
            G_P_分類ID05 = GF_分類ID_設定(Cmb分類名05.Text)
            If G_P_分類ID01 = 0 Then
                G_P_グループ01 = Cmb分類名01.Text
            Else
                'skip'
            End If
            If G_P_分類ID02 = 0 Then
                G_P_グループ02 = Cmb分類名02.Text
            Else
                'skip
            End If
            If G_P_分類ID03 = 0 Then
                G_P_グループ03 = Cmb分類名03.Text
            Else
                'skip
            End If
            If G_P_分類ID04 = 0 Then
                G_P_グループ04 = Cmb分類名04.Text
            Else
                'skip'
            End If
            If G_P_分類ID05 = 0 Then
                G_P_グループ05 = Cmb分類名05.Text
            Else
                'skip
            End If

            G_P_グループ = Txtグループ.Text

            Dim 印刷起動数 As Integer = 0
            Dim IncHokan As String
            Dim IRET As String


            ' An unchanged description skips registration, and only the orientation queries decide
            ' what gets printed.
            If Txt説明.Text = G_F_照会_Tree_説明_選択時 Then
                IRET = "変更無しOK"
            Else
                IRET = GF_登録処理("印刷")
            End If

            Call GS_データ管理_縦横更新_Update(Txtデータ管理ID.Text, Txt保管場所.Text)
            Call GS_接続状況_REST()

            Select Case IRET
                Case "変更有りOK"

                    Call MessageBox.Show("続け印刷します。")

                    IncHokan = "横"
                    Dim IRET1做 As Boolean = a照会.getListQ_データ管理_印刷データ(rTBL, G_P_Txt説明, IncHokan)
                    If IRET1做 Then
                        印刷起動数 += 1
                        GS_外部レポート_パラメータ設定(印刷起動数, "FR_" & IncHokan & "_資料B4", IncHokan)
                    Else
                        'skip
                    End If

                    IncHokan = "縦"
                    IRET1做 = a照会.getListQ_データ管理_印刷データ(rTBL, G_P_Txt説明, IncHokan)
                    If IRET1做 Then
                        印刷起動数 += 1
                        GS_外部レポート_パラメータ設定(印刷起動数, "FR_" & IncHokan & "_資料B4", IncHokan)
                    Else
                        'skip
                    End If

                Case "変更無しOK"

                    IncHokan = "横"
                    Dim IRET1做 = a照会.getListQ_データ管理_印刷データ(rTBL, G_P_Txt説明, IncHokan)
                    If IRET1做 Then
                        印刷起動数 += 1
                        GS_外部レポート_パラメータ設定(印刷起動数, "FR_" & IncHokan & "_資料B4", IncHokan)
                    Else
                        'skip
                    End If

                    IncHokan = "縦"
                    IRET1做 = a照会.getListQ_データ管理_印刷データ(rTBL, G_P_Txt説明, IncHokan)
                    If IRET1做 Then
                        印刷起動数 += 1
                        GS_外部レポート_パラメータ設定(印刷起動数, "FR_" & IncHokan & "_資料B4", IncHokan)
                    Else
                        'skip
                    End If

                    ' Same fallback as the A4 handler: register once and retry both orientations
                    ' when nothing was found.
                    If 印刷起動数 = 0 Then


                        IRET = GF_登録処理("印刷")

                        IncHokan = "横"
                        IRET1做 = a照会.getListQ_データ管理_印刷データ(rTBL, G_P_Txt説明, IncHokan)
                        If IRET1做 Then
                            印刷起動数 += 1
                            GS_外部レポート_パラメータ設定(印刷起動数, "FR_" & IncHokan & "_資料B4", IncHokan)
                        Else
                            'skip
                        End If

                        IncHokan = "縦"
                        IRET1做 = a照会.getListQ_データ管理_印刷データ(rTBL, G_P_Txt説明, IncHokan)
                        If IRET1做 Then
                            印刷起動数 += 1
                            GS_外部レポート_パラメータ設定(印刷起動数, "FR_" & IncHokan & "_資料B4", IncHokan)
                        Else
                            'skip
                        End If

                    Else
                        'skip
                    End If

                Case Else
                    'skip
            End Select

            ' Launches only when at least one B4 report was queued.
            If 印刷起動数 > 0 Then
                GS_外部レポート起動()
            Else
                'skip
            End If

            GS_ボタン制御(B_印刷B4, True)

        Catch ex As Exception
            ' Keeps B_印刷B4 usable after an exception.
            GS_ボタン制御(B_印刷B4, True)

            GS_Cursors_Default()
            Call MessageBox.Show(ex.Message, Me.Name & " B_印刷B4_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try
    End Sub

#End Region

End Class
