''' <summary>
''' Handles a node selection in the F_照会_Tree tree view. It highlights the chosen node, clears the
''' form, and then either fills the category fields from the node's path or loads a stored record
''' and shows its file. GS_TreeView1_Node選択 is the entry point. A Tag of "0" or "-1" marks a node
''' without a record, and any other Tag is used as the record ID. For a record, KEY_検出 calls
''' GS_データ管理登録_Get to fill the fields from the database, then ファイル内容 to pick a viewer by the file's
''' extension. These steps share module-level globals, chiefly G_データ管理_データ管理ID and
''' G_SelectedImageIndex, so both must be set before KEY_検出 runs.
''' </summary>
Module MD_Tree選択
    ''' <summary>
    ''' Text of the most recently selected node, stored at the start of every selection.
    ''' </summary>
    Public G_e_Node_Text As String
    ''' <summary>
    ''' Viewer name taken from G_拡張子_処理 by ファイル内容, such as "WebBrowser" or "ImageKit". It changes
    ''' only when the file has a usable extension and no error image index.
    ''' </summary>
    Public G_F_照会_Tree_処理 As String
    ''' <summary>
    ''' Zero for nodes without a record; otherwise the node's SelectedImageIndex. ファイル内容 compares it
    ''' with G_Idx_Err + 1 to decide that no viewer is shown.
    ''' </summary>
    Public G_SelectedImageIndex As Integer

    ''' <summary>
    ''' Description as it was when the record was loaded, kept apart from the editable text box. It
    ''' is cleared for nodes without a record.
    ''' </summary>
    Public G_F_照会_Tree_説明_選択時 As String
    '---------------------------------------------------------------------------------------------------------------
    Public Sub GS_TreeView1_Node選択(ByVal sender As System.Object, ByVal L_Node As System.Windows.Forms.TreeNode)
        ' Order matters here. Colours are reset across the tree before the new node is
        ' highlighted. All fields and lock check boxes are cleared before either branch fills
        ' them, so nothing from the previous node survives. The Tag then decides the branch: "0"
        ' or "-1" fills fields from the path, and anything else is treated as a record ID.
        Try
            ' Group nodes leave this at zero; only the record branch below sets it, from the
            ' node's SelectedImageIndex.
            G_SelectedImageIndex = 0

            G_e_Node_Text = L_Node.Text
            ' Repaints the tree white on black first, so that only the node highlighted next
            ' stands out.
            Call TreeView1_Node_Color設定()
            L_Node.BackColor = Color.DodgerBlue
            L_Node.ForeColor = Color.White

            Call GS_クリアー処理()
            Call GS_クリアー処理_RESET()

            ' Image size shows 0 and the dimensions are blank until a record refills them through
            ' GS_データ管理登録_Get.
            F_照会_Tree_Txt画像サイズ.Text = 0
            F_照会_Tree_Txt画像縦横.Text = ""

            ' Delete and edit image choices are cleared so they never carry over to another node.
            F_照会_Tree_Chk画像削除.Checked = False
            F_照会_Tree_Chk画像編集.Checked = False

            Call GS_OLD_クリアーセット()
            Call GS_NEW_クリアーセット()

            Dim L_Count, L_g_count, L_g_countBuff As Integer

            ' All lock boxes are unchecked, so every Checked = False test below passes and each
            ' category, data type and remark field is overwritten for the new node.
            F_照会_Tree_Chk分類01.Checked = False
            F_照会_Tree_Chk分類02.Checked = False
            F_照会_Tree_Chk分類03.Checked = False
            F_照会_Tree_Chk分類04.Checked = False
            F_照会_Tree_Chk分類05.Checked = False
            F_照会_Tree_Chkデータ種類.Checked = False
            F_照会_Tree_Chk備考.Checked = False

            Dim L_Flg As Boolean
            L_Flg = True
            ' L_Flg is always True, so this is simply Tag = "0" Or Tag = "-1". Both mark nodes
            ' without a record, and "-1" also sends the last path segment into Txtグループ.
            If L_Flg = (L_Node.Tag = "0" Or L_Node.Tag = "-1") Then
                ' ID 0 means no record is selected.
                G_データ管理_データ管理ID = 0
                ' True Or ... makes this condition hold whatever the label shows.
                If True Or F_照会_Tree_Lbl_AddCheng.Text = "新規入力" Or F_照会_Tree_Lbl_AddCheng.Text = "複写入力" Then
                    ' L_Count counts the backslashes seen so far in FullPath. L_g_countBuff holds
                    ' the position of the previous one (0 before the first), so each segment
                    ' starts at L_g_countBuff + 1.
                    L_Count = 0
                    L_g_countBuff = 0
                    If F_照会_Tree_Chk分類01.Checked = False Then
                        F_照会_Tree_Cmb分類名01.Text = ""
                    End If
                    If F_照会_Tree_Chk分類02.Checked = False Then
                        F_照会_Tree_Cmb分類名02.Text = ""
                    End If
                    If F_照会_Tree_Chk分類03.Checked = False Then
                        F_照会_Tree_Cmb分類名03.Text = ""
                    End If
                    If F_照会_Tree_Chk分類04.Checked = False Then
                        F_照会_Tree_Cmb分類名04.Text = ""
                    End If
                    If F_照会_Tree_Chk分類05.Checked = False Then
                        F_照会_Tree_Cmb分類名05.Text = ""
                    End If
                    F_照会_Tree_Txtグループ.Text = ""

                    ' Walks FullPath one character at a time and, at each backslash, copies the
                    ' segment just ended into the category box for that depth. Example "A\B\C":
                    ' the backslash at 2 gives 分類名01 = Mid(path, 1, 1) = "A". The one at 4 gives
                    ' 分類名02 = Mid(path, 3, 1) = "B". The Select after the loop then puts "C" into
                    ' 分類名03.
                    For L_g_count = 1 To Len(L_Node.FullPath)
                        If Mid(L_Node.FullPath, L_g_count, 1) = "\" Then
                            L_Count = L_Count + 1
                            Select Case L_Count
                                Case 1
                                    ' For a "-1" node the group box gets everything after the
                                    ' previous backslash. Later passes and the final Select
                                    ' overwrite it, so it ends as the last segment while the
                                    ' category boxes stay empty.
                                    If L_Node.Tag = "-1" Then
                                        F_照会_Tree_Txtグループ.Text = Mid(L_Node.FullPath, L_g_countBuff + 1, Len(L_Node.FullPath) - L_g_countBuff)
                                    Else
                                        If F_照会_Tree_Chk分類01.Checked = False Then
                                            F_照会_Tree_Cmb分類名01.Text = Mid(L_Node.FullPath, L_g_countBuff + 1, L_g_count - L_g_countBuff - 1)
                                        End If
                                    End If
                                Case 2
                                    If L_Node.Tag = "-1" Then
                                        F_照会_Tree_Txtグループ.Text = Mid(L_Node.FullPath, L_g_countBuff + 1, Len(L_Node.FullPath) - L_g_countBuff)
                                    Else
                                        If F_照会_Tree_Chk分類02.Checked = False Then
                                            F_照会_Tree_Cmb分類名02.Text = Mid(L_Node.FullPath, L_g_countBuff + 1, L_g_count - L_g_countBuff - 1)
                                        End If
                                    End If
                                Case 3
                                    If L_Node.Tag = "-1" Then
                                        F_照会_Tree_Txtグループ.Text = Mid(L_Node.FullPath, L_g_countBuff + 1, Len(L_Node.FullPath) - L_g_countBuff)
                                    Else
                                        If F_照会_Tree_Chk分類03.Checked = False Then
                                            F_照会_Tree_Cmb分類名03.Text = Mid(L_Node.FullPath, L_g_countBuff + 1, L_g_count - L_g_countBuff - 1)
                                        End If
                                    End If
                                Case 4
                                    If L_Node.Tag = "-1" Then
                                        F_照会_Tree_Txtグループ.Text = Mid(L_Node.FullPath, L_g_countBuff + 1, Len(L_Node.FullPath) - L_g_countBuff)
                                    Else
                                        If F_照会_Tree_Chk分類04.Checked = False Then
                                            F_照会_Tree_Cmb分類名04.Text = Mid(L_Node.FullPath, L_g_countBuff + 1, L_g_count - L_g_countBuff - 1)
                                        End If
                                    End If
                                ' Unlike depths 1 to 4, the fifth backslash puts everything after
                                ' the fourth into 分類名05. Deeper levels therefore stay in that box,
                                ' e.g. "A\B\C\D\E\F" gives 分類名05 = "E\F".
                                Case 5
                                    If L_Node.Tag = "-1" Then
                                        F_照会_Tree_Txtグループ.Text = Mid(L_Node.FullPath, L_g_countBuff + 1, Len(L_Node.FullPath) - L_g_countBuff)
                                    Else
                                        If F_照会_Tree_Chk分類05.Checked = False Then
                                            F_照会_Tree_Cmb分類名05.Text = Mid(L_Node.FullPath, L_g_countBuff + 1, Len(L_Node.FullPath) - L_g_countBuff)
                                        End If
                                    End If
                                ' Beyond five backslashes only a "-1" node updates anything,
                                ' because category 5 already holds the remaining text.
                                Case Else
                                    If L_Node.Tag = "-1" Then
                                        F_照会_Tree_Txtグループ.Text = Mid(L_Node.FullPath, L_g_countBuff + 1, Len(L_Node.FullPath) - L_g_countBuff)
                                    End If
                            End Select
                            ' Remember this backslash so the next segment starts right after it.
                            L_g_countBuff = L_g_count
                        End If
                    Next

                    ' L_Count + 1 is the number of segments. The last segment has no closing
                    ' backslash, so the loop never copied it and it is handled here. A root node
                    ' with no backslash is case 1 and uses the whole path.
                    Select Case L_Count + 1
                        Case 1
                            If L_Node.Tag = "-1" Then
                                F_照会_Tree_Txtグループ.Text = Mid(L_Node.FullPath, L_g_countBuff + 1, Len(L_Node.FullPath) - L_g_countBuff)
                            Else
                                If F_照会_Tree_Chk分類01.Checked = False Then
                                    F_照会_Tree_Cmb分類名01.Text = Mid(L_Node.FullPath, L_g_countBuff + 1, Len(L_Node.FullPath) - L_g_countBuff)
                                End If
                            End If
                        Case 2
                            If L_Node.Tag = "-1" Then
                                F_照会_Tree_Txtグループ.Text = Mid(L_Node.FullPath, L_g_countBuff + 1, Len(L_Node.FullPath) - L_g_countBuff)
                            Else
                                If F_照会_Tree_Chk分類02.Checked = False Then
                                    F_照会_Tree_Cmb分類名02.Text = Mid(L_Node.FullPath, L_g_countBuff + 1, Len(L_Node.FullPath) - L_g_countBuff)
                                End If
                            End If
                        Case 3
                            If L_Node.Tag = "-1" Then
                                F_照会_Tree_Txtグループ.Text = Mid(L_Node.FullPath, L_g_countBuff + 1, Len(L_Node.FullPath) - L_g_countBuff)
                            Else
                                If F_照会_Tree_Chk分類03.Checked = False Then
                                    F_照会_Tree_Cmb分類名03.Text = Mid(L_Node.FullPath, L_g_countBuff + 1, Len(L_Node.FullPath) - L_g_countBuff)
                                End If
                            End If
                        Case 4
                            If L_Node.Tag = "-1" Then
                                F_照会_Tree_Txtグループ.Text = Mid(L_Node.FullPath, L_g_countBuff + 1, Len(L_Node.FullPath) - L_g_countBuff)
                            Else
                                If F_照会_Tree_Chk分類04.Checked = False Then
                                    F_照会_Tree_Cmb分類名04.Text = Mid(L_Node.FullPath, L_g_countBuff + 1, Len(L_Node.FullPath) - L_g_countBuff)
                                End If
                            End If
                        Case 5
                            If L_Node.Tag = "-1" Then
                                F_照会_Tree_Txtグループ.Text = Mid(L_Node.FullPath, L_g_countBuff + 1, Len(L_Node.FullPath) - L_g_countBuff)
                            Else
                                If F_照会_Tree_Chk分類05.Checked = False Then
                                    F_照会_Tree_Cmb分類名05.Text = Mid(L_Node.FullPath, L_g_countBuff + 1, Len(L_Node.FullPath) - L_g_countBuff)
                                End If
                            End If
                        ' Six or more segments: the tail is already in 分類名05 from the loop, so
                        ' only the group box of a "-1" node is set.
                        Case Else
                            If L_Node.Tag = "-1" Then
                                F_照会_Tree_Txtグループ.Text = Mid(L_Node.FullPath, L_g_countBuff + 1, Len(L_Node.FullPath) - L_g_countBuff)
                            End If
                    End Select
                End If

                ' Fields that only a stored record can fill are blanked for a node without a
                ' record.
                F_照会_Tree_Txt説明.Text = ""
                F_照会_Tree_Txt保管場所.Text = ""
                G_F_照会_Tree_説明_選択時 = ""
                If F_照会_Tree_Chkデータ種類.Checked = False Then
                    F_照会_Tree_Cmbデータ種類.Text = ""
                End If
                ' 追番 restarts at 0 because no record is selected.
                F_照会_Tree_Txt追番.Text = 0
                If F_照会_Tree_Chk備考.Checked = False Then
                    F_照会_Tree_Txt備考.Text = ""
                End If
                F_照会_Tree_Txt画像縦横.Text = ""

                ' Called only after every field holds its value for this node, the same point at
                ' which GS_データ管理登録_Get calls it.
                Call GS_OLD_MEセット()

                F_照会_Tree_ListBox1.BackColor = Color.White
                F_照会_Tree_TreeView1.BackColor = Color.White
                F_照会_Tree_TreeView1.LineColor = Color.Black
                Call GS_接続状況_REST()
                G_画像編集 = ""
            Else
                '-----------------------------------------------------------------------------------------
                '   接続状況をチェックする
                '-----------------------------------------------------------------------------------------
                If GF_接続状況_CHK(L_Node.Tag, "") = "OK" Then
                    ' Reached only when GF_接続状況_CHK returns "OK" for this Tag. Any other result
                    ' leaves the form in its cleared state.
                    G_画像編集 = ""

                    ' Both globals are set before KEY_検出 because the code it reaches reads them
                    ' rather than its argument. The queries use G_データ管理_データ管理ID and ファイル内容 tests
                    ' G_SelectedImageIndex. A Tag that does not convert to a number throws here
                    ' and ends in the message box below.
                    G_データ管理_データ管理ID = L_Node.Tag
                    G_SelectedImageIndex = L_Node.SelectedImageIndex
                    Call KEY_検出(G_データ管理_データ管理ID)
                End If
            End If

        Catch ex As Exception
            ' Any error restores the default cursor and shows the message titled with this
            ' method's name. Fields already changed before the error stay changed.
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_TreeView1_Node選択", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    '---------------------------------------------------------------------------------
    '   NODEのKEYから詳細データを追加する
    '---------------------------------------------------------------------------------
    Private Sub KEY_検出(ByVal L_データ管理ID As Long)
        ' Loads the record for the selected node and shows its file. The query runs against
        ' G_データ管理_データ管理ID, which the caller set to the same value as L_データ管理ID. When the query
        ' returns False nothing on the form changes. When it returns True, the form switches to
        ' change mode, GS_データ管理登録_Get fills the fields, and ファイル内容 receives the stored location
        ' read from the same row.
        Try
            Dim MB_List As cls照会 = New cls照会(9999999)
            Dim L_F_照会 As String
            Dim LDS_Note As DataTable
            LDS_Note = New DataTable

            If MB_List.getQ_データ管理_説明(LDS_Note, G_データ管理_データ管理ID) Then
                ' Change mode is set before GS_データ管理登録_Get, so the form shows it even if that call
                ' fails and reports its own message.
                F_照会_Tree_Lbl_AddCheng.Text = "変更入力"
                F_照会_Tree_Lbl_AddCheng.BackColor = Color.Red
                F_照会_Tree_B_登録.Text = "変更登録"

                Call GS_データ管理登録_Get()
                ' Rows(0) relies on a True result meaning at least one row. A null 保管場所 is
                ' treated as an empty path, as GS_データ管理登録_Get does.
                If LDS_Note.Rows(0).Item("保管場所") Is System.DBNull.Value Then
                    L_F_照会 = ""
                Else
                    L_F_照会 = LDS_Note.Rows(0).Item("保管場所")
                End If

                ' Must follow GS_データ管理登録_Get, because the ImageKit branch of ファイル内容 reads Txt保管場所,
                ' which that call fills.
                Call ファイル内容(L_F_照会)

                F_照会_Tree_ListBox1.BackColor = Color.White
                F_照会_Tree_TreeView1.LineColor = Color.Black
            End If


        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "KEY_検出", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    '---------------------------------------------------------------------------------
    '   ファイル内容
    '---------------------------------------------------------------------------------
    Public Sub ファイル内容(ByVal L_DATA As String)
        ' Chooses how to show the file at L_DATA. With a usable extension and no error image
        ' index, the handler name selects a browser, media player, ImageKit or PictureBox.
        ' Otherwise the error index hides every viewer, an address starting with HTTP opens in the
        ' browser, a .URL file goes to GF_URL_抽出, and anything else hides every viewer. Every
        ' branch that hides ImageKit1 also frees its memory.
        Try
            Dim L_F_照会 As String
            ' Runs before any test that reads the G_拡張子 values below.
            Call GS_TP_拡張子_READ(L_DATA)

            ' Upper-cased copy so the HTTP and .URL tests ignore case; L_DATA itself is passed on
            ' unchanged.
            L_F_照会 = UCase(L_DATA)

            ' The size box is hidden for every file and shown again only by the ImageKit branch.
            F_照会_Tree_画像サイズTextBox.Visible = False
            Call GS_クリアー処理_RESET()

            ' String comparison: only an extension that sorts after a single space passes, so a
            ' blank extension drops to the ElseIf tests.
            If G_拡張子 > " " And G_SelectedImageIndex <> G_Idx_Err + 1 Then
                G_F_照会_Tree_処理 = G_拡張子_処理

                ' Select Case True takes the first case that is True, so the Office-version case
                ' must stay before the plain "WebBrowser" case.
                Select Case True
                    ' An extension marked as not processable matches here and does nothing, so the
                    ' viewers stay as they were after GS_クリアー処理_RESET.
                    Case Not G_拡張子_処理可能
                    ' A browser file tied to an Office version that differs from the one
                    ' GF_officeVer判定 returns is not opened; every viewer is hidden instead.
                    Case G_F_照会_Tree_処理 = "WebBrowser" And G_拡張子_office_Ver > " " And GF_officeVer判定() <> G_拡張子_office_Ver
                        F_照会_Tree_WebBrowser.Visible = False
                        F_照会_Tree_AxWindowsMediaPlayer1.Visible = False
                        F_照会_Tree_PictureBox1.Visible = False
                        F_照会_Tree_ImageKit1.Visible = False
                        Call GS_ImageKit1_FreeMemory(F_照会_Tree_ImageKit1)
                    Case G_F_照会_Tree_処理 = "WebBrowser"
                        F_照会_Tree_WebBrowser.Navigate(L_DATA)

                        ' Print buttons appear only when the extension allows them.
                        If G_拡張子_印刷ボタン表示 = True Then
                            F_照会_Tree_B_Web印刷設定.Visible = True
                            F_照会_Tree_B_Web印刷.Visible = True
                        End If
                        F_照会_Tree_WebBrowser.Visible = True

                        F_照会_Tree_AxWindowsMediaPlayer1.Visible = False
                        F_照会_Tree_PictureBox1.Visible = False
                        F_照会_Tree_ImageKit1.Visible = False
                        Call GS_ImageKit1_FreeMemory(F_照会_Tree_ImageKit1)
                    Case G_F_照会_Tree_処理 = "MediaPlayer"
                        F_照会_Tree_WebBrowser.Visible = False
                        F_照会_Tree_AxWindowsMediaPlayer1.URL = L_DATA
                        F_照会_Tree_AxWindowsMediaPlayer1.Visible = True
                        F_照会_Tree_PictureBox1.Visible = False

                        F_照会_Tree_ImageKit1.Visible = False
                        Call GS_ImageKit1_FreeMemory(F_照会_Tree_ImageKit1)
                    Case G_F_照会_Tree_処理 = "ImageKit"
                        F_照会_Tree_B_画像表示.Visible = True
                        F_照会_Tree_Chk虫眼鏡.Visible = True
                        F_照会_Tree_WebBrowser.Visible = False
                        F_照会_Tree_AxWindowsMediaPlayer1.Visible = False
                        F_照会_Tree_PictureBox1.Visible = False
                        F_照会_Tree_ImageKit1.Visible = True

                        ' Loads from Txt保管場所 rather than L_DATA. The two match when called from
                        ' KEY_検出, but a caller passing another path would still get the text box's
                        ' file here.
                        Call GF_画像読み込み処理(F_照会_Tree_Txt保管場所.Text, F_照会_Tree_ImageKit1)

                        ' Image editing is offered only when both the input and the scanner check
                        ' boxes are ticked.
                        If F_照会_Tree_Chk入力.Checked = True And F_照会_Tree_Chkスキャナー取り込み区分.Checked = True Then
                            F_照会_Tree_B_画像編集.Visible = True
                        End If
                        F_照会_Tree_画像サイズTextBox.Visible = True
                        Call GS_画像_サイズ(F_照会_Tree_Txt保管場所.Text, F_照会_Tree_画像サイズTextBox)

                        If G_拡張子_印刷ボタン表示 = True Then
                            F_照会_Tree_B_印刷A4.Visible = True
                            F_照会_Tree_B_印刷B5.Visible = True
                            F_照会_Tree_B_印刷B4.Visible = True
                            F_照会_Tree_B_印刷A3.Visible = True
                        End If

                    Case G_F_照会_Tree_処理 = "Picture"
                        F_照会_Tree_WebBrowser.Visible = False
                        F_照会_Tree_AxWindowsMediaPlayer1.Visible = False
                        F_照会_Tree_PictureBox1.Visible = True
                        ' PictureBox.Load reads the file synchronously; a missing or unreadable
                        ' file throws and ends in the message box below.
                        F_照会_Tree_PictureBox1.Load(L_DATA)
                        F_照会_Tree_PictureBox1.SizeMode = PictureBoxSizeMode.Zoom
                        F_照会_Tree_ImageKit1.Visible = False
                        Call GS_ImageKit1_FreeMemory(F_照会_Tree_ImageKit1)
                        If G_拡張子_印刷ボタン表示 = True Then
                            F_照会_Tree_B_印刷A4.Visible = True
                            F_照会_Tree_B_印刷B5.Visible = True
                            F_照会_Tree_B_印刷B4.Visible = True
                            F_照会_Tree_B_印刷A3.Visible = True
                        End If

                End Select

            ElseIf G_SelectedImageIndex = (G_Idx_Err + 1) Then
                ' An error image index hides every viewer, whether or not the extension was
                ' usable.
                F_照会_Tree_WebBrowser.Visible = False
                F_照会_Tree_AxWindowsMediaPlayer1.Visible = False
                F_照会_Tree_PictureBox1.Visible = False
                F_照会_Tree_ImageKit1.Visible = False
                Call GS_ImageKit1_FreeMemory(F_照会_Tree_ImageKit1)
            ElseIf UCase(Mid(L_F_照会, 1, 4)) = "HTTP" Then
                F_照会_Tree_WebBrowser.Navigate(L_DATA)

                F_照会_Tree_B_Web印刷設定.Visible = True
                F_照会_Tree_B_Web印刷.Visible = True
                F_照会_Tree_WebBrowser.Visible = True

                F_照会_Tree_AxWindowsMediaPlayer1.Visible = False
                F_照会_Tree_PictureBox1.Visible = False
                F_照会_Tree_ImageKit1.Visible = False
                Call GS_ImageKit1_FreeMemory(F_照会_Tree_ImageKit1)
            ElseIf UCase(Right(L_F_照会, 4)) = ".URL" Then
                F_照会_Tree_B_Web印刷設定.Visible = True
                F_照会_Tree_B_Web印刷.Visible = True
                Call GF_URL_抽出(L_DATA)
            Else
                ' Any other location without a usable extension shows no viewer.
                F_照会_Tree_WebBrowser.Visible = False
                F_照会_Tree_AxWindowsMediaPlayer1.Visible = False
                F_照会_Tree_PictureBox1.Visible = False

                F_照会_Tree_ImageKit1.Visible = False
                Call GS_ImageKit1_FreeMemory(F_照会_Tree_ImageKit1)
            End If

        Catch ex As Exception
            ' Caught here, so a file that fails to load leaves the rest of the selection in place.
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "ファイル内容", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub
    '---------------------------------------------------------------------------------------------------------------
    Private Sub TreeView1_Node_Color設定()
        ' Resets every node to a white background and black text, so the previous highlight is
        ' removed. It walks six nested levels of Nodes by index. Nodes below the sixth level are
        ' not visited and keep whatever colours they have.
        Try
            Dim L_Count, L_Count_Ful, L_Count_Inc, L_Count_Sub1, L_Count_Sub2, L_Count_Sub3 As Integer

            For L_Count = 0 To F_照会_Tree_TreeView1.Nodes.Count - 1
                F_照会_Tree_TreeView1.Nodes(L_Count).BackColor = Color.White
                F_照会_Tree_TreeView1.Nodes(L_Count).ForeColor = Color.Black

                For L_Count_Ful = 0 To F_照会_Tree_TreeView1.Nodes(L_Count).Nodes.Count - 1
                    F_照会_Tree_TreeView1.Nodes(L_Count).Nodes(L_Count_Ful).BackColor = Color.White
                    F_照会_Tree_TreeView1.Nodes(L_Count).Nodes(L_Count_Ful).ForeColor = Color.Black

                    For L_Count_Inc = 0 To F_照会_Tree_TreeView1.Nodes(L_Count).Nodes(L_Count_Ful).Nodes.Count - 1
                        F_照会_Tree_TreeView1.Nodes(L_Count).Nodes(L_Count_Ful).Nodes(L_Count_Inc).BackColor = Color.White
                        F_照会_Tree_TreeView1.Nodes(L_Count).Nodes(L_Count_Ful).Nodes(L_Count_Inc).ForeColor = Color.Black

                        For L_Count_Sub1 = 0 To F_照会_Tree_TreeView1.Nodes(L_Count).Nodes(L_Count_Ful).Nodes(L_Count_Inc).Nodes.Count - 1
                            F_照会_Tree_TreeView1.Nodes(L_Count).Nodes(L_Count_Ful).Nodes(L_Count_Inc).Nodes(L_Count_Sub1).BackColor = Color.White
                            F_照会_Tree_TreeView1.Nodes(L_Count).Nodes(L_Count_Ful).Nodes(L_Count_Inc).Nodes(L_Count_Sub1).ForeColor = Color.Black

                            For L_Count_Sub2 = 0 To F_照会_Tree_TreeView1.Nodes(L_Count).Nodes(L_Count_Ful).Nodes(L_Count_Inc).Nodes(L_Count_Sub1).Nodes.Count - 1
                                F_照会_Tree_TreeView1.Nodes(L_Count).Nodes(L_Count_Ful).Nodes(L_Count_Inc).Nodes(L_Count_Sub1).Nodes(L_Count_Sub2).BackColor = Color.White
                                F_照会_Tree_TreeView1.Nodes(L_Count).Nodes(L_Count_Ful).Nodes(L_Count_Inc).Nodes(L_Count_Sub1).Nodes(L_Count_Sub2).ForeColor = Color.Black

                                For L_Count_Sub3 = 0 To F_照会_Tree_TreeView1.Nodes(L_Count).Nodes(L_Count_Ful).Nodes(L_Count_Inc).Nodes(L_Count_Sub1).Nodes(L_Count_Sub2).Nodes.Count - 1
                                    F_照会_Tree_TreeView1.Nodes(L_Count).Nodes(L_Count_Ful).Nodes(L_Count_Inc).Nodes(L_Count_Sub1).Nodes(L_Count_Sub2).Nodes(L_Count_Sub3).BackColor = Color.White
                                    F_照会_Tree_TreeView1.Nodes(L_Count).Nodes(L_Count_Ful).Nodes(L_Count_Inc).Nodes(L_Count_Sub1).Nodes(L_Count_Sub2).Nodes(L_Count_Sub3).ForeColor = Color.Black
                                Next

                            Next

                        Next
                    Next
                Next
            Next
        Catch ex As Exception
            ' A failure here is reported, but GS_TreeView1_Node選択 still goes on to highlight the
            ' node and clear the form.
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "TreeView1_Node_Color設定", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    '---------------------------------------------------------------------------------------------------------------
    Public Sub GS_データ管理登録_Get()
        ' Fills the form from record G_データ管理_データ管理ID and refreshes the data type and category
        ' combo boxes. Each category, the data type and the remark are written only when their
        ' lock check box is clear. For a category, a 分類ID of 0 shows the free-text グループ column
        ' (empty if null); any other ID shows the 分類名 column. The combo refresh and GS_OLD_MEセット
        ' run even when the query finds nothing.
        Try
            Dim MC_Note As cls照会
            Dim LDS_Note As DataTable

            MC_Note = New cls照会(G_データ管理_データ管理ID)
            LDS_Note = New DataTable

            If MC_Note.getQ_データ管理_説明(LDS_Note, G_データ管理_データ管理ID) Then

                F_照会_Tree_Txtデータ管理ID.Text = LDS_Note.Rows(0).Item("データ管理ID")

                If F_照会_Tree_Chk分類01.Checked = False Then
                    ' Example: 分類ID01 = 0 with グループ01 = "X" shows "X", while 分類ID01 = 3 shows
                    ' 分類名01 whatever グループ01 holds.
                    If LDS_Note.Rows(0).Item("分類ID01") = 0 Then
                        If LDS_Note.Rows(0).Item("グループ01") Is System.DBNull.Value Then
                            F_照会_Tree_Cmb分類名01.Text = ""
                        Else
                            F_照会_Tree_Cmb分類名01.Text = LDS_Note.Rows(0).Item("グループ01")
                        End If
                    Else
                        F_照会_Tree_Cmb分類名01.Text = LDS_Note.Rows(0).Item("分類名01")
                    End If
                End If

                If F_照会_Tree_Chk分類02.Checked = False Then
                    If LDS_Note.Rows(0).Item("分類ID02") = 0 Then
                        If LDS_Note.Rows(0).Item("グループ02") Is System.DBNull.Value Then
                            F_照会_Tree_Cmb分類名02.Text = ""
                        Else
                            F_照会_Tree_Cmb分類名02.Text = LDS_Note.Rows(0).Item("グループ02")
                        End If
                    Else
                        F_照会_Tree_Cmb分類名02.Text = LDS_Note.Rows(0).Item("分類名02")
                    End If
                End If

                If F_照会_Tree_Chk分類03.Checked = False Then
                    If LDS_Note.Rows(0).Item("分類ID03") = 0 Then
                        If LDS_Note.Rows(0).Item("グループ03") Is System.DBNull.Value Then
                            F_照会_Tree_Cmb分類名03.Text = ""
                        Else
                            F_照会_Tree_Cmb分類名03.Text = LDS_Note.Rows(0).Item("グループ03")
                        End If
                    Else
                        F_照会_Tree_Cmb分類名03.Text = LDS_Note.Rows(0).Item("分類名03")
                    End If
                End If
                If F_照会_Tree_Chk分類04.Checked = False Then
                    If LDS_Note.Rows(0).Item("分類ID04") = 0 Then
                        If LDS_Note.Rows(0).Item("グループ04") Is System.DBNull.Value Then
                            F_照会_Tree_Cmb分類名04.Text = ""
                        Else
                            F_照会_Tree_Cmb分類名04.Text = LDS_Note.Rows(0).Item("グループ04")
                        End If
                    Else
                        F_照会_Tree_Cmb分類名04.Text = LDS_Note.Rows(0).Item("分類名04")
                    End If
                End If
                If F_照会_Tree_Chk分類05.Checked = False Then
                    If LDS_Note.Rows(0).Item("分類ID05") = 0 Then
                        If LDS_Note.Rows(0).Item("グループ05") Is System.DBNull.Value Then
                            F_照会_Tree_Cmb分類名05.Text = ""
                        Else
                            F_照会_Tree_Cmb分類名05.Text = LDS_Note.Rows(0).Item("グループ05")
                        End If
                    Else
                        F_照会_Tree_Cmb分類名05.Text = LDS_Note.Rows(0).Item("分類名05")
                    End If
                End If

                If F_照会_Tree_Chkデータ種類.Checked = False Then
                    F_照会_Tree_Cmbデータ種類.Text = LDS_Note.Rows(0).Item("データ種類")
                End If

                If F_照会_Tree_Chk備考.Checked = False Then
                    If LDS_Note.Rows(0).Item("備考") Is System.DBNull.Value Then
                        F_照会_Tree_Txt備考.Text = ""
                    Else
                        F_照会_Tree_Txt備考.Text = LDS_Note.Rows(0).Item("備考")
                    End If
                End If


                F_照会_Tree_Txt追番.Text = LDS_Note.Rows(0).Item("追番")

                ' The description goes both into the text box and into G_F_照会_Tree_説明_選択時, which
                ' keeps the loaded value after the box is edited.
                If LDS_Note.Rows(0).Item("説明") Is System.DBNull.Value Then
                    F_照会_Tree_Txt説明.Text = ""
                    G_F_照会_Tree_説明_選択時 = ""
                Else
                    F_照会_Tree_Txt説明.Text = LDS_Note.Rows(0).Item("説明")
                    G_F_照会_Tree_説明_選択時 = LDS_Note.Rows(0).Item("説明")
                End If


                If LDS_Note.Rows(0).Item("画像縦横") Is System.DBNull.Value Then
                    F_照会_Tree_Txt画像縦横.Text = ""
                Else
                    F_照会_Tree_Txt画像縦横.Text = LDS_Note.Rows(0).Item("画像縦横")
                End If

                If LDS_Note.Rows(0).Item("保管場所") Is System.DBNull.Value Then
                    F_照会_Tree_Txt保管場所.Text = ""
                Else
                    F_照会_Tree_Txt保管場所.Text = LDS_Note.Rows(0).Item("保管場所")
                End If

                ' The column value becomes the check box state, which decides below whether the
                ' storage location can be edited.
                F_照会_Tree_Chkスキャナー取り込み区分.Checked = LDS_Note.Rows(0).Item("スキャナー取り込み区分")


                If LDS_Note.Rows(0).Item("グループ") Is System.DBNull.Value Then
                    F_照会_Tree_Txtグループ.Text = ""
                Else
                    F_照会_Tree_Txtグループ.Text = LDS_Note.Rows(0).Item("グループ")
                End If
                ' Runs after all fields are set; it runs again after the If, so a found record
                ' triggers it twice.
                Call GS_OLD_MEセット()
                '----------------------------------------------------------------------------------------------------------------
                If F_照会_Tree_Chkスキャナー取り込み区分.Checked = True Then
                    ' Scanned entries keep their storage location locked by disabling both the
                    ' button and the text box; other records re-enable both.
                    F_照会_Tree_B_保管場所.Enabled = False
                    F_照会_Tree_Txt保管場所.Enabled = False
                Else
                    F_照会_Tree_B_保管場所.Enabled = True
                    F_照会_Tree_Txt保管場所.Enabled = True
                End If
                '----------------------------------------------------------------------------------------------------------------
                F_照会_Tree_TxtアイコンID.Text = LDS_Note.Rows(0).Item("アイコンID")
            End If

            ' Runs whether or not the query found a row.
            Call GS_OLD_MEセット()
            'GS_データ種類_コンボボックス
            Call GS_データ種類_コンボボックス(F_照会_Tree_Cmbデータ種類)

            'GS_分類名_コンボボックス
            Call GS_分類名_コンボボックス(F_照会_Tree_Cmb分類名01, F_照会_Tree_Cmb分類名02, F_照会_Tree_Cmb分類名03, F_照会_Tree_Cmb分類名04, F_照会_Tree_Cmb分類名05)
        Catch ex As Exception
            ' Caught here, so KEY_検出 still goes on to call ファイル内容 after a failure in this method.
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_データ管理登録_Get", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
End Module
