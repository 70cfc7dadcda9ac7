' Checks the Tree form's input and saves it to the data-management table, either as an update of
' the record the form shows or as a new record, then refreshes the tree, the viewers and the
' copy-feature state. GF_登録処理 is the entry point: it runs 入力チェック first, then branches on the
' form's データ管理ID, calling 変更処理 (updateデータ管理) when the ID is nonzero and 新規登録処理 (insertデータ管理 with
' an ID from GF_データ管理_MaxID) when it is zero. Every step reports through string codes such as
' "ERR", "STOP", "OK", "変更無しOK" and "変更有りOK", which GF_登録処理 returns to its caller. The shared
' G_複写_ OLD/NEW pairs are rolled forward on each run so the copy feature holds both the previous
' and the current classification values. The private W_NEW_ fields keep a snapshot of the shared
' G_NEW_ values while the selected tree node is removed and re-added.
Imports ZalroLia.MD_変数宣言
Imports ZalroLia.MD_基本
Imports ZalroLia.MD_画像処理
Imports ZalroLia.MD_Tree外部ファイル互換
Imports ZalroLia.MD_Tree印刷処理
Imports ZalroLia.MD_Tree登録処理
Imports ZalroLia.MD_TreeAdd_クリアー処理
Imports ZalroLia.MD_Treeアイコン
Imports ZalroLia.MD_Tree外部メディア管理
Imports ZalroLia.MD_Tree確認
Imports ZalroLia.MD_Tree追加
Imports ZalroLia.MD_Tree変数設定
Imports ZalroLia.MD_TreeView1状態設定

Module MD_Tree登録処理

    ''' <summary>
    ''' Private snapshot of the shared G_NEW_ values. W_NEW_G_NEWセット fills it just before
    ''' SelectedNode.Remove() in GF_登録処理 and G_NEW_W_NEWセット writes it back right after, so
    ''' GS_TreeView1_NODE追加 sees the values from before the removal. 追番 and アイコンID are Integer,
    ''' データ管理ID is Long, and the rest are String.
    ''' </summary>
    Private W_NEW_Txt説明_Text As String
    Private W_NEW_Txt保管場所_Text As String
    Private W_NEW_Cmb分類名01_Text As String
    Private W_NEW_Cmb分類名02_Text As String
    Private W_NEW_Cmb分類名03_Text As String
    Private W_NEW_Cmb分類名04_Text As String
    Private W_NEW_Cmb分類名05_Text As String
    Private W_NEW_Cmbデータ種類_Text As String
    Private W_NEW_Txt追番_Text As Integer
    Private W_NEW_Txt備考_Text As String
    Private W_NEW_Txt画像縦横_Text As String
    Private W_NEW_Txtグループ_Text As String
    Private W_NEW_TxtアイコンID_Text As Integer
    Private W_NEW_Txtデータ管理ID_Text As Long

    ''' <summary>
    ''' Restore direction: copies the W_NEW_ snapshot back into the shared G_NEW_ values. Must run
    ''' after W_NEW_G_NEWセット, or it writes back whatever the W_NEW_ fields last held. An exception
    ''' only resets the cursor and shows a message; nothing is returned.
    ''' </summary>
    Private Sub G_NEW_W_NEWセット()
        Try
            '----- 　変更時処理 -----

            G_NEW_Txt説明_Text = W_NEW_Txt説明_Text
            G_NEW_Txt保管場所_Text = W_NEW_Txt保管場所_Text
            G_NEW_Cmb分類名01_Text = W_NEW_Cmb分類名01_Text
            G_NEW_Cmb分類名02_Text = W_NEW_Cmb分類名02_Text
            G_NEW_Cmb分類名03_Text = W_NEW_Cmb分類名03_Text
            G_NEW_Cmb分類名04_Text = W_NEW_Cmb分類名04_Text
            G_NEW_Cmb分類名05_Text = W_NEW_Cmb分類名05_Text
            G_NEW_Cmbデータ種類_Text = W_NEW_Cmbデータ種類_Text
            G_NEW_Txt追番_Text = W_NEW_Txt追番_Text
            G_NEW_Txt備考_Text = W_NEW_Txt備考_Text
            G_NEW_Txt画像縦横_Text = W_NEW_Txt画像縦横_Text
            G_NEW_Txtグループ_Text = W_NEW_Txtグループ_Text
            G_NEW_TxtアイコンID_Text = W_NEW_TxtアイコンID_Text
            G_NEW_Txtデータ管理ID_Text = W_NEW_Txtデータ管理ID_Text

        Catch ex As Exception

            '終了処理
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "G_NEW_W_NEWセット", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try

    End Sub

    ''' <summary>
    ''' Snapshot direction: copies every shared G_NEW_ value into the matching private W_NEW_ field,
    ''' with the same cursor reset and message on failure.
    ''' </summary>
    Private Sub W_NEW_G_NEWセット()

        Try
            W_NEW_Txt説明_Text = G_NEW_Txt説明_Text
            W_NEW_Txt保管場所_Text = G_NEW_Txt保管場所_Text
            W_NEW_Cmb分類名01_Text = G_NEW_Cmb分類名01_Text
            W_NEW_Cmb分類名02_Text = G_NEW_Cmb分類名02_Text
            W_NEW_Cmb分類名03_Text = G_NEW_Cmb分類名03_Text
            W_NEW_Cmb分類名04_Text = G_NEW_Cmb分類名04_Text
            W_NEW_Cmb分類名05_Text = G_NEW_Cmb分類名05_Text
            W_NEW_Cmbデータ種類_Text = G_NEW_Cmbデータ種類_Text
            W_NEW_Txt追番_Text = G_NEW_Txt追番_Text
            W_NEW_Txt備考_Text = G_NEW_Txt備考_Text
            W_NEW_Txt画像縦横_Text = G_NEW_Txt画像縦横_Text
            W_NEW_Txtグループ_Text = G_NEW_Txtグループ_Text
            W_NEW_TxtアイコンID_Text = G_NEW_TxtアイコンID_Text
            W_NEW_Txtデータ管理ID_Text = G_NEW_Txtデータ管理ID_Text

        Catch ex As Exception

            '終了処理
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "G_NEW_W_NEWセット", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try

    End Sub
    '**************************************************************************
    '　処理名：登録処理
    '**************************************************************************
    Function GF_登録処理(ByVal L_処理 As String) As String

        ' Result code of GF_登録処理. It stays "ERR" until 入力チェック passes. After that it becomes "STOP"
        ' when the user answers No, "変更無しOK" or "変更有りOK" for an existing record, or the result of
        ' 新規登録処理 for a new one. The catch block sets "ERR" on any exception.
        Dim R_相対位置 As String
        Dim DR_更新項目判定 As DialogResult
        Dim 戻り As String

        ' Before any check runs, each copy-feature OLD value takes the current NEW value. This
        ' means a run that stops early on "ERR" or "STOP" still shifts the copy history once.
        Try

            '複写機能処理変更時項目
            G_複写_Cmb分類名01_OLD = G_複写_Cmb分類名01_NEW
            G_複写_Cmb分類名02_OLD = G_複写_Cmb分類名02_NEW
            G_複写_Cmb分類名03_OLD = G_複写_Cmb分類名03_NEW
            G_複写_Cmb分類名04_OLD = G_複写_Cmb分類名04_NEW
            G_複写_Cmb分類名05_OLD = G_複写_Cmb分類名05_NEW
            G_複写_Cmbデータ種類_OLD = G_複写_Cmbデータ種類_NEW
            G_複写_Txt説明_OLD = G_複写_Txt説明_NEW
            G_複写_Txt備考_OLD = G_複写_Txt備考_NEW

            'ERR表示
            R_相対位置 = "ERR"


            '入力チェック------
            If 入力チェック() = "ERR" Then : Return R_相対位置 : End If
            ' Reached only when 入力チェック did not return "ERR". A failed check leaves the form
            ' untouched and returns "ERR" without this reset.
            Call GS_クリアー処理_RESET()

            '表示したファイルの縦横チェック
            R_相対位置 = "OK"

            '縦、横判定
            If L_処理 = "印刷" Then
                ' Orientation is set only for a print call: height divided by width of 1 or more
                ' gives 縦, less gives 横. For example, 600 high by 800 wide gives 0.75 and so 横,
                ' and a square 500 by 500 gives 1 and so 縦. Any other call empties the field.
                If F_照会_Tree_ImageKit1.ImageHeight / F_照会_Tree_ImageKit1.ImageWidth >= 1 Then
                    F_照会_Tree_Txt画像縦横.Text = "縦"
                Else
                    F_照会_Tree_Txt画像縦横.Text = "横"
                End If
            Else
                F_照会_Tree_Txt画像縦横.Text = ""
            End If

            '追番グループ作成
            If F_照会_Tree_Txt追番.Text > 0 Then
                ' A serial number above zero makes the record part of a group named after its
                ' description, with forbidden characters converted. For example, 追番 3 with 説明 X
                ' gives group X, while 追番 0 gives an empty group. 変更処理 and 新規登録処理 apply the same
                ' rule to the stored record.
                F_照会_Tree_Txtグループ.Text = GF_禁止文字変換(F_照会_Tree_Txt説明.Text)
            Else
                F_照会_Tree_Txtグループ.Text = ""
            End If

            'データ管理ID取得------
            'Treeに付いてるデータ管理IDでデータベースを更新するように変更

            If F_照会_Tree_Txtデータ管理ID.Text <> 0 Then

                '印刷・更新から来た時は変更保存とする
                If L_処理 = "更新" Or G_画像編集 = "END" Then
                    ' This branch handles a nonzero データ管理ID, that is, an existing record. A
                    ' confirmation is asked only for an update call or after image editing (G_画像編集
                    ' = "END"). A plain print with no edit goes on without a prompt. Button2 is
                    ' the default, so pressing Enter answers No.
                    If L_処理 = "更新" Then
                        'ＯＫメッセージ
                        DR_更新項目判定 = MessageBox.Show(G_Form_Tree_Msg, "説明=「" & F_照会_Tree_Txt説明.Text & "」を更新してもよろしいですか？", " ", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                    Else
                        'ＯＫメッセージ
                        DR_更新項目判定 = MessageBox.Show(G_Form_Tree_Msg, "印刷の前に保存します。説明=「" & F_照会_Tree_Txt説明.Text & "」を更新してもよろしいですか？", " ", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                    End If

                    ' No returns "STOP" before anything is written, and the form keeps its
                    ' entries.
                    If DR_更新項目判定 = Windows.Forms.DialogResult.No Then
                        R_相対位置 = "STOP" : Return R_相対位置
                    End If

                End If

                ' Checks the storage path, passing this record's own ID; the new-record branch
                ' passes 99999999 instead. When the check returns True, the user is asked whether
                ' to continue, and No returns "STOP".
                Dim ls_method As New clsT_データ管理(99999)
                Dim dt_method As New DataTable
                If ls_method.getデータ管理_保管場所チェック( _
                dt_method _
                , F_照会_Tree_Txtデータ管理ID.Text _
                , F_照会_Tree_Txt保管場所.Text) Then
                    'ＯＫメッセージ

                    DR_更新項目判定 = MessageBox.Show(G_Form_Tree_Msg, "入力されたファイルは、既にシステム内に登録されています。登録しますか？", " ", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                    If DR_更新項目判定 = Windows.Forms.DialogResult.No Then
                        R_相対位置 = "STOP" : Return R_相対位置
                    End If

                End If

                ''変更チェックその前に新規か確認
                Call GS_NEW_MEセット()

                '更新前と更新後のデータグリッドビュー1の値が一致しているかどうかのチェック-------
                Select Case True

                    ' Select Case True takes the first case whose condition holds, and each case
                    ' calls the check functions again. And does not short-circuit, so both checks
                    ' run here. If the data check gives "変更無し" and the image check gives "ERR",
                    ' this case fails, the next one fails, and the image "ERR" case returns. When
                    ' nothing changed, the notice is skipped for a print call, because printing
                    ' goes on with the stored data.
                    Case GF_OLD_NEW変更チェック() = "変更無し" And GF_OLD_NEW_画像変更チェック() = "変更無し"
                        If L_処理 = "印刷" Then
                        Else
                            'OKメッセージ
                            MessageBox.Show(G_Form_Tree_Msg, "変更入力された個所がありませんでした。")
                        End If

                        '対応処理
                        R_相対位置 = "変更無しOK"

                    ' An "ERR" from either check returns at once. The copy values, the image-edit
                    ' checkbox and the form are then left as they were.
                    Case GF_OLD_NEW変更チェック() = "ERR"

                        R_相対位置 = "ERR" : Return R_相対位置

                    Case GF_OLD_NEW_画像変更チェック() = "ERR"

                        R_相対位置 = "ERR" : Return R_相対位置

                    ' Reached when at least one check reports a change. Only a data change calls
                    ' 変更処理. An image-only change skips the table update (戻り stays "") but still
                    ' goes on to the tree and viewer refresh below.
                    Case Else

                        If GF_OLD_NEW変更チェック() = "変更有り" Then

                            戻り = 変更処理()
                            R_相対位置 = 戻り

                            ' These NEW values are set before 戻り is tested, so they take the
                            ' form's values even when 変更処理 failed. After a successful update, the
                            ' roll-forward after End Select copies these same values into OLD.
                            ' That leaves OLD and NEW both equal to the saved form values.
                            G_複写_Cmb分類名01_NEW = F_照会_Tree_Cmb分類名01.Text
                            G_複写_Cmb分類名02_NEW = F_照会_Tree_Cmb分類名02.Text
                            G_複写_Cmb分類名03_NEW = F_照会_Tree_Cmb分類名03.Text
                            G_複写_Cmb分類名04_NEW = F_照会_Tree_Cmb分類名04.Text
                            G_複写_Cmb分類名05_NEW = F_照会_Tree_Cmb分類名05.Text
                            G_複写_Cmbデータ種類_NEW = F_照会_Tree_Cmbデータ種類.Text
                            G_複写_Txt説明_NEW = F_照会_Tree_Txt説明.Text
                            G_複写_Txt備考_NEW = F_照会_Tree_Txt備考.Text

                        Else

                            戻り = ""

                        End If


                        ' A failed update returns "ERR". The tree is not rebuilt, the viewers stay
                        ' visible and the form keeps its entries, so the user can retry.
                        If 戻り = "ERR" Then : Return R_相対位置 : End If


                        '新しい登録のTree登録------------------------
                        If GF_OLD_NEW_Tree変更チェック() = "変更有り" Then
                            ' A tree-relevant change replaces the node: the selected node is
                            ' removed and GS_TreeView1_NODE追加 adds a new one. With no node
                            ' selected, SelectedNode is Nothing, so Remove() throws, the catch
                            ' block runs and the result is "ERR".
                            Call W_NEW_G_NEWセット()
                            F_照会_Tree_TreeView1.SelectedNode.Remove()
                            Call G_NEW_W_NEWセット()

                            'Tree追加
                            Call GS_TreeView1_NODE追加()

                        End If

                        ' The web browser and media player are blanked and hidden only when data
                        ' or image actually changed, so a tree-only change keeps the current
                        ' preview.
                        If GF_OLD_NEW変更チェック() = "変更有り" Or GF_OLD_NEW_画像変更チェック() = "変更有り" Then

                            'WebBrowserとWMPを非表示にする
                            F_照会_Tree_WebBrowser.Visible = False
                            F_照会_Tree_AxWindowsMediaPlayer1.Visible = False
                            F_照会_Tree_WebBrowser.Navigate("about:blank")
                            F_照会_Tree_AxWindowsMediaPlayer1.close()
                            F_照会_Tree_PictureBox1.Visible = False

                            Call GS_MSG("更新しました。")

                        End If

                        'Tree処理終了（コントロールセット）
                        R_相対位置 = "変更有りOK"

                        'フォームTreeView1  Node変更、ラベル変更の後行う必要がある
                        Call GS_TreeView1_子Node無し_消去()

                        '編集クリア
                        G_画像編集 = ""

                End Select

                'フォームTreeView1  Nodeの後行う必要がある
                '縦横更新
                Call GS_データ管理_縦横更新()

                '複写機能処理変更時項目
                G_複写_Cmb分類名01_OLD = G_複写_Cmb分類名01_NEW
                G_複写_Cmb分類名02_OLD = G_複写_Cmb分類名02_NEW
                G_複写_Cmb分類名03_OLD = G_複写_Cmb分類名03_NEW
                G_複写_Cmb分類名04_OLD = G_複写_Cmb分類名04_NEW
                G_複写_Cmb分類名05_OLD = G_複写_Cmb分類名05_NEW
                G_複写_Cmbデータ種類_OLD = G_複写_Cmbデータ種類_NEW
                G_複写_Txt説明_OLD = G_複写_Txt説明_NEW
                G_複写_Txt備考_OLD = G_複写_Txt備考_NEW

                ' Roll-forward completes here: OLD took the previous NEW just above, and NEW now
                ' takes the form values. For example, with NEW = A and the form showing B, the
                ' result is OLD = A and NEW = B. These run for both 変更無しOK and 変更有りOK, before the
                ' form is cleared.
                G_複写_Cmb分類名01_NEW = F_照会_Tree_Cmb分類名01.Text
                G_複写_Cmb分類名02_NEW = F_照会_Tree_Cmb分類名02.Text
                G_複写_Cmb分類名03_NEW = F_照会_Tree_Cmb分類名03.Text
                G_複写_Cmb分類名04_NEW = F_照会_Tree_Cmb分類名04.Text
                G_複写_Cmb分類名05_NEW = F_照会_Tree_Cmb分類名05.Text
                G_複写_Cmbデータ種類_NEW = F_照会_Tree_Cmbデータ種類.Text
                G_複写_Txt説明_NEW = F_照会_Tree_Txt説明.Text
                G_複写_Txt備考_NEW = F_照会_Tree_Txt備考.Text

                '新規チェックボックスUNCHECK
                F_照会_Tree_Chk画像編集.Checked = False

                '入力クリア------
                Call GS_クリアー処理()
                ' The form is cleared only after every save and refresh step. R_相対位置 keeps the
                ' 変更無しOK or 変更有りOK set in the Select Case.
                Call GS_クリアー処理_RESET()

            Else


                '縦、横判定
                If L_処理 = "印刷" Then
                    ' New-record branch: orientation is judged by the same ratio rule as above.
                    If F_照会_Tree_ImageKit1.ImageHeight / F_照会_Tree_ImageKit1.ImageWidth >= 1 Then
                        F_照会_Tree_Txt画像縦横.Text = "縦"
                    Else
                        F_照会_Tree_Txt画像縦横.Text = "横"
                    End If
                Else
                    F_照会_Tree_Txt画像縦横.Text = ""
                End If

                ' A prompt appears only for copy input, an update call, or after image editing. A
                ' plain new entry is saved without asking. The Select Case order makes the copy
                ' message win: with the label at "複写入力" and L_処理 = "更新", the copy question is
                ' shown.
                If F_照会_Tree_Lbl_AddCheng.Text = "複写入力" Or L_処理 = "更新" Or G_画像編集 = "END" Then
                    Select Case True

                        Case F_照会_Tree_Lbl_AddCheng.Text = "複写入力"
                            'ＯＫメッセージ
                            DR_更新項目判定 = MessageBox.Show(G_Form_Tree_Msg, "説明=「" & F_照会_Tree_Txt説明.Text & "」を複写登録してもよろしいですか？", " ", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

                        Case L_処理 = "更新"
                            'ＯＫメッセージ
                            DR_更新項目判定 = MessageBox.Show(G_Form_Tree_Msg, "説明=「" & F_照会_Tree_Txt説明.Text & "」を新規登録してもよろしいですか？", " ", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

                        Case Else
                            'ＯＫメッセージ
                            DR_更新項目判定 = MessageBox.Show(G_Form_Tree_Msg, "印刷の前に保存します。説明=「" & F_照会_Tree_Txt説明.Text & "」を更新してもよろしいですか？", " ", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

                    End Select

                    ' No returns "STOP" before any image is saved or row inserted.
                    If DR_更新項目判定 = Windows.Forms.DialogResult.No Then

                        'STOP設定
                        R_相対位置 = "STOP" : Return R_相対位置

                    End If
                End If

                '2018.6.12変更 保管フォルダへのコピーはスキャナー登録時のみ

                If GF_禁止文字チェック("保管場所", F_照会_Tree_Txt保管場所.Text) = True Then
                    ' The duplicate path check below is skipped while the storage path contains
                    ' a quote, and the new record is still written. The update branch has no such check.
                    MessageBox.Show(G_Form_Tree_Msg, "保管場所にクオーテション文字を含んでいて、システム内に保管場所が" & _
                                    "登録されているか確認出来ませんでした。" & _
                                    "そのまま操作は出来ますが、この情報は文字検索が出来ない場合があります。")
                Else

                    ' Runs only when the storage path has no forbidden character. It passes
                    ' 99999999 as the ID, and True asks whether to register again; No returns
                    ' "STOP".
                    Dim ls_method As New clsT_データ管理(99999)
                    Dim dt_method As New DataTable
                    If ls_method.getデータ管理_保管場所チェック( _
                        dt_method _
                        , 99999999 _
                        , F_照会_Tree_Txt保管場所.Text) Then
                        'ＯＫメッセージ

                        DR_更新項目判定 = MessageBox.Show(G_Form_Tree_Msg, "入力されたファイルは、既にシステム内に登録されています。新たに登録しますか？", " ", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                        If DR_更新項目判定 = Windows.Forms.DialogResult.No Then
                            R_相対位置 = "STOP" : Return R_相対位置
                        End If

                    End If
                End If

                ' The image is saved only when scanner intake and image editing are both checked.
                ' The edit box is then unchecked, so a later save does not store it again.
                If F_照会_Tree_Chkスキャナー取り込み区分.Checked = True And F_照会_Tree_Chk画像編集.Checked = True Then

                    'パラメーターセット
                    Call GS_画像パラメータ_SET1()

                    '画像保存処理
                    Call GS_画像保存処理()

                    F_照会_Tree_Chk画像編集.Checked = False

                End If

                '新しい登録のTree登録------------------------
                Call GS_NEW_MEセット()
                '-----登録処理 -----

                Dim W_データ管理ID As String = F_照会_Tree_Txtデータ管理ID.Text
                ' 新規登録処理 writes a new ID into the form before inserting. On "ERR" the earlier text
                ' is put back. In this branch that text was zero, so the next attempt again takes
                ' the new-record path.
                R_相対位置 = 新規登録処理()
                If R_相対位置 = "ERR" Then
                    F_照会_Tree_Txtデータ管理ID.Text = W_データ管理ID
                    Return R_相対位置
                End If


                ' In this branch only NEW is refreshed. OLD already took the previous NEW at the
                ' start of GF_登録処理.
                G_複写_Cmb分類名01_NEW = F_照会_Tree_Cmb分類名01.Text
                G_複写_Cmb分類名02_NEW = F_照会_Tree_Cmb分類名02.Text
                G_複写_Cmb分類名03_NEW = F_照会_Tree_Cmb分類名03.Text
                G_複写_Cmb分類名04_NEW = F_照会_Tree_Cmb分類名04.Text
                G_複写_Cmb分類名05_NEW = F_照会_Tree_Cmb分類名05.Text
                G_複写_Cmbデータ種類_NEW = F_照会_Tree_Cmbデータ種類.Text
                G_複写_Txt説明_NEW = F_照会_Tree_Txt説明.Text
                G_複写_Txt備考_NEW = F_照会_Tree_Txt備考.Text

                'Tree追加
                Call GS_TreeView1_NODE追加()

                'WebBrowserとWMPを非表示にする
                F_照会_Tree_WebBrowser.Visible = False
                F_照会_Tree_AxWindowsMediaPlayer1.Visible = False
                F_照会_Tree_WebBrowser.Navigate("about:blank")
                F_照会_Tree_AxWindowsMediaPlayer1.close()
                F_照会_Tree_PictureBox1.Visible = False

                ' With the registered-file box checked, the list box entry for the file just saved
                ' is removed.
                If F_照会_Tree_Chk登録ファイル.Checked = True Then
                    Call GS_ListBox1_削除()
                End If

                '縦横更新
                Call GS_データ管理_縦横更新()

                '入力クリア------
                Call GS_クリアー処理()
                Call GS_クリアー処理_RESET()

                ''''''''処理終了メッセージ
                If F_照会_Tree_Lbl_AddCheng.Text = "複写入力" Then
                    ' The label text picks the completion message: 複写登録 for copy input, otherwise
                    ' 新規登録.
                    Call GS_MSG("複写登録しました。")
                Else
                    Call GS_MSG("新規登録しました。")
                End If

                '編集クリア
                G_画像編集 = ""
            End If

        Catch ex As Exception
            ' Any exception in this method turns the result into "ERR". Helpers that catch their
            ' own exceptions show their message and return normally instead of reaching here.
            R_相対位置 = "ERR"
            '終了処理
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_登録処理", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try

        ' Every path that does not return early ends here. For example, an existing record with no
        ' change returns "変更無しOK", and a successful insert returns "OK".
        Return R_相対位置

    End Function
    '**************************************************************************
    '　処理早：ListBox1選択項目削除処理
    '**************************************************************************
    Public Sub GS_ListBox1_削除()

        Dim W選択項目 As String

        Try
            ' Removes the selected entry by value, so if the list holds the same text twice, the
            ' first match is removed.
            W選択項目 = F_照会_Tree_ListBox1.SelectedItem
            F_照会_Tree_ListBox1.Items.Remove(W選択項目)

        Catch ex As Exception

            '終了処理
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_ListBox1_削除", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try


    End Sub
    '**************************************************************************
    '　処理名：変更処理
    '**************************************************************************
    Private Function 変更処理() As String

        'ERR表示
        Dim 戻り As String = "ERR"
        ' Updates the record whose ID is G_データ管理_データ管理ID, using the form's field values. It
        ' returns "OK" only when updateデータ管理 returns True. Otherwise, or after an exception and
        ' its message, it returns "ERR".
        Dim ls_method As clsT_データ管理

        Try

            '関連テーブル情報登録

            'データ管理テーブル更新
            ls_method = New clsT_データ管理(G_データ管理_データ管理ID)

            '項目電送
            ls_method.pintデータ種類ID = GF_データ種類ID_設定(F_照会_Tree_Cmbデータ種類.Text)
            ' Each classification name is turned into an ID by GF_分類ID_設定. These IDs decide below
            ' whether the typed name is also kept as text.
            ls_method.pint分類ID01 = GF_分類ID_設定(F_照会_Tree_Cmb分類名01.Text)
            ls_method.pint分類ID02 = GF_分類ID_設定(F_照会_Tree_Cmb分類名02.Text)
            ls_method.pint分類ID03 = GF_分類ID_設定(F_照会_Tree_Cmb分類名03.Text)
            ls_method.pint分類ID04 = GF_分類ID_設定(F_照会_Tree_Cmb分類名04.Text)
            ls_method.pint分類ID05 = GF_分類ID_設定(F_照会_Tree_Cmb分類名05.Text)
            ls_method.pstr説明 = GF_禁止文字変換(F_照会_Tree_Txt説明.Text)
            ls_method.pstr保管場所 = F_照会_Tree_Txt保管場所.Text
            ls_method.pstr備考 = F_照会_Tree_Txt備考.Text
            ' The text is converted implicitly. 入力チェック has already rejected non-numeric serials
            ' and values above 999.
            ls_method.pint追番 = F_照会_Tree_Txt追番.Text
            ls_method.pblnスキャナー取り込み区分 = F_照会_Tree_Chkスキャナー取り込み区分.Checked
            ' The folder stored with the record is derived from the full storage path by
            ' GF_フォルダ_抽出.
            ls_method.pstr保管フォルダ = GF_フォルダ_抽出(F_照会_Tree_Txt保管場所.Text)

            ls_method.pstr画像縦横 = F_照会_Tree_Txt画像縦横.Text
            If F_照会_Tree_Txt追番.Text > 0 Then
                ls_method.pstrグループ = GF_禁止文字変換(F_照会_Tree_Txt説明.Text)
            Else
                ls_method.pstrグループ = ""
            End If

            ' When GF_分類ID_設定 gives 0 for a level, that level's typed name is stored in
            ' pstrグループ0n; a nonzero ID leaves it empty. For example, ID 0 with the name X stores
            ' X, and ID 5 stores "". The same rule repeats for levels 02 to 05.
            If ls_method.pint分類ID01() = 0 Then
                ls_method.pstrグループ01 = F_照会_Tree_Cmb分類名01.Text
            Else
                ls_method.pstrグループ01 = ""
            End If
            If ls_method.pint分類ID02() = 0 Then
                ls_method.pstrグループ02 = F_照会_Tree_Cmb分類名02.Text
            Else
                ls_method.pstrグループ02 = ""
            End If
            If ls_method.pint分類ID03() = 0 Then
                ls_method.pstrグループ03 = F_照会_Tree_Cmb分類名03.Text
            Else
                ls_method.pstrグループ03 = ""
            End If
            If ls_method.pint分類ID04() = 0 Then
                ls_method.pstrグループ04 = F_照会_Tree_Cmb分類名04.Text
            Else
                ls_method.pstrグループ04 = ""
            End If
            If ls_method.pint分類ID05() = 0 Then
                ls_method.pstrグループ05 = F_照会_Tree_Cmb分類名05.Text
            Else
                ls_method.pstrグループ05 = ""
            End If

            ' "OK" is set only when the update reports success; a False result keeps "ERR".
            If ls_method.updateデータ管理() Then
                '処理ＯК
                戻り = "OK"

                'グループが異なっているか Start-------------
                If GF_OLD_NEWグループ変更チェック() = "変更有り" Then

                End If

            End If

        Catch ex As Exception
            '終了処理
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "変更処理", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try

        Return 戻り

    End Function

    '**************************************************************************
    '　処理名：新規登録処理
    '**************************************************************************
    Private Function 新規登録処理() As String

        'ERR表示
        Dim 戻り As String = "ERR"
        ' Inserts a new record under the ID from GF_データ管理_MaxID. That ID is written to the form
        ' and to G_NEW_Txtデータ管理ID_Text before the insert, so GS_TreeView1_NODE追加 can use it
        ' afterwards. Returns "OK" only when insertデータ管理 returns True, otherwise "ERR".
        Dim ls_method As clsT_データ管理

        Try

            '関連テーブル情報登録
            F_照会_Tree_Txtデータ管理ID.Text = GF_データ管理_MaxID()
            G_NEW_Txtデータ管理ID_Text = F_照会_Tree_Txtデータ管理ID.Text

            'データ管理テーブル更新
            ls_method = New clsT_データ管理(F_照会_Tree_Txtデータ管理ID.Text)

            '項目電送
            ls_method.pintデータ種類ID = GF_データ種類ID_設定(F_照会_Tree_Cmbデータ種類.Text)
            ls_method.pint分類ID01 = GF_分類ID_設定(F_照会_Tree_Cmb分類名01.Text)
            ls_method.pint分類ID02 = GF_分類ID_設定(F_照会_Tree_Cmb分類名02.Text)
            ls_method.pint分類ID03 = GF_分類ID_設定(F_照会_Tree_Cmb分類名03.Text)
            ls_method.pint分類ID04 = GF_分類ID_設定(F_照会_Tree_Cmb分類名04.Text)
            ls_method.pint分類ID05 = GF_分類ID_設定(F_照会_Tree_Cmb分類名05.Text)
            ls_method.pstr説明 = GF_禁止文字変換(F_照会_Tree_Txt説明.Text)
            ls_method.pstr保管場所 = F_照会_Tree_Txt保管場所.Text
            ls_method.pstr備考 = F_照会_Tree_Txt備考.Text
            ls_method.pint追番 = F_照会_Tree_Txt追番.Text

            ls_method.pblnスキャナー取り込み区分 = F_照会_Tree_Chkスキャナー取り込み区分.Checked
            ls_method.pstr保管フォルダ = GF_フォルダ_抽出(F_照会_Tree_Txt保管場所.Text)

            ls_method.pstr画像縦横 = F_照会_Tree_Txt画像縦横.Text
            If F_照会_Tree_Txt追番.Text > 0 Then
                ls_method.pstrグループ = GF_禁止文字変換(F_照会_Tree_Txt説明.Text)
            Else
                ls_method.pstrグループ = ""
            End If

            If ls_method.pint分類ID01() = 0 Then
                ls_method.pstrグループ01 = F_照会_Tree_Cmb分類名01.Text
            Else
                ls_method.pstrグループ01 = ""
            End If
            If ls_method.pint分類ID02() = 0 Then
                ls_method.pstrグループ02 = F_照会_Tree_Cmb分類名02.Text
            Else
                ls_method.pstrグループ02 = ""
            End If
            If ls_method.pint分類ID03() = 0 Then
                ls_method.pstrグループ03 = F_照会_Tree_Cmb分類名03.Text
            Else
                ls_method.pstrグループ03 = ""
            End If
            If ls_method.pint分類ID04() = 0 Then
                ls_method.pstrグループ04 = F_照会_Tree_Cmb分類名04.Text
            Else
                ls_method.pstrグループ04 = ""
            End If
            If ls_method.pint分類ID05() = 0 Then
                ls_method.pstrグループ05 = F_照会_Tree_Cmb分類名05.Text
            Else
                ls_method.pstrグループ05 = ""
            End If

            ' Only the insert sets these two fields; 変更処理 leaves them as the constructor set them.
            ls_method.pint数字項目10 = 0
            ls_method.pstr文字項目10 = ""

            ' A False insert result keeps "ERR", and GF_登録処理 then restores the form's earlier ID
            ' text.
            If ls_method.insertデータ管理() Then
                '処理ＯК
                戻り = "OK"

                'グループが異なっているか Start-------------
                If GF_OLD_NEWグループ変更チェック() = "変更有り" Then

                End If

            End If

        Catch ex As Exception
            '終了処理
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "新規登録処理", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try

        Return 戻り

    End Function


    '**************************************************************************
    '　処理名：入力チェック
    '**************************************************************************
    Private Function 入力チェック() As String

        ' Returns "OK" or "ERR" through the function name. The first failed rule shows its own
        ' message and exits, so only one error is reported per call. As a side effect, it rewrites
        ' forbidden characters in the description and classification fields on the form.
        Dim 項目 As String
        Dim str_Cmbshubunn01_Chk As String
        Dim str_Cmbshubunn02_Chk As String
        Dim str_Cmbshubunn03_Chk As String
        Dim str_Cmbshubunn04_Chk As String
        Dim str_Cmbshubunn05_Chk As String
        Dim str_禁止文字13_Chk As String
        Dim LS項目 As cls照会

        Try

            'ＯＫ設定
            入力チェック = "OK"

            '数字入力チェック
            If GF_Object_数字項目コード_チェック("Data", F_照会_Tree_Txt追番, "追番", 0) = True Then
                ' True from the numeric check means the serial field is not a valid number.
                Call GS_ERRMSG("入力チェック　Tree登録処理", "追番が数字以外が入力されています。")
                入力チェック = "ERR"
                Exit Function
            End If
            ' The upper limit is 999: 999 passes and 1000 fails.
            If F_照会_Tree_Txt追番.Text > 999 Then
                Call GS_ERRMSG("入力チェック　Tree登録処理", "追番は1000以上は入力出来ません。")
                入力チェック = "ERR"
                Exit Function
            End If

            ' Required fields are checked in this order: classification 01, data type,
            ' description, storage path. The first empty one stops the check.
            If IsDBNull(F_照会_Tree_Cmb分類名01.Text) = True Or (F_照会_Tree_Cmb分類名01.Text) = "" Then
                Call GS_ERRMSG("入力チェック　Tree登録処理", "分類名01が入力されていません。" & vbCr & "一番目の分類名は必ず入力して下さい")
                入力チェック = "ERR"
                Exit Function
            End If

            If IsDBNull(F_照会_Tree_Cmbデータ種類.Text) = True Or (F_照会_Tree_Cmbデータ種類.Text) = "" Then
                Call GS_ERRMSG("入力チェック　Tree登録処理", "データ種類が入力されていません。" & vbCr & _
                               "(右のファイルを選択して印刷する場合は、データ種類入力後、保存して印刷します。)")
                入力チェック = "ERR"
                Exit Function
            End If

            If IsDBNull(F_照会_Tree_Txt説明.Text) = True Or (F_照会_Tree_Txt説明.Text) = "" Then
                Call GS_ERRMSG("入力チェック　Tree登録処理", "説明が入力されていません。")
                入力チェック = "ERR"
                Exit Function

            End If

            If IsDBNull(F_照会_Tree_Txt保管場所.Text) = True Or (F_照会_Tree_Txt保管場所.Text) = "" Then
                Call GS_ERRMSG("入力チェック　Tree登録処理", "保管場所が入力されていません。")
                入力チェック = "ERR"
                Exit Function

            End If

            ' The data type must also exist in the data-type master, not just be non-empty.
            If GF_データ種類_CHK(F_照会_Tree_Cmbデータ種類.Text) = "ERR" Then
                Call GS_ERRMSG("入力チェック　Tree登録処理", "データ種類がデータ種類マスターに登録されていません。")
                入力チェック = "ERR"
                Exit Function

            End If


            'クオーテション変換処理--------
            str_禁止文字13_Chk = "No"
            ' Quote characters in the description and all five classification names are replaced
            ' on the form itself, with one notice afterwards for all fields. The storage path is
            ' not converted here; GF_登録処理 handles it separately for new records.
            If GF_禁止文字チェック("説明", F_照会_Tree_Txt説明.Text) = True Then
                F_照会_Tree_Txt説明.Text = GF_禁止文字変換(F_照会_Tree_Txt説明.Text)
                str_禁止文字13_Chk = "Yes"
            End If
            If GF_禁止文字チェック("分類名01", F_照会_Tree_Cmb分類名01.Text) = True Then
                F_照会_Tree_Cmb分類名01.Text = GF_禁止文字変換(F_照会_Tree_Cmb分類名01.Text)
                str_禁止文字13_Chk = "Yes"
            End If
            If GF_禁止文字チェック("分類名02", F_照会_Tree_Cmb分類名02.Text) = True Then
                F_照会_Tree_Cmb分類名02.Text = GF_禁止文字変換(F_照会_Tree_Cmb分類名02.Text)
                str_禁止文字13_Chk = "Yes"
            End If
            If GF_禁止文字チェック("分類名03", F_照会_Tree_Cmb分類名03.Text) = True Then
                F_照会_Tree_Cmb分類名03.Text = GF_禁止文字変換(F_照会_Tree_Cmb分類名03.Text)
                str_禁止文字13_Chk = "Yes"
            End If
            If GF_禁止文字チェック("分類名04", F_照会_Tree_Cmb分類名04.Text) = True Then
                F_照会_Tree_Cmb分類名04.Text = GF_禁止文字変換(F_照会_Tree_Cmb分類名04.Text)
                str_禁止文字13_Chk = "Yes"
            End If
            If GF_禁止文字チェック("分類名05", F_照会_Tree_Cmb分類名05.Text) = True Then
                F_照会_Tree_Cmb分類名05.Text = GF_禁止文字変換(F_照会_Tree_Cmb分類名05.Text)
                str_禁止文字13_Chk = "Yes"
            End If

            If str_禁止文字13_Chk = "Yes" Then
                MessageBox.Show(G_Form_Tree_Msg, "説明・分類のクオーテション文字を別の文字に置き換えました。")

            End If

            '
            'Check
            '

            str_Cmbshubunn01_Chk = "-"
            str_Cmbshubunn02_Chk = "-"
            str_Cmbshubunn03_Chk = "-"
            str_Cmbshubunn04_Chk = "-"
            str_Cmbshubunn05_Chk = "-"

            ' Builds a five-character pattern with Y for a filled level and - for an empty one.
            ' Only patterns filled from level 01 without gaps pass. For example, levels 01, 02 and
            ' 04 filled give "YY-Y-", which falls to Case Else and returns "ERR".
            If IsDBNull(F_照会_Tree_Cmb分類名01.Text) = True Or (F_照会_Tree_Cmb分類名01.Text) = "" Then

            Else
                str_Cmbshubunn01_Chk = "Y"

            End If
            If IsDBNull(F_照会_Tree_Cmb分類名02.Text) = True Or (F_照会_Tree_Cmb分類名02.Text) = "" Then

            Else
                str_Cmbshubunn02_Chk = "Y"

            End If
            If IsDBNull(F_照会_Tree_Cmb分類名03.Text) = True Or (F_照会_Tree_Cmb分類名03.Text) = "" Then

            Else
                str_Cmbshubunn03_Chk = "Y"

            End If
            If IsDBNull(F_照会_Tree_Cmb分類名04.Text) = True Or (F_照会_Tree_Cmb分類名04.Text) = "" Then

            Else
                str_Cmbshubunn04_Chk = "Y"

            End If
            If IsDBNull(F_照会_Tree_Cmb分類名05.Text) = True Or (F_照会_Tree_Cmb分類名05.Text) = "" Then

            Else
                str_Cmbshubunn05_Chk = "Y"

            End If

            項目 = str_Cmbshubunn01_Chk & str_Cmbshubunn02_Chk & str_Cmbshubunn03_Chk & str_Cmbshubunn04_Chk & str_Cmbshubunn05_Chk

            Select Case True

                Case 項目 = "-----"

                Case 項目 = "Y----"

                Case 項目 = "YY---"

                Case 項目 = "YYY--"

                Case 項目 = "YYYY-"

                Case 項目 = "YYYYY"

                Case Else

                    Call GS_ERRMSG("入力チェック　Tree登録処理", "中間の分類が入力されていません。")
                    入力チェック = "ERR"
                    Exit Function

            End Select

            '保管場所がダブリする場合は、登録をやめるかどうか確認(入力項目をクリアしない！)

            Dim li_dataKeiriID As Long
            Dim stri_cmbshubunn01 As String
            Dim stri_cmbshubunn02 As String
            Dim stri_cmbshubunn03 As String
            Dim stri_cmbshubunn04 As String
            Dim stri_cmbshubunn05 As String
            Dim stri_Description As String
            Dim intFollow As Integer

            ' Implicit conversions: the ID text becomes Long and the serial text becomes Integer.
            ' Both fields have passed the checks above.
            li_dataKeiriID = F_照会_Tree_Txtデータ管理ID.Text
            stri_cmbshubunn01 = F_照会_Tree_Cmb分類名01.Text
            stri_cmbshubunn02 = F_照会_Tree_Cmb分類名02.Text
            stri_cmbshubunn03 = F_照会_Tree_Cmb分類名03.Text
            stri_cmbshubunn04 = F_照会_Tree_Cmb分類名04.Text
            stri_cmbshubunn05 = F_照会_Tree_Cmb分類名05.Text
            stri_Description = GF_禁止文字変換(F_照会_Tree_Txt説明.Text)
            intFollow = F_照会_Tree_Txt追番.Text

            ' A True result from the duplicate query blocks saving. The query receives the five
            ' classification names, the converted description, the serial number and this record's
            ' ID. The form entries stay so the user can change a classification or add a serial
            ' number.
            LS項目 = New cls照会("99999")
            Dim dw項目 As New DataTable
            If LS項目.getListQ_データ管理_ダブリチェック用( _
                    dw項目 _
                    , stri_cmbshubunn01 _
                    , stri_cmbshubunn02 _
                    , stri_cmbshubunn03 _
                    , stri_cmbshubunn04 _
                    , stri_cmbshubunn05 _
                    , stri_Description _
                    , intFollow _
                    , li_dataKeiriID) Then
                Call GS_ERRMSG("入力チェック　Tree登録処理", "既に同じ名前で登録されているものがあります。登録が必要な場合、分類を変えるか・追番を振ってください。")
                入力チェック = "ERR"
                Exit Function
            End If

        Catch ex As Exception
            '終了処理
            入力チェック = "ERR"
            ' Any exception during the checks returns "ERR" after the cursor reset and message.
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "入力チェック　Tree登録処理", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try

    End Function

End Module
