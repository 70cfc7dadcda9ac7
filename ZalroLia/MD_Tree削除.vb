''' <summary>
''' Removes document registrations from the tree view screen after a Yes/No prompt, either one data
''' node at a time or every record under a chosen classification path. Both public routines delete
''' the database rows through clsT_データ管理 and delete scanner-captured PNG images only when
''' 保管場所_画像データ削除 answers "削除". They then clear the form fields and prune empty tree nodes. The
''' single-item path reads its inputs from the selected node and form controls, and may put the
''' file's dataset name back into ListBox1. The classification path builds one SQL WHERE fragment
''' that is used both to find images and to delete rows, so images are handled first.
''' </summary>
Module MD_Tree削除
    ''' <summary>
    ''' Deletes the record whose ID is held in G_データ管理_データ管理ID, so the tree selection and the form
    ''' fields must already describe that same record.
    ''' </summary>
    Public Sub GS_Tree_削除処理()
        Try
            Dim clsT_データ管理 As New clsT_データ管理(G_データ管理_データ管理ID)
            Dim wstr保管場所 As String
            ' Tags "0" and "-1" mark classification nodes, not data, so they are refused here.
            ' SelectedNode is read without a Nothing check, so a node is assumed to be selected.
            If F_照会_Tree_TreeView1.SelectedNode.Tag = "0" Or F_照会_Tree_TreeView1.SelectedNode.Tag = "-1" Then
                GS_ERRMSG("GS_Tree_削除処理", "登録解除するデータが選択されていません。分類を選択されています。")
                Exit Sub
            ElseIf F_照会_Tree_Txtデータ管理ID.Text = 0 Then
                GS_ERRMSG("GS_Tree_削除処理", "登録解除するデータが選択されていません。")
                Exit Sub
            End If
            Dim wstrMsg
            ' The warning about scanner images appears only when the scanner-capture box is
            ' ticked, which is also one of the conditions for deleting the image below.
            If F_照会_Tree_Chkスキャナー取り込み区分.Checked = True Then
                wstrMsg = "説明=「" & F_照会_Tree_Txt説明.Text & "」を登録解除します。" & ControlChars.Cr &
                            "同時にスキャナーからの取り込み画像も削除されます。よろしいですか？"
            Else
                wstrMsg = "説明=「" & F_照会_Tree_Txt説明.Text & "」を登録解除してもよろしいですか？　(ファイルは削除されません。)"
            End If
            ' Button2 (No) is the default, so pressing Enter does not delete anything.
            If MessageBox.Show(G_Form_Tree_Msg, wstrMsg, " ", MessageBoxButtons.YesNo,
                            MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
                Call GS_画像パラメータ_SET1()
                ' The path is saved before the delete and the form clear, so the list-box step and
                ' the image step still have it.
                wstr保管場所 = F_照会_Tree_Txt保管場所.Text
                If clsT_データ管理.deleteデータ管理() Then
                    ' The node leaves the tree only after the database delete reports success.
                    F_照会_Tree_TreeView1.SelectedNode.Remove()
                    Call ListBox1_追加(wstr保管場所)
                    Call GS_MSG("登録解除しました。")
                    ' VB And does not short-circuit, so the storage check always runs. The image
                    ' is deleted only when all three tests hold; for example, "…\scan01.png" ends
                    ' in "png", which upper-cases to "PNG".
                    If 保管場所_画像データ削除(wstr保管場所, G_データ管理_データ管理ID) = "削除" And Microsoft.VisualBasic.UCase(Microsoft.VisualBasic.Right(wstr保管場所, 3)) = "PNG" And F_照会_Tree_Chkスキャナー取り込み区分.Checked = True Then
                        Call GS_画像削除_処理(wstr保管場所)
                        F_照会_Tree_Chk画像削除.Checked = False
                    End If
                    Call GS_クリアー処理() '項目クリアー
                    Call GS_クリアー処理_RESET()
                End If
                ' Runs whether or not the delete succeeded, pruning classification nodes left
                ' without children.
                Call GS_TreeView1_子Node無し_消去()
            End If
            ' The selection is cleared even when the user answered No.
            F_照会_Tree_TreeView1.SelectedNode = Nothing
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_Tree_削除処理", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Puts the deleted file's dataset name back into ListBox1 only when the registered-file box is
    ''' ticked, the directory list is showing that file's folder, and the name is not listed yet.
    ''' </summary>
    Private Sub ListBox1_追加(L_保管場所 As String)
        Try
            If F_照会_Tree_Chk登録ファイル.Checked = False Then Exit Sub
            Dim Ws_データセット As String
            Dim i As Integer
            Dim Flag As String
            Dim wstrフォルダ As String = GF_フォルダ_抽出(L_保管場所)
            Ws_データセット = GF_データセット_抽出(L_保管場所)
            ' An empty string sorts below " ", so an empty folder or dataset name stops here.
            If wstrフォルダ < " " Then
                Exit Sub
            End If
            If Ws_データセット < " " Then
                Exit Sub
            End If
            If F_照会_Tree_lstDirList.Path <> wstrフォルダ Then
                Exit Sub
            End If
            Flag = "OFF"
            ' Linear search for a duplicate; setting i to Count ends the loop after the first
            ' match.
            For i = 0 To F_照会_Tree_ListBox1.Items.Count - 1
                If F_照会_Tree_ListBox1.Items(i) = Ws_データセット Then
                    Flag = "ON"
                    i = F_照会_Tree_ListBox1.Items.Count
                End If
            Next
            If Flag = "OFF" Then
                F_照会_Tree_ListBox1.Items.Add(Ws_データセット)
            End If
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "ListBox1_追加", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Deletes every record under the classification chosen in the five combo boxes.
    ''' </summary>
    Public Sub GS_TreeAdd_分類単位削除処理()
        Try
            Dim clsT_データ管理 As New clsT_データ管理(G_データ管理_データ管理ID)
            If IsNothing(F_照会_Tree_TreeView1.SelectedNode) Then
                GS_ERRMSG("GS_TreeAdd_分類単位削除処理", "登録解除する分類が選択されていません。")
                Exit Sub
            ElseIf F_照会_Tree_TreeView1.SelectedNode.Tag = "0" Then
            Else
                GS_ERRMSG("GS_TreeAdd_分類単位削除処理", "登録解除する分類が選択されていません。分類を選択されています。")
                Exit Sub
            End If
            ' Builds the path shown in the prompt; for example, combos "A", "B", blank, blank,
            ' blank give "A→B".
            Dim wstr単位分類 = ""
            If F_照会_Tree_Cmb分類名01.Text > " " Then
                wstr単位分類 = wstr単位分類 & F_照会_Tree_Cmb分類名01.Text
            End If
            If F_照会_Tree_Cmb分類名02.Text > " " Then
                wstr単位分類 = wstr単位分類 & "→" & F_照会_Tree_Cmb分類名02.Text
            End If
            If F_照会_Tree_Cmb分類名03.Text > " " Then
                wstr単位分類 = wstr単位分類 & "→" & F_照会_Tree_Cmb分類名03.Text
            End If
            If F_照会_Tree_Cmb分類名04.Text > " " Then
                wstr単位分類 = wstr単位分類 & "→" & F_照会_Tree_Cmb分類名04.Text
            End If
            If F_照会_Tree_Cmb分類名05.Text > " " Then
                wstr単位分類 = wstr単位分類 & "→" & F_照会_Tree_Cmb分類名05.Text
            End If
            If wstr単位分類 = "" Then
                GS_ERRMSG("GS_TreeAdd_分類単位削除処理", "登録解除する分類が選択されていません。分類を選択されています。")
                Exit Sub
            End If
            Dim Ws_Sql_Where As String = ""
            Dim Wl_分類ID01 As Long
            Dim Wl_分類ID02 As Long
            Dim Wl_分類ID03 As Long
            Dim Wl_分類ID04 As Long
            Dim Wl_分類ID05 As Long
            Dim wstr分類名01 As String
            Dim wstr分類名02 As String
            Dim wstr分類名03 As String
            Dim wstr分類名04 As String
            Dim wstr分類名05 As String
            Dim wbln分類ID01 As Boolean
            Dim wbln分類ID02 As Boolean
            Dim wbln分類ID03 As Boolean
            Dim wbln分類ID04 As Boolean
            Dim wbln分類ID05 As Boolean
            ' Each level is matched by ID when GF_分類ID_設定 returns a nonzero one, and by its group
            ' name otherwise.
            Wl_分類ID01 = GF_分類ID_設定(F_照会_Tree_Cmb分類名01.Text)
            Wl_分類ID02 = GF_分類ID_設定(F_照会_Tree_Cmb分類名02.Text)
            Wl_分類ID03 = GF_分類ID_設定(F_照会_Tree_Cmb分類名03.Text)
            Wl_分類ID04 = GF_分類ID_設定(F_照会_Tree_Cmb分類名04.Text)
            Wl_分類ID05 = GF_分類ID_設定(F_照会_Tree_Cmb分類名05.Text)
            If Wl_分類ID01 = 0 Then
                wstr分類名01 = F_照会_Tree_Cmb分類名01.Text
            Else
                wstr分類名01 = ""
            End If
            If Wl_分類ID02 = 0 Then
                wstr分類名02 = F_照会_Tree_Cmb分類名02.Text
            Else
                wstr分類名02 = ""
            End If
            If Wl_分類ID03 = 0 Then
                wstr分類名03 = F_照会_Tree_Cmb分類名03.Text
            Else
                wstr分類名03 = ""
            End If
            If Wl_分類ID04 = 0 Then
                wstr分類名04 = F_照会_Tree_Cmb分類名04.Text
            Else
                wstr分類名04 = ""
            End If
            If Wl_分類ID05 = 0 Then
                wstr分類名05 = F_照会_Tree_Cmb分類名05.Text
            Else
                wstr分類名05 = ""
            End If
            ' The flag is True, so the first branch fires when the ID is nonzero and the second
            ' when the name is non-empty; a level with neither adds nothing. Single quotes in
            ' names are doubled for SQL.
            wbln分類ID01 = True
            If wbln分類ID01 = CBool(Wl_分類ID01 <> 0) Then
                Ws_Sql_Where = "分類ID01 = " & Wl_分類ID01
            ElseIf wbln分類ID01 = CBool(wstr分類名01 <> "") Then
                Ws_Sql_Where = "グループ01 = '" & Replace(wstr分類名01, "'", "''") & "'"
            Else
            End If
            ' Later levels are joined with " and ". For example, ID01 = 3 and a level-2 name "A'B"
            ' with ID 0 give "分類ID01 = 3 and グループ02 = 'A''B'".
            wbln分類ID02 = True
            If wbln分類ID02 = CBool(Wl_分類ID02 <> 0) Then
                Ws_Sql_Where = Ws_Sql_Where & " and 分類ID02 = " & Wl_分類ID02
            ElseIf wbln分類ID02 = CBool(wstr分類名02 <> "") Then
                Ws_Sql_Where = Ws_Sql_Where & " and グループ02 = '" & Replace(wstr分類名02, "'", "''") & "'"
            Else
            End If
            wbln分類ID03 = True
            If wbln分類ID03 = CBool(Wl_分類ID03 <> 0) Then
                Ws_Sql_Where = Ws_Sql_Where & " and 分類ID03 = " & Wl_分類ID03
            ElseIf wbln分類ID03 = CBool(wstr分類名03 <> "") Then
                Ws_Sql_Where = Ws_Sql_Where & " and グループ03 = '" & Replace(wstr分類名03, "'", "''") & "'"
            Else
            End If
            wbln分類ID04 = True
            If wbln分類ID04 = CBool(Wl_分類ID04 <> 0) Then
                Ws_Sql_Where = Ws_Sql_Where & " and 分類ID04 = " & Wl_分類ID04
            ElseIf wbln分類ID04 = CBool(wstr分類名04 <> "") Then
                Ws_Sql_Where = Ws_Sql_Where & " and グループ04 = '" & Replace(wstr分類名04, "'", "''") & "'"
            Else
            End If
            wbln分類ID05 = True
            If wbln分類ID05 = CBool(Wl_分類ID05 <> 0) Then
                Ws_Sql_Where = Ws_Sql_Where & " and 分類ID05 = " & Wl_分類ID05
            ElseIf wbln分類ID05 = CBool(wstr分類名05 <> "") Then
                Ws_Sql_Where = Ws_Sql_Where & " and グループ05 = '" & Replace(wstr分類名05, "'", "''") & "'"
            Else
            End If
            Dim wstrMsg = "選択された分類=「" & wstr単位分類 & "」を登録解除してもよろしいですか？" & ControlChars.Cr & "スキャナーからの取り込み画像は同時に削除されます。他のファイルは削除されません。"
            If MessageBox.Show(G_Form_Msg, wstrMsg, " ", MessageBoxButtons.YesNo,
                                  MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
                ' Images must go first, because this step finds the rows with the same WHERE
                ' fragment, and that search returns nothing once the rows are deleted.
                Call 分類単位_画像削除処理(Ws_Sql_Where)
                If clsT_データ管理.delete分類単位_データ管理(Ws_Sql_Where) = True Then
                    ' The whole tree is cleared and rebuilt instead of removing one node, since
                    ' many records may be gone.
                    F_照会_Tree_TreeView1.Nodes.Clear()
                    Call GS_Tree_表示1()
                    Call GS_クリアー処理() '項目クリアー
                    Call GS_クリアー処理_RESET()
                    Call GS_TreeView1_子Node無し_消去()
                    MessageBox.Show(G_Form_Msg, "分類からの一括登録解除処理が完了しました。")
                End If
            End If

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_TreeAdd_分類単位削除処理", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Loads every record that matches the WHERE fragment. It deletes the image of each row that
    ''' passes the same three tests as the single delete, using the row's own path and scanner flag
    ''' instead of the form's.
    ''' </summary>
    Private Function 分類単位_画像削除処理(L_strSQL As String)
        Try
            Dim clsT_データ管理 As New clsT_データ管理(999999)
            Dim Wtbl_Select As New DataTable
            If clsT_データ管理.getList分類単位_データ管理(Wtbl_Select, L_strSQL) = True Then
                For i = 0 To Wtbl_Select.Rows.Count - 1
                    Dim Wcls As New clsT_データ管理(999999)
                    Dim Wl_データ管理ID As Long = Wtbl_Select.Rows(i)("データ管理ID")
                    ' And evaluates every part, so the storage check runs for each row.
                    If 保管場所_画像データ削除(Wtbl_Select.Rows(i)("保管場所"), Wl_データ管理ID) = "削除" And
                        Microsoft.VisualBasic.UCase(Microsoft.VisualBasic.Right(Wtbl_Select.Rows(i)("保管場所"), 3)) = "PNG" And
                        Wtbl_Select.Rows(i)("スキャナー取り込み区分") = True Then
                        Call GS_画像削除_処理_分類単位(Wtbl_Select.Rows(i)("保管場所"))
                    End If
                Next
            End If
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "分類単位_画像削除処理", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function
    ''' <summary>
    ''' Answers "保管" or "削除" for one stored file. Select Case True takes the first case that is
    ''' true, so the database check runs only for files inside the PHOTO folder.
    ''' </summary>
    Private Function 保管場所_画像データ削除(L_保管場所 As String, L_データ管理ID As Long) As String
        Try
            Dim clsT_データ管理 As New clsT_データ管理(0)
            Dim Wtbl_Select As New DataTable
            clsT_データ管理.pstr保管場所 = L_保管場所
            Select Case True
                Case GF_フォルダ_抽出(L_保管場所) <> GF_PHOTOフォルダ()
                    Return "保管"
                ' A True result from the check keeps the file; only a False result lets it be
                ' deleted.
                Case clsT_データ管理.getデータ管理_スキャナー取り込み削除チェック(Wtbl_Select, L_データ管理ID) = True
                    Return "保管"
                Case Else
                    Return "削除"
            End Select
        Catch ex As Exception
            保管場所_画像データ削除 = "保管"
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "新規登録処理", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function
End Module
