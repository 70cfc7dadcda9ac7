''' <summary>
''' Resets the tree-inquiry screen's input controls and viewers to a blank new-entry state.
''' GS_クリアー処理 is the full reset: it clears the old and new sets, the image fields and selected image
''' index, and the data type, remarks and five classification combos unless the matching checkbox is
''' ticked. It then refills the combos, switches the labels to new-entry mode, frees ImageKit1 and
''' hides the viewers. GS_クリアー処理_ListBox is a lighter variant that first ticks every keep-checkbox,
''' so data type and classifications survive, and leaves the image controls alone. GS_クリアー処理_RESET
''' only unloads the browser and media player and hides the viewers and the print and image buttons.
''' </summary>
Module MD_TreeAdd_クリアー処理

#Region "クリアー処理"
    ''' <summary>
    ''' If any step throws, the later steps are skipped and the form is left only partly cleared;
    ''' the catch just restores the cursor and shows the message captioned with this method's name.
    ''' </summary>
    Public Sub GS_クリアー処理()
        Try
            Call GS_OLD_クリアーセット()
            Call GS_NEW_クリアーセット()
            '
            G_SelectedImageIndex = 0

            ' Numeric fields are reset by assigning 0, which Visual Basic turns into the text "0"
            ' rather than an empty box.
            F_照会_Tree_Txt画像サイズ.Text = 0
            F_照会_Tree_Txt画像縦横.Text = ""
            F_照会_Tree_Chk画像削除.Checked = False
            F_照会_Tree_Chk画像編集.Checked = False

            F_照会_Tree_Txtデータ管理ID.Text = 0

            ' A ticked checkbox means keep: the empty Then branch leaves the data type as it is,
            ' and only an unticked box clears it.
            If F_照会_Tree_Chkデータ種類.Checked = True Then
            Else
                F_照会_Tree_Cmbデータ種類.Text = ""
            End If

            F_照会_Tree_Txt説明.Text = ""

            If F_照会_Tree_Chk備考.Checked = True Then
            Else
                F_照会_Tree_Txt備考.Text = ""
            End If

            F_照会_Tree_Txt保管場所.Text = ""

            ' The same keep rule applies to each of the five classification combos, 01 to 05, each
            ' with its own checkbox.
            If F_照会_Tree_Chk分類01.Checked = True Then
            Else
                F_照会_Tree_Cmb分類名01.Text = ""
            End If
            If F_照会_Tree_Chk分類02.Checked = True Then
            Else
                F_照会_Tree_Cmb分類名02.Text = ""
            End If
            If F_照会_Tree_Chk分類03.Checked = True Then
            Else
                F_照会_Tree_Cmb分類名03.Text = ""
            End If
            If F_照会_Tree_Chk分類04.Checked = True Then
            Else
                F_照会_Tree_Cmb分類名04.Text = ""
            End If
            If F_照会_Tree_Chk分類05.Checked = True Then
            Else
                F_照会_Tree_Cmb分類名05.Text = ""
            End If

            F_照会_Tree_Chkスキャナー取り込み区分.Checked = False

            F_照会_Tree_Txt追番.Text = 0

            F_照会_Tree_TxtアイコンID.Text = 0

            'コンボボックス内容
            GS_データ種類_コンボボックス(F_照会_Tree_Cmbデータ種類)
            GS_分類名_コンボボックス(F_照会_Tree_Cmb分類名01, F_照会_Tree_Cmb分類名02, F_照会_Tree_Cmb分類名03, F_照会_Tree_Cmb分類名04, F_照会_Tree_Cmb分類名05)

            ' The label text, its blue background and the register button's caption are set
            ' together to show new-entry mode.
            F_照会_Tree_Lbl_AddCheng.Text = "新規入力"
            F_照会_Tree_B_登録.Text = "新規登録"
            F_照会_Tree_Lbl_AddCheng.BackColor = Color.Blue

            F_照会_Tree_ListBox1.BackColor = Color.White

            F_照会_Tree_TreeView1.BackColor = Color.White
            F_照会_Tree_TreeView1.LineColor = Color.Black

            F_照会_Tree_WebBrowser.Visible = False

            F_照会_Tree_AxWindowsMediaPlayer1.Visible = False

            F_照会_Tree_PictureBox1.Visible = False

            ' Only the full reset frees and hides ImageKit1 and hides PictureBox1; the ListBox
            ' variant leaves both as they are.
            Call GS_ImageKit1_FreeMemory(F_照会_Tree_ImageKit1)

            F_照会_Tree_ImageKit1.Visible = False

            '保管場所 ファイルパス設定するところ
            F_照会_Tree_B_保管場所.Enabled = True
            F_照会_Tree_Txt保管場所.Enabled = True
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_クリアー処理", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
#End Region

#Region "クリアー処理_ListBox用"
    Public Sub GS_クリアー処理_ListBox()
        Try
            ' Ticking these six checkboxes first means the If blocks below never clear the data
            ' type or classifications; only remarks still depend on the user's own tick, since
            ' Chk備考 is not set here.
            F_照会_Tree_Chkデータ種類.Checked = True
            F_照会_Tree_Chk分類01.Checked = True
            F_照会_Tree_Chk分類02.Checked = True
            F_照会_Tree_Chk分類03.Checked = True
            F_照会_Tree_Chk分類04.Checked = True
            F_照会_Tree_Chk分類05.Checked = True

            If F_照会_Tree_Chkデータ種類.Checked = True Then
            Else
                F_照会_Tree_Cmbデータ種類.Text = ""
            End If

            If F_照会_Tree_Chk分類01.Checked = True Then
            Else
                F_照会_Tree_Cmb分類名01.Text = ""
            End If
            If F_照会_Tree_Chk分類02.Checked = True Then
            Else
                F_照会_Tree_Cmb分類名02.Text = ""
            End If
            If F_照会_Tree_Chk分類03.Checked = True Then
            Else
                F_照会_Tree_Cmb分類名03.Text = ""
            End If
            If F_照会_Tree_Chk分類04.Checked = True Then
            Else
                F_照会_Tree_Cmb分類名04.Text = ""
            End If
            If F_照会_Tree_Chk分類05.Checked = True Then
            Else
                F_照会_Tree_Cmb分類名05.Text = ""
            End If

            F_照会_Tree_Txtデータ管理ID.Text = 0
            F_照会_Tree_Txt説明.Text = ""

            If F_照会_Tree_Chk備考.Checked = True Then
            Else
                F_照会_Tree_Txt備考.Text = ""
            End If

            F_照会_Tree_Txt保管場所.Text = ""
            F_照会_Tree_Chkスキャナー取り込み区分.Checked = False

            F_照会_Tree_Txt追番.Text = 0
            F_照会_Tree_TxtアイコンID.Text = 0

            'コンボボックス内容
            GS_データ種類_コンボボックス(F_照会_Tree_Cmbデータ種類)
            GS_分類名_コンボボックス(F_照会_Tree_Cmb分類名01, F_照会_Tree_Cmb分類名02, F_照会_Tree_Cmb分類名03, F_照会_Tree_Cmb分類名04, F_照会_Tree_Cmb分類名05)

            F_照会_Tree_Lbl_AddCheng.Text = "新規入力"
            F_照会_Tree_B_登録.Text = "新規登録"
            F_照会_Tree_Lbl_AddCheng.BackColor = Color.Blue

            F_照会_Tree_ListBox1.BackColor = Color.White

            F_照会_Tree_TreeView1.BackColor = Color.White
            F_照会_Tree_TreeView1.LineColor = Color.Black

            F_照会_Tree_WebBrowser.Visible = False
            F_照会_Tree_AxWindowsMediaPlayer1.Visible = False
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_クリアー処理_ListBox", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
#End Region

#Region "クリアー処理_初期処理"
    Public Sub GS_クリアー処理_RESET()
        Try
            ' Navigating to about:blank and closing the player unloads their content before the
            ' controls are hidden, so hidden media does not keep playing.
            Call F_照会_Tree_WebBrowser.Navigate("about:blank") 'Webブラウザー
            Call F_照会_Tree_AxWindowsMediaPlayer1.close() 'Windows Media Player

            F_照会_Tree_WebBrowser.Visible = False
            F_照会_Tree_AxWindowsMediaPlayer1.Visible = False
            F_照会_Tree_PictureBox1.Visible = False
            F_照会_Tree_ImageKit1.Visible = False

            ' The four paper-size print buttons and the image and web-print buttons are hidden
            ' together with the viewers.
            F_照会_Tree_B_印刷A4.Visible = False
            F_照会_Tree_B_印刷B5.Visible = False
            F_照会_Tree_B_印刷B4.Visible = False
            F_照会_Tree_B_印刷A3.Visible = False

            F_照会_Tree_B_画像表示.Visible = False
            F_照会_Tree_Chk虫眼鏡.Visible = False
            F_照会_Tree_B_画像編集.Visible = False
            F_照会_Tree_B_Web印刷設定.Visible = False
            F_照会_Tree_B_Web印刷.Visible = False
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_クリアー処理_RESET", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
#End Region

End Module
