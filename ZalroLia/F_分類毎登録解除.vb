' Form that shows up to five category names taken from the F_照会_Tree_Cmb分類名01 to 05 controls. When
' B_登録 is clicked, it runs GS_TreeAdd_分類単位削除処理, refreshes F_照会_Tree_Cmb第一分類名 and closes. Alongside
' this runs a step-by-step help layer: 操作順表示処理 (called on Shown, on Resize and when Chk操作順連続表示
' changes) resets colours, hides all ten help labels and, when G_Cmb操作パターン matches the tree
' bulk-removal pattern, fills label 1 and highlights B_登録. ポップアップヘルプ表示 places that label next to a
' control, ヘルプ位置 keeps it inside the form, and Timer1_Tick advances the shared WK_TimeCount to
' reveal filled labels in stages until G_Time is passed. Each handler catches its own exceptions
' and shows them in a message box titled with the form and method name.
Option Explicit On

Public Class F_分類毎登録解除
    '';[機能説明]
    '    フォーム内のKeyPressイベントで共通して呼ぶサブルーチン
    Private Sub KeyPress_SUB(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Try
            ' Only Enter is acted on; every other key passes through untouched.
            If e.KeyChar = Chr(Keys.Enter) Then
                ' The arguments are forward, tab-stop controls only, include nested controls and
                ' wrap around, so Enter on the last field moves back to the first.
                Me.SelectNextControl(sender, True, True, True, True)  '④エンターキーで次の項目へ入力項目の移動を行う
                e.Handled = True   'この行がないとビープ音がなります
            End If
        Catch ex As Exception
            ' On failure the wait cursor is dropped first, so the message box is not shown over a
            ' busy cursor.
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " KeyPress_SUB", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    '';[機能説明]
    '    終了ボタン
    Private Sub B_終了_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles B_終了.Click
        Try
            ' Closing raises FormClosed, which resets the shared connection-status screen.
            Me.Close()
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_終了_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private CurrentDir As String
    Private W_Txtデータ管理ID_Text As Long
    Private W_登録 As String

    ''' <summary>
    ''' Elapsed-time counter for the help labels, raised by 100 on each Timer1_Tick and set back to
    ''' 0 by ヘルプ非表示, which restarts the staged reveal.
    ''' </summary>
    Private WK_TimeCount As Long

    '';[機能説明]
    '    フォームロード 
    Private Sub F_分類毎登録解除_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Try
            ' The shared reset runs before the text boxes are filled, so the names copied below
            ' are not wiped out.
            GS_クリアー処理_RESET()

            ' Each name comes from the matching F_照会_Tree_Cmb分類名 control and is passed through
            ' GF_禁止文字変換 before it is shown. Boxes 02 to 05 follow the same pattern, so a blank
            ' source gives a blank box.
            Txt分類名01.Text = GF_禁止文字変換(F_照会_Tree_Cmb分類名01.Text)
            Txt分類名02.Text = GF_禁止文字変換(F_照会_Tree_Cmb分類名02.Text)
            Txt分類名03.Text = GF_禁止文字変換(F_照会_Tree_Cmb分類名03.Text)
            Txt分類名04.Text = GF_禁止文字変換(F_照会_Tree_Cmb分類名04.Text)
            Txt分類名05.Text = GF_禁止文字変換(F_照会_Tree_Cmb分類名05.Text)

            'カーソルをデフォルト(初期値)に戻す
            GS_Cursors_Default_Laod()
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " F_分類毎登録解除_Load", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    '';[機能説明]
    '    フォームShown
    Private Sub F_分類毎登録解除_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Shown and Resize both rebuild the help, so label 1 is recalculated against the form's
        ' current size each time.
        Try
            操作順表示処理(True, "")
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " F_分類毎登録解除_Shown", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    '';[機能説明]
    '    フォームリサイズ
    Private Sub F_分類毎登録解除_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
        Try
            操作順表示処理(True, "")
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " F_分類毎登録解除_Resize", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub F_分類毎登録解除_FormClosed(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            ' Runs after the form has closed, whether it was closed by B_終了 or by B_登録.
            GS_接続状況_REST()  '接続状況画面のデータをクリアする
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " F_分類毎登録解除_FormClosed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub B_説明_Click(ByVal sender As Object, ByVal e As EventArgs) Handles B_説明.Click
        ' Passes the form and the button itself to the shared routine that opens the explanation
        ' screen.
        GS_説明画面起動(Me, B_説明)
    End Sub

    '';[機能説明]
    '    入力項目チェック処理
    '----------------------------------------------------------------------------------------------------------------------------------
    Private Function 入力チェック() As String
        ' Only the top-level category is checked. The function returns "ERR" after the message, or
        ' after an exception. Otherwise it ends without setting a value, so callers should test
        ' for "ERR" rather than for a success value.
        Try
            '最上位の分類Textに文字が入っていない場合はエラーとする
            If Txt分類名01.Text < " " Then GS_ERRMSG("入力チェック", "最上位の分類が入力されていません。") : Return "ERR"
        Catch ex As Exception
            入力チェック = "ERR"
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " 入力チェック", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function

    '';[機能説明]
    '    選択された分類の登録を一括で解除する
    Private Sub B_登録_Click(ByVal sender As Object, ByVal e As EventArgs) Handles B_登録.Click
        Try
            ' The wait cursor stays on through both shared routines and is only reset on success.
            ' The catch block calls GS_Cursors_Default for the failure path.
            Cursor.Current = Cursors.WaitCursor

            ' The global is set to this form before the removal routine runs, so it refers to this
            ' form while that routine executes.
            G_Form_Msg = Me
            GS_TreeAdd_分類単位削除処理()
            ' The first-level combo is rebuilt only after the removal, so it reflects the
            ' categories that remain. If either call throws, the form stays open and the message
            ' is shown.
            GS_第一分類名_コンボボックス(F_照会_Tree_Cmb第一分類名)

            Cursor.Current = Cursors.Default
            Me.Close()
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_登録_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    '';[機能説明]
    '    操作順表示処理
    Private Sub 操作順表示処理(ByVal L_表示 As Boolean, ByVal L_処理 As String)
        ' Each call starts from a clean state: default colours on the five text boxes and B_登録,
        ' and all help labels hidden with their timer count reset. Only then is the current step
        ' drawn.
        Try
            カラー_初期設定()

            ヘルプ非表示()

            Select Case True
                ' With L_表示 False (the checkbox just unchecked), nothing is drawn, so the reset
                ' above leaves the help hidden.
                Case L_表示 = False
                ' The pattern string must match G_Cmb操作パターン exactly, including its full-width
                ' spaces. Any other pattern shows no help on this form.
                Case G_Cmb操作パターン = "ツリー一括変更　　　　　　　左ツリーを分類単位で一括登録解除"
                    '①-------------------------------------------------
                    G_Time = 5000
                    ポップアップヘルプ表示(1, "①「一括登録解除」ボタンをクリックして登録解除します。", B_登録, "左上", Panel2.Left, Panel2.Top)
                    ' Set after the help label, so it overrides the default button colour applied
                    ' by カラー_初期設定.
                    B_登録.BackColor = G_操作デフォルトカラー_BackColor
            End Select
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " 操作順表示処理", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    '';[機能説明]
    '    ヘルプを非表示にする処理
    Private Sub ヘルプ非表示()
        Try
            ' Bringing each label to the front keeps it above the form's other controls once
            ' Timer1_Tick makes it visible.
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

            ' Label 01 takes the shared help colours and the other nine copy from it, so changing
            ' the globals restyles all ten.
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

            ' Clearing the text is what stops Timer1_Tick from showing a label again, because the
            ' timer only reveals labels whose text sorts above a space.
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

            lblヘルプ01.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
            lblヘルプ02.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
            lblヘルプ03.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
            lblヘルプ04.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
            lblヘルプ05.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
            lblヘルプ06.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
            lblヘルプ07.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
            lblヘルプ08.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
            lblヘルプ09.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
            lblヘルプ10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D

            ' Resetting the count restarts the staged timing, so help filled after this call
            ' appears again from the first step.
            WK_TimeCount = 0
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " ヘルプ非表示", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    '';[機能説明]
    '    ポップアップヘルプ表示
    '    L_ToolTipNo    ToolTipNo
    '    L_ヘルプ内容   ヘルプ内容
    '    L_Object_CTL   基準とするオブジェクトインスタンス名
    '    L_表示位置     表示位置。１文字目 左/右/中(前・後ろから)。２文字目 上/下/中
    '    L_調整_left    左の位置を調整する数値
    '    L_調整_top     上の位置を調整する数値
    Private Sub ポップアップヘルプ表示(ByVal L_ToolTipNo As Integer, ByVal L_ヘルプ内容 As String, ByVal L_Object_CTL As Object, ByVal L_表示位置 As String, ByVal L_調整_left As Long, ByVal L_調整_top As Long)
        Dim W_Left As Long
        Dim W_Top As Long
        Dim W_表示 As String
        Dim W_Object_lblヘルプ As Object
        Dim W_位置 As String
        Dim W_上下 As String
        Try
            Select Case True
                ' Numbers 1 to 10 select the matching label, and any other number falls back to
                ' lblヘルプ01.
                Case L_ToolTipNo = 1 : W_Object_lblヘルプ = lblヘルプ01
                Case L_ToolTipNo = 2 : W_Object_lblヘルプ = lblヘルプ02
                Case L_ToolTipNo = 3 : W_Object_lblヘルプ = lblヘルプ03
                Case L_ToolTipNo = 4 : W_Object_lblヘルプ = lblヘルプ04
                Case L_ToolTipNo = 5 : W_Object_lblヘルプ = lblヘルプ05
                Case L_ToolTipNo = 6 : W_Object_lblヘルプ = lblヘルプ06
                Case L_ToolTipNo = 7 : W_Object_lblヘルプ = lblヘルプ07
                Case L_ToolTipNo = 8 : W_Object_lblヘルプ = lblヘルプ08
                Case L_ToolTipNo = 9 : W_Object_lblヘルプ = lblヘルプ09
                Case L_ToolTipNo = 10 : W_Object_lblヘルプ = lblヘルプ10
                Case Else : W_Object_lblヘルプ = lblヘルプ01
            End Select

            '整形時に位置によって頭に矢印を付けるようにする為
            W_位置 = Mid(L_表示位置, 2, 1)
            ' The second character of L_表示位置 picks the prefix. "中" adds an arrow pointing left at
            ' the control, while "上", "下" and a missing or unknown character add a space.
            Select Case W_位置
                Case "上" : W_表示 = "　" & L_ヘルプ内容
                Case "下" : W_表示 = "　" & L_ヘルプ内容
                Case "中" : W_表示 = "←" & L_ヘルプ内容
                Case Else : W_表示 = " " & L_ヘルプ内容
            End Select
            ヘルプ表示(W_Object_lblヘルプ, W_表示, W_Left, W_Top)

            W_上下 = Mid(L_表示位置, 1, 1)
            ' The first character picks the horizontal anchor: the control's left edge, its right
            ' edge or its centre, plus L_調整_left. An unknown character behaves like "左".
            Select Case W_上下
                Case "左" : W_Left = L_Object_CTL.Left + L_調整_left
                Case "右" : W_Left = L_Object_CTL.Left + L_Object_CTL.Width + L_調整_left
                Case "中" : W_Left = L_Object_CTL.Left + (L_Object_CTL.Width / 2) + L_調整_left
                Case Else : W_Left = L_Object_CTL.Left + L_調整_left
            End Select

            W_位置 = Mid(L_表示位置, 2, 1)
            Select Case W_位置
                ' "上" puts the label's bottom on the control's top. In 操作順表示処理, B_登録 with "左上"
                ' gives Left = B_登録.Left + Panel2.Left and Top = B_登録.Top + Panel2.Top - label
                ' height.
                Case "上" : W_Top = L_Object_CTL.Top + L_調整_top - W_Object_lblヘルプ.height
                Case "下" : W_Top = L_Object_CTL.Top + L_Object_CTL.height + L_調整_top
                ' "中" centres the label vertically on the control. For example, a 40-high control
                ' at Top 100 with a 20-high label and no adjustment gives Top 100 + (20 - 10) =
                ' 110.
                Case "中" : W_Top = L_Object_CTL.Top + (L_Object_CTL.height / 2 - W_Object_lblヘルプ.height / 2) + L_調整_top
                Case Else : W_Top = L_Object_CTL.Top + L_調整_top - W_Object_lblヘルプ.height
            End Select

            ヘルプ位置(W_Object_lblヘルプ, W_表示, W_Left, W_Top)
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " ポップアップヘルプ表示", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    '';[機能説明]
    '    ヘルプを表示する処理(ヘルプ内容位置指定)
    '    L_Object_lblヘルプ   ヘルプ内容表示ラベルインスタンス名
    '    L_ヘルプ             ヘルプ内容
    '    L_Left               Left指定
    '    L_Top                Top指定
    Private Sub ヘルプ表示(ByVal L_Object_lblヘルプ As Label, ByVal L_ヘルプ As String, ByVal L_Left As Long, ByVal L_Top As Long)
        Try
            L_Object_lblヘルプ.Text = L_ヘルプ
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " ヘルプ表示", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    '';[機能説明]
    '    ヘルプを表示する処理(ヘルプ内容位置指定)
    '    L_Object_lblヘルプ   ヘルプ内容表示ラベルインスタンス名
    '    L_ヘルプ             ヘルプ内容
    '    L_Left               Left指定
    '    L_Top                Top指定
    Private Sub ヘルプ位置(ByVal L_Object_lblヘルプ As Label, ByVal L_ヘルプ As String, ByVal L_Left As Long, ByVal L_Top As Long)
        ' Both shifts start at 1, so a label that already fits is still moved one pixel left and
        ' up.
        Dim W_Adjust_X As Long
        Dim W_Adjust_Y As Long
        Dim W_Text_Adjust_X As Long
        Try
            ' The same 15-pixel margin is used for the vertical correction too.
            W_Text_Adjust_X = 15


            L_Object_lblヘルプ.Left = L_Left
            L_Object_lblヘルプ.Top = L_Top

            W_Adjust_X = 1
            W_Adjust_Y = 1
            ' The label counts as overflowing when its right edge plus 10 passes the form width.
            ' For example, with Me.Width 800, Left 700 and Width 150, 800 < 860, so the shift is
            ' 700 + 150 - 800 + 15 = 65 and Left becomes 635.
            If Me.Width < L_Object_lblヘルプ.Left + L_Object_lblヘルプ.Width + 10 Then
                W_Adjust_X = L_Object_lblヘルプ.Left + L_Object_lblヘルプ.Width - Me.Width + W_Text_Adjust_X
            End If
            If Me.Height < L_Object_lblヘルプ.Top + L_Object_lblヘルプ.Height + 10 Then
                W_Adjust_Y = L_Object_lblヘルプ.Top + L_Object_lblヘルプ.Height - Me.Height + W_Text_Adjust_X
            End If

            ' After shifting, a position of zero or less is clamped to 1, so a label wider than
            ' the form starts at the left edge instead of going off screen.
            If (L_Object_lblヘルプ.Left - W_Adjust_X) <= 0 Then
                L_Object_lblヘルプ.Left = 1
            Else
                L_Object_lblヘルプ.Left = L_Object_lblヘルプ.Left - W_Adjust_X
            End If

            If (L_Object_lblヘルプ.Top - W_Adjust_Y) <= 0 Then
                L_Object_lblヘルプ.Top = 1
            Else
                L_Object_lblヘルプ.Top = L_Object_lblヘルプ.Top - W_Adjust_Y
            End If
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " ヘルプ位置", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    '';[機能説明]
    '    ポップアップヘルプ表示プログラム
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            ' The counter grows by 100 per tick, and G_Time and the per-label thresholds below are
            ' compared against it.
            WK_TimeCount = WK_TimeCount + 100

            Select Case True
                ' While the checkbox is ticked, the timeout is skipped, so the count keeps rising
                ' and any revealed labels stay visible.
                Case Chk操作順連続表示.Checked = True
                    '「操作順番表示」にチェックされていれば「確認消去」ボタン押下してもヘルプを表示
                Case WK_TimeCount > G_Time : ヘルプ非表示() 'ヘルプ消去
                Case Else
            End Select

            Select Case True
                Case WK_TimeCount > G_Time : '何もしない
                ' Label 1 appears on the first tick after the count passes 100, which is the
                ' second tick at 200. Labels 2 to 10 follow the same rule at 500, 1000 and on up
                ' to 4500, each only if it has text.
                Case lblヘルプ01.Text > " " And WK_TimeCount > 100 : lblヘルプ01.Visible = True
                Case Else '何もしない
            End Select

            Select Case True
                Case WK_TimeCount > G_Time : '何もしない
                Case lblヘルプ02.Text > " " And WK_TimeCount > 500 : lblヘルプ02.Visible = True
                Case Else '何もしない
            End Select

            Select Case True
                Case WK_TimeCount > G_Time : '何もしない
                Case lblヘルプ03.Text > " " And WK_TimeCount > 1000 : lblヘルプ03.Visible = True
                Case Else '何もしない
            End Select

            Select Case True
                Case WK_TimeCount > G_Time : '何もしない
                Case lblヘルプ04.Text > " " And WK_TimeCount > 1500 : lblヘルプ04.Visible = True
                Case Else '何もしない
            End Select

            Select Case True
                Case WK_TimeCount > G_Time : '何もしない
                Case lblヘルプ05.Text > " " And WK_TimeCount > 2000 : lblヘルプ05.Visible = True
                Case Else '何もしない
            End Select

            Select Case True
                Case WK_TimeCount > G_Time : '何もしない
                Case lblヘルプ06.Text > " " And WK_TimeCount > 2500 : lblヘルプ06.Visible = True
                Case Else '何もしない
            End Select

            Select Case True
                Case WK_TimeCount > G_Time : '何もしない
                Case lblヘルプ07.Text > " " And WK_TimeCount > 3000 : lblヘルプ07.Visible = True
                Case Else '何もしない
            End Select

            Select Case True
                Case WK_TimeCount > G_Time : '何もしない
                Case lblヘルプ08.Text > " " And WK_TimeCount > 3500 : lblヘルプ08.Visible = True
                Case Else '何もしない
            End Select

            Select Case True
                Case WK_TimeCount > G_Time : '何もしない
                Case lblヘルプ09.Text > " " And WK_TimeCount > 4000 : lblヘルプ09.Visible = True
                Case Else '何もしない
            End Select

            Select Case True
                Case WK_TimeCount > G_Time : '何もしない
                Case lblヘルプ10.Text > " " And WK_TimeCount > 4500 : lblヘルプ10.Visible = True
                Case Else '何もしない
            End Select

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " Timer1_Tick", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    '';[機能説明]
    '    カラー初期設定処理
    Private Sub カラー_初期設定()
        Try
            ' All five category boxes return to the default background colour before any step
            ' highlighting is applied.
            Txt分類名01.BackColor = G_デフォルトカラー_BackColor
            Txt分類名02.BackColor = G_デフォルトカラー_BackColor
            Txt分類名03.BackColor = G_デフォルトカラー_BackColor
            Txt分類名04.BackColor = G_デフォルトカラー_BackColor
            Txt分類名05.BackColor = G_デフォルトカラー_BackColor

            B_登録.BackColor = G_デフォルトボタンカラー_BackColor
            ' Turning visual styles back on lets the system theme draw the button again, undoing a
            ' highlight set by the help step.
            B_登録.UseVisualStyleBackColor = True
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " カラー_初期設定", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub Chk操作順連続表示_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk操作順連続表示.CheckedChanged
        Try
            ' Ticking the box redraws the current help step. Unticking it calls with False, which
            ' only clears and hides the help.
            If Chk操作順連続表示.Checked = True Then
                操作順表示処理(True, "")    '操作順表示処理
            Else
                操作順表示処理(False, "")   '操作順表示処理
            End If
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " Chk操作順連続表示_CheckedChanged", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

End Class
