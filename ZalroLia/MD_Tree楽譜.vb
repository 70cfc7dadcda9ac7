' Picks files from records fetched through cls照会 and spreads them over three display slots, then
' reports how many of slots 1 and 2 were filled. GF_Play_Display copies the Tree form's
' description, classifications and group into shared G_P_ variables before the fetch. It then
' classifies each record's 保管場所 path with MD_基本.GS_TP_拡張子_READ and stores the path, handler and
' extension at one index of the three G_Score_ arrays.
Imports ZalroLia.cls照会
Imports ZalroLia.MD_officeVer判定
Imports ZalroLia.MD_変数宣言
Imports ZalroLia.MD_Tree選択

Module MD_Tree楽譜
    '=============================================================
    Public G_Score_保管場所(2) As String            'QUAVORO Score
    Public G_Score_処理(2) As String                   'QUAVORO Score
    Public G_Score_拡張子(2) As String                 'QUAVORO Score

    '=============================================================
    Public Function GF_Play_Display() As Integer          'QUAVORO  Tree Play WEB 
        Try
            Dim clsT_データ照会 As New cls照会("99999")
            Dim dtb_データ As New DataTable
            Dim booレコード有無照会 As Boolean
            Dim I, M As Integer
            Dim strPathName As String
            Dim intCount As Integer
            Const cintPlayMAX As Integer = 3                 'QUAVORO Play_MEDIA_NO


            ' Clears all three slots so that entries from an earlier call cannot survive when
            ' fewer files are found now.
            For I = 0 To cintPlayMAX - 1                    '再生ファイル保管場所初期化
                G_Score_保管場所(I) = ""
                G_Score_処理(I) = ""
                G_Score_拡張子(I) = ""
            Next

            G_P_Txt説明 = F_照会_Tree_Txt説明.Text
            G_P_分類ID01 = GF_分類ID_設定(F_照会_Tree_Cmb分類名01.Text)
            G_P_分類ID02 = GF_分類ID_設定(F_照会_Tree_Cmb分類名02.Text)
            G_P_分類ID03 = GF_分類ID_設定(F_照会_Tree_Cmb分類名03.Text)
            G_P_分類ID04 = GF_分類ID_設定(F_照会_Tree_Cmb分類名04.Text)
            G_P_分類ID05 = GF_分類ID_設定(F_照会_Tree_Cmb分類名05.Text)

            If G_P_分類ID01 = 0 Then                                                '未登録時グループセット
                G_P_グループ01 = F_照会_Tree_Cmb分類名01.Text
            End If
            If G_P_分類ID02 = 0 Then
                G_P_グループ02 = F_照会_Tree_Cmb分類名02.Text
            End If
            If G_P_分類ID03 = 0 Then
                G_P_グループ03 = F_照会_Tree_Cmb分類名03.Text
            End If
            If G_P_分類ID04 = 0 Then
                G_P_グループ04 = F_照会_Tree_Cmb分類名04.Text
            End If
            If G_P_分類ID05 = 0 Then
                G_P_グループ05 = F_照会_Tree_Cmb分類名05.Text
            End If
            G_P_グループ = F_照会_Tree_Txtグループ.Text


            booレコード有無照会 = clsT_データ照会.getListT_データ管理_Play_Displayデータ(dtb_データ)
            If booレコード有無照会 = True Then
                intCount = 0
                ' M starts at 0 by default and advances once per row, so the loop visits rows 0 to
                ' Count-1. intCount counts how many of slots 1 and 2 are already used.
                While dtb_データ.Rows.Count >= M + 1

                    strPathName = dtb_データ.Rows(M)("保管場所")                           'Treeデータセット
                    Call MD_基本.GS_TP_拡張子_READ(strPathName)
                    If G_拡張子 > " " Then
                        G_F_照会_Tree_処理 = G_拡張子_処理
                        ' Case order matters. A WebBrowser file whose required Office version is
                        ' set and differs from GF_officeVer判定 matches the empty first Case and is
                        ' skipped before the general WebBrowser Case is reached. A file that is
                        ' not processable is skipped the same way.
                        Select Case True
                            Case (G_F_照会_Tree_処理 = "WebBrowser") And (G_拡張子_office_Ver > " ") And (GF_officeVer判定() <> G_拡張子_office_Ver)
                            Case Not G_拡張子_処理可能
                            Case (G_F_照会_Tree_処理 = "WebBrowser")
                                ' Only the first two WebBrowser or ImageKit files in row order are
                                ' kept: intCount goes to 1 and then 2, and a third such file fails
                                ' this test.
                                If intCount < cintPlayMAX - 1 Then
                                    intCount = intCount + 1
                                    G_Score_保管場所(intCount) = strPathName
                                    G_Score_処理(intCount) = G_F_照会_Tree_処理
                                    G_Score_拡張子(intCount) = G_拡張子
                                End If

                            Case (G_F_照会_Tree_処理 = "MediaPlayer")
                                ' Each MediaPlayer file overwrites slot 0, so the last one in row
                                ' order wins.
                                G_Score_保管場所(0) = strPathName
                                G_Score_処理(0) = G_F_照会_Tree_処理
                                G_Score_拡張子(0) = G_拡張子


                            Case (G_F_照会_Tree_処理 = "ImageKit")
                                If intCount < cintPlayMAX - 1 Then
                                    intCount = intCount + 1
                                    G_Score_保管場所(intCount) = strPathName
                                    G_Score_処理(intCount) = G_F_照会_Tree_処理
                                    G_Score_拡張子(intCount) = G_拡張子
                                End If
                        End Select
                    Else
                    End If
                    M = M + 1
                End While
            End If

            ' Slot 0 is not considered here, so a lone MediaPlayer file gives 0 and a message. For
            ' example, one MediaPlayer row and one ImageKit row fill slots 0 and 1 and return 1.
            If G_Score_保管場所(1) < " " And G_Score_保管場所(2) < " " Then
                GF_Play_Display = 0
                MD_基本.GS_ERRMSG("GF_Play_Display", "表示する情報がありません。")
            ElseIf G_Score_保管場所(2) > " " Then
                Return 2
            Else
                Return 1
            End If

        Catch ex As Exception
            ' Nothing is assigned on this path, so the function returns the Integer default of 0.
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_Play_Display", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Function
    '=============================================================

End Module
