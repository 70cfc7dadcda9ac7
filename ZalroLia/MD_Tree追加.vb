''' <summary>
''' Adds one data record to the tree view as a leaf beneath up to five classification levels and a
''' group, creating only the ancestor nodes that are not already present. GS_TreeView1_NODE追加 runs
''' four steps in order: GS_TreeView1_変数設定 computes text, name, tag and image for each level from
''' the G_NEW_ form values, NODE_前詰めセット packs the non-blank levels into the W_Node_ arrays from
''' depth 1, NODE_状況セット matches them against the existing tree by text through GS_NODE検索, and
''' NODE_ADD creates the levels marked new. The steps pass everything through module fields and
''' through globals such as G_アイコンID_Text and G_階層ID, so each must run after the one before it.
''' Every routine catches its own exceptions and reports them in a message box.
''' </summary>
Module MD_Tree追加

    ''' <summary>
    ''' Icon file, clicked-state icon file and icon ID from the latest successful lookup in
    ''' GS_分類名_Get, GS_データ種類_Get or GS_データ種類_ID_Get; each call overwrites them, so callers must read
    ''' them before the next lookup.
    ''' </summary>
    Public G_アイコンファイル_Text As String
    Public G_アイコンファイル_クリック後_Text As String
    ''' <summary>
    ''' GS_分類名_Get resets this to 0 before searching, so 0 right after that call means the name was
    ''' not found; GS_データ種類_Get does not reset it.
    ''' </summary>
    Public G_アイコンID_Text As Integer

    ''' <summary>
    ''' Data-kind name, set only by GS_データ種類_ID_Get when its ID lookup succeeds.
    ''' </summary>
    Public G_データ種類_Text As String


    'TreeNodeの設定
    Private W_Node_Text(7) As String
    ''' <summary>
    ''' Per-depth node values indexed 1 to 7 after packing, so index n is tree depth n and index 0
    ''' is not used; five classification levels, a group and a description fill at most all seven.
    ''' </summary>
    Private W_Node_Name(7) As String
    Private W_Node_Tag(7) As String
    ''' <summary>
    ''' NODE_ADD uses this value for the normal image and the value plus one for the selected image.
    ''' </summary>
    Private W_Node_ImageIndex(7) As Integer


    ''' <summary>
    ''' Set True by NODE_ADD for each depth at which it created a node; reset to False for every
    ''' depth at the start of packing.
    ''' </summary>
    Private W_Node_ADD(7) As Boolean
    ''' <summary>
    ''' Status per depth: 無 for an empty slot, 有 for a filled slot assumed to exist already, 新 for a
    ''' slot NODE_ADD must create; NODE_状況セット turns 有 into 新 from the first depth not found in the
    ''' tree.
    ''' </summary>
    Private W_Node_状況(7) As String

    ''' <summary>
    ''' Output of GS_NODE検索: the Name of the matched existing node at each depth, or an empty string
    ''' when no node with that text was found there.
    ''' </summary>
    Private W_Node01_Name As String
    Private W_Node02_Name As String
    Private W_Node03_Name As String
    Private W_Node04_Name As String
    Private W_Node05_Name As String
    Private W_Node06_Name As String

    ''' <summary>
    ''' Per-source-level values computed by GS_TreeView1_変数設定 before packing; blank levels keep
    ''' their fields here but are dropped when copied into the W_Node_ arrays.
    ''' </summary>
    Private W_分類ID01_Node_Text As String
    Private W_分類ID02_Node_Text As String
    Private W_分類ID03_Node_Text As String
    Private W_分類ID04_Node_Text As String
    Private W_分類ID05_Node_Text As String
    Private W_グループ_Node_Text As String
    Private W_説明_Node_Text As String

    ''' <summary>
    ''' These names become TreeNode keys: Nb_ plus the advanced G_階層ID counter for new
    ''' classification and group nodes, Nm_ plus the data management ID for the description node.
    ''' </summary>
    Private W_分類ID01_Node_Name As String
    Private W_分類ID02_Node_Name As String
    Private W_分類ID03_Node_Name As String
    Private W_分類ID04_Node_Name As String
    Private W_分類ID05_Node_Name As String
    Private W_グループ_Node_Name As String
    Private W_説明_Node_Name As String

    ''' <summary>
    ''' Tags are held as strings: classification levels get 0, the group gets -1 and the description
    ''' gets the data management ID.
    ''' </summary>
    Private W_分類ID01_Node_Tag As String
    Private W_分類ID02_Node_Tag As String
    Private W_分類ID03_Node_Tag As String
    Private W_分類ID04_Node_Tag As String
    Private W_分類ID05_Node_Tag As String
    Private W_グループ_Node_Tag As String
    Private W_説明_Node_Tag As String

    Private W_分類ID01_Node_ImageIndex As Integer
    Private W_分類ID02_Node_ImageIndex As Integer
    Private W_分類ID03_Node_ImageIndex As Integer
    Private W_分類ID04_Node_ImageIndex As Integer
    Private W_分類ID05_Node_ImageIndex As Integer
    Private W_グループ_Node_ImageIndex As Integer
    Private W_説明_Node_ImageIndex As Integer

    ''' <summary>
    ''' Number of filled depths after packing, from 0 to 7; NODE_状況セット and NODE_ADD loop only up to
    ''' it.
    ''' </summary>
    Private W_階層 As Integer

    ''' <summary>
    ''' Each step reads module fields written by the step before, so the order variables, packing,
    ''' status, add must stay as is; because every step catches its own exceptions, an error in one
    ''' step shows a message but the later steps still run with whatever values were left.
    ''' </summary>
    Public Sub GS_TreeView1_NODE追加()

        Try
            ' The wait cursor is restored by GS_Cursors_Default on both the normal and the error
            ' path.
            Cursor.Current = Cursors.WaitCursor

            '変数定義
            GS_TreeView1_変数設定()

            NODE_前詰めセット()

            NODE_状況セット()

            NODE_ADD()

            GS_Cursors_Default()

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_TreeView1_NODE追加", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub


    ''' <summary>
    ''' Builds the values for each of the seven source levels; G_階層ID is advanced for every new Nb_
    ''' name and is not reset here, so generated names keep increasing across calls.
    ''' </summary>
    Public Sub GS_TreeView1_変数設定()

        Dim A_保管場所 As String
        Dim A_説明 As String
        Dim A_追番 As String

        Try

            '分類ID01
            W_分類ID01_Node_Text = G_NEW_Cmb分類名01_Text
            ' The lookup sets G_アイコンID_Text to 0 when the name is not registered; the check below
            ' relies on that reset.
            GS_分類名_Get(G_NEW_Cmb分類名01_Text)
            ' An unregistered non-blank name, signalled by icon ID 0, gets a fresh counter-based
            ' name; any other case, including a blank name, takes its name from GF_分類ID_Node設定.
            ' The > " " test is false for an empty string, which sorts before a space.
            If G_アイコンID_Text = 0 And G_NEW_Cmb分類名01_Text > " " Then
                G_階層ID = G_階層ID + 1
                ' The counter is incremented before use, so if G_階層ID was 41 this node's name is
                ' built from 42 and the next new node uses 43.
                W_分類ID01_Node_Name = "Nb_" & GF_数字_String変換(G_階層ID, G_階層ID_Len)
            Else
                W_分類ID01_Node_Name = GF_分類ID_Node設定(G_NEW_Cmb分類名01_Text)
            End If
            ' Assigning 0 to this String field stores the text 0.
            W_分類ID01_Node_Tag = 0
            ' Captured now because the next level's lookup overwrites G_アイコンID_Text; an
            ' unregistered name gives image index 0.
            W_分類ID01_Node_ImageIndex = G_アイコンID_Text

            '分類ID02
            W_分類ID02_Node_Text = G_NEW_Cmb分類名02_Text
            ' Levels 02 to 05 repeat the level 01 steps with their own combo text.
            GS_分類名_Get(G_NEW_Cmb分類名02_Text)
            If G_アイコンID_Text = 0 And G_NEW_Cmb分類名02_Text > " " Then
                G_階層ID = G_階層ID + 1
                W_分類ID02_Node_Name = "Nb_" & GF_数字_String変換(G_階層ID, G_階層ID_Len)
            Else
                W_分類ID02_Node_Name = GF_分類ID_Node設定(G_NEW_Cmb分類名02_Text)
            End If
            W_分類ID02_Node_Tag = 0
            W_分類ID02_Node_ImageIndex = G_アイコンID_Text

            '分類ID03
            W_分類ID03_Node_Text = G_NEW_Cmb分類名03_Text
            GS_分類名_Get(G_NEW_Cmb分類名03_Text)
            If G_アイコンID_Text = 0 And G_NEW_Cmb分類名03_Text > " " Then
                G_階層ID = G_階層ID + 1
                W_分類ID03_Node_Name = "Nb_" & GF_数字_String変換(G_階層ID, G_階層ID_Len)
            Else
                W_分類ID03_Node_Name = GF_分類ID_Node設定(G_NEW_Cmb分類名03_Text)
            End If
            W_分類ID03_Node_Tag = 0
            W_分類ID03_Node_ImageIndex = G_アイコンID_Text


            '分類ID04
            W_分類ID04_Node_Text = G_NEW_Cmb分類名04_Text
            GS_分類名_Get(G_NEW_Cmb分類名04_Text)
            If G_アイコンID_Text = 0 And G_NEW_Cmb分類名04_Text > " " Then
                G_階層ID = G_階層ID + 1
                W_分類ID04_Node_Name = "Nb_" & GF_数字_String変換(G_階層ID, G_階層ID_Len)
            Else
                W_分類ID04_Node_Name = GF_分類ID_Node設定(G_NEW_Cmb分類名04_Text)
            End If
            W_分類ID04_Node_Tag = 0
            W_分類ID04_Node_ImageIndex = G_アイコンID_Text


            '分類ID05
            W_分類ID05_Node_Text = G_NEW_Cmb分類名05_Text
            GS_分類名_Get(G_NEW_Cmb分類名05_Text)
            If G_アイコンID_Text = 0 And G_NEW_Cmb分類名05_Text > " " Then
                G_階層ID = G_階層ID + 1
                W_分類ID05_Node_Name = "Nb_" & GF_数字_String変換(G_階層ID, G_階層ID_Len)
            Else
                W_分類ID05_Node_Name = GF_分類ID_Node設定(G_NEW_Cmb分類名05_Text)
            End If
            W_分類ID05_Node_Tag = 0
            W_分類ID05_Node_ImageIndex = G_アイコンID_Text

            'グループ
            W_グループ_Node_Text = G_NEW_Txtグループ_Text
            ' The group always gets a new counter-based name, and the counter advances even when
            ' the group text is blank and the level is later dropped.
            G_階層ID = G_階層ID + 1
            W_グループ_Node_Name = "Nb_" & GF_数字_String変換(G_階層ID, G_階層ID_Len)
            ' -1 distinguishes the group tag from the 0 of classification nodes.
            W_グループ_Node_Tag = -1
            ' The group image comes from the entered icon ID, not from a lookup.
            W_グループ_Node_ImageIndex = G_NEW_TxtアイコンID_Text

            '説明
            If G_NEW_Txt追番_Text > 0 Then
                A_追番 = "_" & GF_数字_String変換(G_NEW_Txt追番_Text, 3)
            Else
                A_追番 = ""
            End If

            A_説明 = G_NEW_Txt説明_Text
            A_保管場所 = G_NEW_Txt保管場所_Text

            ' With the storage-location box checked the location is appended in parentheses:
            ' description Manual, no sequence number and location Shelf give Manual(Shelf);
            ' unchecked gives Manual.
            If F_照会_Tree_保管場所表示.Checked = True Then
                W_説明_Node_Text = A_説明 & A_追番 & "(" & A_保管場所 & ")"
            Else
                W_説明_Node_Text = A_説明 & A_追番
            End If

            ' This lookup changes the icon globals only when the data kind is found; otherwise
            ' G_アイコンID_Text still holds the value from the level 05 lookup, which then becomes the
            ' description image.
            GS_データ種類_Get(G_NEW_Cmbデータ種類_Text)

            ' The Nm_ prefix keeps description names apart from the Nb_ names of classification
            ' and group nodes even when the numbers match.
            W_説明_Node_Name = "Nm_" & GF_数字_String変換(G_NEW_Txtデータ管理ID_Text, G_階層ID_Len)
            W_説明_Node_Tag = G_NEW_Txtデータ管理ID_Text
            W_説明_Node_ImageIndex = G_アイコンID_Text

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_TreeView1_変数設定", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub


    ''' <summary>
    ''' Packs the non-blank levels into consecutive depths from 1, so skipped classification levels
    ''' leave no gaps: level 01 A, level 02 blank, level 03 C, group G and description D give depths
    ''' 1 A, 2 C, 3 G, 4 D and W_階層 4.
    ''' </summary>
    Private Sub NODE_前詰めセット()

        Dim W_Node番号 As Integer

        Try
            '前埋め
            For W_Node番号 = 1 To 7
                W_Node_Text(W_Node番号) = ""
                W_Node_Name(W_Node番号) = ""
                W_Node_Tag(W_Node番号) = ""
                W_Node_ImageIndex(W_Node番号) = 0

                W_Node_ADD(W_Node番号) = False
                W_Node_状況(W_Node番号) = "無"
            Next

            '前詰めセット
            W_階層 = 0

            If W_分類ID01_Node_Text > " " Then
                W_階層 = W_階層 + 1
                W_Node_Text(W_階層) = W_分類ID01_Node_Text
                W_Node_Name(W_階層) = W_分類ID01_Node_Name
                W_Node_Tag(W_階層) = W_分類ID01_Node_Tag
                W_Node_ImageIndex(W_階層) = W_分類ID01_Node_ImageIndex
                ' 有 is provisional; NODE_状況セット checks it against the tree.
                W_Node_状況(W_階層) = "有"
            End If

            If W_分類ID02_Node_Text > " " Then
                W_階層 = W_階層 + 1
                W_Node_Text(W_階層) = W_分類ID02_Node_Text
                W_Node_Name(W_階層) = W_分類ID02_Node_Name
                W_Node_Tag(W_階層) = W_分類ID02_Node_Tag
                W_Node_ImageIndex(W_階層) = W_分類ID02_Node_ImageIndex
                W_Node_状況(W_階層) = "有"
            End If

            If W_分類ID03_Node_Text > " " Then
                W_階層 = W_階層 + 1
                W_Node_Text(W_階層) = W_分類ID03_Node_Text
                W_Node_Name(W_階層) = W_分類ID03_Node_Name
                W_Node_Tag(W_階層) = W_分類ID03_Node_Tag
                W_Node_ImageIndex(W_階層) = W_分類ID03_Node_ImageIndex
                W_Node_状況(W_階層) = "有"
            End If

            If W_分類ID04_Node_Text > " " Then
                W_階層 = W_階層 + 1
                W_Node_Text(W_階層) = W_分類ID04_Node_Text
                W_Node_Name(W_階層) = W_分類ID04_Node_Name
                W_Node_Tag(W_階層) = W_分類ID04_Node_Tag
                W_Node_ImageIndex(W_階層) = W_分類ID04_Node_ImageIndex
                W_Node_状況(W_階層) = "有"
            End If

            If W_分類ID05_Node_Text > " " Then
                W_階層 = W_階層 + 1
                W_Node_Text(W_階層) = W_分類ID05_Node_Text
                W_Node_Name(W_階層) = W_分類ID05_Node_Name
                W_Node_Tag(W_階層) = W_分類ID05_Node_Tag
                W_Node_ImageIndex(W_階層) = W_分類ID05_Node_ImageIndex
                W_Node_状況(W_階層) = "有"
            End If

            If W_グループ_Node_Text > " " Then
                W_階層 = W_階層 + 1
                W_Node_Text(W_階層) = W_グループ_Node_Text
                W_Node_Name(W_階層) = W_グループ_Node_Name
                W_Node_Tag(W_階層) = W_グループ_Node_Tag
                W_Node_ImageIndex(W_階層) = W_グループ_Node_ImageIndex
                W_Node_状況(W_階層) = "有"
            End If

            If W_説明_Node_Text > " " Then
                W_階層 = W_階層 + 1
                W_Node_Text(W_階層) = W_説明_Node_Text
                W_Node_Name(W_階層) = W_説明_Node_Name
                W_Node_Tag(W_階層) = W_説明_Node_Tag
                W_Node_ImageIndex(W_階層) = W_説明_Node_ImageIndex
                ' The description is always new, so it becomes the leaf created under the found or
                ' newly created parents.
                W_Node_状況(W_階層) = "新"
            End If

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "NODE_前詰めセット", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub


    ''' <summary>
    ''' Walks the filled depths from the top, looking up each path prefix in the tree; a found depth
    ''' takes the existing node's Name so NODE_ADD can reach it by key, and the first missing depth
    ''' marks itself and every deeper depth 新. Example: depths A, C, G, D with A and A&gt;C present
    ''' but no G under C leave 1 and 2 as 有 and set 3 and 4 to 新.
    ''' </summary>
    Private Sub NODE_状況セット()

        Dim W_Node番号 As Integer
        Dim W_Node_番号 As Integer

        Try

            For W_Node番号 = 1 To W_階層
                ' The description depth is already 新, so the walk ends there; depth 7 can only
                ' hold the description and needs no Case.
                If W_Node_状況(W_Node番号) = "新" Then Exit For

                Select Case W_Node番号
                    Case 1
                        ' The empty second argument ends the search after the first depth, so the
                        ' later texts passed here are not examined.
                        GS_NODE検索(W_Node_Text(1), "", W_Node_Text(3), W_Node_Text(4), W_Node_Text(5), W_Node_Text(6), "")

                        ' An empty result means no top-level node has this text, so this depth and
                        ' all below must be created.
                        If W_Node01_Name < " " Then
                            For W_Node_番号 = W_Node番号 To W_階層
                                W_Node_状況(W_Node_番号) = "新"
                            Next
                            Exit For
                        Else
                            ' Replace the computed name with the existing node's name; the
                            ' computed Nb_ name would not match its key.
                            W_Node_Name(W_Node番号) = W_Node01_Name
                        End If
                    ' Cases 2 to 6 do the same, passing the first n texts so the search descends
                    ' exactly n depths.
                    Case 2
                        GS_NODE検索(W_Node_Text(1), W_Node_Text(2), "", "", "", "", "")

                        If W_Node02_Name < " " Then
                            For W_Node_番号 = W_Node番号 To W_階層
                                W_Node_状況(W_Node_番号) = "新"
                            Next
                            Exit For
                        Else
                            W_Node_Name(W_Node番号) = W_Node02_Name
                        End If
                    Case 3
                        GS_NODE検索(W_Node_Text(1), W_Node_Text(2), W_Node_Text(3), "", "", "", "")

                        If W_Node03_Name < " " Then
                            For W_Node_番号 = W_Node番号 To W_階層
                                W_Node_状況(W_Node_番号) = "新"
                            Next
                            Exit For
                        Else
                            W_Node_Name(W_Node番号) = W_Node03_Name
                        End If
                    Case 4
                        GS_NODE検索(W_Node_Text(1), W_Node_Text(2), W_Node_Text(3), W_Node_Text(4), "", "", "")

                        If W_Node04_Name < " " Then
                            For W_Node_番号 = W_Node番号 To W_階層
                                W_Node_状況(W_Node_番号) = "新"
                            Next
                            Exit For
                        Else
                            W_Node_Name(W_Node番号) = W_Node04_Name
                        End If
                    Case 5
                        GS_NODE検索(W_Node_Text(1), W_Node_Text(2), W_Node_Text(3), W_Node_Text(4), W_Node_Text(5), "", "")

                        If W_Node05_Name < " " Then
                            For W_Node_番号 = W_Node番号 To W_階層
                                W_Node_状況(W_Node_番号) = "新"
                            Next
                            Exit For
                        Else
                            W_Node_Name(W_Node番号) = W_Node05_Name
                        End If
                    Case 6
                        GS_NODE検索(W_Node_Text(1), W_Node_Text(2), W_Node_Text(3), W_Node_Text(4), W_Node_Text(5), W_Node_Text(6), "")

                        If W_Node06_Name < " " Then
                            For W_Node_番号 = W_Node番号 To W_階層
                                W_Node_状況(W_Node_番号) = "新"
                            Next
                            Exit For
                        Else
                            W_Node_Name(W_Node番号) = W_Node06_Name
                        End If
                End Select
            Next

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "NODE_状況セット", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub


    ''' <summary>
    ''' Creates a TreeNode for every depth marked 新 and attaches it under the node reached by
    ''' following the names of depths 1 to n-1 from the root. Parents are either existing nodes
    ''' whose names NODE_状況セット copied in, or nodes added earlier in this same loop, since depths are
    ''' processed top-down.
    ''' </summary>
    Private Sub NODE_ADD()

        Dim W_Node番号 As Integer
        Dim p_node As TreeNode

        Try
            For W_Node番号 = 1 To W_階層
                If W_Node_状況(W_Node番号) = "新" Then

                    p_node = New TreeNode

                    p_node.Text = W_Node_Text(W_Node番号)
                    p_node.Name = W_Node_Name(W_Node番号)
                    p_node.Tag = W_Node_Tag(W_Node番号)
                    p_node.ImageIndex = W_Node_ImageIndex(W_Node番号)
                    ' The selected image is the next image after the normal one, for example 4 and
                    ' 5.
                    p_node.SelectedImageIndex = W_Node_ImageIndex(W_Node番号) + 1

                    Select Case W_Node番号
                        Case 1
                            ' Depth 1 goes at the root; each further case adds one more
                            ' Nodes(name) step to reach its parent.
                            F_照会_Tree_TreeView1.Nodes.Add(p_node)
                            W_Node_ADD(1) = True
                        Case 2
                            ' Nodes(key) returns Nothing when no child has that name, so a missing
                            ' parent raises an exception that the handler reports, while nodes
                            ' already added in this loop remain in the tree.
                            F_照会_Tree_TreeView1.Nodes(W_Node_Name(1)).Nodes.Add(p_node)
                            W_Node_ADD(2) = True
                        Case 3
                            F_照会_Tree_TreeView1.Nodes(W_Node_Name(1)).Nodes(W_Node_Name(2)).Nodes.Add(p_node)
                            W_Node_ADD(3) = True
                        Case 4
                            F_照会_Tree_TreeView1.Nodes(W_Node_Name(1)).Nodes(W_Node_Name(2)).Nodes(W_Node_Name(3)).Nodes.Add(p_node)
                            W_Node_ADD(4) = True
                        Case 5
                            F_照会_Tree_TreeView1.Nodes(W_Node_Name(1)).Nodes(W_Node_Name(2)).Nodes(W_Node_Name(3)).Nodes(W_Node_Name(4)).Nodes.Add(p_node)
                            W_Node_ADD(5) = True
                        Case 6
                            F_照会_Tree_TreeView1.Nodes(W_Node_Name(1)).Nodes(W_Node_Name(2)).Nodes(W_Node_Name(3)).Nodes(W_Node_Name(4)).Nodes(W_Node_Name(5)).Nodes.Add(p_node)
                            W_Node_ADD(6) = True
                        Case 7
                            F_照会_Tree_TreeView1.Nodes(W_Node_Name(1)).Nodes(W_Node_Name(2)).Nodes(W_Node_Name(3)).Nodes(W_Node_Name(4)).Nodes(W_Node_Name(5)).Nodes(W_Node_Name(6)).Nodes.Add(p_node)
                            W_Node_ADD(7) = True
                    End Select
                End If
            Next

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "NODE_ADD", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Looks up a classification name and copies the first matching row's icon values into the
    ''' globals; on a miss only G_アイコンID_Text changes, to 0, and the icon file texts keep their
    ''' earlier values.
    ''' </summary>
    Public Sub GS_分類名_Get(ByVal L_分類名 As String)

        Try
            Dim clsT_分類名 As New clsT_分類名(999999)
            Dim dt_Lookup As New DataTable

            G_アイコンID_Text = 0

            If clsT_分類名.get分類名_Name(dt_Lookup, L_分類名) Then

                G_アイコンファイル_Text = dt_Lookup.Rows(0)("アイコンファイル")
                G_アイコンファイル_クリック後_Text = dt_Lookup.Rows(0)("アイコンファイル_クリック後")
                ' The ID goes through CStr then CInt, so a value that is not numeric raises an
                ' exception and the ID stays 0 from the reset above.
                G_アイコンID_Text = CInt(CStr(dt_Lookup.Rows(0)("アイコンID")))
            End If

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_分類名_Get", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    ''' <summary>
    ''' Same lookup by data-kind name, but without resetting G_アイコンID_Text, so a miss leaves all
    ''' three icon globals from the previous lookup.
    ''' </summary>
    Public Sub GS_データ種類_Get(ByVal L_データ種類 As String)

        Try
            Dim clsT_データ種類 As New clsT_データ種類(999999)
            Dim dt_Lookup As New DataTable

            If clsT_データ種類.getデータ種類_Name(dt_Lookup, L_データ種類) Then

                G_アイコンファイル_Text = dt_Lookup.Rows(0)("アイコンファイル")
                G_アイコンファイル_クリック後_Text = dt_Lookup.Rows(0)("アイコンファイル_クリック後")
                G_アイコンID_Text = CInt(CStr(dt_Lookup.Rows(0)("アイコンID")))

            End If

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_データ種類_Get", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    ''' <summary>
    ''' Returns OK when the data-kind name is found and ERR when it is not; if the lookup throws,
    ''' the message is shown and the unassigned result, Nothing, is returned.
    ''' </summary>
    Public Function GF_データ種類_CHK(ByVal L_データ種類 As String) As String

        Dim W_OK_NG As String

        Try
            Dim clsT_データ種類 As New clsT_データ種類(999999)
            Dim dt_Lookup As New DataTable

            If clsT_データ種類.getデータ種類_Name(dt_Lookup, L_データ種類) Then
                W_OK_NG = "OK"
            Else
                W_OK_NG = "ERR"
            End If

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_データ種類_CHK", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

        Return W_OK_NG

    End Function

    ''' <summary>
    ''' Looks up a data kind by the ID given to the constructor rather than by name, and also sets
    ''' G_データ種類_Text; on a miss no global changes.
    ''' </summary>
    Public Sub GS_データ種類_ID_Get(ByVal L_データ種類ID As Integer)

        Try
            Dim clsT_データ種類 As New clsT_データ種類(L_データ種類ID)
            Dim dt_Lookup As New DataTable

            If clsT_データ種類.getデータ種類(dt_Lookup) Then
                G_データ種類_Text = dt_Lookup.Rows(0)("データ種類")
                G_アイコンファイル_Text = dt_Lookup.Rows(0)("アイコンファイル")
                G_アイコンファイル_クリック後_Text = dt_Lookup.Rows(0)("アイコンファイル_クリック後")
                G_アイコンID_Text = CInt(CStr(dt_Lookup.Rows(0)("アイコンID")))
            End If

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_データ種類_ID_Get", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    ''' <summary>
    ''' Searches the tree level by level for nodes whose Text equals the given texts, each level
    ''' only among the children of the match above, and leaves each matched node's Name in
    ''' W_Node01_Name to W_Node06_Name. The search depth is the number of leading non-blank
    ''' arguments, and the seventh argument is not read.
    ''' </summary>
    Public Sub GS_NODE検索(ByVal L_Node01_Text As String, ByVal L_Node02_Text As String, ByVal L_Node03_Text As String, ByVal L_Node04_Text As String, ByVal L_Node05_Text As String, ByVal L_Node06_Text As String, ByVal L_Node07_Text As String)

        Dim W_分類名1_index As Integer
        Dim W_分類名2_index As Integer
        Dim W_分類名3_index As Integer
        Dim W_分類名4_index As Integer
        Dim W_分類名5_index As Integer
        Dim W_分類名6_index As Integer

        Try
            ' All outputs are cleared first so a result from an earlier call cannot be mistaken
            ' for a match.
            W_Node01_Name = ""
            W_Node02_Name = ""
            W_Node03_Name = ""
            W_Node04_Name = ""
            W_Node05_Name = ""
            W_Node06_Name = ""

            ' An empty first text returns at once with every output empty.
            If L_Node01_Text < " " Then
                Exit Sub
            Else
                ' The loops do not stop at a match, so when siblings share a text the last of them
                ' sets that depth's name.
                For W_分類名1_index = 0 To F_照会_Tree_TreeView1.Nodes.Count - 1
                    If F_照会_Tree_TreeView1.Nodes(W_分類名1_index).Text = L_Node01_Text Then
                        W_Node01_Name = F_照会_Tree_TreeView1.Nodes(W_分類名1_index).Name

                        ' Returning here when the next text is blank ends the search at the
                        ' requested depth.
                        If L_Node02_Text < " " Then
                            Exit Sub
                        Else
                            For W_分類名2_index = 0 To F_照会_Tree_TreeView1.Nodes(W_分類名1_index).Nodes.Count - 1
                                If F_照会_Tree_TreeView1.Nodes(W_分類名1_index).Nodes(W_分類名2_index).Text = L_Node02_Text Then
                                    W_Node02_Name = F_照会_Tree_TreeView1.Nodes(W_分類名1_index).Nodes(W_分類名2_index).Name

                                    If L_Node03_Text < " " Then
                                        Exit Sub
                                    Else
                                        For W_分類名3_index = 0 To F_照会_Tree_TreeView1.Nodes(W_分類名1_index).Nodes(W_分類名2_index).Nodes.Count - 1
                                            If F_照会_Tree_TreeView1.Nodes(W_分類名1_index).Nodes(W_分類名2_index).Nodes(W_分類名3_index).Text = L_Node03_Text Then
                                                W_Node03_Name = F_照会_Tree_TreeView1.Nodes(W_分類名1_index).Nodes(W_分類名2_index).Nodes(W_分類名3_index).Name

                                                If L_Node04_Text < " " Then
                                                    Exit Sub
                                                Else
                                                    For W_分類名4_index = 0 To F_照会_Tree_TreeView1.Nodes(W_分類名1_index).Nodes(W_分類名2_index).Nodes(W_分類名3_index).Nodes.Count - 1
                                                        If F_照会_Tree_TreeView1.Nodes(W_分類名1_index).Nodes(W_分類名2_index).Nodes(W_分類名3_index).Nodes(W_分類名4_index).Text = L_Node04_Text Then
                                                            W_Node04_Name = F_照会_Tree_TreeView1.Nodes(W_分類名1_index).Nodes(W_分類名2_index).Nodes(W_分類名3_index).Nodes(W_分類名4_index).Name

                                                            If L_Node05_Text < " " Then
                                                                Exit Sub
                                                            Else
                                                                For W_分類名5_index = 0 To F_照会_Tree_TreeView1.Nodes(W_分類名1_index).Nodes(W_分類名2_index).Nodes(W_分類名3_index).Nodes(W_分類名4_index).Nodes.Count - 1
                                                                    If F_照会_Tree_TreeView1.Nodes(W_分類名1_index).Nodes(W_分類名2_index).Nodes(W_分類名3_index).Nodes(W_分類名4_index).Nodes(W_分類名5_index).Text = L_Node05_Text Then
                                                                        W_Node05_Name = F_照会_Tree_TreeView1.Nodes(W_分類名1_index).Nodes(W_分類名2_index).Nodes(W_分類名3_index).Nodes(W_分類名4_index).Nodes(W_分類名5_index).Name

                                                                        If L_Node06_Text < " " Then
                                                                            Exit Sub
                                                                        Else
                                                                            For W_分類名6_index = 0 To F_照会_Tree_TreeView1.Nodes(W_分類名1_index).Nodes(W_分類名2_index).Nodes(W_分類名3_index).Nodes(W_分類名4_index).Nodes(W_分類名5_index).Nodes.Count - 1
                                                                                If F_照会_Tree_TreeView1.Nodes(W_分類名1_index).Nodes(W_分類名2_index).Nodes(W_分類名3_index).Nodes(W_分類名4_index).Nodes(W_分類名5_index).Nodes(W_分類名6_index).Text = L_Node06_Text Then
                                                                                    W_Node06_Name = F_照会_Tree_TreeView1.Nodes(W_分類名1_index).Nodes(W_分類名2_index).Nodes(W_分類名3_index).Nodes(W_分類名4_index).Nodes(W_分類名5_index).Nodes(W_分類名6_index).Name
                                                                                End If
                                                                            Next
                                                                        End If
                                                                    End If
                                                                Next
                                                            End If
                                                        End If
                                                    Next
                                                End If
                                            End If
                                        Next
                                    End If
                                End If
                            Next
                        End If
                    End If
                Next
            End If

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_NODE検索", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
End Module
