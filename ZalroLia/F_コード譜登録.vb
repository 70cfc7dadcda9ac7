''' <summary>
''' A Windows Forms screen that registers a chord-sheet entry under five classification levels and a
''' description, pairing it with up to three files: an audio source and two scores. Each file slot
''' is a text box holding a 保管場所 plus a hidden box holding the ID of an existing record. B_登録_Click
''' validates the input, asks 登録チェック whether each filled slot is already registered under the same
''' classification, and calls 新規登録処理 to copy the source record into a new one. The new node is
''' handed to the tree through the shared G_NEW_ variables, and then the form closes. A separate
''' help layer works in two parts: 操作順表示処理 fills and places up to ten labels, and Timer1_Tick
''' reveals them in stages and hides them again. WK_TimeCount is the counter the two share, and
''' ヘルプ非表示 resets it.
''' </summary>
Public Class F_コード譜登録

    Private CurrentDir As String
    Private W_Txtデータ管理ID_Text As Long
    Private W_登録 As String
    Private W_データ種類ID As Long
    Private W_備考 As String
    Private W_追番 As String
    Private W_説明 As String
    Private W_画像縦横 As String
    Private W_保管場所 As String
    Private W_スキャナー取り込み区分 As Boolean
    Private W_グループ As String
    ''' <summary>
    ''' Help-timer counter, in the same units as G_Time. Timer1_Tick adds 100 to it on each tick and
    ''' compares it with G_Time and with each label's reveal threshold; ヘルプ非表示 sets it back to 0,
    ''' which restarts the schedule.
    ''' </summary>
    Private WK_TimeCount As Long

    '********************************************************************************
    '機能      :キーボード処理(サブ)
    '********************************************************************************
    Private Sub KeyPress_SUB(ByVal sender As System.Object, _
                         ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Try
            ' Only Enter is intercepted; every other key passes through to the control untouched.
            If e.KeyChar = CChar(ChrW(Keys.Enter)) Then
                ' The arguments are forward, tab-stop controls only, include nested controls, and
                ' wrap from the last control back to the first, so Enter behaves like Tab.
                SelectNextControl(CType(sender, System.Windows.Forms.Control), True, True, True, True)
                ' Marking the key handled stops the combo or text box from acting on the Enter
                ' itself once focus has moved on.
                e.Handled = True
            End If

        Catch ex As Exception
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            System.Windows.Forms.MessageBox.Show(ex.Message, Me.Name & " KeyPress_SUB", _
                                                System.Windows.Forms.MessageBoxButtons.OK, _
                                                System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try
    End Sub

    '********************************************************************************
    '機能      :並び順設定
    '********************************************************************************
    Private Sub TabIndex_SET()
        Try
            ' The five classification combos come first and the description last, so Enter
            ' (through KeyPress_SUB) and Tab walk the levels in order before reaching the
            ' description.
            Cmb分類名01.TabIndex = 1
            Cmb分類名02.TabIndex = 2
            Cmb分類名03.TabIndex = 3
            Cmb分類名04.TabIndex = 4
            Cmb分類名05.TabIndex = 5
            Txt説明.TabIndex = 6

        Catch ex As Exception
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            System.Windows.Forms.MessageBox.Show(ex.Message, Me.Name & " TabIndex_SET", _
                                               System.Windows.Forms.MessageBoxButtons.OK, _
                                               System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub B_終了_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles B_終了.Click
        Try

            Me.Close()
        Catch ex As Exception
            Call GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Me.Name & " B_終了_Click", _
                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub F_コード譜登録_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' The discard prompt appears only when W_登録 holds exactly "OFF"; any other value,
            ' including an unassigned one, lets the close go ahead without asking.
            If W_登録 = "OFF" Then
                Dim msg As Object
                msg = "入力情報を破棄してもよろしいですか？"
                ' Button2 (No) is the default, so pressing Enter on the prompt keeps the form open
                ' instead of discarding the input.
                If MessageBox.Show(msg, " ", MessageBoxButtons.YesNo, _
                                    MessageBoxIcon.Question, _
                                    MessageBoxDefaultButton.Button2) = _
                                    System.Windows.Forms.DialogResult.Yes Then
                    e.Cancel = False
                Else
                    ' Cancelling the close keeps the form and everything typed into it.
                    e.Cancel = True
                End If
            Else

            End If

        Catch ex As Exception
            Call GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Me.Name & " F_コード譜登録_FormClosing", _
                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub F_コード譜登録_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Try


            ' The file-slot and description controls are published through module-level variables,
            ' so code outside this form reads and writes these exact instances; the assignments
            ' run first in Load, before anything else touches them.
            F_コード譜登録_Txt音源 = Txt音源
            F_コード譜登録_Txtデータ管理ID_音源 = Txtデータ管理ID_音源
            F_コード譜登録_Txt楽譜1 = Txt楽譜1
            F_コード譜登録_Txtデータ管理ID_楽譜1 = Txtデータ管理ID_楽譜1
            F_コード譜登録_Txt楽譜2 = Txt楽譜2
            F_コード譜登録_Txtデータ管理ID_楽譜2 = Txtデータ管理ID_楽譜2
            F_コード譜登録_Txt説明 = Txt説明


            ' GS_クリアー処理_RESET runs before this form's own clear, and クリアー処理_新 blanks all five
            ' combos.
            Call GS_クリアー処理_RESET()
            Call クリアー処理_新()

            Call GS_Cursors_Default_Laod()
            ' The default first level is set only after クリアー処理_新, because that routine empties
            ' Cmb分類名01; setting it earlier would have it wiped.
            Cmb分類名01.Text = "コード譜"

            '並び順設定
            Call TabIndex_SET()
        Catch ex As Exception
            Call GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Me.Name & " F_コード譜登録_Load", _
                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' The help is laid out once the form is visible, because ヘルプ位置 clamps label positions against
    ''' the form's current Width and Height.
    ''' </summary>
    Private Sub F_コード譜登録_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Try
            '操作順表示処理
            Call 操作順表示処理(True, "")

        Catch ex As Exception
            Call GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Me.Name & " F_コード譜登録_Shown", _
                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Resizing changes the bounds that ヘルプ位置 clamps against, so the help labels are rebuilt and
    ''' placed again.
    ''' </summary>
    Private Sub F_コード譜登録_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
        Try
            '操作順表示処理

            Call 操作順表示処理(True, "")
        Catch ex As Exception
            Call GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Me.Name & " F_コード譜登録_Resize", _
                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub F_コード譜登録_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            ' Runs after the form has closed, whether by B_終了, by the close at the end of a
            ' successful registration, or by the window's close box.
            GS_接続状況_REST()

        Catch ex As Exception
            Call GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Me.Name & " F_コード譜登録_FormClosed", _
                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub


    '********************************************************************************
    '機能      :処理
    '機能説明  :ボタンクリック時のヘルプ表示処理
    '********************************************************************************
    Private Sub B_説明_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_説明.Click
        ' The form itself and the clicked button are passed to the shared help-screen launcher.
        GS_説明画面起動(Me, B_説明)

    End Sub


    '********************************************************************************
    '機能      :処理
    '機能説明  :クリアー処理 新規登録
    '********************************************************************************
    Private Sub クリアー処理_新()
        Try

            '*初期に値を設定する*********************************************
            Cmb分類名01.Text = ""               '分類名01
            ' The texts are cleared first, and the item lists are then refilled for all five
            ' levels in one call.
            Cmb分類名02.Text = ""               '分類名02
            Cmb分類名03.Text = ""               '分類名03
            Cmb分類名04.Text = ""               '分類名04
            Cmb分類名05.Text = ""               '分類名05

            Call GS_分類名_コンボボックス(Cmb分類名01, Cmb分類名02, Cmb分類名03, Cmb分類名04, Cmb分類名05)

        Catch ex As Exception
            Call GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Me.Name & " クリアー処理_新", _
                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    '********************************************************************************
    '機能      :処理
    '機能説明  :入力チェック 新規登録
    '********************************************************************************
    Private Function 入力チェック() As String
        ' Returns "OK" or "ERR". Every failure path shows its own message, so callers only need to
        ' stop on "ERR".
        Dim msg As String
        Dim str01 As String
        Dim str02 As String
        Dim str03 As String
        Dim str04 As String
        Dim str05 As String
        Dim b_flag As Boolean

        ' With the default binary comparison, an empty string sorts below a single space, so the
        ' `< " "` tests below reject a blank field, while text that starts with a space or any
        ' printable character passes.
        Try
            '*入力チェック**************************************************
            '必須項目チェック
            If Cmb分類名01.Text < " " Then
                Call GS_ERRMSG("入力チェック", _
                                "分類名01は必ず入力して下さい。")
                Return "ERR"
            End If

            ' The description is required as well; 新規登録処理 stores it both as 説明 and as グループ.
            If Txt説明.Text < " " Then
                Call GS_ERRMSG("入力チェック", _
                                "説明(曲名)は必ず入力して下さい。")
                Return "ERR"
            End If

            入力チェック = "OK"
            ' Each level contributes "Y" when it has text and "-" when it is empty, giving a
            ' five-character fill pattern.
            str01 = "-"
            str02 = "-"
            str03 = "-"
            str04 = "-"
            str05 = "-"
            If IsDBNull(Cmb分類名01.Text) Or Cmb分類名01.Text = "" Then
            Else
                str01 = "Y"
            End If
            If IsDBNull(Cmb分類名02.Text) Or Cmb分類名02.Text = "" Then
            Else
                str02 = "Y"
            End If
            If IsDBNull(Cmb分類名03.Text) Or Cmb分類名03.Text = "" Then
            Else
                str03 = "Y"
            End If
            If IsDBNull(Cmb分類名04.Text) Or Cmb分類名04.Text = "" Then
            Else
                str04 = "Y"
            End If
            If IsDBNull(Cmb分類名05.Text) Or Cmb分類名05.Text = "" Then
            Else
                str05 = "Y"
            End If
            ' For example, levels 01, 02 and 04 filled with 03 empty gives "YY-Y-".
            msg = str01 + str02 + str03 + str04 + str05

            b_flag = True
            ' Select Case True compares True against each Boolean case in turn, so the first
            ' pattern that equals msg is taken. The allowed patterns are exactly those where the
            ' filled levels form an unbroken run from level 01 downward.
            Select Case b_flag
                Case msg = "-----"
                Case msg = "Y----"
                Case msg = "YY---"
                Case msg = "YYY--"
                Case msg = "YYYY-"
                Case msg = "YYYYY"
                ' Any gap before a filled level lands here. In the earlier example "YY-Y-", level
                ' 04 is filled while 03 is empty, so the input is rejected; "-----" cannot reach
                ' this point, because level 01 was already required.
                Case Else
                    Call GS_ERRMSG("入力チェック", _
                    "中間の分類が入力されていません。")
                    Return "ERR"
            End Select

        Catch ex As Exception
            入力チェック = "ERR"
            Call GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Me.Name & " 入力チェック", _
                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function

    ''' <summary>
    ''' The order is: refresh the shared lookup tables, validate, confirm, register each filled file
    ''' slot in turn, then reset the tree screen's inputs and close.
    ''' </summary>
    Private Sub B_登録_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_登録.Click
        Dim msg As Object
        Try
            ' Records this form in the shared G_Form_Msg before any of the calls below run.
            G_Form_Msg = Me


            ' Both table stores run before validation, so they are refreshed even when the input
            ' is then rejected.
            Call GS_データ種類_テーブルストアー()
            Call GS_分類名_テーブルストアー()

            '*入力チェック**************************************************
            If 入力チェック() = "ERR" Then
                Exit Sub
            End If


            msg = "登録処理を開始します。よろしいですか？"
            ' No is the default answer, so only an explicit Yes starts registration.
            If MessageBox.Show(msg, " ", MessageBoxButtons.YesNo, _
                            MessageBoxIcon.Question, _
                            MessageBoxDefaultButton.Button2) = _
            System.Windows.Forms.DialogResult.No Then
                Exit Sub
            End If


            ' A slot is processed only when its text sorts above a single space, so an empty slot
            ' is skipped. A slot that 登録チェック reports as "有" is skipped without a message.
            If Txt音源.Text > " " Then
                If 登録チェック(Txt音源.Text) = "無" Then
                    ' The 追番 is fixed per slot: 1 for 音源, 2 for 楽譜1 and 3 for 楽譜2. CLng throws on
                    ' a non-numeric ID, and the outer Catch reports that.
                    If 新規登録処理(CLng(Txtデータ管理ID_音源.Text), 1) = "ERR" Then
                        ' An "ERR" stops the remaining slots and leaves the form open. Records
                        ' already inserted for earlier slots stay as they are.
                        Exit Sub
                    End If
                End If
            End If
            If Txt楽譜1.Text > " " Then
                If 登録チェック(Txt楽譜1.Text) = "無" Then
                    If 新規登録処理(CLng(Txtデータ管理ID_楽譜1.Text), 2) = "ERR" Then
                        Exit Sub
                    End If
                End If
            End If

            If Txt楽譜2.Text > " " Then
                If 登録チェック(Txt楽譜2.Text) = "無" Then
                    If 新規登録処理(CLng(Txtデータ管理ID_楽譜2.Text), 3) = "ERR" Then
                        Exit Sub
                    End If
                End If
            End If
            ' The completion message is shown once every slot has been passed, even when every
            ' slot was skipped as already registered.
            System.Windows.Forms.MessageBox.Show("登録が完了しました。")
            ' The tree screen's file and description inputs are cleared, so the next pairing
            ' starts empty there.
            F_照会_Tree_Txt音源.Text = ""
            ' Assigning the number 0 to Text stores the string "0" in these ID boxes.
            F_照会_Tree_Txtデータ管理ID_音源.Text = 0
            F_照会_Tree_Txt楽譜1.Text = ""
            F_照会_Tree_Txtデータ管理ID_楽譜1.Text = 0
            F_照会_Tree_Txt楽譜2.Text = ""
            F_照会_Tree_Txtデータ管理ID_楽譜2.Text = 0
            F_照会_Tree_Txt説明_音源.Text = ""
            F_照会_Tree_Txt説明_楽譜1.Text = ""

            ' The first-level combo on the tree screen is refilled before this form closes.
            Call GS_第一分類名_コンボボックス(F_照会_Tree_Cmb第一分類名)
            ' This Close goes through FormClosing, so the discard prompt still applies when W_登録
            ' is "OFF".
            Me.Close()
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

        Catch ex As Exception
            Call GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Me.Name & " B_登録_Click", _
                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub B_クリアー内容_新_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_クリアー内容_新.Click
        Try
            Call クリアー処理_新()

        Catch ex As Exception
            Call GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Me.Name & " B_クリアー内容_新_Click", _
                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' The five selection buttons differ only in which combo they place in G_Object_分類_選択用 before
    ''' opening "F_分類選択".
    ''' </summary>
    Private Sub B_分類01選択_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_分類01選択.Click
        Try
            ' The target combo is stored in the shared variable before the selection screen is
            ' opened.
            G_Object_分類_選択用 = Cmb分類名01
            ' Any help labels on display are cleared first, and the timer counter is reset.
            Call ヘルプ非表示()
            Call GS_画面OPEN(Me, "F_分類選択")

        Catch ex As Exception
            Call GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Me.Name & " B_分類01選択_Click", _
                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub B_分類02選択_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_分類02選択.Click
        Try

            G_Object_分類_選択用 = Cmb分類名02
            Call ヘルプ非表示()
            Call GS_画面OPEN(Me, "F_分類選択")

        Catch ex As Exception
            Call GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Me.Name & " B_分類02選択_Click", _
                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub B_分類03選択_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_分類03選択.Click
        Try
            G_Object_分類_選択用 = Cmb分類名03
            Call ヘルプ非表示()
            Call GS_画面OPEN(Me, "F_分類選択")

        Catch ex As Exception
            Call GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Me.Name & " B_分類03選択_Click", _
                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub B_分類04選択_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_分類04選択.Click
        Try
            G_Object_分類_選択用 = Cmb分類名04
            Call ヘルプ非表示()
            Call GS_画面OPEN(Me, "F_分類選択")

        Catch ex As Exception
            Call GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Me.Name & " B_分類04選択_Click", _
                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub B_分類05選択_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_分類05選択.Click
        Try
            G_Object_分類_選択用 = Cmb分類名05
            Call ヘルプ非表示()
            Call GS_画面OPEN(Me, "F_分類選択")

        Catch ex As Exception
            Call GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Me.Name & " B_分類05選択_Click", _
                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub


    '********************************************************************************
    '機能      :処理
    '機能説明  :新規登録処理
    '********************************************************************************
    Private Function 新規登録処理(ByVal L_データ管理ID As Long, ByVal L_追番 As Int32) As String
        新規登録処理 = "ERR"

        ' Copies an existing record into a new one and returns "OK" only when insertデータ管理
        ' succeeds. A missing source record, a failed insert or any exception all leave the result
        ' at "ERR".
        Try
            Dim clsデータ管理 As clsT_データ管理
            Dim int_NEW_リクエストNo As Integer

            ' The Long ID is narrowed with CInt. A value outside the Integer range throws, and the
            ' Catch below turns that into "ERR".
            clsデータ管理 = New clsT_データ管理(CInt(L_データ管理ID))
            Dim dt As New DataTable()

            ' The source row supplies データ種類ID, 保管場所, 備考, スキャナー取り込み区分, 保管フォルダ and 画像縦横. The five
            ' classification IDs, 説明 and グループ come from this form, and 追番 comes from the caller.
            If clsデータ管理.getデータ管理(dt) = True Then
                ' The new record's ID is taken from GF_データ管理_MaxID and is also reported to the
                ' tree as G_NEW_Txtデータ管理ID_Text.
                int_NEW_リクエストNo = GF_データ管理_MaxID()
                Dim clsデータ管理_insert As New clsT_データ管理(int_NEW_リクエストNo)

                '#1No.
                '#2映像・画像ID
                '#3データ種類ID
                clsデータ管理_insert.pintデータ種類ID = CType(dt.Rows(0)("データ種類ID"), Integer)
                '#4分類ID01
                clsデータ管理_insert.pint分類ID01 = GF_分類ID_設定(Cmb分類名01.Text)
                '#5分類ID02
                clsデータ管理_insert.pint分類ID02 = GF_分類ID_設定(Cmb分類名02.Text)
                '#6分類ID03
                clsデータ管理_insert.pint分類ID03 = GF_分類ID_設定(Cmb分類名03.Text)
                '#7分類ID04
                clsデータ管理_insert.pint分類ID04 = GF_分類ID_設定(Cmb分類名04.Text)
                '#8分類ID05
                clsデータ管理_insert.pint分類ID05 = GF_分類ID_設定(Cmb分類名05.Text)
                '#9説明
                clsデータ管理_insert.pstr説明 = GF_禁止文字変換(Txt説明.Text)
                '#10保管場所
                If dt.Rows(0)("保管場所") Is DBNull.Value Then
                    ' A null source column becomes an empty string. スキャナー取り込み区分 is converted
                    ' without a null test, so a null there throws and ends in "ERR".
                    clsデータ管理_insert.pstr保管場所 = ""
                Else
                    clsデータ管理_insert.pstr保管場所 = CType(dt.Rows(0)("保管場所"), String)
                End If
                '#11備考
                If dt.Rows(0)("備考") Is DBNull.Value Then
                    clsデータ管理_insert.pstr備考 = ""
                Else
                    clsデータ管理_insert.pstr備考 = CType(dt.Rows(0)("備考"), String)
                End If
                '#12追番
                clsデータ管理_insert.pint追番 = L_追番
                '#13スキャナー取り込み区分
                clsデータ管理_insert.pblnスキャナー取り込み区分 = CType(dt.Rows(0)("スキャナー取り込み区分"), Boolean)
                '#14保管フォルダ
                If dt.Rows(0)("保管フォルダ") Is DBNull.Value Then
                    clsデータ管理_insert.pstr保管フォルダ = ""
                Else
                    clsデータ管理_insert.pstr保管フォルダ = CType(dt.Rows(0)("保管フォルダ"), String)
                End If
                '#15画像縦横
                If dt.Rows(0)("画像縦横") Is DBNull.Value Then
                    clsデータ管理_insert.pstr画像縦横 = ""
                Else
                    clsデータ管理_insert.pstr画像縦横 = CType(dt.Rows(0)("画像縦横"), String)
                End If
                '#16グループ
                clsデータ管理_insert.pstrグループ = GF_禁止文字変換(Txt説明.Text)
                '#17分類1 ･･･ 
                If clsデータ管理_insert.pint分類ID01 = 0 Then
                    ' Each level keeps either a resolved ID or free text. When GF_分類ID_設定 gives 0,
                    ' the cleaned combo text goes into グループ0N; otherwise グループ0N stays empty.
                    ' 登録チェック builds its probe by the same rule, so the two stay comparable.
                    If GF_禁止文字変換(Cmb分類名01.Text) Is DBNull.Value Then
                        clsデータ管理_insert.pstrグループ01 = ""
                    Else
                        clsデータ管理_insert.pstrグループ01 = GF_禁止文字変換(Cmb分類名01.Text)
                    End If
                Else
                    clsデータ管理_insert.pstrグループ01 = ""
                End If
                '#18分類2 ･･･ 
                If clsデータ管理_insert.pint分類ID02 = 0 Then
                    If GF_禁止文字変換(Cmb分類名02.Text) Is DBNull.Value Then
                        clsデータ管理_insert.pstrグループ02 = ""
                    Else
                        clsデータ管理_insert.pstrグループ02 = GF_禁止文字変換(Cmb分類名02.Text)
                    End If

                Else
                    clsデータ管理_insert.pstrグループ02 = ""
                End If

                '#19分類3 ･･･ 
                If clsデータ管理_insert.pint分類ID03 = 0 Then
                    If GF_禁止文字変換(Cmb分類名03.Text) Is DBNull.Value Then
                        clsデータ管理_insert.pstrグループ03 = ""
                    Else
                        clsデータ管理_insert.pstrグループ03 = GF_禁止文字変換(Cmb分類名03.Text)
                    End If
                Else
                    clsデータ管理_insert.pstrグループ03 = ""
                End If
                '#20分類4 ･･･ 
                If clsデータ管理_insert.pint分類ID04 = 0 Then
                    If GF_禁止文字変換(Cmb分類名04.Text) Is DBNull.Value Then
                        clsデータ管理_insert.pstrグループ04 = ""
                    Else
                        clsデータ管理_insert.pstrグループ04 = GF_禁止文字変換(Cmb分類名04.Text)
                    End If
                Else
                    clsデータ管理_insert.pstrグループ04 = ""
                End If

                '#21分類5 ･･･ 
                If clsデータ管理_insert.pint分類ID05 = 0 Then
                    If GF_禁止文字変換(Cmb分類名05.Text) Is DBNull.Value Then
                        clsデータ管理_insert.pstrグループ05 = ""
                    Else
                        clsデータ管理_insert.pstrグループ05 = GF_禁止文字変換(Cmb分類名05.Text)
                    End If
                Else
                    clsデータ管理_insert.pstrグループ05 = ""
                End If

                '#22**************************************************************************************************
                'T_データ管理.チェック項目01 
                clsデータ管理_insert.pblnチェック項目01 = True          'チェック項目01(基本全てのトランザクションデータの再利用区分)
                'T_データ管理.数字項目10 
                clsデータ管理_insert.pint数字項目10 = 0                 '数字項目10
                'T_データ管理.文字項目10 
                clsデータ管理_insert.pstr文字項目10 = ""                '文字項目10
                ' When the insert returns False, nothing further happens here and the result stays
                ' "ERR" with no message from this method.
                If clsデータ管理_insert.insertデータ管理() = True Then
                    新規登録処理 = "OK"
                    ' These shared G_NEW_ values describe the inserted record. Classification
                    ' texts pass through GF_禁止文字変換 again, so they match what was stored.
                    G_NEW_Txt説明_Text = clsデータ管理_insert.pstr説明
                    G_NEW_Txt保管場所_Text = clsデータ管理_insert.pstr保管場所
                    G_NEW_Cmb分類名01_Text = GF_禁止文字変換(Cmb分類名01.Text)
                    G_NEW_Cmb分類名02_Text = GF_禁止文字変換(Cmb分類名02.Text)
                    G_NEW_Cmb分類名03_Text = GF_禁止文字変換(Cmb分類名03.Text)
                    G_NEW_Cmb分類名04_Text = GF_禁止文字変換(Cmb分類名04.Text)
                    G_NEW_Cmb分類名05_Text = GF_禁止文字変換(Cmb分類名05.Text)
                    ' G_データ種類_Text is read only after GS_データ種類_ID_Get has run for the new record's
                    ' データ種類ID.
                    Call GS_データ種類_ID_Get(clsデータ管理_insert.pintデータ種類ID)
                    G_NEW_Cmbデータ種類_Text = G_データ種類_Text
                    G_NEW_Txt追番_Text = clsデータ管理_insert.pint追番
                    G_NEW_Txt備考_Text = clsデータ管理_insert.pstr備考
                    G_NEW_Txt画像縦横_Text = clsデータ管理_insert.pstr画像縦横
                    G_NEW_Txtグループ_Text = clsデータ管理_insert.pstrグループ

                    ' The icon ID is copied from the shared G_アイコンID_Text as it stands at this
                    ' moment; this method never sets it.
                    G_NEW_TxtアイコンID_Text = G_アイコンID_Text
                    G_NEW_Txtデータ管理ID_Text = int_NEW_リクエストNo

                    ' GS_TreeView1_NODE追加 takes no arguments; all the G_NEW_ values above are set
                    ' before it runs.
                    Call GS_TreeView1_NODE追加()


                Else

                End If

            Else
                ' The source ID in the hidden box matched no record. An error message is shown and
                ' "ERR" is returned.
                Call GS_ERRMSG("新規登録処理", "登録元のデータがありません。")
            End If

        Catch ex As Exception
            Call GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, "新規登録処理", _
                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function


    '********************************************************************************
    '機能      :処理
    '機能説明  :登録チェック
    '********************************************************************************
    Private Function 登録チェック(ByVal L_保管場所 As String) As String
        ' Returns "有" when getListデータ管理_コード譜チェック finds at least one row for the same
        ' classification and 保管場所, and "無" otherwise. If an exception is raised after the default
        ' is set, the message is shown and "無" is returned.
        Try
            登録チェック = "無"

            Dim clsデータ管理 As clsT_データ管理
            ' The probe object only carries filter values; no record is read or written through it
            ' here.
            clsデータ管理 = New clsT_データ管理(999999)
            Dim dt As New DataTable()

            ' The classification filters follow the rule used by 新規登録処理: a nonzero ID, or text in
            ' the matching グループ field when the ID is 0.
            clsデータ管理.pint分類ID01 = GF_分類ID_設定(Cmb分類名01.Text)
            clsデータ管理.pint分類ID02 = GF_分類ID_設定(Cmb分類名02.Text)
            clsデータ管理.pint分類ID03 = GF_分類ID_設定(Cmb分類名03.Text)
            clsデータ管理.pint分類ID04 = GF_分類ID_設定(Cmb分類名04.Text)
            clsデータ管理.pint分類ID05 = GF_分類ID_設定(Cmb分類名05.Text)

            If clsデータ管理.pint分類ID01 = 0 Then
                clsデータ管理.pstrグループ01 = GF_禁止文字変換(Cmb分類名01.Text)
            Else
                clsデータ管理.pstrグループ01 = ""
            End If

            If clsデータ管理.pint分類ID02 = 0 Then
                clsデータ管理.pstrグループ02 = GF_禁止文字変換(Cmb分類名02.Text)
            Else
                clsデータ管理.pstrグループ02 = ""
            End If

            If clsデータ管理.pint分類ID03 = 0 Then
                clsデータ管理.pstrグループ03 = GF_禁止文字変換(Cmb分類名03.Text)
            Else
                clsデータ管理.pstrグループ03 = ""
            End If
            If clsデータ管理.pint分類ID04 = 0 Then
                clsデータ管理.pstrグループ04 = GF_禁止文字変換(Cmb分類名04.Text)
            Else
                clsデータ管理.pstrグループ04 = ""
            End If
            If clsデータ管理.pint分類ID05 = 0 Then
                clsデータ管理.pstrグループ05 = GF_禁止文字変換(Cmb分類名05.Text)
            Else
                clsデータ管理.pstrグループ05 = ""
            End If
            ' The slot's text is the value compared as 保管場所, while 新規登録処理 stores the source
            ' record's own 保管場所.
            clsデータ管理.pstr保管場所 = L_保管場所

            ' Any positive count counts as already registered. The returned rows are not read.
            If clsデータ管理.getListデータ管理_コード譜チェック(dt) > 0 Then
                登録チェック = "有"
            End If

        Catch ex As Exception
            Call GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, "登録チェック", _
                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function

    '********************************************************************************
    '機能      :操作順表示処理
    '********************************************************************************
    Private Sub 操作順表示処理(ByVal L_表示 As Boolean, ByVal L_処理 As String)
        ' Every call first restores the default colours and clears all help, so the highlighting
        ' and labels from a previous call never stack up.
        Try
            'コントロール初期設定:
            Call カラー_初期設定()

            ヘルプ非表示()

            ' Select Case True takes the first case that is True.
            Select Case True
                ' When L_表示 is False, nothing more happens, so the reset above is the whole
                ' effect: help stays hidden and controls keep their default colours.
                Case L_表示 = False
                ' Help content is defined only for this one operation pattern held in the shared
                ' G_Cmb操作パターン; any other pattern falls to Case Else and shows nothing.
                Case G_Cmb操作パターン = "音源楽譜ファイル登録・再生　左ツリーへ音源、楽譜ファイルをペア登録"

                    ' G_Time is the counter value after which Timer1_Tick hides the help (unless
                    ' continuous display is on) and stops revealing further labels.
                    G_Time = 5000
                    ' Both labels are placed relative to their target control and offset by
                    ' Panel2's Left and Top. Label 1 becomes visible after two ticks and label 2
                    ' after six.
                    Call ポップアップヘルプ表示(1, "①分類名01～05、説明を入力します。", Cmb分類名01, "左上", Panel2.Left, Panel2.Top)
                    Call ポップアップヘルプ表示(2, "②「登録」ボタンをクリックして登録します。", B_登録, "左上", Panel2.Left, Panel2.Top)
                    ' These colours are applied after カラー_初期設定, so they override its defaults. In
                    ' Windows Forms, assigning a button's BackColor also switches
                    ' UseVisualStyleBackColor off, which lets the highlight show.
                    B_分類01選択.BackColor = G_操作デフォルトカラー_BackColor
                    B_分類02選択.BackColor = G_操作デフォルトカラー_BackColor
                    B_分類03選択.BackColor = G_操作デフォルトカラー_BackColor
                    B_分類04選択.BackColor = G_操作デフォルトカラー_BackColor
                    B_分類05選択.BackColor = G_操作デフォルトカラー_BackColor

                    B_クリアー内容_新.BackColor = G_操作デフォルトカラー_BackColor
                    B_登録.BackColor = G_操作デフォルトカラー_BackColor

                    Cmb分類名01.BackColor = G_操作デフォルトカラー_BackColor
                    Cmb分類名02.BackColor = G_操作デフォルトカラー_BackColor
                    Cmb分類名03.BackColor = G_操作デフォルトカラー_BackColor
                    Cmb分類名04.BackColor = G_操作デフォルトカラー_BackColor
                    Cmb分類名05.BackColor = G_操作デフォルトカラー_BackColor
                    Txt説明.BackColor = G_操作デフォルトカラー_BackColor

                Case Else
            End Select

        Catch ex As Exception
            Call GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Me.Name & " 操作順表示処理", _
                System.Windows.Forms.MessageBoxButtons.OK, _
                System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try
    End Sub


    '********************************************************************************
    '機能説明  :すべての操作用Box等の制御用ヘルプを消す。 .Text = "" .hide
    '備考      : .timer 制御追加
    '********************************************************************************
    Private Sub ヘルプ非表示()
        ' Returns all ten help labels to their cleared state and restarts the timer schedule.
        ' Timer1_Tick calls this when the display time runs out.
        Try

            ' Brought to the front so that, when shown, the labels draw above the controls they
            ' point at.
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

            ' Label 01 takes the shared colours, and the other nine copy them from label 01.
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

            ' With empty text, each label fails the `> " "` test in Timer1_Tick, so the timer
            ' cannot show it again until ポップアップヘルプ表示 refills it.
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

            ' The border set from G_操作ヘルプ_BorderStyle above is replaced here, so every label ends
            ' with Fixed3D.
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

            ' Resetting the counter means Timer1_Tick measures every reveal threshold from this
            ' point.
            WK_TimeCount = 0

        Catch ex As Exception
            Call GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Me.Name & " ヘルプ非表示", _
                                                System.Windows.Forms.MessageBoxButtons.OK, _
                                                System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try

    End Sub

    ''' <summary>
    ''' L_表示位置 is a two-character code. The first character (左, 右 or 中) sets the horizontal anchor,
    ''' and the second (上, 下 or 中) sets the vertical anchor and the text prefix. L_Object_CTL is
    ''' late-bound and must expose Left, Top, Width and Height.
    ''' </summary>
    Private Sub ポップアップヘルプ表示(ByVal L_ToolTipNo As Int32, _
                                        ByVal L_ヘルプ内容 As String, _
                                        ByVal L_Object_CTL As Object, _
                                        ByVal L_表示位置 As String, _
                                        ByVal L_調整_left As Int64, _
                                        ByVal L_調整_top As Int64)

        Dim Object_ヘルプ内容 As Object
        Dim L_Left As Int64
        Dim L_Top As Int64
        Dim WK_mozi1 As String
        Dim WK_mozi2 As String
        Dim strヘルプ As String

        Try
            ' Numbers 1 to 10 pick the matching label; any other number falls back to lblヘルプ01.
            Select Case True
                Case L_ToolTipNo = 1
                    Object_ヘルプ内容 = lblヘルプ01
                Case L_ToolTipNo = 2
                    Object_ヘルプ内容 = lblヘルプ02
                Case L_ToolTipNo = 3
                    Object_ヘルプ内容 = lblヘルプ03
                Case L_ToolTipNo = 4
                    Object_ヘルプ内容 = lblヘルプ04
                Case L_ToolTipNo = 5
                    Object_ヘルプ内容 = lblヘルプ05
                Case L_ToolTipNo = 6
                    Object_ヘルプ内容 = lblヘルプ06
                Case L_ToolTipNo = 7
                    Object_ヘルプ内容 = lblヘルプ07
                Case L_ToolTipNo = 8
                    Object_ヘルプ内容 = lblヘルプ08
                Case L_ToolTipNo = 9
                    Object_ヘルプ内容 = lblヘルプ09
                Case L_ToolTipNo = 10
                    Object_ヘルプ内容 = lblヘルプ10
                Case Else
                    Object_ヘルプ内容 = lblヘルプ01
            End Select

            ' A vertical 中 places the label beside the control, so its text starts with an arrow.
            ' 上 and 下 add a full-width space, and any other code adds a half-width space.
            WK_mozi2 = Mid(L_表示位置, 2, 1)
            If WK_mozi2 = "上" Then
                strヘルプ = "　" + L_ヘルプ内容 + ""
            Else
                If WK_mozi2 = "下" Then
                    strヘルプ = "　" + L_ヘルプ内容 + ""
                Else
                    If WK_mozi2 = "中" Then
                        strヘルプ = "←" + L_ヘルプ内容 + ""
                    Else
                        strヘルプ = " " + L_ヘルプ内容 + ""
                    End If
                End If

            End If
            ' The text is assigned before the position is worked out, so the label's Height is
            ' read after the new text is in place. The zero coordinates passed here are not used.
            Call ヘルプ表示(Object_ヘルプ内容, strヘルプ, L_Left, L_Top)

            '*位置の調整**************************************************

            WK_mozi1 = Mid(L_表示位置, 1, 1)
            ' Horizontal anchor. For example, with 左, a control at Left 100 and an offset of 10,
            ' the label's Left becomes 110; 右 adds the control's Width; an unknown code behaves
            ' like 左.
            If WK_mozi1 = "左" Then
                L_Left = L_Object_CTL.Left + L_調整_left
            Else
                If WK_mozi1 = "右" Then
                    L_Left = L_Object_CTL.Left + L_Object_CTL.Width + L_調整_left
                Else
                    If WK_mozi1 = "中" Then
                        ' Width / 2 is a Double, and it is rounded to the nearest whole number
                        ' when stored in the Int64.
                        L_Left = L_Object_CTL.Left + (L_Object_CTL.Width / 2) + L_調整_left
                    Else
                        L_Left = L_Object_CTL.Left + L_調整_left
                    End If
                End If
            End If

            WK_mozi2 = Mid(L_表示位置, 2, 1)
            If WK_mozi2 = "上" Then
                ' 上 puts the label's bottom edge at the control's top. For example, Top 50, offset
                ' 30 and label height 20 give 60; an unknown code behaves like 上.
                L_Top = L_Object_CTL.Top + L_調整_top - Object_ヘルプ内容.height
            Else
                If WK_mozi2 = "下" Then
                    L_Top = L_Object_CTL.Top + L_Object_CTL.height + L_調整_top
                Else
                    If WK_mozi2 = "中" Then
                        ' 中 centres the label vertically on the control before the offset is
                        ' added.
                        L_Top = L_Object_CTL.Top + ((L_Object_CTL.height / 2) - (Object_ヘルプ内容.height / 2)) + L_調整_top
                    Else
                        L_Top = L_Object_CTL.Top + L_調整_top - Object_ヘルプ内容.height
                    End If
                End If
            End If

            ' ヘルプ位置 applies the computed point and then pulls the label back inside the form.
            Call ヘルプ位置(Object_ヘルプ内容, strヘルプ, L_Left, L_Top)

        Catch ex As Exception
            Call GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Me.Name & " ポップアップヘルプ表示", _
                                                System.Windows.Forms.MessageBoxButtons.OK, _
                                                System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try

    End Sub

    ''' <summary>
    ''' Only assigns the text; L_Left and L_Top are not applied here, because ヘルプ位置 handles
    ''' placement.
    ''' </summary>
    Private Sub ヘルプ表示(ByVal L_Object_lblヘルプ As Label, _
                              ByVal L_ヘルプ As String, _
                              ByVal L_Left As Int64, _
                              ByVal L_Top As Int64)
        Try
            L_Object_lblヘルプ.Text = L_ヘルプ

        Catch ex As Exception
            Call GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Me.Name & " ヘルプ表示", _
                                                System.Windows.Forms.MessageBoxButtons.OK, _
                                                System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Places the label at the requested point and then shifts it to keep it inside the form's
    ''' outer Width and Height, never going below a coordinate of 1.
    ''' </summary>
    Private Sub ヘルプ位置(ByVal L_Object_lblヘルプ As Label, _
                            ByVal L_ヘルプ As String, _
                           ByVal L_Left As Int64, _
                           ByVal L_Top As Int64)
        Dim ws_Height As Int64
        Dim w_top As Int64
        Dim w_Maxleft As Int64

        Try
            ' A 15-pixel margin is added whenever a shift is needed.
            ws_Height = 15

            '*位置の調整**************************************************
            L_Object_lblヘルプ.Left = L_Left
            L_Object_lblヘルプ.Top = L_Top

            ' The shifts start at 1, so even a label that fits is moved 1 pixel left and 1 pixel
            ' up.
            w_Maxleft = 1
            w_top = 1
            '明らかにはみ出るとき次点の処理を行う。
            If Me.Width < L_Object_lblヘルプ.Left + L_Object_lblヘルプ.Width + 10 Then
                w_Maxleft = L_Object_lblヘルプ.Left + L_Object_lblヘルプ.Width - Me.Width + ws_Height
            End If

            If Me.Height < L_Object_lblヘルプ.Top + L_Object_lblヘルプ.Height + 10 Then
                w_top = L_Object_lblヘルプ.Top + L_Object_lblヘルプ.Height - Me.Height + ws_Height
            End If

            '端にかかるとき次点の処理を行う。
            If L_Object_lblヘルプ.Left - w_Maxleft <= 0 Then
                L_Object_lblヘルプ.Left = 1
            Else
                L_Object_lblヘルプ.Left = L_Object_lblヘルプ.Left - w_Maxleft
            End If

            If L_Object_lblヘルプ.Top - w_top <= 0 Then
                L_Object_lblヘルプ.Top = 1
            Else
                L_Object_lblヘルプ.Top = L_Object_lblヘルプ.Top - w_top
            End If

        Catch ex As Exception
            Call GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Me.Name & " ヘルプ位置", _
                                                System.Windows.Forms.MessageBoxButtons.OK, _
                                                System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try
    End Sub


    '********************************************************************************
    '機能      :処理
    '機能説明  :表示の遅れをさせる為のタイマー
    '********************************************************************************
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Each tick adds 100 to WK_TimeCount. Label N becomes visible once the counter passes its
        ' threshold (100 for label 1, then 500, 1000 and so on up to 4500 for label 10), provided
        ' it has text. After G_Time the help is hidden.
        Try
            WK_TimeCount = WK_TimeCount + 100
            ' Select Case True: while Chk操作順連続表示 is checked, the first case matches and does
            ' nothing, so the help is never hidden and stays on screen.
            Select Case True
                Case Chk操作順連続表示.Checked
                Case WK_TimeCount > G_Time
                    ヘルプ非表示()
                Case Else
            End Select

            Select Case True
                Case WK_TimeCount > G_Time
                ' The first case takes any counter past G_Time and does nothing, so no label is
                ' newly revealed after that point; labels already visible stay visible. A counter
                ' of exactly 100 does not pass > 100, so label 1 first shows on the second tick.
                Case lblヘルプ01.Text > " " And WK_TimeCount > 100
                    lblヘルプ01.Visible = True
            End Select

            Select Case True
                Case WK_TimeCount > G_Time
                Case lblヘルプ02.Text > " " And WK_TimeCount > 500
                    lblヘルプ02.Visible = True
            End Select

            Select Case True
                Case WK_TimeCount > G_Time
                Case lblヘルプ03.Text > " " And WK_TimeCount > 1000
                    lblヘルプ03.Visible = True
            End Select

            Select Case True
                Case WK_TimeCount > G_Time
                Case lblヘルプ04.Text > " " And WK_TimeCount > 1500
                    lblヘルプ04.Visible = True
            End Select

            Select Case True
                Case WK_TimeCount > G_Time
                Case lblヘルプ05.Text > " " And WK_TimeCount > 2000
                    lblヘルプ05.Visible = True
            End Select

            Select Case True
                Case WK_TimeCount > G_Time
                Case lblヘルプ06.Text > " " And WK_TimeCount > 2500
                    lblヘルプ06.Visible = True
            End Select

            Select Case True
                Case WK_TimeCount > G_Time
                Case lblヘルプ07.Text > " " And WK_TimeCount > 3000
                    lblヘルプ07.Visible = True
            End Select

            Select Case True
                Case WK_TimeCount > G_Time
                Case lblヘルプ08.Text > " " And WK_TimeCount > 3500
                    lblヘルプ08.Visible = True
            End Select

            Select Case True
                Case WK_TimeCount > G_Time
                Case lblヘルプ09.Text > " " And WK_TimeCount > 4000
                    lblヘルプ09.Visible = True
            End Select

            Select Case True
                Case WK_TimeCount > G_Time
                Case lblヘルプ10.Text > " " And WK_TimeCount > 4500
                    lblヘルプ10.Visible = True
            End Select

        Catch ex As Exception
            Call GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Me.Name & " Timer1_Tick", _
                                                System.Windows.Forms.MessageBoxButtons.OK, _
                                                System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try
    End Sub


    '********************************************************************************
    '機能      :カラー初期設定
    '********************************************************************************
    Private Sub カラー_初期設定()

        ' Restores the default colours of the buttons, the five combos and the description box;
        ' 操作順表示処理 calls this first, before it applies any highlight.
        Try

            '■ボタン
            B_分類01選択.BackColor = G_デフォルトボタンカラー_BackColor
            B_分類02選択.BackColor = G_デフォルトボタンカラー_BackColor
            B_分類03選択.BackColor = G_デフォルトボタンカラー_BackColor
            B_分類04選択.BackColor = G_デフォルトボタンカラー_BackColor
            B_分類05選択.BackColor = G_デフォルトボタンカラー_BackColor

            B_クリアー内容_新.BackColor = G_デフォルトボタンカラー_BackColor
            B_登録.BackColor = G_デフォルトボタンカラー_BackColor

            Cmb分類名01.BackColor = G_デフォルトカラー_BackColor
            Cmb分類名02.BackColor = G_デフォルトカラー_BackColor
            Cmb分類名03.BackColor = G_デフォルトカラー_BackColor
            Cmb分類名04.BackColor = G_デフォルトカラー_BackColor
            Cmb分類名05.BackColor = G_デフォルトカラー_BackColor
            Txt説明.BackColor = G_デフォルトカラー_BackColor

            ' The visual-style flag is set after BackColor, because assigning a button's BackColor
            ' clears this flag; the buttons therefore draw in the system style again.
            B_分類01選択.UseVisualStyleBackColor = True
            B_分類02選択.UseVisualStyleBackColor = True
            B_分類03選択.UseVisualStyleBackColor = True
            B_分類04選択.UseVisualStyleBackColor = True
            B_分類05選択.UseVisualStyleBackColor = True

            B_クリアー内容_新.UseVisualStyleBackColor = True
            B_登録.UseVisualStyleBackColor = True

        Catch ex As Exception
            Call GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Me.Name & " カラー_初期設定", _
                                                System.Windows.Forms.MessageBoxButtons.OK, _
                                                System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Checking the box rebuilds the help. Unchecking it passes False, which only resets colours
    ''' and hides the labels.
    ''' </summary>
    Private Sub Chk操作順連続表示_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk操作順連続表示.CheckedChanged
        Try
            If Chk操作順連続表示.Checked = True Then
                Call 操作順表示処理(True, "")
            Else
                ' The second argument is not read by 操作順表示処理.
                Call 操作順表示処理(False, "")
            End If
        Catch ex As Exception
            Call GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Me.Name & " Chk操作順連続表示_CheckedChanged", _
                                                System.Windows.Forms.MessageBoxButtons.OK, _
                                                System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Each of these six input controls routes its key presses to KeyPress_SUB, so Enter moves
    ''' focus along the order set by TabIndex_SET.
    ''' </summary>
    Private Sub Cmb分類名01_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cmb分類名01.KeyPress
        Call KeyPress_SUB(sender, e)
    End Sub

    Private Sub Cmb分類名02_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cmb分類名02.KeyPress
        Call KeyPress_SUB(sender, e)
    End Sub

    Private Sub Cmb分類名03_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cmb分類名03.KeyPress
        Call KeyPress_SUB(sender, e)
    End Sub

    Private Sub Cmb分類名04_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cmb分類名04.KeyPress
        Call KeyPress_SUB(sender, e)

    End Sub

    Private Sub Cmb分類名05_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cmb分類名05.KeyPress
        Call KeyPress_SUB(sender, e)
    End Sub

    Private Sub Txt説明_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt説明.KeyPress
        Call KeyPress_SUB(sender, e)
    End Sub

End Class
