''' <summary>
''' Prunes F_照会_Tree_TreeView1 in place, reaching each node through its index path from the root.
''' Each public routine calls its private walker once per depth, deepest first. The walker sorts
''' each node into one of three kinds. It is an error node when SelectedImageIndex equals G_Idx_Err
''' + 1 (the first walker only), a data node when Tag &gt; 0, and a category otherwise. The walker
''' descends only into categories, and after a category's child loop it removes that category if
''' nothing is left under it. The first pair keeps only error nodes and the categories leading to
''' them, while the second pair only drops empty categories and keeps all data. Every routine
''' catches its own exceptions, calls GS_Cursors_Default and shows the message in a message box
''' instead of throwing to its caller.
''' </summary>
Module MD_Treeその他処理


    ''' <summary>
    ''' Seven passes, one per depth, from 7 up to 1. Pass n removes non-error data nodes at depth n,
    ''' and every pass also removes categories left with no children. Error nodes and the categories
    ''' above them survive.
    ''' </summary>
    Public Sub GS_TreeView1_Node_保管場所Err抽出()
        'VM処理において走査したNODEでErr以外のNODE削除
        Try

            ' Each pass catches its own exceptions, so a failing pass shows its message and the
            ' later passes still run.
            Call TreeView1_Node_保管場所Err抽出(7)   '★LEVEL7を削除
            ' Example: root category A holds data D at depth 2 and category B at depth 2, whose
            ' only child is data F at depth 3. Passes 7 to 4 remove nothing. Pass 3 removes F,
            ' then finds B empty and removes it in the same walk. Pass 2 removes D, and A, now
            ' empty, goes right after.
            Call TreeView1_Node_保管場所Err抽出(6)   '★LEVEL6を削除
            Call TreeView1_Node_保管場所Err抽出(5)   '★LEVEL5を削除
            Call TreeView1_Node_保管場所Err抽出(4)   '★LEVEL4を削除
            Call TreeView1_Node_保管場所Err抽出(3)   '★LEVEL3を削除
            Call TreeView1_Node_保管場所Err抽出(2)   '★LEVEL2を削除
            ' Pass 1 is the only pass that removes root-level data nodes. After it, every
            ' remaining root is an error node or a category that still has children.
            Call TreeView1_Node_保管場所Err抽出(1)   '★LEVEL1を削除

        Catch ex As Exception
            ' The private passes handle their own exceptions, so this handler only receives what
            ' escapes those handlers.
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_TreeView1_Node_保管場所Err抽出", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
    ''' <summary>
    ''' Depth 1 is the root collection and depth 7 is the innermost loop. A node with Tag &gt; 0 is
    ''' data; any other node is a category and is descended into.
    ''' </summary>
    Private Sub TreeView1_Node_保管場所Err抽出(L_階層 As Integer)
        'VM処理において走査したNODEでErr以外のNODE削除
        'L_階層　を　指定し　ERR以外用を　削除する
        Dim L_Cnt0 As Integer
        ' L_Cnt0 to L_Cnt6 hold the index at depths 1 to 7. Each node is addressed by its full
        ' index path from the root, not by a stored node reference.
        Dim L_Cnt1 As Integer
        Dim L_Cnt2 As Integer
        Dim L_Cnt3 As Integer
        Dim L_Cnt4 As Integer
        Dim L_Cnt5 As Integer
        Dim L_Cnt6 As Integer

        ' An exception ends only the rest of this pass. Nodes already removed stay removed, and
        ' the next pass starts again from the root.
        Try

            ' Loops count down from the last index because Remove shifts later siblings. Counting
            ' upward would skip the node after each removal and run past the end.
            For L_Cnt0 = F_照会_Tree_TreeView1.Nodes.Count - 1 To 0 Step -1
                ' Select Case True takes the first true case. An error node matches the empty
                ' first case, so it is kept whatever its Tag, and its children are never visited.
                Select Case True
                    'ERRデータ
                    Case F_照会_Tree_TreeView1.Nodes(L_Cnt0).SelectedImageIndex = G_Idx_Err + 1

                    ' The comparison is late-bound, so a Nothing Tag compares as 0 and the node is
                    ' treated as a category. A Tag that cannot convert to a number throws and ends
                    ' this pass partway.
                    Case F_照会_Tree_TreeView1.Nodes(L_Cnt0).Tag > 0
                        ' Data is removed only at the depth of this pass; deeper data waits for
                        ' its own pass.
                        If L_階層 = 1 Then
                            ' Remove takes the node's whole subtree with it, including any error
                            ' nodes under a data node, since data nodes are never descended into.
                            F_照会_Tree_TreeView1.Nodes(L_Cnt0).Remove()
                        End If

                    ' Only categories reach this branch. A category survives the pass only if
                    ' something is still under it after its child loop.
                    Case Else
                        ' When a deeper step removes the node at L_Cnt1 itself, the loop moves on
                        ' to L_Cnt1 - 1. That index still exists, because a removal shifts only
                        ' later siblings.
                        For L_Cnt1 = F_照会_Tree_TreeView1.Nodes(L_Cnt0).Nodes.Count - 1 To 0 Step -1
                            Select Case True
                                'ERRデータ
                                Case F_照会_Tree_TreeView1.Nodes(L_Cnt0).Nodes(L_Cnt1).SelectedImageIndex = G_Idx_Err + 1
                                Case F_照会_Tree_TreeView1.Nodes(L_Cnt0).Nodes(L_Cnt1).Tag > 0
                                    If L_階層 = 2 Then
                                        ' Data at depth 2 goes only in pass 2. In passes 3 to 7 it
                                        ' survives and keeps its root category from counting as
                                        ' empty.
                                        F_照会_Tree_TreeView1.Nodes(L_Cnt0).Nodes(L_Cnt1).Remove()
                                    End If
                                Case Else
                                    For L_Cnt2 = F_照会_Tree_TreeView1.Nodes(L_Cnt0).Nodes(L_Cnt1).Nodes.Count - 1 To 0 Step -1
                                        Select Case True
                                            'ERRデータ
                                            Case F_照会_Tree_TreeView1.Nodes(L_Cnt0).Nodes(L_Cnt1).Nodes(L_Cnt2).SelectedImageIndex = G_Idx_Err + 1

                                            Case F_照会_Tree_TreeView1.Nodes(L_Cnt0).Nodes(L_Cnt1).Nodes(L_Cnt2).Tag > 0
                                                If L_階層 = 3 Then
                                                    F_照会_Tree_TreeView1.Nodes(L_Cnt0).Nodes(L_Cnt1).Nodes(L_Cnt2).Remove()
                                                End If

                                            Case Else
                                                For L_Cnt3 = F_照会_Tree_TreeView1.Nodes(L_Cnt0).Nodes(L_Cnt1).Nodes(L_Cnt2).Nodes.Count - 1 To 0 Step -1
                                                    Select Case True
                                                        'ERRデータ
                                                        Case F_照会_Tree_TreeView1.Nodes(L_Cnt0).Nodes(L_Cnt1).Nodes(L_Cnt2).Nodes(L_Cnt3).SelectedImageIndex = G_Idx_Err + 1

                                                        Case F_照会_Tree_TreeView1.Nodes(L_Cnt0).Nodes(L_Cnt1).Nodes(L_Cnt2).Nodes(L_Cnt3).Tag > 0
                                                            If L_階層 = 4 Then
                                                                F_照会_Tree_TreeView1.Nodes(L_Cnt0).Nodes(L_Cnt1).Nodes(L_Cnt2).Nodes(L_Cnt3).Remove()
                                                            End If

                                                        Case Else
                                                            For L_Cnt4 = F_照会_Tree_TreeView1.Nodes(L_Cnt0).Nodes(L_Cnt1).Nodes(L_Cnt2).Nodes(L_Cnt3).Nodes.Count - 1 To 0 Step -1
                                                                Select Case True

                                                                    'ERRデータ
                                                                    Case F_照会_Tree_TreeView1.Nodes(L_Cnt0).Nodes(L_Cnt1).Nodes(L_Cnt2).Nodes(L_Cnt3).Nodes(L_Cnt4).SelectedImageIndex = G_Idx_Err + 1

                                                                    Case F_照会_Tree_TreeView1.Nodes(L_Cnt0).Nodes(L_Cnt1).Nodes(L_Cnt2).Nodes(L_Cnt3).Nodes(L_Cnt4).Tag > 0
                                                                        If L_階層 = 5 Then
                                                                            F_照会_Tree_TreeView1.Nodes(L_Cnt0).Nodes(L_Cnt1).Nodes(L_Cnt2).Nodes(L_Cnt3).Nodes(L_Cnt4).Remove()
                                                                        End If

                                                                    Case Else
                                                                        For L_Cnt5 = F_照会_Tree_TreeView1.Nodes(L_Cnt0).Nodes(L_Cnt1).Nodes(L_Cnt2).Nodes(L_Cnt3).Nodes(L_Cnt4).Nodes.Count - 1 To 0 Step -1
                                                                            Select Case True

                                                                                'ERRデータ
                                                                                Case F_照会_Tree_TreeView1.Nodes(L_Cnt0).Nodes(L_Cnt1).Nodes(L_Cnt2).Nodes(L_Cnt3).Nodes(L_Cnt4).Nodes(L_Cnt5).SelectedImageIndex = G_Idx_Err + 1

                                                                                Case F_照会_Tree_TreeView1.Nodes(L_Cnt0).Nodes(L_Cnt1).Nodes(L_Cnt2).Nodes(L_Cnt3).Nodes(L_Cnt4).Nodes(L_Cnt5).Tag > 0
                                                                                    If L_階層 = 6 Then
                                                                                        F_照会_Tree_TreeView1.Nodes(L_Cnt0).Nodes(L_Cnt1).Nodes(L_Cnt2).Nodes(L_Cnt3).Nodes(L_Cnt4).Nodes(L_Cnt5).Remove()
                                                                                    End If

                                                                                Case Else
                                                                                    ' This innermost loop classifies depth-7 nodes but
                                                                                    ' never opens them, so no pass examines nodes at
                                                                                    ' depth 8 or below.
                                                                                    For L_Cnt6 = F_照会_Tree_TreeView1.Nodes(L_Cnt0).Nodes(L_Cnt1).Nodes(L_Cnt2).Nodes(L_Cnt3).Nodes(L_Cnt4).Nodes(L_Cnt5).Nodes.Count - 1 To 0 Step -1
                                                                                        Select Case True

                                                                                            'ERRデータ
                                                                                            Case F_照会_Tree_TreeView1.Nodes(L_Cnt0).Nodes(L_Cnt1).Nodes(L_Cnt2).Nodes(L_Cnt3).Nodes(L_Cnt4).Nodes(L_Cnt5).Nodes(L_Cnt6).SelectedImageIndex = G_Idx_Err + 1

                                                                                            Case F_照会_Tree_TreeView1.Nodes(L_Cnt0).Nodes(L_Cnt1).Nodes(L_Cnt2).Nodes(L_Cnt3).Nodes(L_Cnt4).Nodes(L_Cnt5).Nodes(L_Cnt6).Tag > 0
                                                                                                If L_階層 = 7 Then
                                                                                                    ' Depth-7 data is removed only in pass 7, the first
                                                                                                    ' pass run. Any depth-6 category it empties is then
                                                                                                    ' removed by the check after this loop in the same
                                                                                                    ' walk.
                                                                                                    F_照会_Tree_TreeView1.Nodes(L_Cnt0).Nodes(L_Cnt1).Nodes(L_Cnt2).Nodes(L_Cnt3).Nodes(L_Cnt4).Nodes(L_Cnt5).Nodes(L_Cnt6).Remove()
                                                                                                End If
                                                                                            ' A category at depth 7 is neither removed nor
                                                                                            ' descended into, so its children stay.
                                                                                            Case Else

                                                                                        End Select
                                                                                    Next
                                                                                    '再帰終了後しらみっぷし処理(階層レベル5)
                                                                                    If F_照会_Tree_TreeView1.Nodes(L_Cnt0).Nodes(L_Cnt1).Nodes(L_Cnt2).Nodes(L_Cnt3).Nodes(L_Cnt4).Nodes(L_Cnt5).Nodes.Count = 0 Then
                                                                                        ' This check runs in every pass, not only pass 6, so
                                                                                        ' a depth-6 category that was empty from the start
                                                                                        ' is already removed in pass 7. A depth-6 category
                                                                                        ' holding only depth-7 categories stays, because
                                                                                        ' those are never removed.
                                                                                        F_照会_Tree_TreeView1.Nodes(L_Cnt0).Nodes(L_Cnt1).Nodes(L_Cnt2).Nodes(L_Cnt3).Nodes(L_Cnt4).Nodes(L_Cnt5).Remove()
                                                                                    End If
                                                                            End Select
                                                                        Next
                                                                        '再帰終了後しらみっぷし処理(階層レベル4)
                                                                        If F_照会_Tree_TreeView1.Nodes(L_Cnt0).Nodes(L_Cnt1).Nodes(L_Cnt2).Nodes(L_Cnt3).Nodes(L_Cnt4).Nodes.Count = 0 Then
                                                                            ' A depth-5 category goes once everything below it
                                                                            ' is gone. Any error node below it keeps it, and so
                                                                            ' does a data node deeper than the current pass.
                                                                            F_照会_Tree_TreeView1.Nodes(L_Cnt0).Nodes(L_Cnt1).Nodes(L_Cnt2).Nodes(L_Cnt3).Nodes(L_Cnt4).Remove()
                                                                        End If
                                                                End Select
                                                            Next
                                                            '再帰終了後しらみっぷし処理(階層レベル3)
                                                            If F_照会_Tree_TreeView1.Nodes(L_Cnt0).Nodes(L_Cnt1).Nodes(L_Cnt2).Nodes(L_Cnt3).Nodes.Count = 0 Then
                                                                F_照会_Tree_TreeView1.Nodes(L_Cnt0).Nodes(L_Cnt1).Nodes(L_Cnt2).Nodes(L_Cnt3).Remove()
                                                            End If
                                                    End Select
                                                Next
                                                '再帰終了後しらみっぷし処理(階層レベル2)
                                                If F_照会_Tree_TreeView1.Nodes(L_Cnt0).Nodes(L_Cnt1).Nodes(L_Cnt2).Nodes.Count = 0 Then
                                                    ' The count is read after the child loop, so
                                                    ' removals made in that loop, including categories
                                                    ' it emptied, are already reflected.
                                                    F_照会_Tree_TreeView1.Nodes(L_Cnt0).Nodes(L_Cnt1).Nodes(L_Cnt2).Remove()
                                                End If
                                        End Select
                                    Next
                                    '再帰終了後しらみっぷし処理(階層レベル1)
                                    If F_照会_Tree_TreeView1.Nodes(L_Cnt0).Nodes(L_Cnt1).Nodes.Count = 0 Then
                                        F_照会_Tree_TreeView1.Nodes(L_Cnt0).Nodes(L_Cnt1).Remove()
                                    End If
                            End Select
                        Next
                        '再帰終了後しらみっぷし処理(階層レベル0)
                        If F_照会_Tree_TreeView1.Nodes(L_Cnt0).Nodes.Count = 0 Then
                            ' Root categories are removed too when nothing is left under them.
                            F_照会_Tree_TreeView1.Nodes(L_Cnt0).Remove()
                        End If
                End Select
            Next
        Catch ex As Exception
            ' GS_Cursors_Default runs before MessageBox.Show blocks, so its effect is in place
            ' while the message waits for OK.
            GS_Cursors_Default()
            ' The message carries only the routine name as its title. The pass depth is not shown,
            ' so failures in different passes look the same.
            MessageBox.Show(ex.Message, "TreeView1_Node_保管場所Err抽出", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
    ''' <summary>
    ''' Removes category nodes (Tag not &gt; 0) with no children at depths 1 to 5, cascading upward.
    ''' Data nodes and everything under them stay.
    ''' </summary>
    Public Sub GS_TreeView1_子Node無し_消去()
        '先頭以外で子NODEが無い場合削除
        Try

            ' Each pass catches its own exceptions, so a failure shows a message and the remaining
            ' passes still run.
            Call TreeView1_子Node無し_消去(6)   '★LEVEL6を削除
            ' Each call walks the whole tree, and removal is post-order. Example: root category R
            ' holds only category C at depth 2, whose only child is empty category E at depth 3.
            ' One walk removes E, then C, then R.
            Call TreeView1_子Node無し_消去(5)   '★LEVEL5を削除
            Call TreeView1_子Node無し_消去(4)   '★LEVEL4を削除
            Call TreeView1_子Node無し_消去(3)   '★LEVEL3を削除
            Call TreeView1_子Node無し_消去(2)   '★LEVEL2を削除
            Call TreeView1_子Node無し_消去(1)   '★LEVEL1を削除

        Catch ex As Exception
            ' The private walks handle their own exceptions, so this handler only receives what
            ' escapes those handlers.
            GS_Cursors_Default()

            MessageBox.Show(ex.Message, "GS_TreeView1_子Node無し_消去", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
    ''' <summary>
    ''' Walks depths 1 to 6 depth-first, stopping at data nodes. After each category's child loop,
    ''' it removes that category if it now has no children, at depths 1 to 5. SelectedImageIndex is
    ''' never tested, so an error-marked node whose Tag is not above 0 is handled as a category and
    ''' can be removed when empty.
    ''' </summary>
    Private Sub TreeView1_子Node無し_消去(L_階層 As Integer)
        '先頭以外で子NODEが無い場合削除
        'L_階層　を　指定し　子NODEが無い場合削除
        Dim L_Cnt0 As Integer
        ' L_Cnt0 to L_Cnt5 index depths 1 to 6, so each node is addressed by its index path from
        ' the root.
        Dim L_Cnt1 As Integer
        Dim L_Cnt2 As Integer
        Dim L_Cnt3 As Integer
        Dim L_Cnt4 As Integer
        Dim L_Cnt5 As Integer

        ' An exception stops this walk. Removals already made stay, and the public routine goes on
        ' with its next call.
        Try

            ' Counting down keeps the unvisited indices valid when a node is removed.
            For L_Cnt0 = F_照会_Tree_TreeView1.Nodes.Count - 1 To 0 Step -1

                ' A data node stops the descent. Its own children are never checked, and it keeps
                ' every category above it alive.
                If F_照会_Tree_TreeView1.Nodes(L_Cnt0).Tag > 0 Then
                Else
                    ' A data node at depth 1 skips this loop entirely, so nothing under it is
                    ' examined or removed.
                    For L_Cnt1 = F_照会_Tree_TreeView1.Nodes(L_Cnt0).Nodes.Count - 1 To 0 Step -1
                        If F_照会_Tree_TreeView1.Nodes(L_Cnt0).Nodes(L_Cnt1).Tag > 0 Then
                        Else
                            For L_Cnt2 = F_照会_Tree_TreeView1.Nodes(L_Cnt0).Nodes(L_Cnt1).Nodes.Count - 1 To 0 Step -1
                                If F_照会_Tree_TreeView1.Nodes(L_Cnt0).Nodes(L_Cnt1).Nodes(L_Cnt2).Tag > 0 Then
                                Else
                                    For L_Cnt3 = F_照会_Tree_TreeView1.Nodes(L_Cnt0).Nodes(L_Cnt1).Nodes(L_Cnt2).Nodes.Count - 1 To 0 Step -1
                                        If F_照会_Tree_TreeView1.Nodes(L_Cnt0).Nodes(L_Cnt1).Nodes(L_Cnt2).Nodes(L_Cnt3).Tag > 0 Then
                                        Else
                                            For L_Cnt4 = F_照会_Tree_TreeView1.Nodes(L_Cnt0).Nodes(L_Cnt1).Nodes(L_Cnt2).Nodes(L_Cnt3).Nodes.Count - 1 To 0 Step -1

                                                If F_照会_Tree_TreeView1.Nodes(L_Cnt0).Nodes(L_Cnt1).Nodes(L_Cnt2).Nodes(L_Cnt3).Nodes(L_Cnt4).Tag > 0 Then
                                                Else

                                                    ' Depth-6 nodes are only visited; nothing at depth 6
                                                    ' is removed, even an empty category.
                                                    For L_Cnt5 = F_照会_Tree_TreeView1.Nodes(L_Cnt0).Nodes(L_Cnt1).Nodes(L_Cnt2).Nodes(L_Cnt3).Nodes(L_Cnt4).Nodes.Count - 1 To 0 Step -1
                                                        ' The branches are empty, but the Tag comparison
                                                        ' still runs for each depth-6 node. A Tag that
                                                        ' cannot be compared throws here, and the catch ends
                                                        ' the walk.
                                                        If F_照会_Tree_TreeView1.Nodes(L_Cnt0).Nodes(L_Cnt1).Nodes(L_Cnt2).Nodes(L_Cnt3).Nodes(L_Cnt4).Nodes(L_Cnt5).Tag > 0 Then
                                                        Else

                                                        End If
                                                    Next
                                                    '再帰終了後しらみっぷし処理(階層レベル5)
                                                    If F_照会_Tree_TreeView1.Nodes(L_Cnt0).Nodes(L_Cnt1).Nodes(L_Cnt2).Nodes(L_Cnt3).Nodes(L_Cnt4).Nodes.Count = 0 Then
                                                        ' Depth 5 is the deepest level this walker removes.
                                                        ' Example: a depth-5 category whose only child is an
                                                        ' empty depth-6 category keeps Count 1 and stays.
                                                        F_照会_Tree_TreeView1.Nodes(L_Cnt0).Nodes(L_Cnt1).Nodes(L_Cnt2).Nodes(L_Cnt3).Nodes(L_Cnt4).Remove()
                                                    End If
                                                End If
                                            Next
                                            '再帰終了後しらみっぷし処理(階層レベル4)
                                            If F_照会_Tree_TreeView1.Nodes(L_Cnt0).Nodes(L_Cnt1).Nodes(L_Cnt2).Nodes(L_Cnt3).Nodes.Count = 0 Then
                                                ' The count is read after the depth-5 loop, so a
                                                ' depth-4 category emptied by removing its depth-5
                                                ' categories goes in the same walk.
                                                F_照会_Tree_TreeView1.Nodes(L_Cnt0).Nodes(L_Cnt1).Nodes(L_Cnt2).Nodes(L_Cnt3).Remove()
                                            End If
                                        End If
                                    Next
                                    '再帰終了後しらみっぷし処理(階層レベル3)
                                    If F_照会_Tree_TreeView1.Nodes(L_Cnt0).Nodes(L_Cnt1).Nodes(L_Cnt2).Nodes.Count = 0 Then
                                        ' A depth-3 category that contains only data nodes is
                                        ' never emptied here, because data nodes are never removed
                                        ' by this walker.
                                        F_照会_Tree_TreeView1.Nodes(L_Cnt0).Nodes(L_Cnt1).Nodes(L_Cnt2).Remove()
                                    End If
                                End If
                            Next
                            '再帰終了後しらみっぷし処理(階層レベル2)
                            If F_照会_Tree_TreeView1.Nodes(L_Cnt0).Nodes(L_Cnt1).Nodes.Count = 0 Then
                                ' After this removal the loop continues at L_Cnt1 - 1. Lower
                                ' siblings keep their indices, so the next lookup is still valid.
                                F_照会_Tree_TreeView1.Nodes(L_Cnt0).Nodes(L_Cnt1).Remove()
                            End If
                        End If
                    Next
                    '再帰終了後しらみっぷし処理(階層レベル1)
                    If F_照会_Tree_TreeView1.Nodes(L_Cnt0).Nodes.Count = 0 Then
                        ' A root data node never reaches this check, so it stays even without
                        ' children. Only root categories are removed here.
                        F_照会_Tree_TreeView1.Nodes(L_Cnt0).Remove()
                    End If
                End If
            Next

        Catch ex As Exception
            ' GS_Cursors_Default runs before the modal message, as in the other handlers in this
            ' module.
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "TreeView1_子Node無し_消去", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

End Module
