Partial Public Class F_照会_Tree
    Inherits System.Windows.Forms.Form

    '命令ボタンＡ３印刷     項目入力後印刷　
    Private Sub B_印刷A3_Click(sender As System.Object, e As System.EventArgs) Handles B_印刷A3.Click
        ' Idx_照会 counts the report jobs queued for this click; the external report starts only
        ' when it ends above zero.
        Dim Idx_照会 As Integer
        Dim B_照会 As cls照会
        Dim P_横縦 As String
        Dim P_比較結果 As String
        Try
            ' The button is disabled for the whole run. The early exits, the normal end and the
            ' Catch block all re-enable it, so a new exit path must do the same.
            Call GS_ボタン制御(B_印刷A3, False)

            '起動モノ　照会クラス取得
            B_照会 = New cls照会("99999")

            'Excel印刷用DataTemple定義
            Dim D_データ管理 As New DataTable


            ' An image index one past G_Idx_Err marks the selected node as having no data in its
            ' location, so there is nothing to print.
            If G_SelectedImageIndex = G_Idx_Err + 1 Then
                GS_ERRMSG("B_印刷A3_Click", "保管場所にデータがありません。")
                Call GS_ボタン制御(B_印刷A3, True)
                Exit Sub
            End If


            ' GF_保管場所チェック returns "ERR" when the folder or file name contains a quote or #
            ' character, and printing stops here.
            If GF_保管場所チェック(Txt保管場所.Text) = "ERR" Then
                GS_ERRMSG("B_印刷A4_Click", "保管場所のフォルダ名、データ名に' ’ # ＃の文字が入力されています。印刷出来ません。" & Chr(13) & "印刷される場合は文字を修正して下さい。")
                Call GS_ボタン制御(B_印刷A3, True)
                Exit Sub
            End If

            ' These globals are the print parameters that the data query and report setup read
            ' later, so they must be filled before any getListQ call.
            G_P_Txt説明 = Txt説明.Text
            G_P_分類ID01 = GF_分類ID_設定(Cmb分類名01.Text)
            G_P_分類ID02 = GF_分類ID_設定(Cmb分類名02.Text)
            G_P_分類ID03 = GF_分類ID_設定(Cmb分類名03.Text)
            G_P_分類ID04 = GF_分類ID_設定(Cmb分類名04.Text)
            G_P_分類ID05 = GF_分類ID_設定(Cmb分類名05.Text)

            ' A category ID of 0 means the combo text did not resolve to a known category, so the
            ' raw text is kept as that slot's group name. A non-zero ID leaves the group global as
            ' it was.
            If G_P_分類ID01 = 0 Then G_P_グループ01 = Cmb分類名01.Text
            If G_P_分類ID02 = 0 Then G_P_グループ02 = Cmb分類名02.Text
            If G_P_分類ID03 = 0 Then G_P_グループ03 = Cmb分類名03.Text
            If G_P_分類ID04 = 0 Then G_P_グループ04 = Cmb分類名04.Text
            If G_P_分類ID05 = 0 Then G_P_グループ05 = Cmb分類名05.Text

            G_P_グループ = Txtグループ.Text

            ' Reset to zero so the count reflects only jobs queued by this click.
            Idx_照会 = 0

            '説明変更がない場合には登録処理をスキップ
            If Txt説明.Text = G_F_照会_Tree_説明_選択時 Then
                ' An unchanged description skips registration. Any other text goes through GF_登録処理
                ' first, and its result string picks the branch below.
                P_比較結果 = "変更無しOK"
            Else
                P_比較結果 = GF_登録処理("印刷")
            End If

            ' CLng throws on empty or non-numeric ID text, and the Catch block then shows the
            ' message and re-enables the button.
            Call GS_データ管理_縦横更新_Update(CLng(Txtデータ管理ID.Text), Txt保管場所.Text) '縦横情報処理

            'データメインテナンス履歴処理
            Call GS_接続状況_REST()
            ' Select Case True runs the first Case whose expression is True, so each comparison is
            ' matched against the registration result.
            Select Case True
                ' After a successful registration, landscape and portrait are each queried and
                ' queued once. Each orientation that returns data adds one job.
                Case "変更有りOK" = P_比較結果

                    MessageBox.Show("続け印刷します。")
                    P_横縦 = "横"
                    ' A job is queued only when the query returns True. For example, if only the
                    ' portrait query succeeds, Idx_照会 ends at 1 and one job named "FR_縦_資料A3" is
                    ' set up.
                    If B_照会.getListQ_データ管理_印刷データ(D_データ管理, G_P_Txt説明, P_横縦) Then
                        Idx_照会 += 1
                        Call GS_外部レポート_パラメータ設定(Idx_照会, "FR_" & P_横縦 & "_資料A3", P_横縦)

                    End If

                    P_横縦 = "縦"
                    If B_照会.getListQ_データ管理_印刷データ(D_データ管理, G_P_Txt説明, P_横縦) Then
                        Idx_照会 += 1
                        Call GS_外部レポート_パラメータ設定(Idx_照会, "FR_" & P_横縦 & "_資料A3", P_横縦)

                    End If

                ' With no change, both orientations are tried first without registering.
                Case "変更無しOK" = P_比較結果

                    P_横縦 = "横"
                    If B_照会.getListQ_データ管理_印刷データ(D_データ管理, G_P_Txt説明, P_横縦) Then
                        Idx_照会 += 1
                        Call GS_外部レポート_パラメータ設定(Idx_照会, "FR_" & P_横縦 & "_資料A3", P_横縦)
                    End If


                    P_横縦 = "縦"
                    If B_照会.getListQ_データ管理_印刷データ(D_データ管理, G_P_Txt説明, P_横縦) Then
                        Idx_照会 += 1
                        Call GS_外部レポート_パラメータ設定(Idx_照会, "FR_" & P_横縦 & "_資料A3", P_横縦)
                    End If


                    ' When neither orientation produced a job, the entry is registered through
                    ' GF_登録処理 and both queries run again. This gives the data a second chance to
                    ' appear after registration.
                    If Idx_照会 = 0 Then
                        P_比較結果 = GF_登録処理("印刷")

                        'データメインテナンス履歴処理
                        P_横縦 = "横"
                        If B_照会.getListQ_データ管理_印刷データ(D_データ管理, G_P_Txt説明, P_横縦) Then
                            Idx_照会 += 1
                            Call GS_外部レポート_パラメータ設定(Idx_照会, "FR_" & P_横縦 & "_資料A3", P_横縦)
                        End If


                        P_横縦 = "縦"
                        If B_照会.getListQ_データ管理_印刷データ(D_データ管理, G_P_Txt説明, P_横縦) Then
                            Idx_照会 += 1
                            Call GS_外部レポート_パラメータ設定(Idx_照会, "FR_" & P_横縦 & "_資料A3", P_横縦)
                        End If


                    End If

                ' Any other result string queues nothing, so Idx_照会 stays 0 and no report is
                ' started.
                Case Else


            End Select

            'データ作成本体を表示する。
            If Idx_照会 > 0 Then
                ' GS_外部レポート起動 runs once, after all jobs are set up, so a single launch covers both
                ' orientations.
                Call GS_外部レポート起動()
            End If

            Call GS_ボタン制御(B_印刷A3, True)

        Catch ex As Exception
            ' On any exception the button is re-enabled and the cursor restored before the
            ' message, so the form stays usable.
            Call GS_ボタン制御(B_印刷A3, True)
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_印刷A3_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub
    '命令ボタン＿Web 印刷
    Private Sub B_Web印刷_Click(sender As System.Object, e As System.EventArgs) Handles B_Web印刷.Click
        Try
            ' Opens the print preview for the document currently loaded in the embedded WebBrowser
            ' control.
            WebBrowser.ShowPrintPreviewDialog()
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_Web印刷_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    '命令ボタン＿Web 印刷設定
    Private Sub B_Web印刷設定_Click(sender As System.Object, e As System.EventArgs) Handles B_Web印刷設定.Click
        Try
            ' Shows the WebBrowser page setup dialog. Its settings apply to later previews and
            ' prints from that control.
            WebBrowser.ShowPageSetupDialog()

        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_Web印刷設定_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Each of the five category buttons works the same way and differs only in the combo it hands
    ''' over.
    ''' </summary>
    Private Sub B_分類01選択_Click(sender As System.Object, e As System.EventArgs) Handles B_分類01選択.Click
        Try
            ' The target combo is stored in a shared global before the selection form opens, so
            ' that form knows which combo to fill. It must be set before GS_画面OPEN.
            G_Object_分類_選択用 = Cmb分類名01
            ' Help is hidden before another form is opened. Every handler here that opens a form
            ' follows this order.
            Call ヘルプ非表示()
            Call GS_画面OPEN(Me, "F_分類選択")

        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_分類01選択_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    Private Sub B_分類02選択_Click(sender As System.Object, e As System.EventArgs) Handles B_分類02選択.Click
        Try
            G_Object_分類_選択用 = Cmb分類名02
            Call ヘルプ非表示()
            Call GS_画面OPEN(Me, "F_分類選択")

        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_分類02選択_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    Private Sub B_分類03選択_Click(sender As System.Object, e As System.EventArgs) Handles B_分類03選択.Click
        Try
            G_Object_分類_選択用 = Cmb分類名03
            Call ヘルプ非表示()
            Call GS_画面OPEN(Me, "F_分類選択")

        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_分類03選択_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    Private Sub B_分類04選択_Click(sender As System.Object, e As System.EventArgs) Handles B_分類04選択.Click
        Try
            G_Object_分類_選択用 = Cmb分類名04
            Call ヘルプ非表示()
            Call GS_画面OPEN(Me, "F_分類選択")

        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_分類04選択_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    Private Sub B_分類05選択_Click(sender As System.Object, e As System.EventArgs) Handles B_分類05選択.Click
        Try
            G_Object_分類_選択用 = Cmb分類名05
            Call ヘルプ非表示()
            Call GS_画面OPEN(Me, "F_分類選択")

        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_分類05選択_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    ''' <summary>
    ''' Same pattern as the category buttons, but through the data-type global and its own selection
    ''' form.
    ''' </summary>
    Private Sub B_データ種類選択_Click(sender As System.Object, e As System.EventArgs) Handles B_データ種類選択.Click
        Try
            G_Object_データ種類_選択用 = Cmbデータ種類
            Call ヘルプ非表示()
            Call GS_画面OPEN(Me, "F_データ種類選択")

        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_データ種類選択_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub


    Private Sub B_保管場所Err_Click(sender As System.Object, e As System.EventArgs) Handles B_保管場所Err.Click
        Try
            Cursor.Current = Cursors.WaitCursor
            ' Resets the connection state, refreshes the display, then rebuilds the tree with only
            ' storage-location error nodes. ExpandAll then shows every extracted node at once.
            Call GS_接続状況_REST()
            Call GS_最新表示処理()
            Call GS_TreeView1_Node_保管場所Err抽出()
            TreeView1.ExpandAll()
            Cursor.Current = Cursors.Default
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_データ種類選択_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    Private Sub B_既定から起動_Click(sender As System.Object, e As System.EventArgs) Handles B_既定から起動.Click
        Try

            ' Uses the same no-data guard as A3 printing. It runs before the empty-path check, so
            ' it is the first message shown.
            If G_SelectedImageIndex = G_Idx_Err + 1 Then
                GS_ERRMSG("B_既定から起動_Click", "保管場所にデータがありません。")
                Exit Sub
            End If

            If Txt保管場所.Text = "" Then
                GS_ERRMSG("B_既定から起動_Click", "ファイルが選択されていません。")
                Exit Sub
            End If

            ' A failed connection check exits silently here, and any message is left to
            ' GF_接続状況_CHK. Process.Start then opens the path with the application Windows
            ' associates with its file type.
            If GF_接続状況_CHK(0, "") = "ERR" Then Exit Sub
            '標準のアプリでファイルを開く
            Process.Start(Txt保管場所.Text)

            ' The form is cleared after launching, so the next action starts from a fresh
            ' selection.
            Call GS_クリアー処理()
            Call GS_クリアー処理_RESET()
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_既定から起動_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    Private Sub B_Play_Click(sender As System.Object, e As System.EventArgs) Handles B_Play.Click
        Try
            ' Exceptions not handled inside the playback routine are caught and shown here under
            ' the button's name.
            Call 音源_楽譜_再生()
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_Play_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub
    Private Sub 音源_楽譜_再生()
        Try

            ' A selected path is needed, because GF_Play_Display decides its mode from the current
            ' selection.
            If Txt保管場所.Text = "" Then
                GS_ERRMSG("B_Play_Click", "音源・楽譜をペア登録した音源または楽譜のデータを選択して下さい。")
                Exit Sub
            End If

            ' A mode of 0 does nothing here, 1 opens score form 01 and 2 opens score form 02. Any
            ' other value falls through with no action.
            Select Case GF_Play_Display()
                Case 0 '音源が選択された場合
                Case 1
                    ' The media player is closed before the connection check and before the score
                    ' form opens, so playback stops even if the check then fails.
                    AxWindowsMediaPlayer1.close()
                    If GF_接続状況_CHK(0, "") = "ERR" Then Exit Sub

                    Call ヘルプ非表示()
                    Call GS_画面OPEN(Me, "F_楽器練習_楽譜01")

                Case 2
                    AxWindowsMediaPlayer1.close()
                    If GF_接続状況_CHK(0, "") = "ERR" Then Exit Sub

                    Call ヘルプ非表示()
                    Call GS_画面OPEN(Me, "F_楽器練習_楽譜02")

            End Select

        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " 音源_楽譜_再生", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub B_選択_音源_Click(sender As System.Object, e As System.EventArgs) Handles B_選択_音源.Click
        Try
            ' Comparing the ID text with 0 converts it to a number, so empty or non-numeric text
            ' throws and the Catch block shows the message.
            If Txtデータ管理ID.Text > 0 Then
                ' GS_TP_拡張子_READ sets G_拡張子_処理 from the path's extension. Only "MediaPlayer" is
                ' accepted as an audio source.
                Call GS_TP_拡張子_READ(Txt保管場所.Text)

                If G_拡張子_処理 = "MediaPlayer" Then
                    ' Path, data ID and description are copied together, so the audio slot always
                    ' describes one entry.
                    Txt音源.Text = Txt保管場所.Text
                    Txtデータ管理ID_音源.Text = Txtデータ管理ID.Text
                    Txt説明_音源.Text = Txt説明.Text

                Else
                    GS_ERRMSG("B_選択_音源_Click", "選択したデータは音源ファイルではありません。")
                End If

            Else
                GS_ERRMSG("B_選択_音源_Click", "選択したデータがありません。")
            End If

        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_選択_音源_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    Private Sub B_選択_楽譜1_Click(sender As System.Object, e As System.EventArgs) Handles B_選択_楽譜1.Click
        Try

            Select Case True
                ' Only an ID of exactly 0 counts as nothing selected. Any other numeric value goes
                ' on to the file-type check.
                Case True = (Txtデータ管理ID.Text = 0)
                    GS_ERRMSG("B_選択_楽譜1_Click", "選択したデータがありません。")

                Case Else
                    Call GS_TP_拡張子_READ(Txt保管場所.Text)
                    Select Case True
                        ' "WebBrowser", "ImageKit" and "Picture" handlers count as score files.
                        ' Anything else is rejected.
                        Case G_拡張子_処理 = "WebBrowser" Or G_拡張子_処理 = "ImageKit" Or G_拡張子_処理 = "Picture"
                            Txt楽譜1.Text = Txt保管場所.Text
                            Txtデータ管理ID_楽譜1.Text = Txtデータ管理ID.Text
                            Txt説明_楽譜1.Text = Txt説明.Text

                        Case Else
                            GS_ERRMSG("B_選択_楽譜1_Click", "選択したデータは楽譜ファイルではありません。")

                    End Select

            End Select


        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_選択_楽譜1_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    ''' <summary>
    ''' Same rules as score slot 1, but filling the second slot.
    ''' </summary>
    Private Sub B_選択_楽譜2_Click(sender As System.Object, e As System.EventArgs) Handles B_選択_楽譜2.Click
        Try

            Select Case True
                Case True = (Txtデータ管理ID.Text = 0)
                    GS_ERRMSG("B_選択_楽譜2_Click", "選択したデータがありません。")

                Case Else
                    Call GS_TP_拡張子_READ(Txt保管場所.Text)
                    Select Case True
                        Case G_拡張子_処理 = "WebBrowser" Or G_拡張子_処理 = "ImageKit" Or G_拡張子_処理 = "Picture"
                            Txt楽譜2.Text = Txt保管場所.Text
                            Txtデータ管理ID_楽譜2.Text = Txtデータ管理ID.Text
                            Txt説明_楽譜2.Text = Txt説明.Text

                        Case Else
                            GS_ERRMSG("B_選択_楽譜2_Click", "選択したデータは楽譜ファイルではありません。")

                    End Select
            End Select

        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_選択_楽譜2_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    Private Sub B_登録処理_Click(sender As System.Object, e As System.EventArgs) Handles B_登録処理.Click
        Try


            Select Case True
                ' The checks run in order and only the first failure is reported. The connection
                ' check runs only after every ID check has passed.
                Case Txtデータ管理ID_音源.Text < 1
                    GS_ERRMSG("B_登録処理_Click", "音源が選択されていません。")

                Case Txtデータ管理ID_楽譜1.Text < 1
                    GS_ERRMSG("B_登録処理_Click", "楽譜が選択されていません。")

                ' Score 2 is optional. For example, with score 1 at 12 and score 2 cleared to 0
                ' the check passes, but 12 in both slots is rejected as a duplicate.
                Case True = (Txtデータ管理ID_楽譜1.Text = Txtデータ管理ID_楽譜2.Text)
                    GS_ERRMSG("B_登録処理_Click", "同じものを選択されています。")

                ' A failed connection check matches this empty case, so nothing happens here, and
                ' any message comes from GF_接続状況_CHK.
                Case GF_接続状況_CHK(0, "") = "ERR"

                Case Else
                    'マスタ更新確認用
                    Call GS_クリアー処理()
                    ' The form is cleared before the registration form opens. The slot fields are
                    ' not cleared here, so the registration form can still read them.
                    Call GS_クリアー処理_RESET()
                    Call ヘルプ非表示()
                    Call GS_画面OPEN(Me, "F_音源_楽譜_登録")

            End Select


        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_登録処理_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub


    Private Sub 音源_楽譜_登録_クリアー()
        Try

            Txt音源.Text = ""
            ' Setting the ID text to 0 rather than "" makes the later numeric checks report "not
            ' selected" instead of throwing a conversion error.
            Txtデータ管理ID_音源.Text = 0
            Txt楽譜1.Text = ""
            Txtデータ管理ID_楽譜1.Text = 0
            Txt楽譜2.Text = ""
            Txtデータ管理ID_楽譜2.Text = 0
            Txt説明_音源.Text = ""
            Txt説明_楽譜1.Text = ""
            Txt説明_楽譜2.Text = ""


        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " 音源_楽譜_登録_クリアー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub B_音源楽譜_クリアー_Click(sender As System.Object, e As System.EventArgs) Handles B_音源楽譜_クリアー.Click
        Try

            ' Resets the connection state before the slots are emptied.
            Call GS_接続状況_REST()

            Call 音源_楽譜_登録_クリアー()


        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_音源楽譜_クリアー_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try


    End Sub


    Private Sub B_複写_Click(sender As System.Object, e As System.EventArgs) Handles B_複写.Click
        Try

            ' An empty stored data type means nothing has been saved for copying yet, and this one
            ' field stands in for the whole copy set.
            If G_複写_Cmbデータ種類_NEW = "" Then
                GS_ERRMSG("B_複写_Click", "前回登録した情報がありません。複写出来ません。複写する情報を更新複写して下さい。")
                Exit Sub
            End If


            Dim メッセージ = "前回の分類・データ種類を複写してもよろしいですか？"

            ' Default button is No, so pressing Enter by accident does not overwrite the current
            ' entries.
            If MessageBox.Show(メッセージ, " ",
              MessageBoxButtons.YesNo, MessageBoxIcon.Question,
              MessageBoxDefaultButton.Button2) = DialogResult.Yes Then

                ' Copies the five categories and the data type. The description is copied only by
                ' the other copy button.
                Cmb分類名01.Text = G_複写_Cmb分類名01_NEW
                Cmb分類名02.Text = G_複写_Cmb分類名02_NEW
                Cmb分類名03.Text = G_複写_Cmb分類名03_NEW
                Cmb分類名04.Text = G_複写_Cmb分類名04_NEW
                Cmb分類名05.Text = G_複写_Cmb分類名05_NEW
                Cmbデータ種類.Text = G_複写_Cmbデータ種類_NEW


            Else

            End If
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_複写_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    Private Sub B_説明複写_Click(sender As System.Object, e As System.EventArgs) Handles B_説明複写.Click
        Try

            ' Uses the same readiness test as the category copy, so an empty description alone
            ' does not block copying.
            If G_複写_Cmbデータ種類_NEW = "" Then
                GS_ERRMSG("B_説明複写_Click", "前回登録した情報がありません。複写出来ません。複写する情報を更新複写して下さい。")
                Exit Sub
            End If


            Dim メッセージ = "前回の分類・データ種類・説明を複写してもよろしいですか？"

            If MessageBox.Show(メッセージ, " ",
        MessageBoxButtons.YesNo, MessageBoxIcon.Question,
        MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                Cmb分類名01.Text = G_複写_Cmb分類名01_NEW
                Cmb分類名02.Text = G_複写_Cmb分類名02_NEW
                Cmb分類名03.Text = G_複写_Cmb分類名03_NEW
                Cmb分類名04.Text = G_複写_Cmb分類名04_NEW
                Cmb分類名05.Text = G_複写_Cmb分類名05_NEW
                Cmbデータ種類.Text = G_複写_Cmbデータ種類_NEW
                ' The description is overwritten too. This is the only difference from the
                ' category-only copy.
                Txt説明.Text = G_複写_Txt説明_NEW
            Else

            End If

        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_説明複写_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

End Class
