Imports System.Data
Imports AxIMAGEKIT7Lib

Partial Public Class fm_Scan
    Inherits System.Windows.Forms.Form

    '----------------------------------------------------
    '削除処理
    '----------------------------------------------------
    Private Sub 削除処理()

        Dim CLS削除 As clsT_データ管理
        Dim strShoribi As String
        Dim intIndex As Integer
        Dim strPICT As String
        Dim msg
        Try
            ' The record object is built from the shown ID before any check runs, so it exists
            ' even when the method exits early below.
            CLS削除 = New clsT_データ管理(Txtデータ管理ID.Text)

            ' G_Scan_データ管理ID_Index counts the pages registered since scanning began, so 0 means
            ' this session has nothing to delete.
            If G_Scan_データ管理ID_Index = 0 Then
                GS_ERRMSG("削除処理", "削除するデータがありません。")
                Exit Sub
            End If

            ' 登録処理 sets W_Index to the newest slot, so it stays 0 only until the first page is
            ' registered.
            If W_Index = 0 Then
                GS_ERRMSG("削除処理", "削除するデータが選択されていません。")
                Exit Sub
            End If


            msg = "削除してもよろしいですか？"
            ' The default button is No, so pressing Enter keeps the record.
            If MessageBox.Show(msg, " ", MessageBoxButtons.YesNo,
                            MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then


                ' The path is built before the delete, in the same form 登録処理 writes: the photo
                ' folder, the ID as six digits, and ".png".
                strPICT = GF_PHOTOフォルダ() & "\" & GF_数字_String変換(Txtデータ管理ID.Text, 6) & ".png"

                'データ管理マスター
                If CLS削除.deleteデータ管理() = True Then

                    '変数をクリア
                    画像パラメータ_SET1()

                    ' The image file is removed only after the row delete reports True, so a
                    ' failed delete leaves both the row and the file in place.
                    GS_画像削除_処理(strPICT)           '画像の削除処理

                    ' strShoribi turns "ON" at the slot that holds the deleted ID, and from that
                    ' slot on each slot takes the value of the next one.
                    strShoribi = "OFF"

                    ' Slots run from 1, because 登録処理 raises the index before filling a slot and
                    ' slot 0 is never used. For example, slots 1 to 4 holding 10, 11, 12, 13
                    ' become 10, 12, 13, 0 when 11 is deleted, and the count drops to 3.
                    For intIndex = 1 To G_Scan_データ管理ID_Index
                        Select Case True
                            Case G_Scan_データ管理ID(intIndex) = Txtデータ管理ID.Text
                                strShoribi = "ON"
                                ' The last slot has no next slot to copy, so it is cleared to 0.
                                If intIndex = G_Scan_データ管理ID_Index Then
                                    G_Scan_データ管理ID(intIndex) = 0
                                Else
                                    G_Scan_データ管理ID(intIndex) = G_Scan_データ管理ID(intIndex + 1)
                                End If

                            ' Every slot after the match shifts one place toward the front, which
                            ' closes the gap.
                            Case strShoribi = "ON"
                                If intIndex = G_Scan_データ管理ID_Index Then
                                    G_Scan_データ管理ID(intIndex) = 0
                                Else
                                    G_Scan_データ管理ID(intIndex) = G_Scan_データ管理ID(intIndex + 1)
                                End If


                            ' Slots before the match keep their IDs.
                            Case Else
                                '何もしませんよ。

                        End Select
                    Next

                    ' The count drops by one so that it covers only the shifted slots.
                    G_Scan_データ管理ID_Index = G_Scan_データ管理ID_Index - 1

                    ' The displayed image is freed before Display runs, so the viewer is left
                    ' empty after a delete.
                    If ImageKit1.ImageHandle <> 0 Then
                        ImageKit1.FreeMemory(0)
                    End If
                    ImageKit1.Display(ShowMode)

                    Call 画面クリアー()

                    ' The list is rebuilt after the screen is cleared, so the deleted record no
                    ' longer appears.
                    zMakeList()

                    ' The count label shows the reduced count, in the same form 登録処理 uses.
                    lbl取込件数.Text = CStr(G_Scan_データ管理ID_Index) & " 件"

                    ' Only in ① mode is the page-order counter stepped back, by 1. The other modes
                    ' leave W_並び順 unchanged.
                    If Cmb取込方法.Text = "①両面原稿、前から奇数ページ取込" Then
                        W_並び順 = W_並び順 - 1
                    End If

                    GS_MSG("削除しました。")

                End If

            End If

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "削除処理",
                    MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try

    End Sub

    '=================================================================
    '■機能    ：クリアボタン押下時
    '■戻り値  ：
    '=================================================================
    Private Sub B_クリアー内容_Click(sender As System.Object, e As System.EventArgs) Handles B_クリアー内容.Click

        Try

            ' The image is reloaded from the file named by the shown ID, with the same six-digit
            ' path 登録処理 writes. The screen then shows the stored state again.
            GF_画像読み込み処理(GF_PHOTOフォルダ() & "\" & GF_数字_String変換(Txtデータ管理ID.Text, 6) & ".png", ImageKit1)

            画像サイズTextBox.Visible = True
            GS_画像_サイズ(GF_PHOTOフォルダ() & "\" & GF_数字_String変換(Txtデータ管理ID.Text, 6) & ".png", 画像サイズTextBox)

            ' The record fields are reloaded from the stored row after the image, so the screen
            ' matches what is saved.
            Call データ管理_Get(Txtデータ管理ID.Text)

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_クリアー内容_Click",
                    MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try

    End Sub

    '=================================================================
    '■機能    ：登録ボタン押下時
    '■戻り値  ：
    '=================================================================
    '登録部分の制御　2-1
    Private Sub B_登録_Click(sender As System.Object, e As System.EventArgs) Handles B_登録.Click

        Try
            ' The string argument selects this overload rather than the parameterless per-page
            ' 登録処理. The value "更新" is passed but this body never reads it.
            Call 登録処理("更新")

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_登録_Click",
                    MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try

    End Sub

    '=================================================================
    '■機能    ：戻り値  ：
    '=================================================================
    Private Function 登録処理(ByVal L_処理 As String) As String

        Dim msg

        ' The result starts as "ERR" and becomes "OK" once 入力チェック passes. It is "STOP" when the
        ' user declines the update, and "ERR" again if 変更処理 fails or an exception is caught.
        Try
            登録処理 = "ERR"

            '入力チェック
            If 入力チェック() = "ERR" Then
                Exit Function
            End If

            登録処理 = "OK"

            ' The orientation box is cleared here, and 変更処理 copies it as it is into 画像縦横. An
            ' update therefore stores an empty orientation.
            Txt画像縦横.Text = ""

            ' Txt追番.Text is converted to a number for this comparison. A nonzero 追番 makes the
            ' group the converted description, which is the same rule 変更処理 applies when it builds
            ' the row.
            If Txt追番.Text > 0 Then
                Txtグループ.Text = GF_禁止文字変換(Txt説明.Text)
            Else
                Txtグループ.Text = ""
            End If


            '登録処理
            If Txtデータ管理ID.Text <> 0 Then
                msg = "説明=「" & Txt説明.Text & "」を更新してもよろしいですか？"

                ' No is the default button. Declining returns "STOP" without writing anything.
                If MessageBox.Show(msg, " ", MessageBoxButtons.YesNo,
                                MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then

                    登録処理 = "STOP"

                    Exit Function
                Else
                    ' Any result other than "OK" from 変更処理 ends the method before the copy values
                    ' and the list change.
                    If 変更処理(Txtデータ管理ID.Text) <> "OK" Then
                        登録処理 = "ERR"
                        Exit Function
                    End If

                End If


                '分類パラメータの複写処理
                G_複写_Cmb分類名01_OLD = G_複写_Cmb分類名01_NEW
                ' Each OLD value takes the previous NEW value, and then each NEW value takes the
                ' screen. The pairs therefore hold the last two saved sets of choices.
                G_複写_Cmb分類名02_OLD = G_複写_Cmb分類名02_NEW
                G_複写_Cmb分類名03_OLD = G_複写_Cmb分類名03_NEW
                G_複写_Cmb分類名04_OLD = G_複写_Cmb分類名04_NEW
                G_複写_Cmb分類名05_OLD = G_複写_Cmb分類名05_NEW
                G_複写_Cmbデータ種類_OLD = G_複写_Cmbデータ種類_NEW
                G_複写_Txt説明_OLD = G_複写_Txt説明_NEW
                G_複写_Txt備考_OLD = G_複写_Txt備考_NEW

                ' The NEW values are read after 入力チェック may have replaced quote characters, so they
                ' hold the text that was actually saved.
                G_複写_Cmb分類名01_NEW = Cmb分類名01.Text
                G_複写_Cmb分類名02_NEW = Cmb分類名02.Text
                G_複写_Cmb分類名03_NEW = Cmb分類名03.Text
                G_複写_Cmb分類名04_NEW = Cmb分類名04.Text
                G_複写_Cmb分類名05_NEW = Cmb分類名05.Text

                G_複写_Cmbデータ種類_NEW = Cmbデータ種類.Text
                G_複写_Txt説明_NEW = Txt説明.Text
                G_複写_Txt備考_NEW = Txt備考.Text


                ' The list is rebuilt only after a successful update, so it shows the saved
                ' description.
                zMakeList()

                Call NEW_MEセット()

                MessageBox.Show("登録処理が完了しました。")
            End If

        Catch ex As Exception
            登録処理 = "ERR"
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "登録処理",
                    MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Function

    '----------------------------------------------------
    '変更処理
    '----------------------------------------------------
    Private Function 変更処理(ByVal L_データ管理ID As Long) As String

        Dim CLS照会 As clsT_データ管理

        変更処理 = "ERR"

        Try
            ' The existing row is loaded by ID, and every field below is then overwritten from the
            ' screen before updateデータ管理 writes it back.
            CLS照会 = New clsT_データ管理(L_データ管理ID)

            ' Each name is resolved to its ID. A name with no match gives 0, and for categories
            ' that 0 decides the group fields further down.
            CLS照会.pintデータ種類ID = GF_データ種類ID_設定(Cmbデータ種類.Text)
            CLS照会.pint分類ID01 = GF_分類ID_設定(Cmb分類名01.Text)
            CLS照会.pint分類ID02 = GF_分類ID_設定(Cmb分類名02.Text)
            CLS照会.pint分類ID03 = GF_分類ID_設定(Cmb分類名03.Text)
            CLS照会.pint分類ID04 = GF_分類ID_設定(Cmb分類名04.Text)
            CLS照会.pint分類ID05 = GF_分類ID_設定(Cmb分類名05.Text)

            ' Only the description goes through GF_禁止文字変換 here. 備考 and the storage path are stored
            ' as typed.
            CLS照会.pstr説明 = GF_禁止文字変換(Txt説明.Text)
            CLS照会.pstr保管場所 = Txt保管場所.Text
            CLS照会.pstr備考 = Txt備考.Text

            ' The 追番 text is converted implicitly. 入力チェック has already rejected non-numeric values
            ' and values above 999.
            CLS照会.pint追番 = Txt追番.Text
            CLS照会.pblnスキャナー取り込み区分 = Chkスキャナー取り込み区分.Checked

            ' The folder is derived from the full storage path, so the two fields stay consistent.
            CLS照会.pstr保管フォルダ = GF_フォルダ_抽出(Txt保管場所.Text)


            CLS照会.pstr画像縦横 = Txt画像縦横.Text

            '2015.05.06修正------------------------------------------------------
            If Txt追番.Text > 0 Then
                CLS照会.pstrグループ = GF_禁止文字変換(Txt説明.Text)
            Else
                CLS照会.pstrグループ = ""
            End If

            ' A category with no ID (0) is kept as a free group name, and a resolved one leaves
            ' the group blank. This matches 分類_グループ_データ種類設定, but the names are used as they stand
            ' after 入力チェック converted them.
            If CLS照会.pint分類ID01 = 0 Then
                CLS照会.pstrグループ01 = Cmb分類名01.Text
            Else
                CLS照会.pstrグループ01 = ""
            End If

            If CLS照会.pint分類ID02 = 0 Then
                CLS照会.pstrグループ02 = Cmb分類名02.Text
            Else
                CLS照会.pstrグループ02 = ""
            End If

            If CLS照会.pint分類ID03 = 0 Then
                CLS照会.pstrグループ03 = Cmb分類名03.Text
            Else
                CLS照会.pstrグループ03 = ""
            End If

            If CLS照会.pint分類ID04 = 0 Then
                CLS照会.pstrグループ04 = Cmb分類名04.Text
            Else
                CLS照会.pstrグループ04 = ""
            End If

            If CLS照会.pint分類ID05 = 0 Then
                CLS照会.pstrグループ05 = Cmb分類名05.Text
            Else
                CLS照会.pstrグループ05 = ""
            End If
            '------------------------------------------------------------------------

            'データ管理マスター
            If CLS照会.updateデータ管理() = True Then

                変更処理 = "OK"

                If GF_OLD_NEWグループ変更チェック() = "変更有り" Then

                End If

            End If

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "変更処理",
                    MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Function

    '=================================================================
    '■機能    ：　2-1-1クリア
    '=================================================================
    Private Function 入力チェック() As String


        Dim CLS照会 As cls照会                  'データ管理クラス
        Dim lngID As Long                       'データ管理ID

        Dim strYN As String
        Dim strYNX As String

        Dim strW分類01 As String
        Dim strW分類02 As String
        Dim strW分類03 As String
        Dim strW分類04 As String
        Dim strW分類05 As String
        Dim strW説明 As String
        Dim intW追番 As Integer

        ' Most checks set "ERR" and exit at once. The empty 分類名01 check and the data-type check
        ' set "ERR" but continue, so later checks still run and can show further messages.
        Try
            入力チェック = "OK"

            ' An empty ID, or "0", means no record is loaded on the screen.
            If IsDBNull(Txtデータ管理ID.Text) Or Txtデータ管理ID.Text = "" Or Txtデータ管理ID.Text = "0" Then
                Call GS_ERRMSG("入力チェック", "データが選択されていません。")
                入力チェック = "ERR"
                Exit Function
            End If

            ' A True result from this helper is treated as a 追番 that is not numeric.
            If (GF_Object_数字項目コード_チェック("Data", Txt追番, "追番", 0)) Then
                GS_ERRMSG("入力チェック", "追番が数字以外が入力されています。")
                入力チェック = "ERR"
                Exit Function
            End If

            ' 追番 may be at most 999, which matches the message about 1000 or more.
            If Txt追番.Text > 999 Then
                GS_ERRMSG("入力チェック", "追番は1000以上は入力出来ません。")
                入力チェック = "ERR"
                Exit Function
            End If

            If IsDBNull(Cmbデータ種類.Text) Or Cmbデータ種類.Text = "" Then
                Call GS_ERRMSG("入力チェック", "データ種類が入力されていません。")
                入力チェック = "ERR"
                Exit Function
            End If

            If IsDBNull(Txt説明.Text) Or Txt説明.Text = "" Then
                Call GS_ERRMSG("入力チェック", "説明が入力されていません。")
                入力チェック = "ERR"
                Exit Function
            End If

            If IsDBNull(Txt保管場所.Text) Or Txt保管場所.Text = "" Then
                Call GS_ERRMSG("入力チェック", "保管場所が入力されていません。")
                入力チェック = "ERR"
                Exit Function
            End If

            ' A blank first category marks the check as failed but does not stop it, so the checks
            ' that follow still run.
            If IsDBNull(Cmb分類名01.Text) Or Cmb分類名01.Text = "" Then
                Call GS_ERRMSG("入力チェック", "分類名01が入力されていません。")
                入力チェック = "ERR"
            Else

            End If


            ' strYNX records whether any field was converted, so one message covers all of them.
            strYNX = "No"
            '〔説明〕禁止文字を変換食う　2019.02.26
            If GF_禁止文字チェック("説明", Txt説明.Text) Then
                Txt説明.Text = GF_禁止文字変換(Txt説明.Text)
                strYNX = "Yes"
            End If

            If GF_禁止文字チェック("分類名01", Cmb分類名01.Text) Then
                Cmb分類名01.Text = GF_禁止文字変換(Cmb分類名01.Text)
                strYNX = "Yes"
            End If

            If GF_禁止文字チェック("分類名02", Cmb分類名02.Text) Then
                Cmb分類名02.Text = GF_禁止文字変換(Cmb分類名02.Text)
                strYNX = "Yes"
            End If

            If GF_禁止文字チェック("分類名03", Cmb分類名03.Text) Then
                Cmb分類名03.Text = GF_禁止文字変換(Cmb分類名03.Text)
                strYNX = "Yes"
            End If

            If GF_禁止文字チェック("分類名04", Cmb分類名04.Text) Then
                Cmb分類名04.Text = GF_禁止文字変換(Cmb分類名04.Text)
                strYNX = "Yes"
            End If

            If GF_禁止文字チェック("分類名05", Cmb分類名05.Text) Then
                Cmb分類名05.Text = GF_禁止文字変換(Cmb分類名05.Text)
                strYNX = "Yes"
            End If

            If strYNX = "Yes" Then
                MessageBox.Show("説明・分類のクオーテション文字を別の文字に置き換えました。")
            End If

            ' Each category becomes "-" when empty and "Y" when filled. For example, filling 01,
            ' 02 and 04 gives "YY-Y-".
            strW分類01 = "-"
            strW分類02 = "-"
            strW分類03 = "-"
            strW分類04 = "-"
            strW分類05 = "-"

            If IsDBNull(Cmb分類名01.Text) Or Cmb分類名01.Text = "" Then
            Else
                strW分類01 = "Y"
            End If
            If IsDBNull(Cmb分類名02.Text) Or Cmb分類名02.Text = "" Then
            Else
                strW分類02 = "Y"
            End If
            If IsDBNull(Cmb分類名03.Text) Or Cmb分類名03.Text = "" Then
            Else
                strW分類03 = "Y"
            End If
            If IsDBNull(Cmb分類名04.Text) Or Cmb分類名04.Text = "" Then
            Else
                strW分類04 = "Y"
            End If
            If IsDBNull(Cmb分類名05.Text) Or Cmb分類名05.Text = "" Then
            Else
                strW分類05 = "Y"
            End If

            strYN = String.Concat(strW分類01, strW分類02, strW分類03, strW分類04, strW分類05)


            ' Only the listed patterns pass: categories filled from 01 onward with no gap. "YY-Y-"
            ' matches none of them and is rejected.
            Select Case True
                Case strYN = "-----"
                Case strYN = "Y----"
                Case strYN = "YY---"
                Case strYN = "YYY--"
                Case strYN = "YYYY-"
                Case strYN = "YYYYY"

                Case Else
                    GS_ERRMSG("入力チェック", "中間の分類が入力されていません。")
                    入力チェック = "ERR"
                    Exit Function
            End Select


            ' The values are captured after quote conversion, so the duplicate search sees the
            ' same text that 変更処理 will save.
            lngID = Txtデータ管理ID.Text
            strW分類01 = Cmb分類名01.Text
            strW分類02 = Cmb分類名02.Text
            strW分類03 = Cmb分類名03.Text
            strW分類04 = Cmb分類名04.Text
            strW分類05 = Cmb分類名05.Text
            strW説明 = GF_禁止文字変換(Txt説明.Text)
            intW追番 = Txt追番.Text


            ' A data type missing from the master sets "ERR" but falls through, so the duplicate
            ' check still runs.
            If GF_データ種類ID_設定(Cmbデータ種類.Text) = 0 Then
                Call GS_ERRMSG("入力チェック", "データ種類マスターに登録されていないデータ種類が登録されています。左のデータ種類ボタンをクリックして入力して下さい。")
                入力チェック = "ERR"
            End If

            CLS照会 = New cls照会("99999")

            Dim dt As New DataTable

            ' A True result is treated as an existing record with the same categories, description
            ' and 追番, and the save is refused.
            If CLS照会.getListQ_データ管理_ダブリチェック用(dt, strW分類01, strW分類02, strW分類03, strW分類04, strW分類05, strW説明, intW追番, lngID) = True Then
                Call GS_ERRMSG("入力チェック", "既に同じ名前で登録されているものがあります。登録が必要な場合、分類を変えるか・追番を振ってください。")
                入力チェック = "ERR"
                Exit Function
            End If

        Catch ex As Exception
            入力チェック = "ERR"
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "入力チェック",
                    MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Function

    '=================================================================
    '■機能    ：　スキャナー取込時の入力チェック
    '=================================================================
    Private Function 入力チェック_スキャナー取込() As String

        Dim strYN As String
        Dim strYNX As String

        Dim strW分類01 As String
        Dim strW分類02 As String
        Dim strW分類03 As String
        Dim strW分類04 As String
        Dim strW分類05 As String

        ' Unlike 入力チェック, this check needs no selected record, description or first category, and
        ' it runs no duplicate search.
        Try
            入力チェック_スキャナー取込 = "OK"

            ' ===========================================================
            '           データ種類の入力チェック
            ' ===========================================================
            W_データ種類ID = GF_データ種類ID_設定(Cmbデータ種類.Text)
            ' W_データ種類ID is a form field that this check fills. An unknown type sets "ERR" without
            ' exiting, so the empty-text check below can add a second message.
            If W_データ種類ID = 0 Then
                Call GS_ERRMSG("入力チェック_スキャナー取込", "データ種類が登録されていません。")
                入力チェック_スキャナー取込 = "ERR"
            End If

            If (IsDBNull(Cmbデータ種類.Text) Or Cmbデータ種類.Text = "") Then
                Call GS_ERRMSG("入力チェック", "データ種類が入力されていません。")
                入力チェック_スキャナー取込 = "ERR"
                Exit Function
            End If

            ' 分類の禁止文字チェック&変換
            strYNX = "No"
            ' Converted names are written back into the combos before B_スキャナー取込_Click continues,
            ' but its snapshot of the combos was taken before this check.
            If GF_禁止文字チェック("分類名01", Cmb分類名01.Text) Then
                Cmb分類名01.Text = GF_禁止文字変換(Cmb分類名01.Text)
                strYNX = "Yes"
            End If

            If GF_禁止文字チェック("分類名02", Cmb分類名02.Text) Then
                Cmb分類名02.Text = GF_禁止文字変換(Cmb分類名02.Text)
                strYNX = "Yes"
            End If

            If GF_禁止文字チェック("分類名03", Cmb分類名03.Text) Then
                Cmb分類名03.Text = GF_禁止文字変換(Cmb分類名03.Text)
                strYNX = "Yes"
            End If

            If GF_禁止文字チェック("分類名04", Cmb分類名04.Text) Then
                Cmb分類名04.Text = GF_禁止文字変換(Cmb分類名04.Text)
                strYNX = "Yes"
            End If

            If GF_禁止文字チェック("分類名05", Cmb分類名05.Text) Then
                Cmb分類名05.Text = GF_禁止文字変換(Cmb分類名05.Text)
                strYNX = "Yes"
            End If

            If strYNX = "Yes" Then
                MessageBox.Show("分類のクオーテション文字を別の文字に置き換えました。")
            End If

            ' ===========================================================
            '           分類の入力チェック
            ' ===========================================================

            strW分類01 = "-"
            strW分類02 = "-"
            strW分類03 = "-"
            strW分類04 = "-"
            strW分類05 = "-"

            If IsDBNull(Cmb分類名01.Text) Or Cmb分類名01.Text = "" Then
            Else
                strW分類01 = "Y"
            End If
            If IsDBNull(Cmb分類名02.Text) Or Cmb分類名02.Text = "" Then
            Else
                strW分類02 = "Y"
            End If
            If IsDBNull(Cmb分類名03.Text) Or Cmb分類名03.Text = "" Then
            Else
                strW分類03 = "Y"
            End If
            If IsDBNull(Cmb分類名04.Text) Or Cmb分類名04.Text = "" Then
            Else
                strW分類04 = "Y"
            End If
            If IsDBNull(Cmb分類名05.Text) Or Cmb分類名05.Text = "" Then
            Else
                strW分類05 = "Y"
            End If

            strYN = String.Concat(strW分類01, strW分類02, strW分類03, strW分類04, strW分類05)

            ' The same rule as in 入力チェック applies: categories must be filled from 01 with no gap,
            ' and all-empty is allowed.
            Select Case True
                Case strYN = "-----"
                Case strYN = "Y----"
                Case strYN = "YY---"
                Case strYN = "YYY--"
                Case strYN = "YYYY-"
                Case strYN = "YYYYY"

                Case Else
                    GS_ERRMSG("入力チェック", "中間の分類が入力されていません。")
                    入力チェック_スキャナー取込 = "ERR"
                    Exit Function
            End Select


            strW分類01 = Cmb分類名01.Text
            strW分類02 = Cmb分類名02.Text
            strW分類03 = Cmb分類名03.Text
            strW分類04 = Cmb分類名04.Text
            strW分類05 = Cmb分類名05.Text

        Catch ex As Exception
            入力チェック_スキャナー取込 = "ERR"
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "入力チェック_スキャナー取込",
                    MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Function

    '=================================================================
    '■機能    ：　 分類01選択ボタン押下処理
    '■戻り値  ：　なし
    '=================================================================
    Private Sub B_分類01選択_Click(sender As System.Object, e As System.EventArgs) Handles B_分類01選択.Click
        Try
            ' G_Object_分類_選択用 records which combo the selection screen works on. The four category
            ' buttons differ only in this assignment.
            G_Object_分類_選択用 = Cmb分類名01

            ' Help is hidden before the selection screen opens, as B_画像編集_Click and B_画像表示_Click
            ' also do before opening their screens.
            Call ヘルプ非表示()

            GS_画面OPEN(Me, "F_分類選択")

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_分類01選択_Click",
                    MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    '=================================================================
    '■機能    ：　 分類02選択ボタン押下処理
    '■戻り値  ：　なし
    '=================================================================
    Private Sub B_分類02選択_Click(sender As System.Object, e As System.EventArgs) Handles B_分類02選択.Click
        Try
            G_Object_分類_選択用 = Cmb分類名02

            Call ヘルプ非表示()

            GS_画面OPEN(Me, "F_分類選択")

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_分類02選択_Click",
                    MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    '=================================================================
    '■機能    ：　分類03選択ボタン押下処理
    '■戻り値  ：　なし
    '=================================================================
    Private Sub B_分類03選択_Click(sender As System.Object, e As System.EventArgs) Handles B_分類03選択.Click

        Try
            G_Object_分類_選択用 = Cmb分類名03

            Call ヘルプ非表示()

            GS_画面OPEN(Me, "F_分類選択")

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_分類03選択_Click",
                    MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    '=================================================================
    '■機能    ：　分類04選択ボタン押下処理
    '■戻り値  ：　なし
    '=================================================================
    Private Sub B_分類04選択_Click(sender As System.Object, e As System.EventArgs) Handles B_分類04選択.Click
        Try
            G_Object_分類_選択用 = Cmb分類名04

            Call ヘルプ非表示()

            GS_画面OPEN(Me, "F_分類選択")

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_分類04選択_Click",
                    MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

End Class
