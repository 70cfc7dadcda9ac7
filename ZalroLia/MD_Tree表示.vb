''' <summary>
''' Builds the WinForms TreeView from the rows that cls照会.getListQ_データ管理_説明 returns. Each row's five
''' category names, group and description become a path of up to seven nested nodes. Each accepted
''' row is compared with the previous one: the first level whose name changed decides which levels
''' draw new IDs from the shared counter G_階層ID. The row's non-blank levels are then packed into the
''' W_Node arrays and added top-down, with parents found by node Name, so the names of unchanged
''' levels are carried over from the W_OLD arrays. After each row the NEW values become the OLD ones
''' and the per-level variables are cleared, so only consecutive rows with the same leading names
''' share parent nodes.
''' </summary>
Module MD_Tree表示
    '
    '   Tree表示用
    '
    Public G_文字検索 As String
    '
    Public G_Tree_検索区分 As Integer

    ''' <summary>
    ''' Running counter for generated Nb_ node names. It increases once per generated name.
    ''' </summary>
    Public G_階層ID As Integer                          'ST  照会用 処理の為 & ID発番用
    ''' <summary>
    ''' Width passed to GF_数字_String変換 for the ID part of the Nb_, Ng_ and Nm_ node names built in
    ''' NODE_セット.
    ''' </summary>
    Public G_階層ID_Len As Integer = 10
    '
    '-- 新データー セット用
    '
    Private W_OLD_分類ID01 As Long                      'new Key str
    Private W_OLD_分類ID02 As Long
    Private W_OLD_分類ID03 As Long
    Private W_OLD_分類ID04 As Long
    Private W_OLD_分類ID05 As Long
    Private W_OLD_グループID As Long
    ''' <summary>
    ''' Names of the previous accepted row, which GS_Tree_表示1 compares level by level with the NEW
    ''' names to find the first level that changed; the OLD IDs are copied alongside but the Select
    ''' compares only names.
    ''' </summary>
    Private W_OLD_分類名01 As String
    Private W_OLD_分類名02 As String
    Private W_OLD_分類名03 As String
    Private W_OLD_分類名04 As String
    Private W_OLD_分類名05 As String
    Private W_OLD_グループ As String
    '
    Private W_NEW_分類ID01 As Long                      'new Key str
    Private W_NEW_分類ID02 As Long
    Private W_NEW_分類ID03 As Long
    Private W_NEW_分類ID04 As Long
    Private W_NEW_分類ID05 As Long
    Private W_NEW_グループID As Long
    ''' <summary>
    ''' NEW names hold the current row, with a DBNull name stored as "" so that the later &gt; " "
    ''' tests treat that level as absent.
    ''' </summary>
    Private W_NEW_分類名01 As String
    Private W_NEW_分類名02 As String
    Private W_NEW_分類名03 As String
    Private W_NEW_分類名04 As String
    Private W_NEW_分類名05 As String
    Private W_NEW_グループ As String
    ''' <summary>
    ''' Icon indexes read per row; NODE_セット copies each into the ImageIndex of the matching level's
    ''' node.
    ''' </summary>
    Private W_NEW_分類01_アイコンID As Integer
    Private W_NEW_分類02_アイコンID As Integer
    Private W_NEW_分類03_アイコンID As Integer
    Private W_NEW_分類04_アイコンID As Integer
    Private W_NEW_分類05_アイコンID As Integer
    Private W_NEW_グループ_アイコンID As Integer
    Private W_NEW_説明_アイコンID As Integer
    Private W_NEW_追番 As Integer
    Private W_NEW_データ管理ID As Long
    Private W_NEW_説明 As String
    Private W_NEW_保管場所 As String
    '
    ' 階層別 NODE 配列 NODE セット用
    '
    Private W_Node_Text(7) As String
    ''' <summary>
    ''' Slots 1 to 7 hold the current row's packed path and slot 0 is not used; Name is the key by
    ''' which NODE_ADD_表示 later finds each parent under the one above it.
    ''' </summary>
    Private W_Node_Name(7) As String
    Private W_Node_Tag(7) As String
    Private W_Node_ImageIndex(7) As Integer
    Private W_Node_ADD(7) As Boolean
    '
    ' 前回 OLD NODE 配列 前値 退避
    '
    Private W_OLD_Node_Text(7) As String
    ''' <summary>
    ''' Copy of the previous row's slots, used to skip levels already added and to reuse the names
    ''' of unchanged category nodes.
    ''' </summary>
    Private W_OLD_Node_Name(7) As String
    Private W_OLD_Node_Tag(7) As String
    Private W_OLD_Node_ImageIndex(7) As Integer
    Private W_OLD_Node_ADD(7) As Boolean
    '
    '
    '-- 階層別変数Seat---
    '
    Private W_分類ID01_Node_Text As String
    ''' <summary>
    ''' Per-level node data that NODE_セット builds before packing; an empty Text means the level is
    ''' absent from the row.
    ''' </summary>
    Private W_分類ID02_Node_Text As String
    Private W_分類ID03_Node_Text As String
    Private W_分類ID04_Node_Text As String
    Private W_分類ID05_Node_Text As String
    Private W_グループ_Node_Text As String
    Private W_説明_Node_Text As String
    '
    Private W_分類ID01_Node_Name As String
    Private W_分類ID02_Node_Name As String
    Private W_分類ID03_Node_Name As String
    Private W_分類ID04_Node_Name As String
    Private W_分類ID05_Node_Name As String
    Private W_グループ_Node_Name As String
    Private W_説明_Node_Name As String
    '
    Private W_分類ID01_Node_Tag As String
    Private W_分類ID02_Node_Tag As String
    Private W_分類ID03_Node_Tag As String
    Private W_分類ID04_Node_Tag As String
    Private W_分類ID05_Node_Tag As String
    Private W_グループ_Node_Tag As String
    Private W_説明_Node_Tag As String
    '
    Private W_分類ID01_Node_ImageIndex As Integer
    Private W_分類ID02_Node_ImageIndex As Integer
    Private W_分類ID03_Node_ImageIndex As Integer
    Private W_分類ID04_Node_ImageIndex As Integer
    Private W_分類ID05_Node_ImageIndex As Integer
    Private W_グループ_Node_ImageIndex As Integer
    Private W_説明_Node_ImageIndex As Integer
    '
    Private W_階層 As Integer
    '
    Private W_OLD_階層 As Integer
    '
    Public Sub GS_最新表示処理()
        ' Sets the search key to "検索無し" and empties the search box before reloading, so the query
        ' runs without a text filter; the two clear routines then run again after the load,
        ' although GS_TreeView1_Load has already called them.
        Try
            Cursor.Current = System.Windows.Forms.Cursors.WaitCursor            'マウスカーソル=砂時計
            '
            G_文字検索 = "検索無し"                                             ' 文字列検索
            F_照会_Tree_Txt文字検索.Text = ""
            '
            GS_TreeView1_Load()                                                 ' Tree 読み込み
            '
            '-- 新NODE Clear NODE 表示済み frag クリアー処理 & ADD 初期設定
            '
            Call MD_TreeAdd_クリアー処理.GS_クリアー処理()                                   ' Add処理データー クリアー処理
            Call MD_TreeAdd_クリアー処理.GS_クリアー処理_RESET()                                            ' NODE Clear NODE 表示済み frag クリアー
            '
            Cursor.Current = System.Windows.Forms.Cursors.Default              'マウスカーソル=元に戻す
            '
        Catch ex As Exception
            Call GS_Cursors_Default()                                           'マウスカーソル=元に戻す
            MessageBox.Show(ex.Message, "GS_最新表示処理", _
                   MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    '
    Public Sub GS_TreeView1_Load()
        ' Order matters here: connection state and add state are reset and every node is removed
        ' before GS_Tree_表示1 runs, because that routine adds nodes under parents it looks up by
        ' Name and would otherwise find nodes left from the previous load.
        Try
            Cursor.Current = System.Windows.Forms.Cursors.WaitCursor            'マウスカーソル=砂時計
            '
            GS_接続状況_REST()                                                  '-- 接続状況初期化
            '
            '-- 新NODE Clear NODE 表示済み frag クリアー処理 & ADD 初期設定
            '
            Call MD_TreeAdd_クリアー処理.GS_クリアー処理()                                   ' Add処理データー クリアー処理
            Call MD_TreeAdd_クリアー処理.GS_クリアー処理_RESET()                                            ' NODE Clear NODE 表示済み frag クリアー
            '
            F_照会_Tree_TreeView1.Nodes.Clear()                                 ' TreeNode 全クリアー
            '
            GS_Tree_表示1()                                                     ' Tree 表示
            '
            Call GS_Cursors_Default()                                           'マウスカーソル=元に戻す
            '
        Catch ex As Exception
            Call GS_Cursors_Default()                                           'マウスカーソル=元に戻す
            MessageBox.Show(ex.Message, "GS_TreeView1_Load", _
                   MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    '
    Public Sub GS_Tree_表示1()
        '
        Try
            '
            Dim O_検索結果 As Boolean
            ' Reads all description rows and adds them to TreeView1 in row order; when the query
            ' reports failure no node is added, but the expand or collapse choice is still applied
            ' at the end.
            Dim O_照会 As New cls照会(999999)
            Dim DT_結果 As New DataTable()
            Dim I_読込 As Integer
            Dim L_件数 As Integer
            Dim S_グループ指定 As String
            Dim I_階層 As Integer
            '
            G_SelectedImageIndex = 0
            '
            For I_階層 = 1 To 7
                W_Node_Text(I_階層) = ""                                        ' 階層別 NODE 配列 NODE セット用
                W_Node_Name(I_階層) = ""
                W_Node_Tag(I_階層) = ""
                W_Node_ImageIndex(I_階層) = 0
                '
                W_OLD_Node_Text(I_階層) = ""                                    ' 前回 OLD NODE 配列 前値 退避
                W_OLD_Node_Name(I_階層) = ""
                W_OLD_Node_Tag(I_階層) = ""
                W_OLD_Node_ImageIndex(I_階層) = 0
            Next
            '
            W_OLD_分類名01 = ""                                                 ' 前回 OLD KEY クリアー 先頭行のID発番用
            W_OLD_分類名02 = ""
            W_OLD_分類名03 = ""
            W_OLD_分類名04 = ""
            W_OLD_分類名05 = ""
            W_OLD_グループ = ""
            '
            Call 変数_初期セット()                                              ' 変数 SEAT 初期化
            '
            O_検索結果 = O_照会.getListQ_データ管理_説明(DT_結果, G_文字検索)
            '
            If O_検索結果 = True Then
                '
                L_件数 = 0
                I_読込 = 0
                '
                Do While DT_結果.Rows.Count >= (I_読込 + 1)
                    L_件数 += 1
                    ' A row passes the filter when the combo still shows its prompt text or is
                    ' empty (an empty string sorts below " "); otherwise only rows whose 分類名01
                    ' equals the combo text are used.
                    If (F_照会_Tree_Cmb第一分類名.Text = "第一分類名で絞り込む場合ここで指定") Then        ' 絞り込み処理
                        S_グループ指定 = "Yes"                          ' 初期タイトル指定時 絞込み行う
                    Else
                        If F_照会_Tree_Cmb第一分類名.Text < " " Then
                            S_グループ指定 = "Yes"
                        Else
                            If (F_照会_Tree_Cmb第一分類名.Text = DT_結果.Rows(I_読込).Item("分類名01")) Then
                                S_グループ指定 = "Yes"                  ' 絞込み 該当 データー 選択
                            Else
                                S_グループ指定 = "No"
                            End If
                        End If
                    End If
                    '
                    '-- データーセット処理 全てのデータ Step1 - Step 7 処理
                    '
                    If S_グループ指定 = "Yes" Then
                        ' Only the name columns are checked for DBNull; IDs, icon IDs, 追番,
                        ' データ管理ID, 説明 and 保管場所 are assigned directly into typed variables, so they
                        ' must hold values.
                        W_NEW_分類ID01 = DT_結果.Rows(I_読込).Item("分類ID01")
                        If (DT_結果.Rows(I_読込).Item("分類名01") Is DBNull.Value = True) Then
                            W_NEW_分類名01 = ""
                        Else
                            W_NEW_分類名01 = DT_結果.Rows(I_読込).Item("分類名01")
                        End If
                        W_NEW_分類ID02 = DT_結果.Rows(I_読込).Item("分類ID02")
                        If (DT_結果.Rows(I_読込).Item("分類名02") Is DBNull.Value = True) Then
                            W_NEW_分類名02 = ""
                        Else
                            W_NEW_分類名02 = DT_結果.Rows(I_読込).Item("分類名02")
                        End If
                        W_NEW_分類ID03 = DT_結果.Rows(I_読込).Item("分類ID03")
                        If (DT_結果.Rows(I_読込).Item("分類名03") Is DBNull.Value = True) Then
                            W_NEW_分類名03 = ""
                        Else
                            W_NEW_分類名03 = DT_結果.Rows(I_読込).Item("分類名03")
                        End If
                        W_NEW_分類ID04 = DT_結果.Rows(I_読込).Item("分類ID04")
                        If (DT_結果.Rows(I_読込).Item("分類名04") Is DBNull.Value = True) Then
                            W_NEW_分類名04 = ""
                        Else
                            W_NEW_分類名04 = DT_結果.Rows(I_読込).Item("分類名04")
                        End If
                        W_NEW_分類ID05 = DT_結果.Rows(I_読込).Item("分類ID05")
                        If (DT_結果.Rows(I_読込).Item("分類名05") Is DBNull.Value = True) Then
                            W_NEW_分類名05 = ""
                        Else
                            W_NEW_分類名05 = DT_結果.Rows(I_読込).Item("分類名05")
                        End If
                        If (DT_結果.Rows(I_読込).Item("グループ") Is DBNull.Value = True) Then
                            W_NEW_グループ = ""
                        Else
                            W_NEW_グループ = DT_結果.Rows(I_読込).Item("グループ")
                        End If
                        W_NEW_分類01_アイコンID = DT_結果.Rows(I_読込).Item("分類01_アイコンID")                 ' Tree 側 アイコン名称
                        W_NEW_分類02_アイコンID = DT_結果.Rows(I_読込).Item("分類02_アイコンID")
                        W_NEW_分類03_アイコンID = DT_結果.Rows(I_読込).Item("分類03_アイコンID")
                        W_NEW_分類04_アイコンID = DT_結果.Rows(I_読込).Item("分類04_アイコンID")
                        W_NEW_分類05_アイコンID = DT_結果.Rows(I_読込).Item("分類05_アイコンID")
                        ' The group and description icons both come from the column アイコンID, so the
                        ' two nodes of a row get the same icon index.
                        W_NEW_グループ_アイコンID = DT_結果.Rows(I_読込).Item("アイコンID")
                        W_NEW_説明_アイコンID = DT_結果.Rows(I_読込).Item("アイコンID")
                        W_NEW_追番 = DT_結果.Rows(I_読込).Item("追番")
                        W_NEW_データ管理ID = DT_結果.Rows(I_読込).Item("データ管理ID")
                        W_NEW_説明 = DT_結果.Rows(I_読込).Item("説明")
                        W_NEW_保管場所 = DT_結果.Rows(I_読込).Item("保管場所")                  ' キー退避
                        '
                        '-- データー セット OLD KEY NEW KEY 比較 セット処理
                        '
                        Select Case True
                            Case L_件数 = 0
                                Call 分類ID_セット(1)                               '  nodeキー値 作成 最新 key
                                Call NODE_セット(1)
                            Case W_OLD_分類名01 <> W_NEW_分類名01
                                Call 分類ID_セット(1)                               '  nodeキー値 作成 最新 key
                                Call NODE_セット(1)
                            Case W_OLD_分類名02 <> W_NEW_分類名02
                                Call 分類ID_セット(2)                               '  nodeキー値 作成 最新 key
                                Call NODE_セット(2)
                            Case W_OLD_分類名03 <> W_NEW_分類名03
                                Call 分類ID_セット(3)                               '  nodeキー値 作成 最新 key
                                Call NODE_セット(3)
                            Case W_OLD_分類名04 <> W_NEW_分類名04
                                Call 分類ID_セット(4)                               '  nodeキー値 作成 最新 key
                                Call NODE_セット(4)
                            Case W_OLD_分類名05 <> W_NEW_分類名05
                                Call 分類ID_セット(5)                               '  nodeキー値 作成 最新 key
                                Call NODE_セット(5)
                            Case W_OLD_グループ <> W_NEW_グループ
                                Call 分類ID_セット(6)                               '  nodeキー値 作成 最新 key
                                Call NODE_セット(6)
                            Case Else
                                Call NODE_セット(7)
                        End Select
                        '
                        Call NODE_前詰めセット()                              ' NODE 前詰めセット
                        '
                        For I_階層 = 1 To W_階層
                            Call NODE_ADD_表示(I_階層)
                        Next
                        '
                        Call KEY_OLD_NEW_セット(1)
                        '
                    End If
                    ' Advanced outside the If so that filtered-out rows are also passed over and
                    ' the loop reaches the end of the table.
                    I_読込 += 1
                Loop
            End If
            '
            If F_照会_Tree_階層表示.Checked = True Then
                ' Expansion is applied once, after every row has been added, according to the 階層表示
                ' check box.
                F_照会_Tree_TreeView1.ExpandAll()
            Else
                F_照会_Tree_TreeView1.CollapseAll()
            End If
            '
        Catch ex As Exception
            Call GS_Cursors_Default()                                           'マウスカーソル=元に戻す
            MessageBox.Show(ex.Message, "GS_Tree_表示1", _
                   MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    '
    Private Sub 分類ID_セット(ByVal L_階層 As Integer)
        ' Draws new IDs from G_階層ID for level L_階層 and below. A category level gets one only if
        ' its row ID is 0 and its name is non-blank. The group gets one whenever its name is
        ' non-blank and L_階層 is under 7. Example: G_階層ID 5, L_階層 2, ID02 0 with name B, ID03 0
        ' with a blank name and group G give ID02 = 6, グループID = 7 and G_階層ID = 7. This module does
        ' not reset the counter, so IDs keep rising across reloads.
        Try
            If L_階層 < 2 Then
                If W_NEW_分類ID01 = 0 And W_NEW_分類名01 > " " Then
                    G_階層ID = G_階層ID + 1
                    W_NEW_分類ID01 = G_階層ID
                End If
            End If
            If L_階層 < 3 Then
                If W_NEW_分類ID02 = 0 And W_NEW_分類名02 > " " Then
                    G_階層ID = G_階層ID + 1
                    W_NEW_分類ID02 = G_階層ID
                End If
            End If
            If L_階層 < 4 Then
                If W_NEW_分類ID03 = 0 And W_NEW_分類名03 > " " Then
                    G_階層ID = G_階層ID + 1
                    W_NEW_分類ID03 = G_階層ID
                End If
            End If
            If L_階層 < 5 Then
                If W_NEW_分類ID04 = 0 And W_NEW_分類名04 > " " Then
                    G_階層ID = G_階層ID + 1
                    W_NEW_分類ID04 = G_階層ID
                End If
            End If
            If L_階層 < 6 Then
                If W_NEW_分類ID05 = 0 And W_NEW_分類名05 > " " Then
                    G_階層ID = G_階層ID + 1
                    W_NEW_分類ID05 = G_階層ID
                End If
            End If
            If L_階層 < 7 Then
                If W_NEW_グループ > " " Then
                    G_階層ID = G_階層ID + 1
                    W_NEW_グループID = G_階層ID
                End If
            End If
        Catch ex As Exception
            Call GS_Cursors_Default()                                           'マウスカーソル=元に戻す
            MessageBox.Show(ex.Message, "分類ID_セット", _
                   MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    '
    Private Sub KEY_OLD_NEW_セット(ByVal L_階層 As Integer)
        ' Copies the NEW key and name of every level, and the whole W_Node arrays including the
        ' added flags, to their OLD counterparts. It then clears the per-level variables so that
        ' levels missing from the next row are not filled with this row's values. The L_階層
        ' argument does not limit what is copied.
        Try
            W_OLD_分類ID01 = W_NEW_分類ID01
            W_OLD_分類名01 = W_NEW_分類名01
            W_OLD_分類ID02 = W_NEW_分類ID02
            W_OLD_分類名02 = W_NEW_分類名02
            W_OLD_分類ID03 = W_NEW_分類ID03
            W_OLD_分類名03 = W_NEW_分類名03
            W_OLD_分類ID04 = W_NEW_分類ID04
            W_OLD_分類名04 = W_NEW_分類名04
            W_OLD_分類ID05 = W_NEW_分類ID05
            W_OLD_分類名05 = W_NEW_分類名05
            W_OLD_グループID = W_NEW_グループID
            W_OLD_グループ = W_NEW_グループ
            '
            For I_階層 As Integer = 1 To 7
                W_OLD_Node_Text(I_階層) = W_Node_Text(I_階層)
                W_OLD_Node_Name(I_階層) = W_Node_Name(I_階層)
                W_OLD_Node_Tag(I_階層) = W_Node_Tag(I_階層)
                W_OLD_Node_ImageIndex(I_階層) = W_Node_ImageIndex(I_階層)
                W_OLD_Node_ADD(I_階層) = W_Node_ADD(I_階層)         ' 表示済み frag
            Next
            '
            W_OLD_階層 = W_階層
            '
            ' 変数_初期セット
            Call 変数_初期セット()
            '
        Catch ex As Exception
            Call GS_Cursors_Default()                                           'マウスカーソル=元に戻す
            MessageBox.Show(ex.Message, "KEY_OLD_NEW_セット", _
                   MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    '
    Private Sub NODE_セット(ByVal L_階層 As Integer)
        '
        Dim S_グループ名称 As String
        ' Fills the per-level node variables for every level whose name is non-blank, whatever
        ' L_階層 is. Category nodes get prefix Nb_ and Tag "0", the group gets Ng_ and Tag "-1", and
        ' the description gets Nm_ built from データ管理ID, with that ID as its Tag. The numeric Tags
        ' are assigned to String variables, so they are stored as text.
        Dim S_追番 As String
        Dim S_説明キー As String
        Dim S_保管場所 As String
        '
        Try
            If W_NEW_分類名01 > " " Then
                W_分類ID01_Node_Text = W_NEW_分類名01
                ' A category ID that stayed 0 because 分類ID_セット skipped the level still yields a
                ' name here; NODE_ADD_表示 replaces it with the previous row's name when the text is
                ' unchanged.
                W_分類ID01_Node_Name = "Nb_" & GF_数字_String変換(W_NEW_分類ID01, G_階層ID_Len)
                W_分類ID01_Node_Tag = 0
                W_分類ID01_Node_ImageIndex = W_NEW_分類01_アイコンID
            End If
            '
            If W_NEW_分類名02 > " " Then
                W_分類ID02_Node_Text = W_NEW_分類名02
                W_分類ID02_Node_Name = "Nb_" & GF_数字_String変換(W_NEW_分類ID02, G_階層ID_Len)
                W_分類ID02_Node_Tag = 0
                W_分類ID02_Node_ImageIndex = W_NEW_分類02_アイコンID
            End If
            '
            If W_NEW_分類名03 > " " Then
                W_分類ID03_Node_Text = W_NEW_分類名03
                W_分類ID03_Node_Name = "Nb_" & GF_数字_String変換(W_NEW_分類ID03, G_階層ID_Len)
                W_分類ID03_Node_Tag = 0
                W_分類ID03_Node_ImageIndex = W_NEW_分類03_アイコンID
            End If
            '
            If W_NEW_分類名04 > " " Then
                W_分類ID04_Node_Text = W_NEW_分類名04
                W_分類ID04_Node_Name = "Nb_" & GF_数字_String変換(W_NEW_分類ID04, G_階層ID_Len)
                W_分類ID04_Node_Tag = 0
                W_分類ID04_Node_ImageIndex = W_NEW_分類04_アイコンID
            End If
            '
            If W_NEW_分類名05 > " " Then
                W_分類ID05_Node_Text = W_NEW_分類名05
                W_分類ID05_Node_Name = "Nb_" & GF_数字_String変換(W_NEW_分類ID05, G_階層ID_Len)
                W_分類ID05_Node_Tag = 0
                W_分類ID05_Node_ImageIndex = W_NEW_分類05_アイコンID
            End If
            '
            If W_NEW_グループ > " " Then
                W_グループ_Node_Text = W_NEW_グループ
                W_グループ_Node_Name = "Ng_" & GF_数字_String変換(W_NEW_グループID, G_階層ID_Len)
                W_グループ_Node_Tag = -1
                W_グループ_Node_ImageIndex = W_NEW_説明_アイコンID
            End If
            '
            If W_NEW_説明 > " " Then
                ' 追番 adds a suffix only when it is positive. Example: description Doc with 追番 2
                ' gives "Doc_" followed by 2 converted at width 3, with "(" & 保管場所 & ")" appended
                ' when 保管場所表示 is checked; the Name is the same in both branches.
                If W_NEW_追番 > 0 Then
                    S_追番 = "_" & GF_数字_String変換(W_NEW_追番, 3)
                Else
                    S_追番 = ""
                End If
                S_グループ名称 = W_NEW_説明
                S_説明キー = GF_数字_String変換(W_NEW_データ管理ID, G_階層ID_Len)
                S_保管場所 = W_NEW_保管場所
                If F_照会_Tree_保管場所表示.Checked = True Then
                    W_説明_Node_Text = S_グループ名称 & S_追番 & "(" & S_保管場所 & ")"
                    W_説明_Node_Name = "Nm_" & S_説明キー
                Else
                    W_説明_Node_Text = S_グループ名称 & S_追番
                    W_説明_Node_Name = "Nm_" & S_説明キー
                End If
                W_説明_Node_Tag = W_NEW_データ管理ID  ' 説明用 key
                ' VB evaluates And before Or, so the path test reads: the second character is ":",
                ' or the first character is "/" and the platform separator is "/". Only such paths
                ' get the error icon G_Idx_Err, and only when GF_ファイル_フォルダ_チェック returns "無". And
                ' and Or do not short-circuit, so the check function is called for every
                ' description.
                If (UCase(Mid(W_NEW_保管場所, 2, 1)) = ":" Or Mid(W_NEW_保管場所, 1, 1) = "/" And IO.Path.DirectorySeparatorChar = "/"c) And GF_ファイル_フォルダ_チェック(W_NEW_保管場所, "データ") = "無" Then
                    W_説明_Node_ImageIndex = G_Idx_Err        ' データ無し時 異常アイコンIndex 変更
                Else
                    W_説明_Node_ImageIndex = W_NEW_説明_アイコンID
                End If
            End If
        Catch ex As Exception
            Call GS_Cursors_Default()                                           'マウスカーソル=元に戻す
            MessageBox.Show(ex.Message, "NODE_セット", _
                   MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    '
    Private Sub NODE_前詰めセット()
        '
        Try
            ' Rebuilds W_Node slots 1 to 7 from the seven per-level variables in fixed order,
            ' keeping only those with non-blank text, and leaves their count in W_階層. Example: A,
            ' blank, C, blank, blank, group G and description D give slots A, C, G, D and W_階層 =
            ' 4, so later comparisons line up array positions, not category numbers.
            For I_階層 As Integer = 1 To 7                                ' 配列データ クリアー
                W_Node_Text(I_階層) = ""
                W_Node_Name(I_階層) = ""
                W_Node_Tag(I_階層) = ""
                W_Node_ImageIndex(I_階層) = 0
                W_Node_ADD(I_階層) = False
            Next
            '
            W_階層 = 0                                              ' 配列データ承継
            '
            If W_分類ID01_Node_Text > " " Then
                W_階層 = W_階層 + 1
                W_Node_Text(W_階層) = W_分類ID01_Node_Text
                W_Node_Name(W_階層) = W_分類ID01_Node_Name
                W_Node_Tag(W_階層) = W_分類ID01_Node_Tag
                W_Node_ImageIndex(W_階層) = W_分類ID01_Node_ImageIndex
            End If
            '
            If W_分類ID02_Node_Text > " " Then
                W_階層 = W_階層 + 1
                W_Node_Text(W_階層) = W_分類ID02_Node_Text
                W_Node_Name(W_階層) = W_分類ID02_Node_Name
                W_Node_Tag(W_階層) = W_分類ID02_Node_Tag
                W_Node_ImageIndex(W_階層) = W_分類ID02_Node_ImageIndex
            End If
            '
            If W_分類ID03_Node_Text > " " Then
                W_階層 = W_階層 + 1
                W_Node_Text(W_階層) = W_分類ID03_Node_Text
                W_Node_Name(W_階層) = W_分類ID03_Node_Name
                W_Node_Tag(W_階層) = W_分類ID03_Node_Tag
                W_Node_ImageIndex(W_階層) = W_分類ID03_Node_ImageIndex
            End If
            '
            If W_分類ID04_Node_Text > " " Then
                W_階層 = W_階層 + 1
                W_Node_Text(W_階層) = W_分類ID04_Node_Text
                W_Node_Name(W_階層) = W_分類ID04_Node_Name
                W_Node_Tag(W_階層) = W_分類ID04_Node_Tag
                W_Node_ImageIndex(W_階層) = W_分類ID04_Node_ImageIndex
            End If
            '
            If W_分類ID05_Node_Text > " " Then
                W_階層 = W_階層 + 1
                W_Node_Text(W_階層) = W_分類ID05_Node_Text
                W_Node_Name(W_階層) = W_分類ID05_Node_Name
                W_Node_Tag(W_階層) = W_分類ID05_Node_Tag
                W_Node_ImageIndex(W_階層) = W_分類ID05_Node_ImageIndex
            End If
            '
            If W_グループ_Node_Text > " " Then
                W_階層 = W_階層 + 1
                W_Node_Text(W_階層) = W_グループ_Node_Text
                W_Node_Name(W_階層) = W_グループ_Node_Name
                W_Node_Tag(W_階層) = W_グループ_Node_Tag
                W_Node_ImageIndex(W_階層) = W_グループ_Node_ImageIndex
            End If
            '
            If W_説明_Node_Text > " " Then
                W_階層 = W_階層 + 1
                W_Node_Text(W_階層) = W_説明_Node_Text
                W_Node_Name(W_階層) = W_説明_Node_Name
                W_Node_Tag(W_階層) = W_説明_Node_Tag
                W_Node_ImageIndex(W_階層) = W_説明_Node_ImageIndex
            End If
            '
        Catch ex As Exception
            Call GS_Cursors_Default()                                           'マウスカーソル=元に戻す
            MessageBox.Show(ex.Message, "NODE_前詰めセット", _
                   MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    '
    Private Sub 変数_初期セット()
        '
        Try
            ' Blanks the seven per-level text, name, tag and image variables. NODE_セット writes only
            ' levels with non-blank names, so without this a level absent from a row would keep an
            ' earlier row's node.
            W_分類ID01_Node_Text = ""
            W_分類ID01_Node_Name = ""
            W_分類ID01_Node_Tag = ""
            W_分類ID01_Node_ImageIndex = 0                                  ' 追加
            '
            W_分類ID02_Node_Text = ""
            W_分類ID02_Node_Name = ""
            W_分類ID02_Node_Tag = ""
            W_分類ID02_Node_ImageIndex = 0                                  ' 追加
            '
            W_分類ID03_Node_Text = ""
            W_分類ID03_Node_Name = ""
            W_分類ID03_Node_Tag = ""
            W_分類ID03_Node_ImageIndex = 0                                  ' 追加
            '
            W_分類ID04_Node_Text = ""
            W_分類ID04_Node_Name = ""
            W_分類ID04_Node_Tag = ""
            W_分類ID04_Node_ImageIndex = 0                                  ' 追加
            '
            W_分類ID05_Node_Text = ""
            W_分類ID05_Node_Name = ""
            W_分類ID05_Node_Tag = ""
            W_分類ID05_Node_ImageIndex = 0                                  ' 追加
            '
            W_グループ_Node_Text = ""
            W_グループ_Node_Name = ""
            W_グループ_Node_Tag = ""
            W_グループ_Node_ImageIndex = 0                                  ' 追加
            '
            W_説明_Node_Text = ""
            W_説明_Node_Name = ""
            W_説明_Node_Tag = ""
            W_説明_Node_ImageIndex = 0                                      ' 追加
            '
        Catch ex As Exception
            Call GS_Cursors_Default()                                           'マウスカーソル=元に戻す
            MessageBox.Show(ex.Message, "変数_初期セット", _
                   MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    '
    Private Sub NODE_ADD_表示(ByVal L_階層 As Integer)
        '
        Dim NODE As TreeNode                                ' Nodeコントロール 追加処理
        ' Adds slot L_階層 of the current path as a TreeView node, unless the previous row already
        ' added the same path up to that slot.
        Dim I_階層 As Integer
        '
        Try
            ' An empty slot beyond the packed path adds nothing.
            If W_Node_Text(L_階層) < " " Then
                Exit Sub
            End If
            '
            ' 前回NODE Text 同一時 & NODE=0相当 表示
            '
            If W_Node_Tag(1) = "0" And W_OLD_Node_Text(1) = W_Node_Text(1) Then
                W_Node_Name(1) = W_OLD_Node_Name(1)
                W_Node_Tag(1) = W_OLD_Node_Tag(1)
                W_Node_ImageIndex(1) = W_OLD_Node_ImageIndex(1)
            End If
            If W_Node_Tag(2) = "0" And W_OLD_Node_Text(2) = W_Node_Text(2) Then
                W_Node_Name(2) = W_OLD_Node_Name(2)
                W_Node_Tag(2) = W_OLD_Node_Tag(2)
                W_Node_ImageIndex(2) = W_OLD_Node_ImageIndex(2)
            End If
            If W_Node_Tag(3) = "0" And W_OLD_Node_Text(3) = W_Node_Text(3) Then
                W_Node_Name(3) = W_OLD_Node_Name(3)
                W_Node_Tag(3) = W_OLD_Node_Tag(3)
                W_Node_ImageIndex(3) = W_OLD_Node_ImageIndex(3)
            End If
            If W_Node_Tag(4) = "0" And W_OLD_Node_Text(4) = W_Node_Text(4) Then
                W_Node_Name(4) = W_OLD_Node_Name(4)
                W_Node_Tag(4) = W_OLD_Node_Tag(4)
                W_Node_ImageIndex(4) = W_OLD_Node_ImageIndex(4)
            End If
            If W_Node_Tag(5) = "0" And W_OLD_Node_Text(5) = W_Node_Text(5) Then
                W_Node_Name(5) = W_OLD_Node_Name(5)
                W_Node_Tag(5) = W_OLD_Node_Tag(5)
                W_Node_ImageIndex(5) = W_OLD_Node_ImageIndex(5)
            End If
            If W_Node_Tag(6) = "0" And W_OLD_Node_Text(6) = W_Node_Text(6) Then
                W_Node_Name(6) = W_OLD_Node_Name(6)
                W_Node_Tag(6) = W_OLD_Node_Tag(6)
                W_Node_ImageIndex(6) = W_OLD_Node_ImageIndex(6)
            End If
            If W_Node_Tag(7) = "0" And W_OLD_Node_Text(7) = W_Node_Text(7) Then
                W_Node_Name(7) = W_OLD_Node_Name(7)
                W_Node_Tag(7) = W_OLD_Node_Tag(7)
                W_Node_ImageIndex(7) = W_OLD_Node_ImageIndex(7)
            End If
            '
            ' 前回同一階層まで表示時
            '
            Select Case L_階層 - 1
                Case 6
                    If W_OLD_Node_Text(1) = W_Node_Text(1) And W_OLD_Node_Text(2) = W_Node_Text(2) And W_OLD_Node_Text(3) = W_Node_Text(3) And W_OLD_Node_Text(4) = W_Node_Text(4) And W_OLD_Node_Text(5) = W_Node_Text(5) And W_OLD_Node_Text(6) = W_Node_Text(6) And W_OLD_Node_Text(7) = W_Node_Text(7) Then Exit Sub  ' 前ADD済み ADDしない
                Case 5
                    If W_OLD_Node_Text(1) = W_Node_Text(1) And W_OLD_Node_Text(2) = W_Node_Text(2) And W_OLD_Node_Text(3) = W_Node_Text(3) And W_OLD_Node_Text(4) = W_Node_Text(4) And W_OLD_Node_Text(5) = W_Node_Text(5) And W_OLD_Node_Text(6) = W_Node_Text(6) Then Exit Sub
                Case 4
                    If W_OLD_Node_Text(1) = W_Node_Text(1) And W_OLD_Node_Text(2) = W_Node_Text(2) And W_OLD_Node_Text(3) = W_Node_Text(3) And W_OLD_Node_Text(4) = W_Node_Text(4) And W_OLD_Node_Text(5) = W_Node_Text(5) Then Exit Sub
                Case 3
                    If W_OLD_Node_Text(1) = W_Node_Text(1) And W_OLD_Node_Text(2) = W_Node_Text(2) And W_OLD_Node_Text(3) = W_Node_Text(3) And W_OLD_Node_Text(4) = W_Node_Text(4) Then Exit Sub
                Case 2
                    If W_OLD_Node_Text(1) = W_Node_Text(1) And W_OLD_Node_Text(2) = W_Node_Text(2) And W_OLD_Node_Text(3) = W_Node_Text(3) Then Exit Sub
                Case 1
                    If W_OLD_Node_Text(1) = W_Node_Text(1) And W_OLD_Node_Text(2) = W_Node_Text(2) Then Exit Sub
                Case 0
                    If W_OLD_Node_Text(1) = W_Node_Text(1) Then Exit Sub
            End Select
            '
            NODE = New System.Windows.Forms.TreeNode()
            '
            NODE.Text = W_Node_Text(L_階層)
            NODE.Name = W_Node_Name(L_階層)
            NODE.Tag = W_Node_Tag(L_階層)
            NODE.ImageIndex = W_Node_ImageIndex(L_階層)
            ' The selected image is the one right after the normal image, so the image list must
            ' hold each selected-state icon in the next index.
            NODE.SelectedImageIndex = W_Node_ImageIndex(L_階層) + 1
            '
            Select Case L_階層 - 1
                Case 6
                    F_照会_Tree_TreeView1.Nodes(W_Node_Name(1)).Nodes(W_Node_Name(2)).Nodes(W_Node_Name(3)).Nodes(W_Node_Name(4)).Nodes(W_Node_Name(5)).Nodes(W_Node_Name(6)).Nodes.Add(NODE)
                    ' The added flag marks this slot for the current row; KEY_OLD_NEW_セット copies
                    ' it into W_OLD_Node_ADD.
                    W_Node_ADD(7) = True     'キー値 退避 OLD KEY 退避 場所
                Case 5
                    F_照会_Tree_TreeView1.Nodes(W_Node_Name(1)).Nodes(W_Node_Name(2)).Nodes(W_Node_Name(3)).Nodes(W_Node_Name(4)).Nodes(W_Node_Name(5)).Nodes.Add(NODE)
                    W_Node_ADD(6) = True
                Case 4
                    F_照会_Tree_TreeView1.Nodes(W_Node_Name(1)).Nodes(W_Node_Name(2)).Nodes(W_Node_Name(3)).Nodes(W_Node_Name(4)).Nodes.Add(NODE)
                    W_Node_ADD(5) = True
                Case 3
                    F_照会_Tree_TreeView1.Nodes(W_Node_Name(1)).Nodes(W_Node_Name(2)).Nodes(W_Node_Name(3)).Nodes.Add(NODE)
                    W_Node_ADD(4) = True
                Case 2
                    F_照会_Tree_TreeView1.Nodes(W_Node_Name(1)).Nodes(W_Node_Name(2)).Nodes.Add(NODE)
                    W_Node_ADD(3) = True
                Case 1
                    F_照会_Tree_TreeView1.Nodes(W_Node_Name(1)).Nodes.Add(NODE)
                    W_Node_ADD(2) = True
                Case 0
                    F_照会_Tree_TreeView1.Nodes.Add(NODE)
                    W_Node_ADD(1) = True
            End Select
            '
        Catch ex As Exception
            Call GS_Cursors_Default()                                           'マウスカーソル=元に戻す
            MessageBox.Show(ex.Message, "NODE_ADD_表示", _
                   MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub   '
    ''' <summary>
    ''' Classification is declared without a size, so it stays Nothing until an array is assigned to
    ''' it.
    ''' </summary>
    Public Structure STR_分類ID
        Public Classification() As String
    End Structure


    Public G_Node_Add_Flag As Boolean
    Public G_データ管理ID As Integer

    Public G_Cmb数量単位_Text As String

End Module
