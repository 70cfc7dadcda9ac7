' Windows form that rewrites the stored location of records in bulk: the user enters an old folder
' and a new folder, and each record in the データ管理 table whose 保管場所 starts with the old text gets
' that prefix replaced by the new one. The rewrite happens only when GF_ファイル_フォルダ_チェック reports the
' rewritten path as existing. Register calls 入力チェック and then T_データ管理_保管場所更新, which lists the
' matching rows through one clsT_データ管理 instance and updates each through a fresh instance keyed by
' its ID. The form also shows step-by-step help: 操作順表示処理 fills up to ten labels, and Timer1
' reveals them in turn through the shared WK_TimeCount counter and hides them again once G_Time is
' passed.
Option Strict Off
Option Explicit On

Public Class F_保管場所_フォルダ一括変更

    Dim CurrentDir As String

    Dim W_Txtデータ管理ID_Text As Long
    Dim W_登録 As String

    ''' <summary>
    ''' Elapsed-help counter shared by Timer1_Tick and ヘルプ非表示. The timer adds 100 on each tick, and
    ''' ヘルプ非表示 sets it back to 0, which restarts the staggered reveal of the help labels.
    ''' </summary>
    Dim WK_TimeCount As Long

    '''''''''''''''''''''''''''''''''''''
    Private Sub KeyPress_SUB(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Try
            ' ChrW(13) is the Enter key. Other keys pass through untouched.
            If e.KeyChar = Microsoft.VisualBasic.ChrW(13) Then

                ' The last True wraps the move, so Enter in the last control in tab order goes
                ' back to the first.
                Me.SelectNextControl(sender, True, True, True, True)
                ' Marks the key as handled so the Enter character is not processed further by the
                ' text box.
                e.Handled = True
            End If
        Catch ex As Exception
            Windows.Forms.Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " KeyPress_SUB", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Fixes the tab order old folder → new folder, which is the order that Enter in KeyPress_SUB
    ''' follows.
    ''' </summary>
    Private Sub TabIndex_SET()
        Try
            Txt保管場所フォルダ_旧.TabIndex = 1

            Txt保管場所フォルダ_新.TabIndex = 2

        Catch ex As Exception
            Windows.Forms.Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " TabIndex_SET", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    '''''''''''''''''''''''''''''''''
    Private Sub B_終了_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles B_終了.Click
        Try

            Me.Close()

        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_終了_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    ''' <summary>
    ''' Runs GS_最新表示処理 while the form is closing, before FormClosed runs GS_接続状況_REST.
    ''' </summary>
    Private Sub F_保管場所_フォルダ一括変更_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Call GS_最新表示処理()
    End Sub

    ''' <summary>
    ''' On load the shared state is reset and both folder boxes are emptied before the tab order is
    ''' set and the cursor is restored.
    ''' </summary>
    Private Sub F_保管場所_フォルダ一括変更_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Try

            'ツリー情報更新処理
            Call GS_クリアー処理_RESET()

            クリアー処理_新()

            Call TabIndex_SET()
            Call GS_Cursors_Default_Laod()


        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " F_保管場所_フォルダ一括変更_Load", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Starts the help once the form is visible, because the label positions depend on the form's
    ''' final size.
    ''' </summary>
    Private Sub F_保管場所_フォルダ一括変更_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        Try

            操作順表示処理(True, "")

        Catch ex As Exception

            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " F_保管場所_フォルダ一括変更_Shown", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try
    End Sub


    ''' <summary>
    ''' Recomputes the help on every resize, because ヘルプ位置 keeps the labels inside the current Width
    ''' and Height. This also resets WK_TimeCount, so the help sequence restarts.
    ''' </summary>
    Private Sub F_保管場所_フォルダ一括変更_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
        Try

            操作順表示処理(True, "")

        Catch ex As Exception

            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " F_保管場所_フォルダ一括変更_Resize", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub F_保管場所_フォルダ一括変更_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Try

            Call GS_接続状況_REST()

            Exit Sub
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " F_保管場所_フォルダ一括変更_FormClosed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try


    End Sub


    Private Sub B_説明_Click(sender As Object, e As System.EventArgs) Handles B_説明.Click
        '説明ボタンクリック
        Call GS_説明画面起動(Me, B_説明)
    End Sub
    '''''''''''''''''''''''''
    Private Sub クリアー処理_新()
        Try

            Txt保管場所フォルダ_旧.Text = ""
            Txt保管場所フォルダ_新.Text = ""


        Catch ex As Exception

            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " クリアー処理_新", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    '''''''''''''''''''''''''''''''''''''''''''''''''
    Private Function 入力チェック() As String
        入力チェック = "OK"
        Try

            If Txt保管場所フォルダ_旧.Text = "" Then
                Call GS_ERRMSG("入力チェック", "変更する項目がありません。")
                入力チェック = "ERR"
                Exit Function
            End If
            If Txt保管場所フォルダ_新.Text = "" Then
                Call GS_ERRMSG("入力チェック", "変更する項目がありません。")
                入力チェック = "ERR"
                Exit Function
            End If

        Catch ex As Exception
            入力チェック = "ERR"
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " 入力チェック", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function

    ''' <summary>
    ''' Runs the bulk rewrite. It reads every matching row first, then rewrites and updates each row
    ''' one at a time, and finally reports how many updates succeeded.
    ''' </summary>
    Private Sub T_データ管理_保管場所更新()
        Try
            'T_データ管理を更新するクラスをインスタンス
            Dim WT_データ管理 As New clsT_データ管理(999999)

            '（更新用）データテーブル
            Dim WDT_データ管理 As New DataTable

            ' Counts only the updates that returned True. Skipped and failed rows are not counted.
            Dim W_処理件数 As Integer

            W_処理件数 = 0

            'データテーブルにT_データ管理の情報を取り込み
            If WT_データ管理.getListデータ管理(WDT_データ管理, "保管場所 like '" & Replace(Txt保管場所フォルダ_旧.Text, "'", "''") & "%'", "") Then
                Dim WK_i As Integer
                Dim WK_StartPosition As Integer
                Dim WK_GyouLen As Integer

                Dim W_保管場所 As String
                Dim W_保管フォルダ As String

                'データテーブルの件数分ループ
                For WK_i = 0 To WDT_データ管理.Rows.Count - 1
                    ' The part of the stored path that follows the old prefix is kept. Example:
                    ' old "C:\A", new "D:\B", stored "C:\A\x\f.txt" gives start 4 and length 12.
                    ' Mid from position 5 for 8 characters is "\x\f.txt", so the new path is
                    ' "D:\B\x\f.txt".
                    WK_StartPosition = Len(Txt保管場所フォルダ_旧.Text)
                    WK_GyouLen = Len(WDT_データ管理.Rows(WK_i)("保管場所"))

                    W_保管場所 = Txt保管場所フォルダ_新.Text & Mid(WDT_データ管理.Rows(WK_i)("保管場所"), WK_StartPosition + 1, WK_GyouLen - WK_StartPosition)
                    ' The folder column is derived from the rewritten path by GF_フォルダ_抽出 and is
                    ' updated together with the path.
                    W_保管フォルダ = GF_フォルダ_抽出(W_保管場所)

                    ' The "then" branch is empty, so a row is updated only when the check returns
                    ' "有" for the rewritten path under "データ". Rows whose new path does not pass
                    ' the check are left unchanged and are not counted.
                    If GF_ファイル_フォルダ_チェック(W_保管場所, "データ") <> "有" Then

                    Else
                        ' A new instance per row, keyed by that row's データ管理ID, so updateデータ管理_保管場所
                        ' writes only that record.
                        Dim WT_データ管理_Update As New clsT_データ管理((WDT_データ管理.Rows(WK_i)("データ管理ID")))
                        WT_データ管理_Update.pstr保管場所 = W_保管場所
                        WT_データ管理_Update.pstr保管フォルダ = W_保管フォルダ
                        'T_データ管理を更新する
                        If WT_データ管理_Update.updateデータ管理_保管場所 Then
                            W_処理件数 = W_処理件数 + 1
                        End If
                    End If

                Next
            End If

            ' When nothing was updated, including the case where no row matched, an error message
            ' is shown instead of the completion count.
            If W_処理件数 = 0 Then
                Call GS_ERRMSG("T_データ管理_保管場所更新", "変換した情報はありませんでした。")
                Exit Sub
            End If

            ' Shows the number of successful updates only when at least one row was changed.
            MessageBox.Show("変換処理が完了しました。(処理件数=" & W_処理件数 & ")")

        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "T_データ管理_保管場所更新", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Register button. Nothing is written unless 入力チェック returns "OK".
    ''' </summary>
    Private Sub B_登録_Click(sender As Object, e As System.EventArgs) Handles B_登録.Click
        Try
            'メッセージボックスの表示位置調整用のフォーム変数に値を入れる。
            G_Form_Msg = Me

            If 入力チェック() = "OK" Then
                T_データ管理_保管場所更新()
            End If
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " 入力チェック", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds the help. Colours go back to their defaults and every label is hidden and emptied
    ''' first. With L_表示 False nothing more happens, so the help stays off.
    ''' </summary>
    Private Sub 操作順表示処理(L_表示 As Boolean, L_処理 As String)
        Dim W_str As String
        Try
            'カラー初期設定
            Call カラー_初期設定()
            'ヘルプ非表示処理
            Call ヘルプ非表示()

            '------------------------------------------
            'ヘルプ設定
            '------------------------------------------
            Select Case True
                ' Empty case: when the help is off, the Select stops here, after the reset above.
                Case Not L_表示

                    '------------------------------------------
                    '保管場所＿フォルダ一括情報修正
                Case G_Cmb操作パターン = "　　　　　　　　　　　　　　ファイル移動時のシステム内保管場所フォルダ一括変更"
                    ' Sets how long the sequence runs. Timer1 hides the labels once WK_TimeCount
                    ' passes 5500, unless continuous display is checked.
                    G_Time = 5500
                    W_str = "①変更元の保管場所フォルダを入力します。" + Chr(13)
                    W_str = W_str + "　　(この処理は変更元のファイルは移動後に行います。)"
                    ' The panel's Left and Top are passed as offsets and added to the text box
                    ' position. The register button gets no offset.
                    Call ポップアップヘルプ表示(1, W_str, Txt保管場所フォルダ_旧, "左上", Panel1.Left, Panel1.Top)
                    Call ポップアップヘルプ表示(2, "②変更先の保管場所フォルダを入力します。", Txt保管場所フォルダ_新, "左上", Panel2.Left, Panel2.Top)
                    Call ポップアップヘルプ表示(3, "③「一括変更」ボタンをクリックして登録します。", B_登録, "左上", 0, 0)
                    '入力・選択項目の色を変更
                    Txt保管場所フォルダ_旧.BackColor = G_操作デフォルトカラー_BackColor
                    Txt保管場所フォルダ_新.BackColor = G_操作デフォルトカラー_BackColor

                    B_登録.BackColor = G_操作デフォルトカラー_BackColor

            End Select

        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " 操作順表示処理", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Brings all ten help labels to the front, gives them the shared help colours, clears their
    ''' text and hides them. It then resets WK_TimeCount to 0, so Timer1 starts a new staggered
    ''' reveal.
    ''' </summary>
    Private Sub ヘルプ非表示()
        Try
            'ヘルプの全面出力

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



            ' Label 01 takes the global colours and the other nine copy them from it, so all ten
            ' always match.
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

            'ヘルプ削除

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
            '非表示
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
            '枠をもとに戻す。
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
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " ヘルプ非表示", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Places help text in label L_ToolTipNo, where any number outside 1–10 falls back to label 01.
    ''' It then positions the label next to L_Object_CTL. L_表示位置 is two characters: the first is
    ''' horizontal (左/右/中) and the second is vertical (上/下/中).
    ''' </summary>
    Private Sub ポップアップヘルプ表示(ByVal L_ToolTipNo As Integer, ByVal L_ヘルプ内容 As String, ByVal L_Object_CTL As Object, ByVal L_表示位置 As String, ByVal L_調整_left As Long, ByVal L_調整_top As Long)
        Dim W_Left As Long
        Dim W_Object_lblヘルプ As Object
        Dim W_Top As Long
        Dim W_ヘルプ As String
        Try
            Select Case True
                Case L_ToolTipNo = 1
                    W_Object_lblヘルプ = lblヘルプ01
                Case L_ToolTipNo = 2
                    W_Object_lblヘルプ = lblヘルプ02
                Case L_ToolTipNo = 3
                    W_Object_lblヘルプ = lblヘルプ03
                Case L_ToolTipNo = 4
                    W_Object_lblヘルプ = lblヘルプ04
                Case L_ToolTipNo = 5
                    W_Object_lblヘルプ = lblヘルプ05
                Case L_ToolTipNo = 6
                    W_Object_lblヘルプ = lblヘルプ06
                Case L_ToolTipNo = 7
                    W_Object_lblヘルプ = lblヘルプ07
                Case L_ToolTipNo = 8
                    W_Object_lblヘルプ = lblヘルプ08
                Case L_ToolTipNo = 9
                    W_Object_lblヘルプ = lblヘルプ09
                Case L_ToolTipNo = 10
                    W_Object_lblヘルプ = lblヘルプ10
                Case Else
                    W_Object_lblヘルプ = lblヘルプ01
            End Select

            ' The second character picks the prefix: a full-width space for 上 and 下, an arrow for
            ' 中, and a half-width space otherwise.
            Select Case Mid(L_表示位置, 2, 1)
                Case "上"
                    W_ヘルプ = "　" & L_ヘルプ内容
                Case "下"
                    W_ヘルプ = "　" & L_ヘルプ内容
                Case "中"
                    W_ヘルプ = "←" & L_ヘルプ内容
                Case Else
                    W_ヘルプ = " " & L_ヘルプ内容
            End Select
            'ヘルプ内容表示
            Call ヘルプ表示(W_Object_lblヘルプ, W_ヘルプ, W_Left, W_Top)

            ' Example for "左上": a control at Left 10, Top 50, offsets 5 and 5, and a label height
            ' of 20 give Left 15 and Top 35, which places the label just above the control.
            Select Case Mid(L_表示位置, 1, 1)
                Case "左"
                    W_Left = L_Object_CTL.Left + L_調整_left
                Case "右"
                    W_Left = L_Object_CTL.Left + L_Object_CTL.Width + L_調整_left
                Case "中"
                    ' For 中 the label starts at the control's horizontal midpoint plus the offset.
                    W_Left = L_Object_CTL.Left + (L_Object_CTL.Width / 2) + L_調整_left
                Case Else
                    W_Left = L_Object_CTL.Left + L_調整_left
            End Select
            Select Case Mid(L_表示位置, 2, 1)
                Case "上"
                    W_Top = L_Object_CTL.Top + L_調整_top - W_Object_lblヘルプ.height
                Case "下"
                    W_Top = L_Object_CTL.Top + L_Object_CTL.height + L_調整_top
                Case "中"
                    ' For 中 the label is centred vertically: half the control height minus half
                    ' the label height.
                    W_Top = L_Object_CTL.Top + ((L_Object_CTL.height / 2) - (W_Object_lblヘルプ.height / 2)) + L_調整_top
                Case Else
                    W_Top = L_Object_CTL.Top + L_調整_top - W_Object_lblヘルプ.height
            End Select

            'ヘルプ位置表示
            Call ヘルプ位置(W_Object_lblヘルプ, W_ヘルプ, W_Left, W_Top)

        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " ポップアップヘルプ表示", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Only assigns the text to the label. L_Left and L_Top are not used here.
    ''' </summary>
    Private Sub ヘルプ表示(ByVal L_Object_lblヘルプ As Label, ByVal L_ヘルプ As String, ByVal L_Left As Long, ByVal L_Top As Long)

        Try
            L_Object_lblヘルプ.Text = L_ヘルプ

        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " ヘルプ表示", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Moves the label to the given point and then pulls it back inside the form.
    ''' </summary>
    Private Sub ヘルプ位置(ByVal L_Object_lblヘルプ As Label, ByVal L_ヘルプ As String, ByVal L_Left As Long, ByVal L_Top As Long)
        Dim wkLeft As Long
        Dim wkTop As Long
        Dim w_LineY As Long         '行間　ベース
        Try
            '＊＊行間（初期値15）
            w_LineY = 15

            L_Object_lblヘルプ.Left = L_Left
            L_Object_lblヘルプ.Top = L_Top


            ' The shift defaults to 1, so a label that already fits still moves 1 pixel left and 1
            ' pixel up.
            wkLeft = 1
            wkTop = 1
            ' When the label would reach past the form's width minus 10, it is shifted by its
            ' overhang plus 15. Example: Width 400, label Left 350, label Width 100 gives 400 <
            ' 460, so the shift is 350+100−400+15 = 65 and the new Left is 285.
            If Me.Width < (L_Object_lblヘルプ.Left + L_Object_lblヘルプ.Width + 10) Then
                wkLeft = L_Object_lblヘルプ.Left + L_Object_lblヘルプ.Width - Me.Width + w_LineY
            End If
            If Me.Height < (L_Object_lblヘルプ.Top + L_Object_lblヘルプ.Height + 10) Then
                wkTop = L_Object_lblヘルプ.Top + L_Object_lblヘルプ.Height - Me.Height + w_LineY
            End If
            ' A shift that would leave Left at 0 or below puts the label at 1 instead. The same
            ' rule applies to Top below.
            If (L_Object_lblヘルプ.Left - wkLeft) <= 0 Then
                L_Object_lblヘルプ.Left = 1
            Else
                L_Object_lblヘルプ.Left = L_Object_lblヘルプ.Left - wkLeft
            End If
            If (L_Object_lblヘルプ.Top - wkTop) <= 0 Then
                L_Object_lblヘルプ.Top = 1
            Else
                L_Object_lblヘルプ.Top = L_Object_lblヘルプ.Top - wkTop
            End If

        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " ヘルプ位置", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub


    ''' <summary>
    ''' Each tick adds 100 to WK_TimeCount. Labels 01–10 become visible in turn once the count
    ''' passes 100, 500, 1000 and so on up to 4500, in steps of 500, but only while the count is
    ''' still within G_Time.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            WK_TimeCount = WK_TimeCount + 100

            Select Case True
                ' With continuous display checked nothing is hidden here. Labels already shown
                ' stay visible after G_Time, while no new label is revealed.
                Case Me.Chk操作順連続表示.Checked = True
                Case WK_TimeCount > G_Time
                    ' Hiding also resets the count to 0 and clears every label's text, so no label
                    ' reappears until 操作順表示処理 fills them again.
                    Call ヘルプ非表示()
                Case Else
            End Select
            '連続表示でない場合の表示処理。

            Select Case True
                Case WK_TimeCount > G_Time
                ' String comparison: empty text is less than " ", so a label that got no help text
                ' is never shown.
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
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " Timer1_Tick", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Restores the default colours of the inputs and the register button before 操作順表示処理 applies
    ''' any highlight. UseVisualStyleBackColor is set back to True.
    ''' </summary>
    Private Sub カラー_初期設定()
        Try

            Txt保管場所フォルダ_旧.BackColor = G_デフォルトカラー_BackColor
            Txt保管場所フォルダ_新.BackColor = G_デフォルトカラー_BackColor

            B_登録.BackColor = G_デフォルトボタンカラー_BackColor
            B_登録.UseVisualStyleBackColor = True

        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " カラー_初期設定", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Checking the box restarts the help from the start. Unchecking it runs 操作順表示処理 with False,
    ''' which only hides and clears the labels.
    ''' </summary>
    Private Sub Chk操作順連続表示_CheckedChanged(sender As Object, e As System.EventArgs) Handles Chk操作順連続表示.CheckedChanged
        Try

            If Chk操作順連続表示.Checked Then
                操作順表示処理(True, "")
            Else
                操作順表示処理(False, "")
            End If

        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " Chk操作順連続表示_CheckedChanged", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub Txt保管場所フォルダ_旧_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Txt保管場所フォルダ_旧.KeyPress
        Call KeyPress_SUB(sender, e)
    End Sub
    Private Sub Txt保管場所フォルダ_新_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Txt保管場所フォルダ_新.KeyPress
        Call KeyPress_SUB(sender, e)
    End Sub


    ''' <summary>
    ''' Opens a folder picker that starts at the application's Data folder under StartupPath. On OK
    ''' it writes the chosen path into the text of the object passed in, through late binding, which
    ''' Option Strict Off permits. On cancel the text is left unchanged.
    ''' </summary>
    Private Sub FolderBrowserDialog_Sub(L_Object_DATA As Object)
        Try
            Dim FolderBrowserDialog1 As New FolderBrowserDialog

            FolderBrowserDialog1.Description = "フォルダを指定してください。"
            FolderBrowserDialog1.RootFolder = System.Environment.SpecialFolder.Desktop
            FolderBrowserDialog1.SelectedPath = Application.StartupPath & "\Data"
            FolderBrowserDialog1.ShowNewFolderButton = True
            'ダイアログを表示する
            If FolderBrowserDialog1.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
                L_Object_DATA.text = FolderBrowserDialog1.SelectedPath
            End If
        Catch ex As Exception
            Windows.Forms.Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " FolderBrowserDialog_Sub", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub B_Txt保管場所フォルダ_旧_Click(sender As Object, e As System.EventArgs) Handles B_Txt保管場所フォルダ_旧.Click
        Try
            ' Fills the old-folder box from the picker. The text can still be edited afterwards.
            Call FolderBrowserDialog_Sub(Txt保管場所フォルダ_旧)
        Catch ex As Exception
            Windows.Forms.Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " B_バックアップフォルダTextBox_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try


        Exit Sub

    End Sub
    Private Sub B_Txt保管場所フォルダ_新_Click(sender As Object, e As System.EventArgs) Handles B_Txt保管場所フォルダ_新.Click
        Try
            ' Fills the new-folder box from the picker. The text can still be edited afterwards.
            Call FolderBrowserDialog_Sub(Txt保管場所フォルダ_新)
        Catch ex As Exception
            Windows.Forms.Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " B_バックアップフォルダTextBox_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try


        Exit Sub

    End Sub

End Class
