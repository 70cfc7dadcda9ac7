' Deletes one data-management record and then its scanned PNG image, and removes that ID from the
' form's shared list of scanned IDs. The database delete runs first, and the image and list are
' only changed when it reports success. Any exception resets the cursor and shows the error
' message.
Imports ZalroLia.MD_基本
Imports ZalroLia.MD_共通sys
Imports ZalroLia.MD_汎用データ処理
Imports ZalroLia.MD_クエリー情報
Imports ZalroLia.MD_変数宣言
Imports ZalroLia.MD_ログ処理
Imports ZalroLia.MD_クエリー処理
Imports ZalroLia.MD_フォルダー操作

Partial Public Class fm_Scan

    Private Sub 全件削除処理(ByVal L_データ管理ID As Long)
        Dim OBJ_DT管理 As clsT_データ管理
        Dim S_On As String
        Dim i As Integer
        Dim S_file_path As String

        Try
            Dim Bln_ret As Boolean

            OBJ_DT管理 = New clsT_データ管理(L_データ管理ID) 'T_データ管理Obj作成
            ' The image path comes from the ID typed in Txtデータ管理ID, not from L_データ管理ID, and is
            ' built before the record is deleted.
            S_file_path = GF_PHOTOフォルダ() & "\" & MD_基本.GF_数字_String変換(CLng(Txtデータ管理ID.Text), 6) & ".png"
            Bln_ret = OBJ_DT管理.deleteデータ管理() 'データ管理テーブル削除
            If Bln_ret Then
                Call 画像パラメータ_SET1()
                Call GS_画像削除_処理(S_file_path)
                S_On = "OFF"
                ' The list is 1-based up to G_Scan_データ管理ID_Index. Example: [5,7,9] with 7 deleted
                ' gives i=2 taking 9, then i=3 set to 0, leaving [5,9].
                For i = 1 To G_Scan_データ管理ID_Index
                    Select Case True
                        Case G_Scan_データ管理ID(i) = CDbl(Txtデータ管理ID.Text)
                            S_On = "ON"
                            If i = G_Scan_データ管理ID_Index Then
                                G_Scan_データ管理ID(i) = 0
                            Else
                                G_Scan_データ管理ID(i) = G_Scan_データ管理ID(i + 1)
                            End If

                        Case S_On = "ON"
                            If i = G_Scan_データ管理ID_Index Then
                                G_Scan_データ管理ID(i) = 0
                            Else
                                G_Scan_データ管理ID(i) = G_Scan_データ管理ID(i + 1)
                            End If

                        Case Else

                    End Select
                Next i
                G_Scan_データ管理ID_Index = G_Scan_データ管理ID_Index - 1
            Else
                ' When the delete fails, the image and the ID list stay unchanged.
                Exit Sub
            End If
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "全件削除処理", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

End Class
