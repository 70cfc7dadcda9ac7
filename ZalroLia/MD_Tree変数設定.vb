''' <summary>
''' Keeps two parallel sets of module-level copies of the Tree inquiry form's fields, an OLD
''' baseline and a NEW snapshot, and compares them to decide whether anything changed. The snapshot
''' routines read the form controls directly, the clear routines reset a set to empty strings and
''' zeros, and GS_OLD_NEWセット promotes NEW to OLD. The comparison functions return the text 変更有り or
''' 変更無し, or ERR when an exception is caught, so callers test these strings rather than a Boolean. A
''' comparison is only meaningful once both sets have been filled or cleared.
''' </summary>
Module MD_Tree変数設定
    '=============================================================
    Public G_OLD_Txt説明_Text As String                 'QUAVORO
    Public G_OLD_Txt保管場所_Text As String             'QUAVORO
    Public G_OLD_Cmb分類名01_Text As String             'QUAVORO
    Public G_OLD_Cmb分類名02_Text As String             'QUAVORO
    Public G_OLD_Cmb分類名03_Text As String             'QUAVORO
    Public G_OLD_Cmb分類名04_Text As String             'QUAVORO
    Public G_OLD_Cmb分類名05_Text As String             'QUAVORO
    Public G_OLD_Cmbデータ種類_Text As String           'QUAVORO
    ''' <summary>
    ''' Held as a number, so assigning control text to it converts that text, and text that is not
    ''' numeric raises an exception inside the snapshot routines.
    ''' </summary>
    Public G_OLD_Txt追番_Text As Integer                'QUAVORO
    Public G_OLD_Txt備考_Text As String                 'QUAVORO
    Public G_OLD_Txt画像縦横_Text As String             'QUAVORO
    Public G_OLD_Txtグループ_Text As String             'QUAVORO
    Public G_OLD_TxtアイコンID_Text As Integer          'QUAVORO
    Public G_OLD_Txtデータ管理ID_Text As Long           'QUAVORO

    ''' <summary>
    ''' NEW fields hold the latest snapshot, which the check functions compare against the OLD
    ''' fields above.
    ''' </summary>
    Public G_NEW_Txt説明_Text As String                 'QUAVORO
    Public G_NEW_Txt保管場所_Text As String             'QUAVORO
    Public G_NEW_Cmb分類名01_Text As String             'QUAVORO
    Public G_NEW_Cmb分類名02_Text As String             'QUAVORO
    Public G_NEW_Cmb分類名03_Text As String             'QUAVORO
    Public G_NEW_Cmb分類名04_Text As String             'QUAVORO
    Public G_NEW_Cmb分類名05_Text As String             'QUAVORO
    Public G_NEW_Cmbデータ種類_Text As String           'QUAVORO
    Public G_NEW_Txt追番_Text As Integer                'QUAVORO
    Public G_NEW_Txt備考_Text As String                 'QUAVORO
    Public G_NEW_Txt画像縦横_Text As String             'QUAVORO
    Public G_NEW_Txtグループ_Text As String             'QUAVORO
    Public G_NEW_TxtアイコンID_Text As Integer          'QUAVORO
    Public G_NEW_Txtデータ管理ID_Text As Long           'QUAVORO

    Public G_NEW_Cmb数量単位_Text As String

    Public G_OLD_NEWグループ変更チェック As String        'QUAVORO
    '=============================================================
    Public Sub GS_OLD_NEWセット()                       'QUAVORO Tree
        ' Copies every NEW field to its OLD counterpart. Straight after this call, all three
        ' OLD/NEW check functions return 変更無し until a later NEW snapshot differs.
        Try
            G_OLD_Txt説明_Text = G_NEW_Txt説明_Text
            G_OLD_Txt保管場所_Text = G_NEW_Txt保管場所_Text
            G_OLD_Cmb分類名01_Text = G_NEW_Cmb分類名01_Text
            G_OLD_Cmb分類名02_Text = G_NEW_Cmb分類名02_Text
            G_OLD_Cmb分類名03_Text = G_NEW_Cmb分類名03_Text
            G_OLD_Cmb分類名04_Text = G_NEW_Cmb分類名04_Text
            G_OLD_Cmb分類名05_Text = G_NEW_Cmb分類名05_Text
            G_OLD_Cmbデータ種類_Text = G_NEW_Cmbデータ種類_Text
            G_OLD_Txt追番_Text = G_NEW_Txt追番_Text
            G_OLD_Txt備考_Text = G_NEW_Txt備考_Text
            G_OLD_Txt画像縦横_Text = G_NEW_Txt画像縦横_Text
            G_OLD_Txtグループ_Text = G_NEW_Txtグループ_Text
            G_OLD_TxtアイコンID_Text = G_NEW_TxtアイコンID_Text
            G_OLD_Txtデータ管理ID_Text = G_NEW_Txtデータ管理ID_Text
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_OLD_NEWセット", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
    '=============================================================
    Public Sub GS_OLD_MEセット()                       'QUAVORO Tree
        ' Takes the baseline from the form. The assignments run in order, so if a conversion
        ' further down fails, the fields above it already hold the new form values while the rest
        ' keep their previous ones.
        Try
            G_OLD_Txt説明_Text = F_照会_Tree_Txt説明.Text
            G_OLD_Txt保管場所_Text = F_照会_Tree_Txt保管場所.Text
            G_OLD_Cmb分類名01_Text = F_照会_Tree_Cmb分類名01.Text
            G_OLD_Cmb分類名02_Text = F_照会_Tree_Cmb分類名02.Text
            G_OLD_Cmb分類名03_Text = F_照会_Tree_Cmb分類名03.Text
            G_OLD_Cmb分類名04_Text = F_照会_Tree_Cmb分類名04.Text
            G_OLD_Cmb分類名05_Text = F_照会_Tree_Cmb分類名05.Text
            G_OLD_Cmbデータ種類_Text = F_照会_Tree_Cmbデータ種類.Text
            ' Implicit conversion from the control text to Integer. An empty or non-numeric box
            ' throws here and lands in the Catch below.
            G_OLD_Txt追番_Text = F_照会_Tree_Txt追番.Text
            G_OLD_Txt備考_Text = F_照会_Tree_Txt備考.Text
            G_OLD_Txt画像縦横_Text = F_照会_Tree_Txt画像縦横.Text
            G_OLD_Txtグループ_Text = F_照会_Tree_Txtグループ.Text
            G_OLD_TxtアイコンID_Text = F_照会_Tree_TxtアイコンID.Text
            ' The ID text goes through CInt before it is stored in the Long field. Any text CInt
            ' cannot convert ends the snapshot at this point.
            G_OLD_Txtデータ管理ID_Text = CInt(F_照会_Tree_Txtデータ管理ID.Text)
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_OLD_MEセット", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
    '=============================================================
    Public Sub GS_NEW_MEセット()                       'QUAVORO Tree
        ' Performs the same reads as GS_OLD_MEセット, with the same partial update when a conversion
        ' fails, but fills the NEW set that the checks compare against OLD.
        Try
            G_NEW_Txt説明_Text = F_照会_Tree_Txt説明.Text
            G_NEW_Txt保管場所_Text = F_照会_Tree_Txt保管場所.Text
            G_NEW_Cmb分類名01_Text = F_照会_Tree_Cmb分類名01.Text
            G_NEW_Cmb分類名02_Text = F_照会_Tree_Cmb分類名02.Text
            G_NEW_Cmb分類名03_Text = F_照会_Tree_Cmb分類名03.Text
            G_NEW_Cmb分類名04_Text = F_照会_Tree_Cmb分類名04.Text
            G_NEW_Cmb分類名05_Text = F_照会_Tree_Cmb分類名05.Text
            G_NEW_Cmbデータ種類_Text = F_照会_Tree_Cmbデータ種類.Text
            G_NEW_Txt追番_Text = F_照会_Tree_Txt追番.Text
            G_NEW_Txt備考_Text = F_照会_Tree_Txt備考.Text
            G_NEW_Txt画像縦横_Text = F_照会_Tree_Txt画像縦横.Text
            G_NEW_Txtグループ_Text = F_照会_Tree_Txtグループ.Text
            G_NEW_TxtアイコンID_Text = F_照会_Tree_TxtアイコンID.Text
            G_NEW_Txtデータ管理ID_Text = CInt(F_照会_Tree_Txtデータ管理ID.Text)
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_NEW_MEセット", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
    '=============================================================
    Public Sub GS_OLD_クリアーセット()                       'QUAVORO Tree
        ' Resets the OLD set to empty strings and zeros. GS_NEW_クリアーセット uses the same values, so
        ' clearing both sets makes every OLD/NEW comparison return 変更無し.
        Try
            G_OLD_Txt説明_Text = ""
            G_OLD_Txt保管場所_Text = ""
            G_OLD_Cmb分類名01_Text = ""
            G_OLD_Cmb分類名02_Text = ""
            G_OLD_Cmb分類名03_Text = ""
            G_OLD_Cmb分類名04_Text = ""
            G_OLD_Cmb分類名05_Text = ""
            G_OLD_Cmbデータ種類_Text = ""
            G_OLD_Txt追番_Text = 0
            G_OLD_Txt備考_Text = ""
            G_OLD_Txt画像縦横_Text = ""
            G_OLD_Txtグループ_Text = ""
            G_OLD_TxtアイコンID_Text = 0
            G_OLD_Txtデータ管理ID_Text = 0
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_OLD_クリアーセット", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
    '=============================================================
    Public Sub GS_NEW_クリアーセット()                       'QUAVORO Tree
        ' Mirror of GS_OLD_クリアーセット for the NEW set.
        Try
            G_NEW_Txt説明_Text = ""
            G_NEW_Txt保管場所_Text = ""
            G_NEW_Cmb分類名01_Text = ""
            G_NEW_Cmb分類名02_Text = ""
            G_NEW_Cmb分類名03_Text = ""
            G_NEW_Cmb分類名04_Text = ""
            G_NEW_Cmb分類名05_Text = ""
            G_NEW_Cmbデータ種類_Text = ""
            G_NEW_Txt追番_Text = 0
            G_NEW_Txt備考_Text = ""
            G_NEW_Txt画像縦横_Text = ""
            G_NEW_Txtグループ_Text = ""
            G_NEW_TxtアイコンID_Text = 0
            G_NEW_Txtデータ管理ID_Text = 0
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_NEW_クリアーセット", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
    '=============================================================
    Public Function GF_OLD_NEW_Tree変更チェック() As String   'QUAVORO Tree 
        Try
            ' Select Case True tests each Case in order and returns at the first one that holds,
            ' so later fields are not compared once a difference is found. This Tree check ignores
            ' 保管場所, 備考, 画像縦横, アイコンID and データ管理ID. For example, if only 備考 differs, this returns
            ' 変更無し while GF_OLD_NEW変更チェック returns 変更有り.
            Select Case True
                ' VB string comparison treats Nothing and "" as equal, so a field that was never
                ' assigned still matches one cleared to "".
                Case (G_OLD_Txt説明_Text <> G_NEW_Txt説明_Text)
                    Return "変更有り"
                Case (G_OLD_Cmb分類名01_Text <> G_NEW_Cmb分類名01_Text)
                    Return "変更有り"
                Case (G_OLD_Cmb分類名02_Text <> G_NEW_Cmb分類名02_Text)
                    Return "変更有り"
                Case (G_OLD_Cmb分類名03_Text <> G_NEW_Cmb分類名03_Text)
                    Return "変更有り"
                Case (G_OLD_Cmb分類名04_Text <> G_NEW_Cmb分類名04_Text)
                    Return "変更有り"
                Case (G_OLD_Cmb分類名05_Text <> G_NEW_Cmb分類名05_Text)
                    Return "変更有り"
                Case (G_OLD_Cmbデータ種類_Text <> G_NEW_Cmbデータ種類_Text)
                    Return "変更有り"
                Case (G_OLD_Txtグループ_Text <> G_NEW_Txtグループ_Text)
                    Return "変更有り"
                Case (G_OLD_Txt追番_Text <> G_NEW_Txt追番_Text)
                    Return "変更有り"
                Case Else
                    Return "変更無し"
            End Select
        Catch ex As Exception
            ' Assigning to the function name sets the return value, so after the message box the
            ' caller receives ERR rather than either change result.
            GF_OLD_NEW_Tree変更チェック = "ERR"
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_OLD_NEW_Tree変更チェック", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Function
    '=============================================================
    Public Function GF_OLD_NEW変更チェック() As String   'QUAVORO Tree 
        Try
            ' Covers more than the Tree check, adding 保管場所, 備考 and 画像縦横. アイコンID and データ管理ID are
            ' still left out, so a change in only those two returns 変更無し.
            Select Case True
                Case (G_OLD_Txt説明_Text <> G_NEW_Txt説明_Text)
                    Return "変更有り"
                Case (G_OLD_Txt保管場所_Text <> G_NEW_Txt保管場所_Text)
                    Return "変更有り"
                Case (G_OLD_Cmb分類名01_Text <> G_NEW_Cmb分類名01_Text)
                    Return "変更有り"
                Case (G_OLD_Cmb分類名02_Text <> G_NEW_Cmb分類名02_Text)
                    Return "変更有り"
                Case (G_OLD_Cmb分類名03_Text <> G_NEW_Cmb分類名03_Text)
                    Return "変更有り"
                Case (G_OLD_Cmb分類名04_Text <> G_NEW_Cmb分類名04_Text)
                    Return "変更有り"
                Case (G_OLD_Cmb分類名05_Text <> G_NEW_Cmb分類名05_Text)
                    Return "変更有り"
                Case (G_OLD_Cmbデータ種類_Text <> G_NEW_Cmbデータ種類_Text)
                    Return "変更有り"
                Case (G_OLD_Txt追番_Text <> G_NEW_Txt追番_Text)
                    Return "変更有り"
                Case (G_OLD_Txt備考_Text <> G_NEW_Txt備考_Text)
                    Return "変更有り"
                Case (G_OLD_Txt画像縦横_Text <> G_NEW_Txt画像縦横_Text)
                    Return "変更有り"
                Case (G_OLD_Txtグループ_Text <> G_NEW_Txtグループ_Text)
                    Return "変更有り"
                Case Else
                    Return "変更無し"
            End Select
        Catch ex As Exception
            GF_OLD_NEW変更チェック = "ERR"
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_OLD_NEW変更チェック", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Function
    '=============================================================
    Public Function GF_OLD_NEWグループ変更チェック() As String   'QUAVORO グループ
        Try
            Select Case True
                ' Compares only the group text. For example, OLD group A and NEW group B gives
                ' 変更有り even when every other field matches.
                Case (G_OLD_Txtグループ_Text <> G_NEW_Txtグループ_Text)
                    Return "変更有り"
                Case Else
                    Return "変更無し"
            End Select
        Catch ex As Exception
            GF_OLD_NEWグループ変更チェック = "ERR"
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_OLD_NEWグループ変更チェック", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Function
    '=============================================================
    Public Function GF_OLD_NEW_画像変更チェック() As String   'QUAVORO Tree
        Try
            Select Case True
                ' Unlike the other checks, this reads two form check boxes rather than the OLD and
                ' NEW fields. It reports 変更有り only when both boxes are ticked, and either one
                ' alone gives 変更無し.
                Case (F_照会_Tree_Chkスキャナー取り込み区分.Checked And F_照会_Tree_Chk画像編集.Checked)
                    Return "変更有り"
                Case Else
                    Return "変更無し"
            End Select
        Catch ex As Exception
            GF_OLD_NEW_画像変更チェック = "ERR"
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_OLD_NEW_画像変更チェック", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Function
    '=============================================================
End Module
