' Bulk-changes classification levels 01 to 05, the data type and the remark on every T_データ管理 row
' matching the classification and data type currently chosen on the tree inquiry screen. On load,
' the current choice is copied from the F_照会_Tree_ controls into the 元 boxes, and the 新 inputs are
' cleared and their lists refilled. B_登録_Click then runs 入力チェック and turns the 元 values into a
' WHERE clause and the filled 新 values into a SET clause. It executes one UPDATE through
' clsT_データ管理 and rebuilds the tree screen. The W_登録 flag, read by FormClosing, records that the
' update finished, so closing afterwards skips the discard prompt. Ten help labels driven by
' Timer1 show step hints one after another; ポップアップヘルプ表示 places them and ヘルプ非表示 clears them.
Option Strict Off
Option Explicit On

Imports ZalroLia.MD_コンボボックス
Imports ZalroLia.MD_変数宣言
Imports ZalroLia.MD_操作
Imports ZalroLia.MD_画面制御
Imports ZalroLia.MD_接続状況
Imports ZalroLia.MD_基本

Public Class F_分類_データ種類_備考一括変更
    Private CurrentDir As String '読込作業用
    Private W_Txtデータ管理ID_Text As Long '照会画面のデータ表示のデータ管理ID_Text.Text保存
    ''' <summary>
    ''' Set to "OFF" by Load and "ON" after a successful update; FormClosing returns at once when it
    ''' is "ON", so neither the discard prompt nor GS_接続状況_REST runs on that close.
    ''' </summary>
    Private W_登録 As String '登録後の終了時に登録を行った事を戻り値にセットする
    ''' <summary>
    ''' Grows by 100 per Timer1 tick and is reset to 0 by ヘルプ非表示; Timer1_Tick compares it with
    ''' G_Time and with each label's threshold to stagger and expire the hints.
    ''' </summary>
    Private WK_TimeCount As Long

    ''' <summary>
    ''' Shared by the seven input KeyPress handlers at the end of the class: Enter (Chr(13)) moves
    ''' focus forward in TabIndex order, stopping only on tab stops, entering nested controls and
    ''' wrapping past the last one. Marking the event handled keeps the control from also processing
    ''' the Enter key itself.
    ''' </summary>
    Private Sub KeyPress_SUB(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Try
            If e.KeyChar = Chr(13) Then
                '入力時Enterをタブキーに変更
                Me.SelectNextControl(sender, True, True, True, True)
                e.Handled = True
            End If
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " KeyPress_SUB", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Numbers the seven 新 inputs 1 to 7, so the Enter-as-Tab movement of KeyPress_SUB goes through
    ''' 分類名01 to 05, then データ種類, then 備考.
    ''' </summary>
    Private Sub TabIndex_SET()
        Try
            Cmb分類名01_新.TabIndex = 1
            Cmb分類名02_新.TabIndex = 2
            Cmb分類名03_新.TabIndex = 3
            Cmb分類名04_新.TabIndex = 4
            Cmb分類名05_新.TabIndex = 5
            Cmbデータ種類_新.TabIndex = 6
            Txt備考_新.TabIndex = 7
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " TabIndex_SET", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub B_終了_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles B_終了.Click
        Try
            Me.Close()
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_終了_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on every close, including the one B_登録_Click triggers after a successful update; that
    ''' path returns immediately because W_登録 is already "ON".
    ''' </summary>
    Private Sub F_分類_データ種類_備考一括変更_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If W_登録 = "ON" Then Exit Sub
            Dim R_Chk As String = "入力無し"
            Dim WK_へんか_見出し As String
            ' A field counts as entered when its text sorts after a single space, so empty text
            ' and a lone space both leave R_Chk at 入力無し, while "A" sets it to 入力有り.
            If " " < Cmb分類名01_新.Text Then R_Chk = "入力有り"
            If " " < Cmb分類名02_新.Text Then R_Chk = "入力有り"
            If " " < Cmb分類名03_新.Text Then R_Chk = "入力有り"
            If " " < Cmb分類名04_新.Text Then R_Chk = "入力有り"
            If " " < Cmb分類名05_新.Text Then R_Chk = "入力有り"
            If " " < Cmbデータ種類_新.Text Then R_Chk = "入力有り"
            If " " < Txt備考_新.Text Then R_Chk = "入力有り"

            If R_Chk = "入力有り" Then
                WK_へんか_見出し = "入力情報を破棄して終了してもよろしいですか？"
                ' Button2 makes No the default, so pressing Enter keeps the form open with the
                ' input intact; only Yes resets the connection status and lets the close go ahead.
                If MessageBox.Show(WK_へんか_見出し, " ", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
                    GS_接続状況_REST()
                    e.Cancel = False
                Else
                    e.Cancel = True
                End If
            Else
                ' With nothing entered the form closes without asking, still resetting the
                ' connection status first.
                GS_接続状況_REST()
            End If
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " F_分類_データ種類_備考一括変更_FormClosing", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' The order matters. The shared reset runs first, then the 元 boxes take the tree screen's
    ''' current choices, then the 新 side is cleared and its lists filled. Only then is W_登録 set to
    ''' "OFF", so a close before registering prompts normally.
    ''' </summary>
    Private Sub F_分類_データ種類_備考一括変更_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Try
            'クリアー処理 初期値設定
            GS_クリアー処理_RESET()

            ' These 元 values are the selection criteria: B_登録_Click builds the WHERE clause only
            ' from them, and 入力チェック falls back to them when a 新 level is left blank. Forbidden
            ' characters are converted on the way in.
            Txt分類名01_元.Text = GF_禁止文字変換(F_照会_Tree_Cmb分類名01.Text)
            Txt分類名02_元.Text = GF_禁止文字変換(F_照会_Tree_Cmb分類名02.Text)
            Txt分類名03_元.Text = GF_禁止文字変換(F_照会_Tree_Cmb分類名03.Text)
            Txt分類名04_元.Text = GF_禁止文字変換(F_照会_Tree_Cmb分類名04.Text)
            Txt分類名05_元.Text = GF_禁止文字変換(F_照会_Tree_Cmb分類名05.Text)
            Txtデータ種類_元.Text = GF_禁止文字変換(F_照会_Tree_Cmbデータ種類.Text)

            クリアー処理_新()

            'Enterキーをタブキーに変更時のタブの順
            Call TabIndex_SET()
            GS_Cursors_Default_Laod()
            W_登録 = "OFF"
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " F_分類_データ種類_備考一括変更_Load", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Shown and Resize both redraw the step hints, so the labels are placed again against the
    ''' form's current Width and Height.
    ''' </summary>
    Private Sub F_分類_データ種類_備考一括変更_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Try
            '操作順 表示
            操作順表示処理(True, "")
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " F_分類_データ種類_備考一括変更_Shown", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub F_分類_データ種類_備考一括変更_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
        Try
            '操作順 表示
            操作順表示処理(True, "")
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " F_分類_データ種類_備考一括変更_Resize", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub F_分類_データ種類_備考一括変更_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " F_分類_データ種類_備考一括変更_FormClosed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub B_説明_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_説明.Click
        GS_説明画面起動(Me, B_説明)
    End Sub

    ''' <summary>
    ''' Empties all seven 新 inputs and repopulates the data-type list and the five classification
    ''' lists; used on Load and by the clear button, and it never touches the 元 boxes.
    ''' </summary>
    Private Sub クリアー処理_新()
        Try
            Cmbデータ種類_新.Text = ""
            Txt備考_新.Text = ""
            Cmb分類名01_新.Text = ""
            Cmb分類名02_新.Text = ""
            Cmb分類名03_新.Text = ""
            Cmb分類名04_新.Text = ""
            Cmb分類名05_新.Text = ""

            'コンボボックスを設定する
            GS_データ種類_コンボボックス(Cmbデータ種類_新)
            GS_分類名_コンボボックス_変換先(Cmb分類名01_新, Cmb分類名02_新, Cmb分類名03_新, Cmb分類名04_新, Cmb分類名05_新)

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " クリアー処理_新", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Returns "OK" or "ERR" and stops at the first failing rule: an unregistered data type,
    ''' nothing to change, level 01 set to 分類無し, or a level pattern with a gap. As a side effect it
    ''' rewrites the five 新 classification combos through GF_禁止文字変換, so B_登録_Click builds its SQL
    ''' from the converted text. Any exception also yields "ERR".
    ''' </summary>
    Private Function 入力チェック() As String
        Try
            入力チェック = "OK"


            ' The data type is checked against its master only when something was entered; an
            ' empty data type means leave it unchanged.
            If Cmbデータ種類_新.Text > " " AndAlso GF_データ種類_CHK(Cmbデータ種類_新.Text) = "ERR" Then
                GS_ERRMSG("入力チェック", "データ種類がデータ種類マスターに登録されていません。")
                入力チェック = "ERR"
                Exit Function
            End If
            ' Each test is true only for empty text, so this rejects the click only when all seven
            ' inputs are empty; a field holding exactly one space is neither < " " nor > " ".
            If Cmb分類名01_新.Text < " " And Cmb分類名02_新.Text < " " And Cmb分類名03_新.Text < " " And Cmb分類名04_新.Text < " " And Cmb分類名05_新.Text < " " And Cmbデータ種類_新.Text < " " And Txt備考_新.Text < " " Then
                GS_ERRMSG("入力チェック", "変更する項目がありません。")
                入力チェック = "ERR"
                Exit Function
            End If

            'コンビネーションBOXに入力された場合の処理
            Dim WK_Cmb分類名01 As String
            ' Each flag becomes Y when that level will hold a name after the update and - when it
            ' will be empty. Y comes from new text, or from blank new text over an existing 元
            ' name. - comes from 分類無し, or from a blank with no 元 name.
            Dim WK_Cmb分類名02 As String
            Dim WK_Cmb分類名03 As String
            Dim WK_Cmb分類名04 As String
            Dim WK_Cmb分類名05 As String

            ' Level 01 may be changed or left blank but never cleared, so 分類無し is refused before
            ' the level pattern is built.
            If Cmb分類名01_新.Text = "分類無し" Then GS_ERRMSG("入力チェック", "分類名01は必ず入力して下さい。") : 入力チェック = "ERR" : Exit Function

            ' The converted text is written back into the combos, so the flag checks below and the
            ' SQL built in B_登録_Click both see it.
            Cmb分類名01_新.Text = GF_禁止文字変換(Cmb分類名01_新.Text)
            Cmb分類名02_新.Text = GF_禁止文字変換(Cmb分類名02_新.Text)
            Cmb分類名03_新.Text = GF_禁止文字変換(Cmb分類名03_新.Text)
            Cmb分類名04_新.Text = GF_禁止文字変換(Cmb分類名04_新.Text)
            Cmb分類名05_新.Text = GF_禁止文字変換(Cmb分類名05_新.Text)

            '分類名01
            Select Case Cmb分類名01_新.Text
                Case "分類無し"
                    WK_Cmb分類名01 = "-"
                Case Is > " " '文字が有る
                    WK_Cmb分類名01 = "Y"
                Case Else '文字が無い 変換前の分類を見て判定する
                    ' A blank new level keeps the existing value, so the 元 name decides whether
                    ' this level will still hold a name.
                    If Txt分類名01_元.Text > " " Then '文字が有る
                        WK_Cmb分類名01 = "Y"
                    Else '文字が無い
                        WK_Cmb分類名01 = "-"
                    End If
            End Select

            '分類名02
            Select Case Cmb分類名02_新.Text
                Case "分類無し"
                    WK_Cmb分類名02 = "-"
                Case Is > " " '文字が有る
                    WK_Cmb分類名02 = "Y"
                Case Else '文字が無い 変換前の分類を見て判定する
                    If Txt分類名02_元.Text > " " Then '文字が有る
                        WK_Cmb分類名02 = "Y"
                    Else '文字が無い
                        WK_Cmb分類名02 = "-"
                    End If
            End Select

            '分類名03
            Select Case Cmb分類名03_新.Text
                Case "分類無し"
                    WK_Cmb分類名03 = "-"
                Case Is > " " '文字が有る
                    WK_Cmb分類名03 = "Y"
                Case Else '文字が無い 変換前の分類を見て判定する
                    If Txt分類名03_元.Text > " " Then '文字が有る
                        WK_Cmb分類名03 = "Y"
                    Else '文字が無い
                        WK_Cmb分類名03 = "-"
                    End If
            End Select

            '分類名04
            Select Case Cmb分類名04_新.Text
                Case "分類無し"
                    WK_Cmb分類名04 = "-"
                Case Is > " " '文字が有る
                    WK_Cmb分類名04 = "Y"
                Case Else '文字が無い 変換前の分類を見て判定する
                    If Txt分類名04_元.Text > " " Then '文字が有る
                        WK_Cmb分類名04 = "Y"
                    Else '文字が無い
                        WK_Cmb分類名04 = "-"
                    End If
            End Select

            '分類名05
            Select Case Cmb分類名05_新.Text
                Case "分類無し"
                    WK_Cmb分類名05 = "-"
                Case Is > " " '文字が有る
                    WK_Cmb分類名05 = "Y"
                Case Else '文字が無い 変換前の分類を見て判定する
                    If Txt分類名05_元.Text > " " Then '文字が有る
                        WK_Cmb分類名05 = "Y"
                    Else '文字が無い
                        WK_Cmb分類名05 = "-"
                    End If
            End Select

            ' Only patterns where every Y comes before every - pass, so levels can be removed only
            ' from the bottom up. Example: 新01 "A", 新02 blank over 元02 "B", 新03 分類無し, and 04 and
            ' 05 blank with no 元 names gives "YY---", which passes. 分類無し on level 02 with text on
            ' level 03 gives "Y-Y--", which is rejected.
            Dim WK_分類チェック As String = WK_Cmb分類名01 & WK_Cmb分類名02 & WK_Cmb分類名03 & WK_Cmb分類名04 & WK_Cmb分類名05
            Select Case WK_分類チェック
                Case "YYYYY"
                Case "YYYY-"
                Case "YYY--"
                Case "YY---"
                Case "Y----"
                Case "-----"
                Case Else
                    GS_ERRMSG("入力チェック", "'分類無し'を選択した場合は、下層の分類を'分類無し'して下さい。中間の分類を分類無しにする場合は下層の分類から前に詰めて指定して下さい。")
                    入力チェック = "ERR"
                    Exit Function
            End Select
        Catch ex As Exception
            入力チェック = "ERR"
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " 入力チェック", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function

    ''' <summary>
    ''' Shows the level-01 marker picture when the combo's text sorts after a single space and hides
    ''' it otherwise; the next four handlers and the data-type one do the same for their own combo
    ''' and marker.
    ''' </summary>
    Private Sub Cmb分類名01_新_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb分類名01_新.SelectedValueChanged
        Try
            If Cmb分類名01_新.Text > " " Then Pic分類名01.Visible = True Else Pic分類名01.Visible = False
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " Cmb分類名01_新_SelectedValueChanged", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub Cmb分類名02_新_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb分類名02_新.SelectedValueChanged
        Try
            If Cmb分類名02_新.Text > " " Then Pic分類名02.Visible = True Else Pic分類名02.Visible = False
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " Cmb分類名02_新_SelectedValueChanged", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub Cmb分類名03_新_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb分類名03_新.SelectedValueChanged
        Try
            If Cmb分類名03_新.Text > " " Then Pic分類名03.Visible = True Else Pic分類名03.Visible = False
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " Cmb分類名03_新_SelectedValueChanged", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub Cmb分類名04_新_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb分類名04_新.SelectedValueChanged
        Try
            If Cmb分類名04_新.Text > " " Then Pic分類名04.Visible = True Else Pic分類名04.Visible = False
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " Cmb分類名04_新_SelectedValueChanged", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub Cmb分類名05_新_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb分類名05_新.SelectedValueChanged
        Try
            If Cmb分類名05_新.Text > " " Then Pic分類名05.Visible = True Else Pic分類名05.Visible = False
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " Cmb分類名05_新_SelectedValueChanged", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub Cmbデータ種類_新_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmbデータ種類_新.SelectedValueChanged
        Try
            If Cmbデータ種類_新.Text > " " Then Picデータ種類.Visible = True Else Picデータ種類.Visible = False
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " Cmbデータ種類_新_SelectedValueChanged", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the combo handlers, which react to selection changes, the remark marker follows every
    ''' text change of the box.
    ''' </summary>
    Private Sub Txt備考_新_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt備考_新.TextChanged
        Try
            If Txt備考_新.Text > " " Then Pic備考.Visible = True Else Pic備考.Visible = False
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " Txt備考_新_TextChanged", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    '登録ボタン
    Private Sub B_登録_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_登録.Click
        ' Refreshes the stored tables, validates, asks for confirmation, maps old and new names to
        ' IDs, builds one UPDATE, runs it, then on success rebuilds the tree screen and closes.
        ' Nothing is written if validation fails or the user answers No.
        Try

            'テーブルストアー処理
            Call GS_データ種類_テーブルストアー()
            ' Both stores run on every click before validation, so they happen even when 入力チェック
            ' later rejects the input.
            Call GS_分類名_テーブルストアー()

            'メッセージ用
            G_Form_Msg = Me

            'エラーチェック
            If 入力チェック() = "ERR" Then Exit Sub
            ' The confirmation defaults to No (Button2); answering No ends the click with nothing
            ' written.
            Dim WK_変更_見出し As String '登録時の処理名
            WK_変更_見出し = "一括変更処理を開始します。よろしいですか？"
            '変更
            If MessageBox.Show(WK_変更_見出し, " ", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.No Then Exit Sub

            ' These IDs are Long, so the comparisons with Nothing below are comparisons with 0,
            ' and a zero ID is treated as no ID found.
            Dim WK_Cmb分類名01_ID As Long
            Dim WK_Cmb分類名02_ID As Long
            Dim WK_Cmb分類名03_ID As Long
            Dim WK_Cmb分類名04_ID As Long
            Dim WK_Cmb分類名05_ID As Long
            Dim WK_データ種類名称_ID As Long
            Dim WK_Cmb分類名01_ID_新 As Long
            Dim WK_Cmb分類名02_ID_新 As Long
            Dim WK_Cmb分類名03_ID_新 As Long
            Dim WK_Cmb分類名04_ID_新 As Long
            Dim WK_Cmb分類名05_ID_新 As Long
            Dim WK_データ種類名称_ID_新 As Long

            Dim WK_SQL_SET As String
            Dim WK_SQL_WHERE As String
            Dim WK_SQL As String

            '変更前
            WK_Cmb分類名01_ID = GF_分類ID_設定(Txt分類名01_元.Text)
            WK_Cmb分類名02_ID = GF_分類ID_設定(Txt分類名02_元.Text)
            WK_Cmb分類名03_ID = GF_分類ID_設定(Txt分類名03_元.Text)
            WK_Cmb分類名04_ID = GF_分類ID_設定(Txt分類名04_元.Text)
            WK_Cmb分類名05_ID = GF_分類ID_設定(Txt分類名05_元.Text)
            WK_データ種類名称_ID = GF_データ種類ID_設定(Txtデータ種類_元.Text)


            'WHERE設定
            WK_SQL_WHERE = " Where 1 = 1"

            '分類名01
            If (WK_Cmb分類名01_ID <> Nothing) Then
                ' With an ID, a row matches either by that ID or by a group name equal to the 元
                ' text. Without one, only the group name is matched, and a blank 元 level adds no
                ' condition. Doubled single quotes keep the name one SQL string literal. Example:
                ' 元01 "A" with ID 12 and 元02 "X" with ID 0 give " Where 1 = 1 and (分類ID01 = 12 or
                ' グループ01 = 'A') and グループ02 = 'X'".
                WK_SQL_WHERE &= " and (分類ID01 = " & WK_Cmb分類名01_ID & " or グループ01 = '" & Replace(Txt分類名01_元.Text, "'", "''") & "')"
            Else
                ' This test uses > "", so any non-empty 元 text, even a single space, adds a group
                ' condition.
                If Txt分類名01_元.Text > "" Then WK_SQL_WHERE &= " and グループ01 = '" & Replace(Txt分類名01_元.Text, "'", "''") & "'"
            End If

            '分類名02
            If (WK_Cmb分類名02_ID <> Nothing) Then
                WK_SQL_WHERE &= " and (分類ID02 = " & WK_Cmb分類名02_ID & " or グループ02 = '" & Replace(Txt分類名02_元.Text, "'", "''") & "')"
            Else
                If Txt分類名02_元.Text > "" Then WK_SQL_WHERE &= " and グループ02 = '" & Replace(Txt分類名02_元.Text, "'", "''") & "'"
            End If

            '分類名03
            If (WK_Cmb分類名03_ID <> Nothing) Then
                WK_SQL_WHERE &= " and (分類ID03 = " & WK_Cmb分類名03_ID & " or グループ03 = '" & Replace(Txt分類名03_元.Text, "'", "''") & "')"
            Else
                If Txt分類名03_元.Text > "" Then WK_SQL_WHERE &= " and グループ03 = '" & Replace(Txt分類名03_元.Text, "'", "''") & "'"
            End If

            '分類名04
            If (WK_Cmb分類名04_ID <> Nothing) Then
                WK_SQL_WHERE &= " and (分類ID04 = " & WK_Cmb分類名04_ID & " or グループ04 = '" & Replace(Txt分類名04_元.Text, "'", "''") & "')"
            Else
                If Txt分類名04_元.Text > "" Then WK_SQL_WHERE &= " and グループ04 = '" & Replace(Txt分類名04_元.Text, "'", "''") & "'"
            End If

            '分類名05
            If (WK_Cmb分類名05_ID <> Nothing) Then
                WK_SQL_WHERE &= " and (分類ID05 = " & WK_Cmb分類名05_ID & " or グループ05 = '" & Replace(Txt分類名05_元.Text, "'", "''") & "')"
            Else
                If Txt分類名05_元.Text > "" Then WK_SQL_WHERE &= " and グループ05 = '" & Replace(Txt分類名05_元.Text, "'", "''") & "'"
            End If

            'データ種類名称
            If (WK_データ種類名称_ID <> Nothing) Then
                ' The data type narrows the rows only when its 元 name resolves to a non-zero ID;
                ' unlike the classification levels there is no text fallback.
                WK_SQL_WHERE &= " and データ種類ID = " & WK_データ種類名称_ID
            Else
            End If

            '変更後
            WK_Cmb分類名01_ID_新 = GF_分類ID_設定(Cmb分類名01_新.Text)
            WK_Cmb分類名02_ID_新 = GF_分類ID_設定(Cmb分類名02_新.Text)
            WK_Cmb分類名03_ID_新 = GF_分類ID_設定(Cmb分類名03_新.Text)
            WK_Cmb分類名04_ID_新 = GF_分類ID_設定(Cmb分類名04_新.Text)
            WK_Cmb分類名05_ID_新 = GF_分類ID_設定(Cmb分類名05_新.Text)
            WK_データ種類名称_ID_新 = GF_データ種類ID_設定(Cmbデータ種類_新.Text)

            'SET設定
            WK_SQL_SET = ""

            '分類名01
            If (Cmb分類名01_新.Text = "分類無し") Then '分類無しの場合 分類ID=0　NULLでなくてよいよう
                ' 分類無し clears the level: ID 0 and an empty group name. The first fragment is added
                ' without a leading comma and every later one with it, which keeps the SET list
                ' valid whichever fields are present.
                If WK_SQL_SET = "" Then WK_SQL_SET &= " 分類ID01 = " & 0 & ", グループ01 = ''" Else WK_SQL_SET &= ", 分類ID01 = " & 0 & ", グループ01 = ''"
            Else
                If (WK_Cmb分類名01_ID_新 <> Nothing) Then
                    ' A name that resolves to an ID stores that ID and empties the group text.
                    If WK_SQL_SET = "" Then WK_SQL_SET &= " 分類ID01 = " & WK_Cmb分類名01_ID_新 & ", グループ01 = ''" Else WK_SQL_SET &= ", 分類ID01 = " & WK_Cmb分類名01_ID_新 & ", グループ01 = ''"
                Else
                    ' A name with no ID is stored as free text in グループ01 with ID 0. In this
                    ' one-line form the Else belongs to the inner If, so blank text adds nothing
                    ' and the column keeps its current value.
                    If Cmb分類名01_新.Text > "" Then If WK_SQL_SET = "" Then WK_SQL_SET &= " 分類ID01 = " & 0 & ", グループ01 = '" & Replace(Cmb分類名01_新.Text, "'", "''") & "'" Else WK_SQL_SET &= ", 分類ID01 = " & 0 & ", グループ01 = '" & Replace(Cmb分類名01_新.Text, "'", "''") & "'"
                End If
            End If

            '分類名02
            If (Cmb分類名02_新.Text = "分類無し") Then
                ' Levels 02 to 05 repeat the level-01 rules, each with its own columns.
                If WK_SQL_SET = "" Then WK_SQL_SET &= " 分類ID02 = " & 0 & ", グループ02 = ''" Else WK_SQL_SET &= ", 分類ID02 = " & 0 & ", グループ02 = ''"
            Else
                If (WK_Cmb分類名02_ID_新 <> Nothing) Then
                    If WK_SQL_SET = "" Then WK_SQL_SET &= " 分類ID02 = " & WK_Cmb分類名02_ID_新 & ", グループ02 = ''" Else WK_SQL_SET &= ", 分類ID02 = " & WK_Cmb分類名02_ID_新 & ", グループ02 = ''"
                Else
                    If Cmb分類名02_新.Text > "" Then If WK_SQL_SET = "" Then WK_SQL_SET &= " 分類ID02 = " & 0 & ", グループ02 = '" & Replace(Cmb分類名02_新.Text, "'", "''") & "'" Else WK_SQL_SET &= ", 分類ID02 = " & 0 & ", グループ02 = '" & Replace(Cmb分類名02_新.Text, "'", "''") & "'"
                End If
            End If

            '分類名03
            If (Cmb分類名03_新.Text = "分類無し") Then
                If WK_SQL_SET = "" Then WK_SQL_SET &= " 分類ID03 = " & 0 & ", グループ03 = ''" Else WK_SQL_SET &= ", 分類ID03 = " & 0 & ", グループ03 = ''"
            Else
                If (WK_Cmb分類名03_ID_新 <> Nothing) Then
                    If WK_SQL_SET = "" Then WK_SQL_SET &= " 分類ID03 = " & WK_Cmb分類名03_ID_新 & ", グループ03 = ''" Else WK_SQL_SET &= ", 分類ID03 = " & WK_Cmb分類名03_ID_新 & ", グループ03 = ''"
                Else
                    If Cmb分類名03_新.Text > "" Then If WK_SQL_SET = "" Then WK_SQL_SET &= " 分類ID03 = " & 0 & ", グループ03 = '" & Replace(Cmb分類名03_新.Text, "'", "''") & "'" Else WK_SQL_SET &= ", 分類ID03 = " & 0 & ", グループ03 = '" & Replace(Cmb分類名03_新.Text, "'", "''") & "'"
                End If
            End If

            '分類名04
            If (Cmb分類名04_新.Text = "分類無し") Then
                If WK_SQL_SET = "" Then WK_SQL_SET &= " 分類ID04 = " & 0 & ", グループ04 = ''" Else WK_SQL_SET &= ", 分類ID04 = " & 0 & ", グループ04 = ''"
            Else
                If (WK_Cmb分類名04_ID_新 <> Nothing) Then
                    If WK_SQL_SET = "" Then WK_SQL_SET &= " 分類ID04 = " & WK_Cmb分類名04_ID_新 & ", グループ04 = ''" Else WK_SQL_SET &= ", 分類ID04 = " & WK_Cmb分類名04_ID_新 & ", グループ04 = ''"
                Else
                    If Cmb分類名04_新.Text > "" Then If WK_SQL_SET = "" Then WK_SQL_SET &= " 分類ID04 = " & 0 & ", グループ04 = '" & Replace(Cmb分類名04_新.Text, "'", "''") & "'" Else WK_SQL_SET &= ", 分類ID04 = " & 0 & ", グループ04 = '" & Replace(Cmb分類名04_新.Text, "'", "''") & "'"
                End If
            End If

            '分類名05
            If (Cmb分類名05_新.Text = "分類無し") Then
                If WK_SQL_SET = "" Then WK_SQL_SET &= " 分類ID05 = " & 0 & ", グループ05 = ''" Else WK_SQL_SET &= ", 分類ID05 = " & 0 & ", グループ05 = ''"
            Else
                If (WK_Cmb分類名05_ID_新 <> Nothing) Then
                    If WK_SQL_SET = "" Then WK_SQL_SET &= " 分類ID05 = " & WK_Cmb分類名05_ID_新 & ", グループ05 = ''" Else WK_SQL_SET &= ", 分類ID05 = " & WK_Cmb分類名05_ID_新 & ", グループ05 = ''"
                Else
                    If Cmb分類名05_新.Text > "" Then If WK_SQL_SET = "" Then WK_SQL_SET &= " 分類ID05 = " & 0 & ", グループ05 = '" & Replace(Cmb分類名05_新.Text, "'", "''") & "'" Else WK_SQL_SET &= ", 分類ID05 = " & 0 & ", グループ05 = '" & Replace(Cmb分類名05_新.Text, "'", "''") & "'"
                End If
            End If

            'データ種類
            If WK_データ種類名称_ID_新 = 0 Then
            Else
                ' Only a non-zero new data type ID is written, so a blank input leaves the column
                ' unchanged. The missing leading space is harmless because the text before it
                ' always ends in a space or comma-space.
                If WK_SQL_SET = "" Then WK_SQL_SET &= "データ種類ID = " & WK_データ種類名称_ID_新 Else WK_SQL_SET &= ", データ種類ID = " & WK_データ種類名称_ID_新
            End If

            '備考
            If Txt備考_新.Text < " " Then
            Else
                ' A remark is written only when the box passes the not-empty test, and it then
                ' replaces the remark of every matched row.
                If WK_SQL_SET = "" Then WK_SQL_SET &= "備考 = '" & Replace(Txt備考_新.Text, "'", "''") & "'" Else WK_SQL_SET &= ", 備考 = '" & Replace(Txt備考_新.Text, "'", "''") & "'"
            End If

            ' Example: 新01 "B" resolving to ID 7 plus remark "R" gives "UPDATE T_データ管理 SET  分類ID01
            ' = 7, グループ01 = '', 備考 = 'R' Where 1 = 1 and ...". Input with all seven fields empty
            ' was already rejected by 入力チェック.
            WK_SQL = "UPDATE T_データ管理 SET " & WK_SQL_SET & WK_SQL_WHERE

            ' The statement runs through updateデータ管理_変換, whose Boolean result alone decides
            ' whether the tree is rebuilt and the form closed.
            Dim objclsT_データ管理 As clsT_データ管理 = New clsT_データ管理(99999999)
            Cursor.Current = Cursors.WaitCursor

            If objclsT_データ管理.updateデータ管理_変換(WK_SQL) = True Then
                ' The inquiry screen's tree is cleared and redrawn, nodes without children are
                ' removed, and its first-level combo is reloaded so that screen shows the changed
                ' classifications.
                F_照会_Tree_TreeView1.Nodes.Clear()
                GS_Tree_表示1()
                GS_TreeView1_子Node無し_消去()
                Call GS_第一分類名_コンボボックス(F_照会_Tree_Cmb第一分類名)

                Cursor.Current = Cursors.Default
                MessageBox.Show("一括変更処理が完了しました。")

                ' Must be set before Me.Close, so FormClosing returns early instead of asking to
                ' discard input that has already been saved.
                W_登録 = "ON"

                Me.Close()

            End If
            ' When the update reports False, no message is shown here and the form stays open with
            ' its input.
            Cursor.Current = Cursors.Default

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_登録_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Clears only the 新 side and reloads its lists; the 元 criteria stay as loaded.
    ''' </summary>
    Private Sub B_クリアー内容_新_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_クリアー内容_新.Click
        Try
            クリアー処理_新()
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_クリアー内容_新_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    '分類選択ボタン
    Private Sub B_分類01選択_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_分類01選択.Click
        ' The target combo is stored in the shared G_Object_分類_選択用 and the help labels are hidden
        ' before F_分類選択 opens; the other four buttons differ only in the combo they store.
        Try
            G_Object_分類_選択用 = Cmb分類名01_新
            ヘルプ非表示()
            GS_画面OPEN(Me, "F_分類選択")
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_分類01選択_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    Private Sub B_分類02選択_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_分類02選択.Click
        Try
            G_Object_分類_選択用 = Cmb分類名02_新
            ヘルプ非表示()
            GS_画面OPEN(Me, "F_分類選択")
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_分類02選択_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    Private Sub B_分類03選択_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_分類03選択.Click
        Try
            G_Object_分類_選択用 = Cmb分類名03_新
            ヘルプ非表示()
            GS_画面OPEN(Me, "F_分類選択")
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_分類03選択_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    Private Sub B_分類04選択_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_分類04選択.Click
        Try
            G_Object_分類_選択用 = Cmb分類名04_新
            ヘルプ非表示()
            GS_画面OPEN(Me, "F_分類選択")
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_分類04選択_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    Private Sub B_分類05選択_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_分類05選択.Click
        Try
            G_Object_分類_選択用 = Cmb分類名05_新
            ヘルプ非表示()
            GS_画面OPEN(Me, "F_分類選択")
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_分類05選択_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    'データ種類選択
    Private Sub B_データ種類選択_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_データ種類選択.Click
        ' Same pattern as the classification buttons, using G_Object_データ種類_選択用 and F_データ種類選択.
        Try
            G_Object_データ種類_選択用 = Cmbデータ種類_新
            ヘルプ非表示()
            Call GS_画面OPEN(Me, "F_データ種類選択")
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_データ種類選択_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub


#Region "操作順表示処理_SUB"
    ''' <summary>
    ''' Always resets control colors and hides and clears every help label first; with L_表示 False
    ''' that is all it does. With True, hints appear only when G_Cmb操作パターン equals the padded pattern
    ''' text exactly, full-width spaces included; any other pattern leaves the form in its reset
    ''' state.
    ''' </summary>
    Private Sub 操作順表示処理(ByVal L_表示 As Boolean, ByVal L_処理 As String)
        Try
            Dim WK_Color As System.Drawing.Color
            カラー_初期設定()
            ヘルプ非表示()

            '変更項目次表示なし
            Select Case L_表示
                Case False
                Case True
                    Select Case G_Cmb操作パターン
                        Case "　　　　　　　　　　　　　　" & "左ツリーの分類を一括変更"
                            '操作順の表示・色設定
                            G_Time = 5000

                            ポップアップヘルプ表示(1, "①分類名01～05、データ種類、備考を入力します。", Cmb分類名01_新, "左上", Panel2.Left, Panel2.Top)
                            ポップアップヘルプ表示(2, "②「一括変更」ボタンをクリックして登録します。", B_登録, "左上", Panel2.Left, Panel2.Top)

                            ' G_Time, set to 5000 above, bounds how far WK_TimeCount may climb
                            ' before Timer1_Tick hides the hints. The two hints sit left-above
                            ' 分類名01 and the register button, offset by Panel2's position, and the
                            ' operable controls below are highlighted.
                            B_分類01選択.BackColor = G_操作デフォルトカラー_BackColor
                            B_分類02選択.BackColor = G_操作デフォルトカラー_BackColor
                            B_分類03選択.BackColor = G_操作デフォルトカラー_BackColor
                            B_分類04選択.BackColor = G_操作デフォルトカラー_BackColor
                            B_分類05選択.BackColor = G_操作デフォルトカラー_BackColor

                            B_データ種類選択.BackColor = G_操作デフォルトカラー_BackColor
                            B_クリアー内容_新.BackColor = G_操作デフォルトカラー_BackColor
                            B_登録.BackColor = G_操作デフォルトカラー_BackColor

                            Cmb分類名01_新.BackColor = G_操作デフォルトカラー_BackColor
                            Cmb分類名02_新.BackColor = G_操作デフォルトカラー_BackColor
                            Cmb分類名03_新.BackColor = G_操作デフォルトカラー_BackColor
                            Cmb分類名04_新.BackColor = G_操作デフォルトカラー_BackColor
                            Cmb分類名05_新.BackColor = G_操作デフォルトカラー_BackColor
                            Cmbデータ種類_新.BackColor = G_操作デフォルトカラー_BackColor
                            Txt備考_新.BackColor = G_操作デフォルトカラー_BackColor

                    End Select
            End Select
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " 操作順表示処理", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Puts all ten labels on top, applies the shared help colors, empties their text, hides them
    ''' and restarts the count at 0. Emptying the text also keeps Timer1_Tick from showing them
    ''' again, because it shows only labels whose text sorts after a single space.
    ''' </summary>
    Private Sub ヘルプ非表示()
        Try
            lblヘルプ01.BringToFront()
            lblヘルプ02.BringToFront()
            lblヘルプ03.BringToFront()
            lblヘルプ04.BringToFront()
            lblヘルプ05.BringToFront()
            lblヘルプ06.BringToFront()
            lblヘルプ07.BringToFront()
            lblヘルプ08.BringToFront()
            lblヘルプ09.BringToFront()
            lblヘルプ10.BringToFront()
            lblヘルプ01.BackColor = G_操作ヘルプカラー_BackColor
            lblヘルプ02.BackColor = lblヘルプ01.BackColor
            lblヘルプ03.BackColor = lblヘルプ01.BackColor
            lblヘルプ04.BackColor = lblヘルプ01.BackColor
            lblヘルプ05.BackColor = lblヘルプ01.BackColor
            lblヘルプ06.BackColor = lblヘルプ01.BackColor
            lblヘルプ07.BackColor = lblヘルプ01.BackColor
            lblヘルプ08.BackColor = lblヘルプ01.BackColor
            lblヘルプ09.BackColor = lblヘルプ01.BackColor
            lblヘルプ10.BackColor = lblヘルプ01.BackColor

            lblヘルプ01.ForeColor = G_操作ヘルプカラー_ForeColor
            lblヘルプ02.ForeColor = lblヘルプ01.ForeColor
            lblヘルプ03.ForeColor = lblヘルプ01.ForeColor
            lblヘルプ04.ForeColor = lblヘルプ01.ForeColor
            lblヘルプ05.ForeColor = lblヘルプ01.ForeColor
            lblヘルプ06.ForeColor = lblヘルプ01.ForeColor
            lblヘルプ07.ForeColor = lblヘルプ01.ForeColor
            lblヘルプ08.ForeColor = lblヘルプ01.ForeColor
            lblヘルプ09.ForeColor = lblヘルプ01.ForeColor
            lblヘルプ10.ForeColor = lblヘルプ01.ForeColor

            lblヘルプ01.BorderStyle = G_操作ヘルプ_BorderStyle
            lblヘルプ02.BorderStyle = lblヘルプ01.BorderStyle
            lblヘルプ03.BorderStyle = lblヘルプ01.BorderStyle
            lblヘルプ04.BorderStyle = lblヘルプ01.BorderStyle
            lblヘルプ05.BorderStyle = lblヘルプ01.BorderStyle
            lblヘルプ06.BorderStyle = lblヘルプ01.BorderStyle
            lblヘルプ07.BorderStyle = lblヘルプ01.BorderStyle
            lblヘルプ08.BorderStyle = lblヘルプ01.BorderStyle
            lblヘルプ09.BorderStyle = lblヘルプ01.BorderStyle
            lblヘルプ10.BorderStyle = lblヘルプ01.BorderStyle

            lblヘルプ01.Text = ""
            lblヘルプ02.Text = ""
            lblヘルプ03.Text = ""
            lblヘルプ04.Text = ""
            lblヘルプ05.Text = ""
            lblヘルプ06.Text = ""
            lblヘルプ07.Text = ""
            lblヘルプ08.Text = ""
            lblヘルプ09.Text = ""
            lblヘルプ10.Text = ""

            lblヘルプ01.Visible = False
            lblヘルプ02.Visible = False
            lblヘルプ03.Visible = False
            lblヘルプ04.Visible = False
            lblヘルプ05.Visible = False
            lblヘルプ06.Visible = False
            lblヘルプ07.Visible = False
            lblヘルプ08.Visible = False
            lblヘルプ09.Visible = False
            lblヘルプ10.Visible = False
            ' These assignments come after the global border style above, so every label ends up
            ' Fixed3D.
            lblヘルプ01.BorderStyle = BorderStyle.Fixed3D
            lblヘルプ02.BorderStyle = BorderStyle.Fixed3D
            lblヘルプ03.BorderStyle = BorderStyle.Fixed3D
            lblヘルプ04.BorderStyle = BorderStyle.Fixed3D
            lblヘルプ05.BorderStyle = BorderStyle.Fixed3D
            lblヘルプ06.BorderStyle = BorderStyle.Fixed3D
            lblヘルプ07.BorderStyle = BorderStyle.Fixed3D
            lblヘルプ08.BorderStyle = BorderStyle.Fixed3D
            lblヘルプ09.BorderStyle = BorderStyle.Fixed3D
            lblヘルプ10.BorderStyle = BorderStyle.Fixed3D
            WK_TimeCount = 0
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " ヘルプ非表示", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' L_表示位置 is read as two characters: the first picks left, right or centre of the target
    ''' control, the second above, below or centred. The text is set before the position is
    ''' computed, and the vertical position then reads the label's own height.
    ''' </summary>
    Private Sub ポップアップヘルプ表示(ByVal L_ToolTipNo As Integer, ByVal L_ヘルプ内容 As String, ByVal L_Object_CTL As Object, ByVal L_表示位置 As String, ByVal L_調整_left As Long, ByVal L_調整_top As Long)
        Try
            ' Numbers 1 to 10 pick the matching label; any other number falls back to label 01.
            Dim L_Object_lblヘルプ As Object
            Select Case True
                Case L_ToolTipNo = 1
                    L_Object_lblヘルプ = lblヘルプ01
                Case L_ToolTipNo = 2
                    L_Object_lblヘルプ = lblヘルプ02
                Case L_ToolTipNo = 3
                    L_Object_lblヘルプ = lblヘルプ03
                Case L_ToolTipNo = 4
                    L_Object_lblヘルプ = lblヘルプ04
                Case L_ToolTipNo = 5
                    L_Object_lblヘルプ = lblヘルプ05
                Case L_ToolTipNo = 6
                    L_Object_lblヘルプ = lblヘルプ06
                Case L_ToolTipNo = 7
                    L_Object_lblヘルプ = lblヘルプ07
                Case L_ToolTipNo = 8
                    L_Object_lblヘルプ = lblヘルプ08
                Case L_ToolTipNo = 9
                    L_Object_lblヘルプ = lblヘルプ09
                Case L_ToolTipNo = 10
                    L_Object_lblヘルプ = lblヘルプ10
                Case Else
                    L_Object_lblヘルプ = lblヘルプ01
            End Select

            Dim L_Left As Long
            Dim L_Top As Long

            Dim WK_符号_横位置 As String
            Dim WK_符号_縦位置 As String

            Dim WK_ヘルプ内容 As String

            ' The vertical code also picks the prefix: a full-width space for 上 or 下, an arrow for
            ' 中, and a half-width space for anything else.
            WK_符号_縦位置 = Mid(L_表示位置, 2, 1)
            Select Case WK_符号_縦位置
                Case "上"
                    WK_ヘルプ内容 = "　" & L_ヘルプ内容 '全角スペース1文字
                Case "下"
                    WK_ヘルプ内容 = "　" & L_ヘルプ内容 '全角スペース1文字
                Case "中"
                    WK_ヘルプ内容 = "←" & L_ヘルプ内容
                Case Else
                    WK_ヘルプ内容 = " " & L_ヘルプ内容 '半角スペース1文字

            End Select

            ヘルプ表示(L_Object_lblヘルプ, WK_ヘルプ内容, L_Left, L_Top) '入力内容をコントロールに反映

            WK_符号_横位置 = Mid(L_表示位置, 1, 1)
            Select Case WK_符号_横位置
                Case "左"
                    ' Example for "左上" with the target at Left 100 and Top 200, adjustments 10 and
                    ' 50, and a 20-high label: Left = 100 + 10 = 110 and Top = 200 + 50 - 20 =
                    ' 230, so the label sits just above the control.
                    L_Left = L_Object_CTL.Left + L_調整_left
                Case "右"
                    L_Left = L_Object_CTL.Left + L_Object_CTL.Width + L_調整_left
                Case "中"
                    ' Centre puts the label's left edge at the control's midpoint, not the label's
                    ' own centre.
                    L_Left = L_Object_CTL.Left + (L_Object_CTL.Width) / 2 + L_調整_left
                Case Else
                    L_Left = L_Object_CTL.Left + L_調整_left
            End Select


            WK_符号_縦位置 = Mid(L_表示位置, 2, 1)
            Select Case WK_符号_縦位置
                Case "上"
                    L_Top = L_Object_CTL.Top + L_調整_top - L_Object_lblヘルプ.height
                Case "下"
                    L_Top = L_Object_CTL.Top + L_Object_CTL.height + L_調整_top
                Case "中"
                    ' Centring subtracts half of each height: a 30-high control at Top 200 with a
                    ' 20-high label and adjustment 0 gives 200 + (15 - 10) = 205.
                    L_Top = L_Object_CTL.Top + (L_Object_CTL.height / 2 - L_Object_lblヘルプ.height / 2) + L_調整_top
                Case Else
                    ' Any other vertical code is placed like 上.
                    L_Top = L_Object_CTL.Top + L_調整_top - L_Object_lblヘルプ.height
            End Select

            ヘルプ位置(L_Object_lblヘルプ, WK_ヘルプ内容, L_Left, L_Top) '入力内容をコントロールに反映

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " ポップアップヘルプ表示", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    'ヘルプの表示処理
    Private Sub ヘルプ表示(ByVal L_Object_lblヘルプ As Label, ByVal L_ヘルプ As String, ByVal L_Left As Long, ByVal L_Top As Long)
        ' Only the label text is applied here; placement is done afterwards by ヘルプ位置.
        Try
            L_Object_lblヘルプ.Text = L_ヘルプ '入力内容をコントロールに反映

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " ヘルプ表示", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    'ヘルプの表示の位置処理
    Private Sub ヘルプ位置(ByVal L_Object_lblヘルプ As Label, ByVal L_ヘルプ As String, ByVal L_Left As Long, ByVal L_Top As Long)
        ' Places the label at the given point, then shifts it left or up by its overflow past the
        ' form plus 15, and clamps it to 1 if the result would be 0 or less.
        Try

            Dim L_デフォルト調整幅 As Long
            Dim L_Width_adj As Long
            Dim L_Height_adj As Long


            L_デフォルト調整幅 = 15

            L_Object_lblヘルプ.Left = L_Left
            L_Object_lblヘルプ.Top = L_Top

            ' Without overflow the adjustment stays 1, so the label still moves 1 pixel left and
            ' up from the computed point.
            L_Width_adj = 1
            L_Height_adj = 1

            'フォームからはみ出ていないか調整（はみ出している場合、調整）
            If Me.Width < L_Object_lblヘルプ.Left + L_Object_lblヘルプ.Width + 10 Then
                ' Example: form Width 800 and a label at Left 700 with Width 150: 800 < 860, so
                ' the shift is 700 + 150 - 800 + 15 = 65 and the label ends at Left 635.
                L_Width_adj = L_Object_lblヘルプ.Left + L_Object_lblヘルプ.Width - Me.Width + L_デフォルト調整幅
            End If
            If Me.Height < L_Object_lblヘルプ.Top + L_Object_lblヘルプ.Height + 10 Then
                L_Height_adj = L_Object_lblヘルプ.Top + L_Object_lblヘルプ.Height - Me.Height + L_デフォルト調整幅
            End If

            'フォームからはみ出ていないか調整（はみ出している場合、調整）
            If (L_Object_lblヘルプ.Left - L_Width_adj <= 0) Then
                ' Clamping to 1 keeps the label inside the form when the shift would push it past
                ' the left edge; the top is clamped the same way.
                L_Object_lblヘルプ.Left = 1
            Else
                L_Object_lblヘルプ.Left = L_Object_lblヘルプ.Left - L_Width_adj
            End If
            If (L_Object_lblヘルプ.Top - L_Height_adj <= 0) Then
                L_Object_lblヘルプ.Top = 1
            Else
                L_Object_lblヘルプ.Top = L_Object_lblヘルプ.Top - L_Height_adj
            End If

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " ヘルプ位置", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Each tick adds 100 to WK_TimeCount. While the count is at most G_Time, a label becomes
    ''' visible once its text is present and the count passes its threshold: 100 for label 01, 500
    ''' for 02, then 500 more per label up to 4500 for label 10. With G_Time 5000, label 02 appears
    ''' on the tick reaching 600, and without continuous display all labels go at 5100.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            WK_TimeCount = WK_TimeCount + 100

            ' With continuous display checked, nothing is hidden and the count keeps rising; past
            ' G_Time no further label is made visible, but labels already shown stay.
            Select Case True
                Case Chk操作順連続表示.Checked
                Case WK_TimeCount > G_Time
                    ヘルプ非表示()
                Case Else
            End Select

            ' In each block below, the first case does nothing once the count passes G_Time, so it
            ' only guards the show case after it.
            Select Case True
                Case WK_TimeCount > G_Time
                Case lblヘルプ01.Text > " " And WK_TimeCount > 100
                    lblヘルプ01.Visible = True
                Case Else
            End Select

            Select Case True
                Case WK_TimeCount > G_Time
                Case lblヘルプ02.Text > " " And WK_TimeCount > 500
                    lblヘルプ02.Visible = True
                Case Else
            End Select

            Select Case True
                Case WK_TimeCount > G_Time
                Case lblヘルプ03.Text > " " And WK_TimeCount > 1000
                    lblヘルプ03.Visible = True
                Case Else
            End Select

            Select Case True
                Case WK_TimeCount > G_Time
                Case lblヘルプ04.Text > " " And WK_TimeCount > 1500
                    lblヘルプ04.Visible = True
                Case Else
            End Select

            Select Case True
                Case WK_TimeCount > G_Time
                Case lblヘルプ05.Text > " " And WK_TimeCount > 2000
                    lblヘルプ05.Visible = True
                Case Else
            End Select

            Select Case True
                Case WK_TimeCount > G_Time
                Case lblヘルプ06.Text > " " And WK_TimeCount > 2500
                    lblヘルプ06.Visible = True
                Case Else
            End Select

            Select Case True
                Case WK_TimeCount > G_Time
                Case lblヘルプ07.Text > " " And WK_TimeCount > 3000
                    lblヘルプ07.Visible = True
                Case Else
            End Select

            Select Case True
                Case WK_TimeCount > G_Time
                Case lblヘルプ08.Text > " " And WK_TimeCount > 3500
                    lblヘルプ08.Visible = True
                Case Else
            End Select

            Select Case True
                Case WK_TimeCount > G_Time
                Case lblヘルプ09.Text > " " And WK_TimeCount > 4000
                    lblヘルプ09.Visible = True
                Case Else
            End Select

            Select Case True
                Case WK_TimeCount > G_Time
                Case lblヘルプ10.Text > " " And WK_TimeCount > 4500
                    lblヘルプ10.Visible = True
                Case Else
            End Select
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " Timer1_Tick", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Restores the default colors of the buttons and inputs that 操作順表示処理 highlights; setting
    ''' UseVisualStyleBackColor to True after the BackColor assignments lets the buttons draw with
    ''' the visual-style background again.
    ''' </summary>
    Private Sub カラー_初期設定()
        Try
            B_分類01選択.BackColor = G_デフォルトボタンカラー_BackColor
            B_分類02選択.BackColor = G_デフォルトボタンカラー_BackColor
            B_分類03選択.BackColor = G_デフォルトボタンカラー_BackColor
            B_分類04選択.BackColor = G_デフォルトボタンカラー_BackColor
            B_分類05選択.BackColor = G_デフォルトボタンカラー_BackColor

            B_データ種類選択.BackColor = G_デフォルトボタンカラー_BackColor
            B_クリアー内容_新.BackColor = G_デフォルトボタンカラー_BackColor
            B_登録.BackColor = G_デフォルトボタンカラー_BackColor

            Cmb分類名01_新.BackColor = G_デフォルトカラー_BackColor
            Cmb分類名02_新.BackColor = G_デフォルトカラー_BackColor
            Cmb分類名03_新.BackColor = G_デフォルトカラー_BackColor
            Cmb分類名04_新.BackColor = G_デフォルトカラー_BackColor
            Cmb分類名05_新.BackColor = G_デフォルトカラー_BackColor
            Cmbデータ種類_新.BackColor = G_デフォルトカラー_BackColor
            Txt備考_新.BackColor = G_デフォルトカラー_BackColor

            B_分類01選択.UseVisualStyleBackColor = True
            B_分類02選択.UseVisualStyleBackColor = True
            B_分類03選択.UseVisualStyleBackColor = True
            B_分類04選択.UseVisualStyleBackColor = True
            B_分類05選択.UseVisualStyleBackColor = True
            B_データ種類選択.UseVisualStyleBackColor = True
            B_クリアー内容_新.UseVisualStyleBackColor = True
            B_登録.UseVisualStyleBackColor = True

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " カラー_初期設定", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub


#End Region

    ''' <summary>
    ''' Checking the box redisplays the hints; unchecking calls with False, which only resets the
    ''' colors and hides the labels.
    ''' </summary>
    Private Sub Chk操作順連続表示_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk操作順連続表示.CheckedChanged
        Try
            If Chk操作順連続表示.Checked = True Then
                操作順表示処理(True, "")
            Else
                操作順表示処理(False, "")
            End If
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " Chk操作順連続表示_CheckedChanged", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' All seven input KeyPress handlers forward to KeyPress_SUB, so Enter steps through the inputs
    ''' in the order TabIndex_SET assigns.
    ''' </summary>
    Private Sub Cmb分類名01_新_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cmb分類名01_新.KeyPress
        KeyPress_SUB(sender, e)
    End Sub

    Private Sub Cmb分類名02_新_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cmb分類名02_新.KeyPress
        KeyPress_SUB(sender, e)
    End Sub

    Private Sub Cmb分類名03_新_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cmb分類名03_新.KeyPress
        KeyPress_SUB(sender, e)
    End Sub

    Private Sub Cmb分類名04_新_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cmb分類名04_新.KeyPress
        KeyPress_SUB(sender, e)
    End Sub

    Private Sub Cmb分類名05_新_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cmb分類名05_新.KeyPress
        KeyPress_SUB(sender, e)
    End Sub

    Private Sub Cmbデータ種類_新_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cmbデータ種類_新.KeyPress
        KeyPress_SUB(sender, e)
    End Sub

    Private Sub Txt備考_新_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt備考_新.KeyPress
        KeyPress_SUB(sender, e)
    End Sub
End Class
