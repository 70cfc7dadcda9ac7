''' <summary>
''' Checks whether a group node or a description node being registered would duplicate a key already
''' in F_照会_Tree_TreeView1, returning "OK" or "ERR". Both functions turn the five classification
''' combo texts into node keys with MD_コンボボックス.GF_分類ID_Node設定. They then search only the direct
''' children of the deepest classification level whose text is filled in. Any exception, such as a
''' key chain that does not reach an existing node, also yields "ERR" and shows a warning box.
''' </summary>
Module MD_TreeNode_ダブリチェック
    Public Function GF_グループNODE_ダブリチェック() As String

        Dim L_Node分類1 As String
        Dim L_Node分類2 As String
        Dim L_Node分類3 As String
        Dim L_Node分類4 As String
        Dim L_Node分類5 As String
        Dim L_KeyName As String
        Dim FC_ダブリCheck() As TreeNode


        Try
            '==========================================
            'TreeView1_NodeのKey確定
            '==========================================
            L_Node分類1 = MD_コンボボックス.GF_分類ID_Node設定(G_NEW_Cmb分類名01_Text)
            L_Node分類2 = MD_コンボボックス.GF_分類ID_Node設定(G_NEW_Cmb分類名02_Text)
            L_Node分類3 = MD_コンボボックス.GF_分類ID_Node設定(G_NEW_Cmb分類名03_Text)
            L_Node分類4 = MD_コンボボックス.GF_分類ID_Node設定(G_NEW_Cmb分類名04_Text)
            L_Node分類5 = MD_コンボボックス.GF_分類ID_Node設定(G_NEW_Cmb分類名05_Text)

            ' "OK" is assigned only after all five keys resolve, so an exception while resolving
            ' them leaves the result to the Catch block, which sets "ERR".
            GF_グループNODE_ダブリチェック = "OK"

            '登録しようとしてるキーNODEの名前
            If G_NEW_Txtグループ_Text > " " Then
                ' Group nodes are keyed "Ng_" plus the group text, so the search can only hit
                ' group nodes and never description nodes ("Nm_") with the same text.
                L_KeyName = "Ng_" & G_NEW_Txtグループ_Text
                ' The first true case wins and level 5 is tested first. For example, with levels 1
                ' to 3 filled and levels 4 and 5 blank, the third case searches under node 1/2/3.
                Select Case True

                    Case G_NEW_Cmb分類名05_Text > " "
                        ' The TreeNodeCollection string indexer returns Nothing for a missing key,
                        ' so a classification key absent from the tree makes the next .Nodes call
                        ' throw, which ends in the Catch block.
                        FC_ダブリCheck = F_照会_Tree_TreeView1.Nodes(L_Node分類1).Nodes(L_Node分類2).Nodes(L_Node分類3).Nodes(L_Node分類4).Nodes(L_Node分類5).Nodes.Find(L_KeyName, False)

                    Case G_NEW_Cmb分類名04_Text > " "
                        FC_ダブリCheck = F_照会_Tree_TreeView1.Nodes(L_Node分類1).Nodes(L_Node分類2).Nodes(L_Node分類3).Nodes(L_Node分類4).Nodes.Find(L_KeyName, False)

                    Case G_NEW_Cmb分類名03_Text > " "
                        FC_ダブリCheck = F_照会_Tree_TreeView1.Nodes(L_Node分類1).Nodes(L_Node分類2).Nodes(L_Node分類3).Nodes.Find(L_KeyName, False)

                    Case G_NEW_Cmb分類名02_Text > " "
                        FC_ダブリCheck = F_照会_Tree_TreeView1.Nodes(L_Node分類1).Nodes(L_Node分類2).Nodes.Find(L_KeyName, False)

                    Case G_NEW_Cmb分類名01_Text > " "
                        FC_ダブリCheck = F_照会_Tree_TreeView1.Nodes(L_Node分類1).Nodes.Find(L_KeyName, False)

                    Case Else
                        ' With no classification chosen, only the root-level nodes are searched.
                        FC_ダブリCheck = F_照会_Tree_TreeView1.Nodes.Find(L_KeyName, False)
                End Select
                ' Find with searchAllChildren False compares keys of that collection's direct
                ' children only, so a duplicate deeper in the subtree is not reported.
                If FC_ダブリCheck.Length = 0 Then
                    '登録しようとするNODEのキー名存在しない
                Else
                    '登録しようとするNODEのキー名存在
                    GF_グループNODE_ダブリチェック = "ERR"

                End If
            End If

        Catch ex As Exception

            ' Any failure reports "ERR", the same value as a real duplicate, so callers cannot
            ' tell the two apart from the return value.
            GF_グループNODE_ダブリチェック = "ERR"
            GS_Cursors_Default()

            MessageBox.Show(ex.Message, "GF_グループNODE_ダブリチェック", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Function
    ''' <summary>
    ''' Same level selection and search as the group check, applied to a description key that also
    ''' includes the formatted 追番 value.
    ''' </summary>
    Public Function GF_説明NODE_ダブリチェック() As String

        Dim L_Node分類1 As String
        Dim L_Node分類2 As String
        Dim L_Node分類3 As String
        Dim L_Node分類4 As String
        Dim L_Node分類5 As String
        Dim L_KeyName As String
        Dim FC_ダブリCheck() As TreeNode
        Try

            '==========================================
            'TreeView1_NodeのKey確定
            '==========================================
            L_Node分類1 = MD_コンボボックス.GF_分類ID_Node設定(G_NEW_Cmb分類名01_Text)
            L_Node分類2 = MD_コンボボックス.GF_分類ID_Node設定(G_NEW_Cmb分類名02_Text)
            L_Node分類3 = MD_コンボボックス.GF_分類ID_Node設定(G_NEW_Cmb分類名03_Text)
            L_Node分類4 = MD_コンボボックス.GF_分類ID_Node設定(G_NEW_Cmb分類名04_Text)
            L_Node分類5 = MD_コンボボックス.GF_分類ID_Node設定(G_NEW_Cmb分類名05_Text)

            GF_説明NODE_ダブリチェック = "OK"

            '登録しようとするNODEキーがある場合ダブリチェック
            If G_NEW_Txt説明_Text > " " Then
                ' The key joins the description text and the GF_数字_String変換 result for 追番 with the
                ' argument 3. Two entries with the same text but different 追番 values therefore get
                ' different keys.
                L_KeyName = "Nm_" & G_NEW_Txt説明_Text & "_" & MD_基本.GF_数字_String変換(G_NEW_Txt追番_Text, 3)
                Select Case True
                    Case G_NEW_Cmb分類名05_Text > " "
                        FC_ダブリCheck = F_照会_Tree_TreeView1.Nodes(L_Node分類1).Nodes(L_Node分類2).Nodes(L_Node分類3).Nodes(L_Node分類4).Nodes(L_Node分類5).Nodes.Find(L_KeyName, False)

                    Case G_NEW_Cmb分類名04_Text > " "
                        FC_ダブリCheck = F_照会_Tree_TreeView1.Nodes(L_Node分類1).Nodes(L_Node分類2).Nodes(L_Node分類3).Nodes(L_Node分類4).Nodes.Find(L_KeyName, False)

                    Case G_NEW_Cmb分類名03_Text > " "
                        FC_ダブリCheck = F_照会_Tree_TreeView1.Nodes(L_Node分類1).Nodes(L_Node分類2).Nodes(L_Node分類3).Nodes.Find(L_KeyName, False)

                    Case G_NEW_Cmb分類名02_Text > " "
                        FC_ダブリCheck = F_照会_Tree_TreeView1.Nodes(L_Node分類1).Nodes(L_Node分類2).Nodes.Find(L_KeyName, False)

                    Case G_NEW_Cmb分類名01_Text > " "
                        FC_ダブリCheck = F_照会_Tree_TreeView1.Nodes(L_Node分類1).Nodes.Find(L_KeyName, False)

                    Case Else
                        FC_ダブリCheck = F_照会_Tree_TreeView1.Nodes.Find(L_KeyName, False)
                End Select
                ' A blank description text skips this test entirely, so the function returns "OK"
                ' without searching.
                If FC_ダブリCheck.Length = 0 Then
                    'Node説明が存在しない
                Else
                    '登録しようとするNODEのキー名存在
                    GF_説明NODE_ダブリチェック = "ERR"
                End If
            End If
        Catch ex As Exception

            GF_説明NODE_ダブリチェック = "ERR"
            GS_Cursors_Default()

            MessageBox.Show(ex.Message, "GF_説明NODE_ダブリチェック", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Function

End Module
