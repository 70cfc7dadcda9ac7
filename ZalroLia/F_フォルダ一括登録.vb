''' <summary>
''' Collects up to five classification names, a data kind, a note and a file filter, then
''' bulk-registers the files under the folder selected on the tree screen
''' (F_照会_Tree_lstDirList.Path) through the MD_TreeAdd modules. On success it refreshes that
''' screen's tree and closes. 登録処理 validates the input, derives the folder depth W_階層 from how many
''' names are filled, and watches the shared G_中止 flag set by B_中止. Alongside it runs a guide:
''' 操作順表示処理 fills help labels, ポップアップヘルプ表示 places them, and Timer1_Tick reveals them in turn and
''' hides them after G_Time. W_登録 turns "ON" after a completed run, which lets FormClosing skip its
''' prompt.
''' </summary>
Public Class F_フォルダ一括登録
    Private CurrentDir As String
    Private W_Txtデータ管理ID_Text As Long
    ''' <summary>
    ''' "OFF" after Load and "ON" after an uninterrupted registration; FormClosing returns at once
    ''' when it is "ON".
    ''' </summary>
    Private W_登録 As String
    ''' <summary>
    ''' Folder depth passed to the search and registration routines: 5 minus the number of filled
    ''' classification names.
    ''' </summary>
    Private W_階層 As Integer

    ''' <summary>
    ''' Milliseconds of guide display. Timer1_Tick adds 100 per tick and ヘルプ非表示 resets it to 0; it
    ''' decides when each label appears and when all are hidden.
    ''' </summary>
    Private WK_TimeCount As Long

    Private t As System.Threading.Thread

    ''' <summary>
    ''' Enter moves focus to the next tab stop, wrapping round after the last one, and the key press
    ''' is marked handled so the control does not process it.
    ''' </summary>
    Private Sub KeyPress_SUB(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Try
            If e.KeyChar = ChrW(Keys.Enter) Then
                Me.SelectNextControl(DirectCast(sender, Control), True, True, True, True)
                '以下を追加すること.ビープ音を消音にするため
                e.Handled = True
            End If
        Catch ex As Exception
            Cursor.Current = System.Windows.Forms.Cursors.Default
            MessageBox.Show(ex.Message, Me.Name + " KeyPress_SUB", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Fixes the order in which Enter, via KeyPress_SUB, walks through the inputs: five
    ''' classification names, data kind, note, filter.
    ''' </summary>
    Private Sub TabIndex_SET()
        Try
            'TAB最初の設定
            Cmb分類名01.TabIndex = 1
            Cmb分類名02.TabIndex = 2
            Cmb分類名03.TabIndex = 3
            Cmb分類名04.TabIndex = 4
            Cmb分類名05.TabIndex = 5
            Cmbデータ種類.TabIndex = 6
            Txt備考.TabIndex = 7
            Cmbフィルタ.TabIndex = 8
        Catch ex As Exception
            Cursor.Current = System.Windows.Forms.Cursors.Default
            MessageBox.Show(ex.Message, Me.Name + " TabIndex_SET", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub B_終了_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles B_終了.Click
        Try
            Me.Close()
        Catch ex As Exception
            MD_変数宣言.GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " B_終了_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' A completed registration (W_登録 "ON") closes without questions. Otherwise any filled field
    ''' other than the filter counts as input and brings up a Yes/No prompt that defaults to No. The
    ''' connection state is reset only when the form actually closes.
    ''' </summary>
    Private Sub F_フォルダ一括登録_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Dim WK_INPUT As String
        Dim Msg As Object
        Dim result As DialogResult

        Try

            If W_登録 = "ON" Then Exit Sub

            WK_INPUT = "入力無し"

            ' Testing L_key = (condition) with L_key True is the same as testing the condition, so
            ' the first field holding text decides. A field counts as filled when its text sorts
            ' after a single space: "" does not, "x" does.
            Dim L_key As Boolean

            L_key = True

            If L_key = (Cmb分類名01.Text > " ") Then
                WK_INPUT = "入力有り"
            ElseIf L_key = (Cmb分類名02.Text > " ") Then
                WK_INPUT = "入力有り"
            ElseIf L_key = (Cmb分類名03.Text > " ") Then
                WK_INPUT = "入力有り"
            ElseIf L_key = (Cmb分類名04.Text > " ") Then
                WK_INPUT = "入力有り"
            ElseIf L_key = (Cmb分類名05.Text > " ") Then
                WK_INPUT = "入力有り"
            ElseIf L_key = (Cmbデータ種類.Text > " ") Then
                WK_INPUT = "入力有り"
            ElseIf L_key = (Txt備考.Text > " ") Then
                WK_INPUT = "入力有り"
            End If

            If WK_INPUT = "入力有り" Then
                Msg = "入力情報を破棄して終了してもよろしいですか？"
                result = MessageBox.Show(Msg, " ", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If result = DialogResult.Yes Then
                    MD_接続状況.GS_接続状況_REST()
                    e.Cancel = False
                Else
                    e.Cancel = True
                End If
            Else
                MD_接続状況.GS_接続状況_REST()
            End If

        Catch ex As Exception
            MD_変数宣言.GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " F_フォルダ一括登録_FormClosing", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Registers this form as G_Form_Msg and publishes its input controls through the F_フォルダ一括登録_
    ''' globals for the MD_ modules.
    ''' </summary>
    Private Sub F_フォルダ一括登録_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Try
            G_Form_Msg = Me

            TabIndex_SET()

            F_フォルダ一括登録_Cmbデータ種類 = Cmbデータ種類
            F_フォルダ一括登録_Cmb分類名01 = Cmb分類名01
            F_フォルダ一括登録_Cmb分類名02 = Cmb分類名02
            F_フォルダ一括登録_Cmb分類名03 = Cmb分類名03
            F_フォルダ一括登録_Cmb分類名04 = Cmb分類名04
            F_フォルダ一括登録_Cmb分類名05 = Cmb分類名05
            F_フォルダ一括登録_Txt備考 = Txt備考
            F_フォルダ一括登録_Txt説明 = Txt説明

            ' Clearing runs before the defaults below; reversing the order would wipe the filter
            ' and 分類名02 values that are set next.
            MD_TreeAdd_クリアー処理.GS_クリアー処理_RESET()

            クリアー処理_新()

            ' Searches the selected folder at depth 5, since no names are filled yet, passing
            ' Cmbフィルタ before its text is set to *.*.
            MD_TreeAdd_フォルダ一括登録_フォルダ検索.GF_フォルダ内検索(F_照会_Tree_lstDirList.Path, Cmbフィルタ, 5)

            Cmbフィルタ.Text = "*.*"

            ' Pre-fills the second classification from the selected path through GF_下位フォルダ_抽出.
            Cmb分類名02.Text = MD_基本.GF_下位フォルダ_抽出(F_照会_Tree_lstDirList.Path)

            MD_変数宣言.GS_Cursors_Default_Laod()
            ' Starts at "OFF", so closing with input in the fields prompts.
            W_登録 = "OFF"

        Catch ex As Exception
            MD_変数宣言.GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " F_フォルダ一括登録_Load", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Only this call passes "処理有り", so the pattern defaults are filled once, when the form first
    ''' appears, and not on later resizes or checkbox changes.
    ''' </summary>
    Private Sub F_フォルダ一括登録_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Try
            操作順表示処理(True, "処理有り")
        Catch ex As Exception
            MD_変数宣言.GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " F_フォルダ一括登録_Shown", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Each resize redraws the guide, which resets the colours, clears the labels and restarts the
    ''' timer count, but leaves the user's entries alone.
    ''' </summary>
    Private Sub F_フォルダ一括登録_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
        Try
            操作順表示処理(True, "")
        Catch ex As Exception
            MD_変数宣言.GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " F_フォルダ一括登録_Resize", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub F_フォルダ一括登録_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
        Catch ex As Exception
            MD_変数宣言.GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " F_フォルダ一括登録_FormClosed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    Private Sub B_説明_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B_説明.Click
        MD_画面制御.GS_説明画面起動(Me, B_説明)
    End Sub

    ''' <summary>
    ''' Blanks every input except the filter and reloads the data kind and classification lists.
    ''' </summary>
    Private Sub クリアー処理_新()
        Try
            Cmbデータ種類.Text = ""
            Txt備考.Text = ""
            Cmb分類名01.Text = ""
            Cmb分類名02.Text = ""
            Cmb分類名03.Text = ""
            Cmb分類名04.Text = ""
            Cmb分類名05.Text = ""

            MD_コンボボックス.GS_データ種類_コンボボックス(Cmbデータ種類)
            MD_コンボボックス.GS_分類名_コンボボックス(Cmb分類名01, Cmb分類名02, Cmb分類名03, Cmb分類名04, Cmb分類名05)

        Catch ex As Exception
            MD_変数宣言.GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " クリアー処理_新", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Returns "OK" or "ERR" ("ERR" also on an exception) and reports the first failed rule through
    ''' GS_ERRMSG. An entered data kind must exist in its master, 分類名01 is required, and the filled
    ''' names must form an unbroken run starting at 01.
    ''' </summary>
    Private Function 入力チェック() As String

        Dim WK_分類KEY As String
        Dim WK_分類1 As String
        Dim WK_分類2 As String
        Dim WK_分類3 As String
        Dim WK_分類4 As String
        Dim WK_分類5 As String

        Try

            入力チェック = "OK"

            If Cmbデータ種類.Text > " " AndAlso MD_Tree追加.GF_データ種類_CHK(Cmbデータ種類.Text) = "ERR" Then
                MD_基本.GS_ERRMSG("入力チェック", "データ種類がデータ種類マスターに登録されていません。")
                入力チェック = "ERR"
                Exit Function
            End If

            If Cmb分類名01.Text < " " Then
                MD_基本.GS_ERRMSG("入力チェック", "分類名01は必ず入力して下さい。")
                入力チェック = "ERR"
                Exit Function
            End If

            ' Builds a five-character key with "Y" for a filled box and "-" for an empty one. With
            ' 01 and 03 filled it is "Y-Y--", which matches no accepted pattern and fails with the
            ' gap message.
            WK_分類1 = "-"
            WK_分類2 = "-"
            WK_分類3 = "-"
            WK_分類4 = "-"
            WK_分類5 = "-"

            If IsDBNull(Cmb分類名01.Text) = True Or Cmb分類名01.Text = "" Then
            Else
                WK_分類1 = "Y"
            End If

            If IsDBNull(Cmb分類名02.Text) = True Or Cmb分類名02.Text = "" Then
            Else
                WK_分類2 = "Y"
            End If

            If IsDBNull(Cmb分類名03.Text) = True Or Cmb分類名03.Text = "" Then
            Else
                WK_分類3 = "Y"
            End If

            If IsDBNull(Cmb分類名04.Text) = True Or Cmb分類名04.Text = "" Then
            Else
                WK_分類4 = "Y"
            End If

            If IsDBNull(Cmb分類名05.Text) = True Or Cmb分類名05.Text = "" Then
            Else
                WK_分類5 = "Y"
            End If

            WK_分類KEY = WK_分類1 & WK_分類2 & WK_分類3 & WK_分類4 & WK_分類5

            Dim L_key As Boolean

            L_key = True

            ' Accepted keys are "-----" and each leading run of Y up to "YYYYY"; "-----" cannot
            ' occur here because 分類名01 was already required above.
            If L_key = (WK_分類KEY = "-----") Then
            ElseIf L_key = (WK_分類KEY = "Y----") Then
            ElseIf L_key = (WK_分類KEY = "YY---") Then
            ElseIf L_key = (WK_分類KEY = "YYY--") Then
            ElseIf L_key = (WK_分類KEY = "YYYY-") Then
            ElseIf L_key = (WK_分類KEY = "YYYYY") Then
            Else
                MD_基本.GS_ERRMSG("入力チェック", "中間の分類が入力されていません。")
                入力チェック = "ERR"
                Exit Function
            End If

            ' Leaves with the "OK" set at the start.
            Exit Function

        Catch ex As Exception
            入力チェック = "ERR"
            MD_変数宣言.GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " 入力チェック", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Function

    Private Sub B_クリアー内容_新_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B_クリアー内容_新.Click
        Try
            クリアー処理_新()
        Catch ex As Exception
            MD_変数宣言.GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " B_クリアー内容_新_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Resets the colours and hides all help first, so each call starts from an empty guide. With
    ''' L_表示 True and one of the four bulk-registration patterns in G_Cmb操作パターン, it shows two guide
    ''' labels and highlights the inputs. When L_処理 is "処理有り", it also presets the fields for three
    ''' of those patterns.
    ''' </summary>
    Private Sub 操作順表示処理(ByVal L_表示 As Boolean, ByVal L_処理 As String) 'オート表示表示
        Dim W_Msg As String
        Try
            カラー_初期設定()
            ヘルプ非表示()

            Dim L_key As Boolean

            L_key = True

            ' With L_表示 False, the method ends with the guide cleared; this is how unchecking
            ' Chk操作順連続表示 removes it.
            If L_key = (L_表示 = False) Then
            ElseIf L_key = (G_Cmb操作パターン = "　　　　　　　　　　　　　　右ファイル(PC内)から指定フォルダのファイル一括登録" Or G_Cmb操作パターン = "各種ファイルの登録　　　　　音源ファイル(MP3,WMA)の登録" Or G_Cmb操作パターン = "　　　　　　　　　　　　　　お気に入りの登録" Or G_Cmb操作パターン = "　　　　　　　　　　　　　　RealPlayerからダウンロードしたYoutubeビデオファイルの登録") Then

                ' Guide lifetime in milliseconds, compared with WK_TimeCount in Timer1_Tick.
                G_Time = 5000

                W_Msg = "①分類名01～05、データ種類、備考、フィルタを入力します。" & vbCr
                W_Msg = W_Msg & "　フィルタで登録ファイル形式を絞り込めます。" & vbCr

                ' Select Case on L_key (True) runs the first Case whose expression is True, adding
                ' one pattern-specific line to step ①.
                Select Case L_key
                    Case G_Cmb操作パターン = "　　　　　　　　　　　　　　右ファイル(PC内)から指定フォルダのファイル一括登録"

                        W_Msg = W_Msg & "　*.*で全ファイルになります。"

                    Case G_Cmb操作パターン = "各種ファイルの登録　　　　　音源ファイル(MP3,WMA)の登録"

                        W_Msg = W_Msg & "　*.mp3,*.wmaなど音源ファイルを個々に選択して処理します。"

                    Case G_Cmb操作パターン = "　　　　　　　　　　　　　　お気に入りの登録"

                        W_Msg = W_Msg & "　*.urlなどリンクファイルを個々に選択します。"

                    Case G_Cmb操作パターン = "　　　　　　　　　　　　　　RealPlayerからダウンロードしたYoutubeビデオファイルの登録"

                        W_Msg = W_Msg & "　*.mp4,*.wmvなど動画ファイルを個々に選択して処理します。"

                End Select

                ポップアップヘルプ表示(1, W_Msg, Cmb分類名01, "左上", Panel2.Left, Panel2.Top)


                ' Both labels use "左上": left-aligned with their control and placed just above it,
                ' shifted by Panel2's Left and Top.
                W_Msg = "②「一括登録」ボタンをクリックして登録します。"
                ポップアップヘルプ表示(2, W_Msg, B_登録, "左上", Panel2.Left, Panel2.Top)

                ' The highlight colour marks the controls the guide refers to; カラー_初期設定 at the
                ' start of the next call restores the defaults.
                B_分類01選択.BackColor = G_操作デフォルトカラー_BackColor
                B_分類02選択.BackColor = G_操作デフォルトカラー_BackColor
                B_分類03選択.BackColor = G_操作デフォルトカラー_BackColor
                B_分類04選択.BackColor = G_操作デフォルトカラー_BackColor
                B_分類05選択.BackColor = G_操作デフォルトカラー_BackColor
                B_データ種類選択.BackColor = G_操作デフォルトカラー_BackColor
                B_クリアー内容_新.BackColor = G_操作デフォルトカラー_BackColor
                B_登録.BackColor = G_操作デフォルトカラー_BackColor

                Cmb分類名01.BackColor = G_操作デフォルトカラー_BackColor
                Cmb分類名02.BackColor = G_操作デフォルトカラー_BackColor
                Cmb分類名03.BackColor = G_操作デフォルトカラー_BackColor
                Cmb分類名04.BackColor = G_操作デフォルトカラー_BackColor
                Cmb分類名05.BackColor = G_操作デフォルトカラー_BackColor
                Cmbデータ種類.BackColor = G_操作デフォルトカラー_BackColor
                Txt備考.BackColor = G_操作デフォルトカラー_BackColor
                Cmbフィルタ.BackColor = G_操作デフォルトカラー_BackColor

            End If

            Dim K_key As Boolean
            K_key = True

            If L_処理 <> "処理有り" Then     '初期値セットは画面表示時のみ
            ElseIf K_key = (G_Cmb操作パターン = "各種ファイルの登録　　　　　音源ファイル(MP3,WMA)の登録") Then
                ' The right-file pattern gets no preset. The other three fill 分類名01 and the data
                ' kind and blank the other names; only the お気に入り pattern also changes the filter,
                ' to *.url.
                Cmb分類名01.Text = "音楽"
                Cmb分類名02.Text = ""
                Cmb分類名03.Text = ""
                Cmb分類名04.Text = ""
                Cmb分類名05.Text = ""
                Cmbデータ種類.Text = "サウンド"

            ElseIf K_key = (G_Cmb操作パターン = "　　　　　　　　　　　　　　お気に入りの登録") Then
                Cmb分類名01.Text = "お気に入り"
                Cmb分類名02.Text = ""
                Cmb分類名03.Text = ""
                Cmb分類名04.Text = ""
                Cmb分類名05.Text = ""
                Cmbデータ種類.Text = "インターネット"
                Cmbフィルタ.Text = "*.url"

            ElseIf K_key = (G_Cmb操作パターン = "　　　　　　　　　　　　　　RealPlayerからダウンロードしたYoutubeビデオファイルの登録") Then
                Cmb分類名01.Text = "Youtube動画"
                Cmb分類名02.Text = ""
                Cmb分類名03.Text = ""
                Cmb分類名04.Text = ""
                Cmb分類名05.Text = ""
                Cmbデータ種類.Text = "ビデオ"

            End If

        Catch ex As Exception
            MD_変数宣言.GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " 操作順表示処理", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Resets all ten help labels: brings them to the front, applies the global colours, empties
    ''' their text, hides them and restarts the timer count. Their final border is Fixed3D, because
    ''' the last block replaces the global border style set a few lines earlier.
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

            ' Empty text keeps Timer1_Tick from showing a label, since it reveals only labels
            ' whose text sorts after a space.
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
            MD_変数宣言.GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " ヘルプ非表示", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Places guide text beside a control. L_ToolTipNo 1 to 10 selects lblヘルプ01 to lblヘルプ10, and
    ''' any other value falls back to 01. L_表示位置 is two characters, horizontal 左/右/中 then vertical
    ''' 上/下/中, and the adjustment values are added to the control's Left and Top.
    ''' </summary>
    Private Sub ポップアップヘルプ表示(ByVal L_ToolTipNo As Integer, L_ヘルプ内容 As String, ByVal L_Object_CTL As Object, L_表示位置 As String, L_調整_left As Long, L_調整_top As Long)
        Dim W_LEFT As Long
        Dim W_TOP As Long
        Dim Object_lblヘルプ As Label
        Dim W_Help As String
        Try
            Dim L_key As Boolean

            L_key = True

            If L_key = (L_ToolTipNo = 1) Then
                Object_lblヘルプ = lblヘルプ01
            ElseIf L_key = (L_ToolTipNo = 2) Then
                Object_lblヘルプ = lblヘルプ02
            ElseIf L_key = (L_ToolTipNo = 3) Then
                Object_lblヘルプ = lblヘルプ03
            ElseIf L_key = (L_ToolTipNo = 4) Then
                Object_lblヘルプ = lblヘルプ04
            ElseIf L_key = (L_ToolTipNo = 5) Then
                Object_lblヘルプ = lblヘルプ05
            ElseIf L_key = (L_ToolTipNo = 6) Then
                Object_lblヘルプ = lblヘルプ06
            ElseIf L_key = (L_ToolTipNo = 7) Then
                Object_lblヘルプ = lblヘルプ07
            ElseIf L_key = (L_ToolTipNo = 8) Then
                Object_lblヘルプ = lblヘルプ08
            ElseIf L_key = (L_ToolTipNo = 9) Then
                Object_lblヘルプ = lblヘルプ09
            ElseIf L_key = (L_ToolTipNo = 10) Then
                Object_lblヘルプ = lblヘルプ10
            Else
                Object_lblヘルプ = lblヘルプ01
            End If

            ' Vertical 中 puts the label level with the control, so its text gets a ← marker. 上 and
            ' 下 get a full-width space, and any other value a half-width one.
            Select Case Mid(L_表示位置, 2, 1)
                Case = "上"
                    W_Help = "　" & L_ヘルプ内容
                Case = "下"
                    W_Help = "　" & L_ヘルプ内容
                Case = "中"
                    W_Help = "←" & L_ヘルプ内容
                Case Else
                    W_Help = " " & L_ヘルプ内容
            End Select

            ヘルプ表示(Object_lblヘルプ, W_Help, W_LEFT, W_TOP)

            ' The text is set first through ヘルプ表示, so the label height used below is read after
            ' the new text is in place; the W_LEFT and W_TOP passed there are still 0.
            Select Case Mid(L_表示位置, 1, 1)
                Case = "左"
                    W_LEFT = L_Object_CTL.Left + L_調整_left
                Case = "右"
                    W_LEFT = L_Object_CTL.Left + L_Object_CTL.Width + L_調整_left
                Case = "中"
                    ' 中 centres the label horizontally on the control; the Double from Width / 2
                    ' is rounded when stored in the Long.
                    W_LEFT = L_Object_CTL.Left + L_Object_CTL.Width / 2 + L_調整_left
                Case Else
                    W_LEFT = L_Object_CTL.Left + L_調整_left
            End Select

            Select Case Mid(L_表示位置, 2, 1)
                Case = "上"
                    ' Example for "左上": a control at Left 100 and Top 200, adjustments 10 and 50
                    ' and a label height of 20 give Left 110 and Top 200 + 50 - 20 = 230, just
                    ' above the control.
                    W_TOP = L_Object_CTL.Top + L_調整_top - Object_lblヘルプ.height
                Case = "下"
                    W_TOP = L_Object_CTL.Top + L_Object_CTL.height + L_調整_top
                Case = "中"
                    ' 中 centres the label vertically on the control.
                    W_TOP = L_Object_CTL.Top + (L_Object_CTL.height / 2 - Object_lblヘルプ.height / 2) + L_調整_top
                Case Else
                    W_TOP = L_Object_CTL.Top + L_調整_top - Object_lblヘルプ.height
            End Select

            ヘルプ位置(Object_lblヘルプ, W_Help, W_LEFT, W_TOP)

        Catch ex As Exception
            MD_変数宣言.GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " ポップアップヘルプ表示", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Applies only the text; the position arguments are not used, and ヘルプ位置 places the label
    ''' afterwards.
    ''' </summary>
    Private Sub ヘルプ表示(ByVal L_Object_lblヘルプ As Label, ByVal L_ヘルプ As String, ByVal L_Left As Long, ByVal L_Top As Long)

        ' 表示用ラベルの設定

        Try
            L_Object_lblヘルプ.Text = L_ヘルプ
        Catch ex As Exception
            MD_変数宣言.GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " ヘルプ表示", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Moves the label to the requested point, then pulls it back inside the form. An overflow past
    ''' the right or bottom edge (with a 10-pixel tolerance) shifts it back by the overflow plus
    ''' Line_margin; otherwise it moves by 1. Neither coordinate ends below 1.
    ''' </summary>
    Private Sub ヘルプ位置(ByVal L_Object_lblヘルプ As Label, ByVal L_ヘルプ As String, ByVal L_Left As Long, ByVal L_Top As Long)

        ' 表示用ラベルの設定
        Dim Line_margin As Long
        Dim W_LEFT As Long
        Dim W_TOP As Long

        Try
            Line_margin = 15
            L_Object_lblヘルプ.Left = L_Left
            L_Object_lblヘルプ.Top = L_Top

            ' フォーム外にはみ出す場合の調整
            W_LEFT = 1
            W_TOP = 1
            ' Example: form Width 800, label Left 700 and Width 150. Since 800 < 860, W_LEFT = 700
            ' + 150 - 800 + 15 = 65, and the label ends at Left 635.
            If Me.Width < L_Object_lblヘルプ.Left + L_Object_lblヘルプ.Width + 10 Then
                W_LEFT = L_Object_lblヘルプ.Left + L_Object_lblヘルプ.Width - Me.Width + Line_margin
            End If

            If Me.Height < L_Object_lblヘルプ.Top + L_Object_lblヘルプ.Height + 10 Then
                W_TOP = L_Object_lblヘルプ.Top + L_Object_lblヘルプ.Height - Me.Height + Line_margin
            End If

            If L_Object_lblヘルプ.Left - W_LEFT <= 0 Then
                L_Object_lblヘルプ.Left = 1
            Else
                L_Object_lblヘルプ.Left = L_Object_lblヘルプ.Left - W_LEFT
            End If
            If L_Object_lblヘルプ.Top - W_TOP <= 0 Then
                L_Object_lblヘルプ.Top = 1
            Else
                L_Object_lblヘルプ.Top = L_Object_lblヘルプ.Top - W_TOP
            End If

        Catch ex As Exception
            MD_変数宣言.GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " ヘルプ位置", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub


    ''' <summary>
    ''' Each tick adds 100 to WK_TimeCount. Unless continuous display is checked, passing G_Time
    ''' hides everything. Before that point, label n appears once the count passes its threshold
    ''' (100, 500, 1000, then every 500 up to 4500), provided it has text.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            WK_TimeCount = WK_TimeCount + 100

            Dim L_key As Boolean

            L_key = True

            ' When the checkbox is on, time never hides the guide, but the reveal steps below
            ' still stop once G_Time is passed.
            If L_key = (Chk操作順連続表示.Checked = True) Then
            ElseIf L_key = (WK_TimeCount > G_Time) Then
                ヘルプ非表示()
            End If

            L_key = True

            ' Example with G_Time 5000: lblヘルプ01 appears at a count of 200 and lblヘルプ02 at 600,
            ' the first step above 500. At 5100 the guide is cleared, and because its texts are
            ' emptied, nothing reappears until 操作順表示処理 fills them again.
            If L_key = (WK_TimeCount > G_Time) Then
            ElseIf L_key = (lblヘルプ01.Text > " " And WK_TimeCount > 100) Then
                lblヘルプ01.Visible = True
            End If

            L_key = True

            If L_key = (WK_TimeCount > G_Time) Then
            ElseIf L_key = (lblヘルプ02.Text > " " And WK_TimeCount > 500) Then
                lblヘルプ02.Visible = True
            End If

            L_key = True

            If L_key = (WK_TimeCount > G_Time) Then
            ElseIf L_key = (lblヘルプ03.Text > " " And WK_TimeCount > 1000) Then
                lblヘルプ03.Visible = True
            End If

            L_key = True

            If L_key = (WK_TimeCount > G_Time) Then
            ElseIf L_key = (lblヘルプ04.Text > " " And WK_TimeCount > 1500) Then
                lblヘルプ04.Visible = True
            End If

            L_key = True

            If L_key = (WK_TimeCount > G_Time) Then
            ElseIf L_key = (lblヘルプ05.Text > " " And WK_TimeCount > 2000) Then
                lblヘルプ05.Visible = True
            End If

            L_key = True

            If L_key = (WK_TimeCount > G_Time) Then
            ElseIf L_key = (lblヘルプ06.Text > " " And WK_TimeCount > 2500) Then
                lblヘルプ06.Visible = True
            End If

            L_key = True

            If L_key = (WK_TimeCount > G_Time) Then
            ElseIf L_key = (lblヘルプ07.Text > " " And WK_TimeCount > 3000) Then
                lblヘルプ07.Visible = True
            End If

            L_key = True

            If L_key = (WK_TimeCount > G_Time) Then
            ElseIf L_key = (lblヘルプ08.Text > " " And WK_TimeCount > 3500) Then
                lblヘルプ08.Visible = True
            End If

            L_key = True

            If L_key = (WK_TimeCount > G_Time) Then
            ElseIf L_key = (lblヘルプ09.Text > " " And WK_TimeCount > 4000) Then
                lblヘルプ09.Visible = True
            End If

            L_key = True

            If L_key = (WK_TimeCount > G_Time) Then
            ElseIf L_key = (lblヘルプ10.Text > " " And WK_TimeCount > 4500) Then
                lblヘルプ10.Visible = True
            End If

        Catch ex As Exception
            MD_変数宣言.GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " Timer1_Tick", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the buttons and inputs highlighted by 操作順表示処理 to the default colours;
    ''' UseVisualStyleBackColor True lets the buttons draw with the system style again.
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

            Cmb分類名01.BackColor = G_デフォルトカラー_BackColor
            Cmb分類名02.BackColor = G_デフォルトカラー_BackColor
            Cmb分類名03.BackColor = G_デフォルトカラー_BackColor
            Cmb分類名04.BackColor = G_デフォルトカラー_BackColor
            Cmb分類名05.BackColor = G_デフォルトカラー_BackColor
            Cmbデータ種類.BackColor = G_デフォルトカラー_BackColor
            Txt備考.BackColor = G_デフォルトカラー_BackColor
            Cmbフィルタ.BackColor = G_デフォルトカラー_BackColor

            B_分類01選択.UseVisualStyleBackColor = True
            B_分類02選択.UseVisualStyleBackColor = True
            B_分類03選択.UseVisualStyleBackColor = True
            B_分類04選択.UseVisualStyleBackColor = True
            B_分類05選択.UseVisualStyleBackColor = True
            B_データ種類選択.UseVisualStyleBackColor = True
            B_クリアー内容_新.UseVisualStyleBackColor = True
            B_登録.UseVisualStyleBackColor = True

        Catch ex As Exception
            MD_変数宣言.GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " カラー_初期設定", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Stores the combo this button serves in the shared G_Object_分類_選択用, clears the guide, then
    ''' opens F_分類選択. The other four classification buttons differ only in the combo they store.
    ''' </summary>
    Private Sub B_分類01選択_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_分類01選択.Click
        Try
            G_Object_分類_選択用 = Cmb分類名01
            ヘルプ非表示()
            MD_画面制御.GS_画面OPEN(Me, "F_分類選択")
        Catch ex As Exception
            MD_変数宣言.GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " B_分類01選択_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    Private Sub B_分類02選択_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_分類02選択.Click
        Try
            G_Object_分類_選択用 = Cmb分類名02
            ヘルプ非表示()
            MD_画面制御.GS_画面OPEN(Me, "F_分類選択")
        Catch ex As Exception
            MD_変数宣言.GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " B_分類02選択_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    Private Sub B_分類03選択_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_分類03選択.Click
        Try
            G_Object_分類_選択用 = Cmb分類名03
            ヘルプ非表示()
            MD_画面制御.GS_画面OPEN(Me, "F_分類選択")
        Catch ex As Exception
            MD_変数宣言.GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " B_分類03選択_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    Private Sub B_分類04選択_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_分類04選択.Click
        Try
            G_Object_分類_選択用 = Cmb分類名04
            ヘルプ非表示()
            MD_画面制御.GS_画面OPEN(Me, "F_分類選択")
        Catch ex As Exception
            MD_変数宣言.GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " B_分類04選択_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    Private Sub B_分類05選択_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_分類05選択.Click
        Try
            G_Object_分類_選択用 = Cmb分類名05
            ヘルプ非表示()
            MD_画面制御.GS_画面OPEN(Me, "F_分類選択")
        Catch ex As Exception
            MD_変数宣言.GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " B_分類05選択_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Same pattern for the data kind, through G_Object_データ種類_選択用 and F_データ種類選択.
    ''' </summary>
    Private Sub B_データ種類選択_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_データ種類選択.Click
        Try
            G_Object_データ種類_選択用 = Cmbデータ種類
            ヘルプ非表示()
            MD_画面制御.GS_画面OPEN(Me, "F_データ種類選択")
        Catch ex As Exception
            MD_変数宣言.GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " B_データ種類選択_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Redraws or clears the guide; Timer1_Tick also reads this checkbox to keep the labels up past
    ''' G_Time.
    ''' </summary>
    Private Sub Chk操作順連続表示_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk操作順連続表示.CheckedChanged
        Try
            If Chk操作順連続表示.Checked = True Then
                操作順表示処理(True, "")
            Else
                操作順表示処理(False, "")
            End If
        Catch ex As Exception
            MD_変数宣言.GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " Chk操作順連続表示_CheckedChanged", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' All eight input KeyPress handlers route to KeyPress_SUB, so Enter advances in the order set
    ''' by TabIndex_SET.
    ''' </summary>
    Private Sub Cmb分類名01_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cmb分類名01.KeyPress
        KeyPress_SUB(sender, e)
    End Sub

    Private Sub Cmb分類名02_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cmb分類名02.KeyPress
        KeyPress_SUB(sender, e)
    End Sub

    Private Sub Cmb分類名03_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cmb分類名03.KeyPress
        KeyPress_SUB(sender, e)
    End Sub

    Private Sub Cmb分類名04_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cmb分類名04.KeyPress
        KeyPress_SUB(sender, e)
    End Sub

    Private Sub Cmb分類名05_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cmb分類名05.KeyPress
        KeyPress_SUB(sender, e)
    End Sub

    Private Sub Cmbデータ種類_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cmbデータ種類.KeyPress
        KeyPress_SUB(sender, e)
    End Sub

    Private Sub Txt備考_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt備考.KeyPress
        KeyPress_SUB(sender, e)
    End Sub

    Private Sub Cmbフィルタ_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cmbフィルタ.KeyPress
        KeyPress_SUB(sender, e)
    End Sub

    ''' <summary>
    ''' Only raises the shared G_中止 flag. 登録処理 reads it after GF_フォルダ一括登録 returns, and "Yes" closes
    ''' the progress screen without refreshing the tree or setting W_登録.
    ''' </summary>
    Private Sub B_中止_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_中止.Click
        Try
            G_中止 = "Yes"

        Catch ex As Exception
            MD_変数宣言.GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " B_中止_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub
    ''' <summary>
    ''' Repeats 登録処理 with no exit condition in the loop, calling Application.DoEvents between runs
    ''' to process pending messages.
    ''' </summary>
    Public Sub LongTask()

        While True

            登録処理()

            Application.DoEvents()

        End While

    End Sub

    ''' <summary>
    ''' G_中止 is reset to "No" before each run, so an earlier abort does not carry over; G_Form_Msg
    ''' points back at this form.
    ''' </summary>
    Private Sub B_登録_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_登録.Click

        Try

            G_Form_Msg = Me
            G_中止 = "No"

            登録処理()

        Catch ex As Exception
            MD_変数宣言.GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " B_登録_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Runs one full bulk registration: validation, two confirmations, the depth calculation and
    ''' folder search, conversion of the names, the module's registration, then on success a tree
    ''' refresh. The form closes at the end whether the run finished or was aborted.
    ''' </summary>
    Private Sub 登録処理()

        Dim Msg As Object
        Dim result As DialogResult
        Try

            ' 分類名01 and the data kind are checked here and again inside 入力チェック.
            If Cmb分類名01.Text < " " Then
                MD_基本.GS_ERRMSG("B_登録_Click", "分類名01が入力されていません。")
                Cursor.Current = System.Windows.Forms.Cursors.Default
                Exit Sub
            End If

            If Cmbデータ種類.Text > " " Then
                If MD_Tree追加.GF_データ種類_CHK(Cmbデータ種類.Text) = "ERR" Then
                    MD_基本.GS_ERRMSG("B_登録_Click", "データ種類がデータ種類マスターに登録されていません。")
                    Cursor.Current = System.Windows.Forms.Cursors.Default
                    Exit Sub
                End If
            End If

            If 入力チェック() = "ERR" Then
                Cursor.Current = System.Windows.Forms.Cursors.Default
                Exit Sub
            End If

            ' A blank data kind needs explicit consent; answering No ends the run before anything
            ' has changed.
            If Cmbデータ種類.Text < " " Then
                Msg = "データ種類が入力されていない場合、ファイル拡張子から" & vbCr &
                    "自動的にデータ種類を設定します。" & vbCr &
                    "設定出来ない場合、データ種類「ファイル」として設定されます。" & vbCr &
                    "よろしいですか？"
                result = MessageBox.Show(Msg, " ", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If result = DialogResult.No Then
                    Exit Sub
                End If
            End If

            Msg = "一括登録処理を開始します。" & vbCr &
                   "多量のデータを選択された場合は、５分以上掛かる場合があります。(4000件で5分が目安です。)" & vbCr &
                   "よろしいですか？"
            result = MessageBox.Show(Msg, " ", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If result = DialogResult.No Then
                Exit Sub
            End If

            ' B_中止 gets the AppStarting cursor for the length of the run; both cursors are
            ' restored afterwards and in the catch.
            Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            B_中止.Cursor = System.Windows.Forms.Cursors.AppStarting

            ' W_階層 is 5 minus the number of filled names, so with 分類名01 and 02 filled it is 3. The
            ' search and the registration use the same depth.
            W_階層 = 5

            If Cmb分類名01.Text > " " Then W_階層 = W_階層 - 1
            If Cmb分類名02.Text > " " Then W_階層 = W_階層 - 1
            If Cmb分類名03.Text > " " Then W_階層 = W_階層 - 1
            If Cmb分類名04.Text > " " Then W_階層 = W_階層 - 1
            If Cmb分類名05.Text > " " Then W_階層 = W_階層 - 1

            ' An "ERR" from the search ends the run before the button is disabled or anything is
            ' registered.
            If MD_TreeAdd_フォルダ一括登録_フォルダ検索.GF_フォルダ内検索(F_照会_Tree_lstDirList.Path, Cmbフィルタ, W_階層) = "ERR" Then
                Cursor.Current = System.Windows.Forms.Cursors.Default
                Exit Sub
            End If

            ' Disabled so a second click cannot start another run; it is re-enabled below and in
            ' the catch.
            B_登録.Enabled = False

            ' Names pass through GF_禁止文字変換 and are written back to the combos before they go to
            ' the registration call.
            Cmb分類名01.Text = MD_基本.GF_禁止文字変換(Cmb分類名01.Text)
            Cmb分類名02.Text = MD_基本.GF_禁止文字変換(Cmb分類名02.Text)
            Cmb分類名03.Text = MD_基本.GF_禁止文字変換(Cmb分類名03.Text)
            Cmb分類名04.Text = MD_基本.GF_禁止文字変換(Cmb分類名04.Text)
            Cmb分類名05.Text = MD_基本.GF_禁止文字変換(Cmb分類名05.Text)

            ' The progress screen stays up during the counting and registration calls and is
            ' closed on every path after this point, including the catch.
            FZ_処理状況.Show()

            MD_TreeAdd_フォルダ一括登録_登録処理.GF_フォルダ全ファイル数(F_照会_Tree_lstDirList.Path)

            MD_TreeAdd_フォルダ一括登録_登録処理.GF_フォルダ一括登録(F_照会_Tree_lstDirList.Path, Cmbフィルタ.Text, W_階層, Cmb分類名01.Text, Cmb分類名02.Text, Cmb分類名03.Text, Cmb分類名04.Text, Cmb分類名05.Text)

            ' Only an uninterrupted run refreshes the tree screen, reports 100, clears the
            ' processing state and sets W_登録 to "ON".
            If G_中止 = "No" Then

                F_照会_Tree_TreeView1.Nodes.Clear()
                MD_Tree表示.GS_Tree_表示1()
                MD_TreeAdd_フォルダ一括登録_登録処理.GS_処理状況(100)

                MD_TreeAdd_クリアー処理.GS_クリアー処理()
                MD_TreeAdd_クリアー処理.GS_クリアー処理_RESET()

                ' With W_登録 "ON", the Me.Close below passes FormClosing without a prompt. After an
                ' abort the flag stays as it was, and the discard check may still ask.
                W_登録 = "ON"

                FZ_処理状況.Close()

                MessageBox.Show("フォルダ一括登録からの一括登録処理が完了しました。")

            Else

                FZ_処理状況.Close()

            End If

            B_中止.Cursor = System.Windows.Forms.Cursors.Default
            B_登録.Enabled = True

            Cursor.Current = System.Windows.Forms.Cursors.Default

            'コンボボックス　第一分類名のみ編集 2022/01/06 (NOW)
            MD_コンボボックス.GS_第一分類名_コンボボックス(F_照会_Tree_Cmb第一分類名)

            ' The tree screen's first-classification list has already been rebuilt at this point,
            ' whether or not the run was aborted.
            Me.Close()

        Catch ex As Exception
            ' Restores the button, the cursors and the progress screen, so a failed run leaves the
            ' form usable.
            B_中止.Cursor = System.Windows.Forms.Cursors.Default
            B_登録.Enabled = True
            FZ_処理状況.Close()
            MD_変数宣言.GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " 登録処理", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

End Class
