''' <summary>
''' Form that registers a classification and a description for up to three existing data-management
''' records taken from a tree selection (sound source, score 1, score 2), creating one new record
''' per filled slot. Load copies the selected names and IDs from the F_照会_Tree_ controls, clears and
''' refills the five classification combos and presets the first two. B_登録_Click validates through
''' 入力チェック, then calls 新規登録処理 once per non-blank slot; that function copies the source record into a
''' new one, inserts it and fills the G_NEW_ globals before a tree node is added. W_登録 is set to
''' "ON" only after a fully successful run, which lets FormClosing skip its discard prompt. A help
''' routine places up to ten labels beside controls, and Timer1 reveals them in timed steps and
''' hides them once G_Time is passed, unless continuous display is checked.
''' </summary>
Public Class F_音源_楽譜_登録

    ' 外部変数
    ' - ----------------------------------------------
    Dim CurrentDir As String                ' CurrentDirectory
    Dim W_Txtデータ管理ID_Text As Long
    ''' <summary>
    ''' Set to "OFF" by Load and to "ON" only after every slot registered successfully; FormClosing
    ''' reads it to decide whether to ask about discarding input.
    ''' </summary>
    Dim W_登録 As String                   ' 実行時の登録情報

    Dim W_データ種類ID As Long             ' IMAGEファイル登録時に使用
    Dim W_備考 As String                   ' IMAGEファイル登録時に使用
    Dim W_追番 As String                   ' IMAGEファイル登録時に使用
    Dim W_説明 As String                   ' IMAGEファイル登録時に使用
    Dim W_画像縦横 As String               ' IMAGEファイル登録時に使用
    Dim W_保管場所 As String               ' IMAGEファイル登録時に使用
    Dim W_スキャナー取り込み区分 As Boolean ' IMAGEファイル登録時に使用
    Dim W_グループ As String               ' IMAGEファイル登録時に使用

    ' 操作順表示処理変数
    ' - ----------------------------------------------
    Dim WK_TimeCount As Long  ' 操作順表示処理の各処理経過時間取得

#Region "進行共通SUB"
    ''' <summary>
    ''' Turns Enter into tab-style navigation: on Return, focus moves to the next tab-stop control,
    ''' searching nested controls and wrapping after the last one, and the key is marked handled so
    ''' the control does not also process it.
    ''' </summary>
    Private Sub KeyPress_SUB(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
        Try
            If e.KeyChar = ChrW(Keys.Return) Then
                Me.SelectNextControl(DirectCast(sender, Control), True, True, True, True)
                e.Handled = True
            End If
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " KeyPress_SUB", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
#End Region

#Region "データ管理入力初期処理"
    ''' <summary>
    ''' Gives the five classification combos and the description box tab order 1 to 6, so Enter
    ''' navigation through KeyPress_SUB walks them in this order; other controls keep their designer
    ''' values.
    ''' </summary>
    Private Sub TabIndex_SET()
        Try
            Cmb分類名01.TabIndex = 1
            Cmb分類名02.TabIndex = 2
            Cmb分類名03.TabIndex = 3
            Cmb分類名04.TabIndex = 4
            Cmb分類名05.TabIndex = 5
            Txt説明.TabIndex = 6
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " TabIndex_SET", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
#End Region

#Region "B_終了の処理"
    ''' <summary>
    ''' Closing goes through FormClosing, so unsaved input still triggers the discard prompt unless
    ''' a registration has just succeeded.
    ''' </summary>
    Private Sub B_終了_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles B_終了.Click
        Try
            Me.Close()
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_終了_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
#End Region

#Region "FormClosing"
    Private Sub F_音源_楽譜_登録_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim msg As String
        Dim response

        Try
            ' After a successful registration the form closes itself without asking, since the
            ' entered values are already stored.
            If W_登録 = "ON" Then
                Exit Sub
            End If
            msg = "入力無し"
            ' A field counts as filled when its text sorts after a single space, so an empty
            ' string or a single space counts as no input; the first filled field found ends the
            ' nested search.
            If Cmb分類名01.Text > " " Then
                msg = "入力有り"
            Else
                If Cmb分類名02.Text > " " Then
                    msg = "入力有り"
                Else
                    If Cmb分類名03.Text > " " Then
                        msg = "入力有り"
                    Else
                        If Cmb分類名04.Text > " " Then
                            msg = "入力有り"
                        Else
                            If Cmb分類名05.Text > " " Then
                                msg = "入力有り"
                            Else
                                If Txt説明.Text > " " Then
                                    msg = "入力有り"
                                End If
                            End If
                        End If
                    End If
                End If
            End If
            If msg = "入力有り" Then
                response = "入力情報を破棄してもよろしいですか？"
                ' No is the default button, so pressing Enter keeps the form and its input; only
                ' an explicit Yes lets the close continue.
                If MessageBox.Show(response, " ", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                    e.Cancel = False
                Else
                    e.Cancel = True
                End If
            Else
            End If
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " F_音源_楽譜_登録_FormClosing", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
#End Region

#Region "Load"
    Private Sub F_音源_楽譜_登録_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Try
            ' 画面内にTree選択情報のセット
            Txt音源.Text = F_照会_Tree_Txt音源.Text
            ' Names and data-management IDs of the up to three selected items come from the
            ' F_照会_Tree_ controls; a blank name later means that slot is skipped by B_登録_Click.
            Txtデータ管理ID_音源.Text = F_照会_Tree_Txtデータ管理ID_音源.Text
            Txt楽譜1.Text = F_照会_Tree_Txt楽譜1.Text
            Txtデータ管理ID_楽譜1.Text = F_照会_Tree_Txtデータ管理ID_楽譜1.Text
            Txt楽譜2.Text = F_照会_Tree_Txt楽譜2.Text
            Txtデータ管理ID_楽譜2.Text = F_照会_Tree_Txtデータ管理ID_楽譜2.Text
            Txt説明.Text = F_照会_Tree_Txt説明_音源.Text
            ' Txt説明 is assigned twice, so the score-1 description replaces the sound-source
            ' description.
            Txt説明.Text = F_照会_Tree_Txt説明_楽譜1.Text
            Call GS_クリアー処理_RESET()

            ' Clearing must run before the defaults below, because クリアー処理_新 blanks all five
            ' combos.
            Call クリアー処理_新()
            Call GS_Cursors_Default_Laod()
            ' Presets levels 1 and 2; levels 3 to 5 stay empty, a pattern that 入力チェック accepts.
            Cmb分類名01.Text = "音楽"
            Cmb分類名02.Text = "楽器演奏"

            Call TabIndex_SET() ' TABインデックス設定
            ' Starts as unregistered so FormClosing checks for unsaved input.
            W_登録 = "OFF"      ' カーソル制御

        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " F_音源_楽譜_登録_Load", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
#End Region

#Region "画面Shown"
    Private Sub F_音源_楽譜_登録_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        Try
            ' True with an empty L_処理 shows the help for the current G_Cmb操作パターン once the form is
            ' visible.
            Call 操作順表示処理(True, "")
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " F_音源_楽譜_登録_Shown", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
#End Region

#Region "画面Resize"
    Private Sub F_音源_楽譜_登録_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
        Try
            ' Re-run on every resize, so help labels are hidden, recoloured and placed again from
            ' the current control coordinates, and the timer count restarts.
            Call 操作順表示処理(True, "")
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " F_音源_楽譜_登録_Resize", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
#End Region

#Region "FormClosed"
    Private Sub F_音源_楽譜_登録_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Try
            Call GS_接続状況_REST()

        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " F_音源_楽譜_登録_FormClosed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
#End Region

#Region "B_説明の処理"
    Private Sub B_説明_Click(sender As Object, e As EventArgs) Handles B_説明.Click
        Call GS_説明画面起動(Me, Me.B_説明)
    End Sub
#End Region

#Region "クリアー処理_新"
    ''' <summary>
    ''' Blanks the five combos before handing them to GS_分類名_コンボボックス; Load depends on this blank
    ''' state before applying its defaults, and the clear button reuses it, leaving Txt説明 as it was.
    ''' </summary>
    Private Sub クリアー処理_新()
        Try
            Cmb分類名01.Text = ""
            Cmb分類名02.Text = ""
            Cmb分類名03.Text = ""
            Cmb分類名04.Text = ""
            Cmb分類名05.Text = ""
            Call GS_分類名_コンボボックス(Cmb分類名01, Cmb分類名02, Cmb分類名03, Cmb分類名04, Cmb分類名05)

        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " クリアー処理_新", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
#End Region

#Region "入力チェック"
    ''' <summary>
    ''' Returns "OK" or "ERR"; the result starts as "ERR" so any early exit or exception reports
    ''' failure, and becomes "OK" only after both required fields pass.
    ''' </summary>
    Private Function 入力チェック() As String
        Dim L_レベル_CORD_BIT As String
        Dim LStr_Temp01 As String = "-"
        Dim LStr_Temp02 As String = "-"
        Dim LStr_Temp03 As String = "-"
        Dim LStr_Temp04 As String = "-"
        Dim LStr_Temp05 As String = "-"

        Try
            入力チェック = "ERR"

            ' An empty string sorts before a single space and fails here; a single space passes.
            If Cmb分類名01.Text < " " Then
                Call GS_ERRMSG("入力チェック", "分類名01は必ず入力して下さい。")
                Exit Function
            End If
            If Txt説明.Text < " " Then
                Call GS_ERRMSG("入力チェック", "説明(曲名)は必ず入力して下さい。")
                Exit Function
            End If

            入力チェック = "OK"

            ' Builds a five-character pattern with "Y" for each non-empty combo and "-" otherwise;
            ' for example, levels 1, 2 and 4 filled give "YY-Y-".
            If IsDBNull(Cmb分類名01.Text) Or Cmb分類名01.Text = "" Then
            Else
                LStr_Temp01 = "Y"
            End If
            If IsDBNull(Cmb分類名02.Text) Or Cmb分類名02.Text = "" Then
            Else
                LStr_Temp02 = "Y"
            End If
            If IsDBNull(Cmb分類名03.Text) Or Cmb分類名03.Text = "" Then
            Else
                LStr_Temp03 = "Y"
            End If
            If IsDBNull(Cmb分類名04.Text) Or Cmb分類名04.Text = "" Then
            Else
                LStr_Temp04 = "Y"
            End If
            If IsDBNull(Cmb分類名05.Text) Or Cmb分類名05.Text = "" Then
            Else
                LStr_Temp05 = "Y"
            End If
            L_レベル_CORD_BIT = LStr_Temp01 + LStr_Temp02 + LStr_Temp03 + LStr_Temp04 + LStr_Temp05
            ' Select Case True takes the first true case; only patterns filled contiguously from
            ' level 1 pass, so a gap such as "YY-Y-" falls to Case Else and is rejected. "-----"
            ' cannot occur here because an empty level 1 already failed above.
            Select Case True
                Case L_レベル_CORD_BIT = "-----"
                Case L_レベル_CORD_BIT = "Y----"
                Case L_レベル_CORD_BIT = "YY---"
                Case L_レベル_CORD_BIT = "YYY--"
                Case L_レベル_CORD_BIT = "YYYY-"
                Case L_レベル_CORD_BIT = "YYYYY"
                Case Else
                    Call GS_ERRMSG("入力チェック", "中間の分類が入力されていません。")
                    入力チェック = "ERR"
                    Exit Function
            End Select

        Catch ex As Exception
            入力チェック = "ERR"
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " 入力チェック", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function
#End Region

    ' ▼---------------- 登録の処理 ----------------

#Region "B_登録の処理"
    Private Sub B_登録_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles B_登録.Click
        Dim Obj As Object
        Try
            ' This form is placed in G_Form_Msg before the shared GS_ routines and the validation
            ' run.
            G_Form_Msg = Me
            ' データ種類テーブルアダプター
            Call GS_データ種類_テーブルストアー()
            ' 分類名テーブルアダプター 01～08のコンボボックス 
            Call GS_分類名_テーブルストアー()

            ' 入力値チェック処理
            If 入力チェック() = "ERR" Then
                Exit Sub
            End If

            Obj = "登録処理を開始します。よろしいですか？"
            ' No is the default, so Enter cancels; nothing has been written at that point.
            If MessageBox.Show(Obj, " ", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then
                Exit Sub
            End If

            ' Each filled slot is registered separately with its own sequence number: 1 for the
            ' sound source, 2 for score 1, 3 for score 2. For example, a sound source and score 1
            ' without score 2 produce two new records numbered 1 and 2.
            If Txt音源.Text > " " Then
                ' The ID text is converted to Long when passed; a non-numeric value raises an
                ' exception handled by this method's Catch. The run stops at the first failure,
                ' records already inserted for earlier slots stay, and W_登録 remains "OFF".
                If 新規登録処理(Txtデータ管理ID_音源.Text, 1) = "ERR" Then
                    Exit Sub
                End If
            End If
            If Txt楽譜1.Text > " " Then
                If 新規登録処理(Txtデータ管理ID_楽譜1.Text, 2) = "ERR" Then
                    Exit Sub
                End If
            End If
            If Txt楽譜2.Text > " " Then
                If 新規登録処理(Txtデータ管理ID_楽譜2.Text, 3) = "ERR" Then
                    Exit Sub
                End If
            End If
            MessageBox.Show("登録が完了しました。")

            ' Resets the tree-side selection that Load copied: names and descriptions become empty
            ' and the IDs become "0".
            F_照会_Tree_Txt音源.Text = ""
            F_照会_Tree_Txtデータ管理ID_音源.Text = 0
            F_照会_Tree_Txt楽譜1.Text = ""
            F_照会_Tree_Txtデータ管理ID_楽譜1.Text = 0
            F_照会_Tree_Txt楽譜2.Text = ""
            F_照会_Tree_Txtデータ管理ID_楽譜2.Text = 0
            F_照会_Tree_Txt説明_音源.Text = ""
            F_照会_Tree_Txt説明_楽譜1.Text = ""

            ' The first-level classification list on F_照会_Tree_Cmb第一分類名 is reloaded after the
            ' inserts.
            Call GS_第一分類名_コンボボックス(F_照会_Tree_Cmb第一分類名)

            ' Must be set before Me.Close so FormClosing returns without the discard prompt.
            W_登録 = "ON" ' 終了時カーソル制御
            Me.Close()
            ' Cursor設定(通常カーソル)
            Cursor.Current = Cursors.Default

        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_登録_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
#End Region

#Region "B_クリアー内容_新の処理"
    Private Sub B_クリアー内容_新_Click(sender As Object, e As EventArgs) Handles B_クリアー内容_新.Click
        Try
            Call クリアー処理_新()

        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_クリアー内容_新_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
#End Region

#Region "B_分類01選択の処理"
    ''' <summary>
    ''' Stores the target combo in G_Object_分類_選択用, hides the help labels, then opens F_分類選択 through
    ''' GS_画面OPEN; the level 02 to 05 handlers differ only in the combo they store.
    ''' </summary>
    Private Sub B_分類01選択_Click(sender As Object, e As EventArgs) Handles B_分類01選択.Click
        Try
            G_Object_分類_選択用 = Cmb分類名01
            Call ヘルプ非表示()
            Call GS_画面OPEN(Me, "F_分類選択")
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_分類01選択_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
#End Region

#Region "B_分類02選択の処理"
    Private Sub B_分類02選択_Click(sender As Object, e As EventArgs) Handles B_分類02選択.Click
        Try
            G_Object_分類_選択用 = Cmb分類名02
            Call ヘルプ非表示()
            Call GS_画面OPEN(Me, "F_分類選択")
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_分類02選択_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
#End Region

#Region "B_分類03選択の処理"
    Private Sub B_分類03選択_Click(sender As Object, e As EventArgs) Handles B_分類03選択.Click
        Try
            G_Object_分類_選択用 = Cmb分類名03
            Call ヘルプ非表示()
            Call GS_画面OPEN(Me, "F_分類選択")
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_分類03選択_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
#End Region

#Region "B_分類04選択の処理"
    Private Sub B_分類04選択_Click(sender As Object, e As EventArgs) Handles B_分類04選択.Click
        Try
            G_Object_分類_選択用 = Cmb分類名04
            Call ヘルプ非表示()
            Call GS_画面OPEN(Me, "F_分類選択")
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_分類04選択_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
#End Region

#Region "B_分類05選択の処理"
    Private Sub B_分類05選択_Click(sender As Object, e As EventArgs) Handles B_分類05選択.Click
        Try
            G_Object_分類_選択用 = Cmb分類名05
            Call ヘルプ非表示()
            Call GS_画面OPEN(Me, "F_分類選択")

        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_分類05選択_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Copies one existing record into a new one. It loads the source by L_データ管理ID, takes a new ID
    ''' from GF_データ管理_MaxID, keeps the source's data type, storage place, remarks, scanner flag,
    ''' storage folder and image orientation, and sets classifications, description, group and
    ''' sequence number from the form. Returns "OK" only when insertデータ管理 succeeds; a missing
    ''' source, a failed insert or an exception leaves "ERR".
    ''' </summary>
    Private Function 新規登録処理(L_データ管理ID As Long, L_追番 As Integer) As String

        Dim L_データ管理_MaxID As Integer
        新規登録処理 = "ERR"
        Try
            ' データ管理テーブルアダプターＳＥＬＥＣＴ
            Dim PT_データ管理 As New clsT_データ管理(L_データ管理ID)
            Dim LDT_データ管理 As New DataTable
            ' Only row 0 of the filled table is read below.
            If PT_データ管理.getデータ管理(LDT_データ管理) Then

                ' データ管理テーブルアダプター_分類IDのＭＡＸ取得
                L_データ管理_MaxID = GF_データ管理_MaxID()

                ' データ管理テーブルアダプター新規登録
                Dim PI_データ管理 As New clsT_データ管理(L_データ管理_MaxID)
                ' The new record keeps the source record's データ種類ID.
                PI_データ管理.pintデータ種類ID = LDT_データ管理.Rows(0).Item("データ種類ID")
                ' Each combo's text is turned into a classification ID by GF_分類ID_設定; the checks
                ' against 0 further down treat an ID of 0 as a name without a classification ID.
                PI_データ管理.pint分類ID01 = GF_分類ID_設定(Cmb分類名01.Text)
                PI_データ管理.pint分類ID02 = GF_分類ID_設定(Cmb分類名02.Text)
                PI_データ管理.pint分類ID03 = GF_分類ID_設定(Cmb分類名03.Text)
                PI_データ管理.pint分類ID04 = GF_分類ID_設定(Cmb分類名04.Text)
                PI_データ管理.pint分類ID05 = GF_分類ID_設定(Cmb分類名05.Text)
                ' The same converted description is also stored as pstrグループ below.
                PI_データ管理.pstr説明 = GF_禁止文字変換(Txt説明.Text)
                ' Nullable text columns are mapped to empty strings, because converting DBNull to
                ' String raises an exception.
                If LDT_データ管理.Rows(0).Item("保管場所") Is DBNull.Value Then
                    PI_データ管理.pstr保管場所 = ""
                Else
                    PI_データ管理.pstr保管場所 = LDT_データ管理.Rows(0).Item("保管場所")
                End If
                If LDT_データ管理.Rows(0).Item("備考") Is DBNull.Value Then
                    PI_データ管理.pstr備考 = ""
                Else
                    PI_データ管理.pstr備考 = LDT_データ管理.Rows(0).Item("備考")
                End If
                ' The sequence number is the slot number passed by B_登録_Click: 1, 2 or 3.
                PI_データ管理.pint追番 = L_追番
                ' スキャナー取り込み区分 is copied without a DBNull check, so the source column must hold a
                ' value.
                PI_データ管理.pblnスキャナー取り込み区分 = LDT_データ管理.Rows(0).Item("スキャナー取り込み区分")
                If LDT_データ管理.Rows(0).Item("保管フォルダ") Is DBNull.Value Then
                    PI_データ管理.pstr保管フォルダ = ""
                Else
                    PI_データ管理.pstr保管フォルダ = LDT_データ管理.Rows(0).Item("保管フォルダ")
                End If
                If LDT_データ管理.Rows(0).Item("画像縦横") Is DBNull.Value Then
                    PI_データ管理.pstr画像縦横 = ""
                Else
                    PI_データ管理.pstr画像縦横 = LDT_データ管理.Rows(0).Item("画像縦横")
                End If
                PI_データ管理.pstrグループ = GF_禁止文字変換(Txt説明.Text)
                ' When a level has no classification ID, its converted name is stored in the
                ' matching pstrグループ01 to 05 field; otherwise that field stays empty. For example,
                ' a name resolving to ID 12 stores "", and a name resolving to 0 stores the name
                ' itself.
                If PI_データ管理.pint分類ID01 = 0 Then
                    If GF_禁止文字変換(Cmb分類名01.Text) Is DBNull.Value Then
                        PI_データ管理.pstrグループ01 = ""
                    Else
                        PI_データ管理.pstrグループ01 = GF_禁止文字変換(Cmb分類名01.Text)
                    End If
                Else
                    PI_データ管理.pstrグループ01 = ""
                End If
                If PI_データ管理.pint分類ID02 = 0 Then
                    If GF_禁止文字変換(Cmb分類名02.Text) Is DBNull.Value Then
                        PI_データ管理.pstrグループ02 = ""
                    Else
                        PI_データ管理.pstrグループ02 = GF_禁止文字変換(Cmb分類名02.Text)
                    End If
                Else
                    PI_データ管理.pstrグループ02 = ""
                End If
                If PI_データ管理.pint分類ID03 = 0 Then
                    If GF_禁止文字変換(Cmb分類名03.Text) Is DBNull.Value Then
                        PI_データ管理.pstrグループ03 = ""
                    Else
                        PI_データ管理.pstrグループ03 = GF_禁止文字変換(Cmb分類名03.Text)
                    End If
                Else
                    PI_データ管理.pstrグループ03 = ""
                End If
                If PI_データ管理.pint分類ID04 = 0 Then
                    If GF_禁止文字変換(Cmb分類名04.Text) Is DBNull.Value Then
                        PI_データ管理.pstrグループ04 = ""
                    Else
                        PI_データ管理.pstrグループ04 = GF_禁止文字変換(Cmb分類名04.Text)
                    End If
                Else
                    PI_データ管理.pstrグループ04 = ""
                End If
                If PI_データ管理.pint分類ID05 = 0 Then
                    If GF_禁止文字変換(Cmb分類名05.Text) Is DBNull.Value Then
                        PI_データ管理.pstrグループ05 = ""
                    Else
                        PI_データ管理.pstrグループ05 = GF_禁止文字変換(Cmb分類名05.Text)
                    End If
                Else
                    PI_データ管理.pstrグループ05 = ""
                End If
                ' These three values are the same for every record created here.
                PI_データ管理.pblnチェック項目01 = True
                PI_データ管理.pint数字項目10 = 0
                PI_データ管理.pstr文字項目10 = ""
                ' The G_NEW_ globals are filled from the inserted values only after a successful
                ' insert, right before GS_TreeView1_NODE追加 is called.
                If PI_データ管理.insertデータ管理() Then
                    新規登録処理 = "OK"
                    ' 動的に使用する為に追加
                    G_NEW_Txt説明_Text = PI_データ管理.pstr説明
                    G_NEW_Txt保管場所_Text = PI_データ管理.pstr保管場所
                    G_NEW_Cmb分類名01_Text = GF_禁止文字変換(Cmb分類名01.Text)
                    G_NEW_Cmb分類名02_Text = GF_禁止文字変換(Cmb分類名02.Text)
                    G_NEW_Cmb分類名03_Text = GF_禁止文字変換(Cmb分類名03.Text)
                    G_NEW_Cmb分類名04_Text = GF_禁止文字変換(Cmb分類名04.Text)
                    G_NEW_Cmb分類名05_Text = GF_禁止文字変換(Cmb分類名05.Text)

                    ' Called for its effect on G_データ種類_Text, which is read on the next line.
                    Call GS_データ種類_ID_Get(PI_データ管理.pintデータ種類ID)
                    G_NEW_Cmbデータ種類_Text = G_データ種類_Text

                    G_NEW_Txt追番_Text = PI_データ管理.pint追番
                    G_NEW_Txt備考_Text = PI_データ管理.pstr備考
                    G_NEW_Txt画像縦横_Text = PI_データ管理.pstr画像縦横
                    G_NEW_Txtグループ_Text = PI_データ管理.pstrグループ

                    ' The icon ID comes from G_アイコンID_Text as it currently stands, not from the
                    ' record.
                    G_NEW_TxtアイコンID_Text = G_アイコンID_Text
                    ' The ID obtained from GF_データ管理_MaxID and given to the constructor.
                    G_NEW_Txtデータ管理ID_Text = L_データ管理_MaxID

                    ' TreeViewNode追加
                    Call GS_TreeView1_NODE追加()
                End If
            Else
                ' When the source record is not found, a message is shown and "ERR" is returned,
                ' which stops B_登録_Click.
                Call GS_ERRMSG("新規登録処理", "登録元のデータがありません。")
            End If
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "新規登録処理", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function

    ''' <summary>
    ''' Resets colours and hides all help labels on every call. Then, only when L_表示 is True and
    ''' G_Cmb操作パターン matches this form's pattern, it fills help labels 1 and 2 and highlights the
    ''' controls they describe. With L_表示 False the call is just the reset.
    ''' </summary>
    Private Sub 操作順表示処理(L_表示 As Boolean, L_処理 As String)
        Try
            Call カラー_初期設定()
            Call ヘルプ非表示()                     ' ヘルプ非表示
            Select Case True

                Case L_表示 = False

                Case G_Cmb操作パターン = "音源楽譜ファイル登録・再生　左ツリーへ音源、楽譜ファイルをペア登録"
                    ' G_Time is compared with the Timer1 counter, which grows by 100 per tick:
                    ' label 1 appears once the count passes 100, label 2 once it passes 500, and
                    ' both are hidden once it passes 5000.
                    G_Time = 5000   ' ヘルプの表示時間（5秒）
                    ' Both tips are anchored at the control's top-left and offset by Panel2.Left
                    ' and Panel2.Top.
                    Call ポップアップヘルプ表示(1, "①分類名01～05、説明を入力します。", Cmb分類名01, "左上", Panel2.Left, Panel2.Top)
                    Call ポップアップヘルプ表示(2, "②「登録」ボタンをクリックして登録します。", B_登録, "左上", Panel2.Left, Panel2.Top)

                    ' Highlights are applied after カラー_初期設定 has reset these controls, so only this
                    ' pattern leaves them highlighted.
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

            End Select
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " 操作順表示処理", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Puts all ten help labels on top of other controls, styles them with the shared help colours,
    ''' empties and hides them, and sets the timer count to 0, so the staged reveal in Timer1_Tick
    ''' starts over. Every caller, including the classification buttons, restarts that schedule.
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

            ' These Fixed3D assignments replace the G_操作ヘルプ_BorderStyle values set earlier, so the
            ' labels end with Fixed3D borders.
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

    ' ポップアップヘルプ（ToolTipNoはポップアップ順を指示）
    ' Left_表示位置： 上 - ×
    '                  中 - ↓中↓　
    '                  下 - ×
    '          ： 左   - →
    '               中 - ■
    '               右 - ←
    '
    Private Sub ポップアップヘルプ表示(L_ToolTipNo As Integer, L_ヘルプ内容 As String, L_Object_CTL As Object, L_表示位置 As String, _
                   L_調整_left As Long, L_調整_top As Long)
        ' Picks label L_ToolTipNo (1 to 10; any other number falls back to label 1). The text
        ' prefix and the top come from the second character of L_表示位置, and the left comes from the
        ' first. For example, "左上" on a control at (40, 80) with offsets (10, 20) and a label 25
        ' high gives left 50 and top 80 + 20 − 25 = 75.
        Dim L_ToolTipTextLeft As Long
        Dim L_ToolTipTextTop As Long
        Dim L_Object_lblヘルプ As Object
        Dim L_ヘルプ As String
        Try
            Select Case True

                Case L_ToolTipNo = 1 : L_Object_lblヘルプ = lblヘルプ01
                Case L_ToolTipNo = 2 : L_Object_lblヘルプ = lblヘルプ02
                Case L_ToolTipNo = 3 : L_Object_lblヘルプ = lblヘルプ03
                Case L_ToolTipNo = 4 : L_Object_lblヘルプ = lblヘルプ04
                Case L_ToolTipNo = 5 : L_Object_lblヘルプ = lblヘルプ05
                Case L_ToolTipNo = 6 : L_Object_lblヘルプ = lblヘルプ06
                Case L_ToolTipNo = 7 : L_Object_lblヘルプ = lblヘルプ07
                Case L_ToolTipNo = 8 : L_Object_lblヘルプ = lblヘルプ08
                Case L_ToolTipNo = 9 : L_Object_lblヘルプ = lblヘルプ09
                Case L_ToolTipNo = 10 : L_Object_lblヘルプ = lblヘルプ10

                Case Else
                    L_Object_lblヘルプ = lblヘルプ01

            End Select
            ' A second character of "中" adds an arrow prefix, "上" and "下" add a full-width space,
            ' and anything else adds a half-width space.
            Select Case Mid(L_表示位置, 2, 1)

                Case "上"
                    L_ヘルプ = "　" & L_ヘルプ内容
                Case "下"
                    L_ヘルプ = "　" & L_ヘルプ内容
                Case "中"
                    L_ヘルプ = "←" & L_ヘルプ内容
                Case Else
                    L_ヘルプ = " " & L_ヘルプ内容
            End Select
            ' ヘルプ内容の表示
            Call ヘルプ表示(L_Object_lblヘルプ, L_ヘルプ, L_ToolTipTextLeft, L_ToolTipTextTop)

            ' ヘルプ表示 above only sets the text; its coordinate arguments are still 0 when it is
            ' called, and positioning happens in ヘルプ位置.
            Select Case Mid(L_表示位置, 1, 1)

                Case "左"
                    L_ToolTipTextLeft = L_Object_CTL.Left + L_調整_left
                Case "右"
                    L_ToolTipTextLeft = L_Object_CTL.Left + L_Object_CTL.Width + L_調整_left
                Case "中"
                    ' Width / 2 is floating-point division, and the sum is rounded to Long on
                    ' assignment. For example, width 75 gives 37.5, so left 40 + 37.5 + 10 = 87.5
                    ' is stored as 88.
                    L_ToolTipTextLeft = L_Object_CTL.Left + (L_Object_CTL.Width / 2) + L_調整_left
                Case Else
                    L_ToolTipTextLeft = L_Object_CTL.Left + L_調整_left
            End Select
            Select Case Mid(L_表示位置, 2, 1)

                Case "上"
                    ' "上" puts the label's bottom at the control's top plus the offset, "下" puts
                    ' its top just under the control, and "中" centres it vertically on the
                    ' control.
                    L_ToolTipTextTop = L_Object_CTL.Top + L_調整_top - L_Object_lblヘルプ.height
                Case "下"
                    L_ToolTipTextTop = L_Object_CTL.Top + L_Object_CTL.height + L_調整_top
                Case "中"
                    L_ToolTipTextTop = L_Object_CTL.Top + (L_Object_CTL.height / 2 - L_Object_lblヘルプ.height / 2) + L_調整_top
                Case Else
                    ' Any other second character is placed the same way as "上".
                    L_ToolTipTextTop = L_Object_CTL.Top + L_調整_top - L_Object_lblヘルプ.height
            End Select
            ' ヘルプ内容の位置
            Call ヘルプ位置(L_Object_lblヘルプ, L_ヘルプ, L_ToolTipTextLeft, L_ToolTipTextTop)   ' ヘルプの位置

        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " ポップアップヘルプ表示", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Only the label text is set; the label's position is handled by ヘルプ位置.
    ''' </summary>
    Private Sub ヘルプ表示(L_Object_lblヘルプ As Label, L_ヘルプ As String, _
        L_Left As Long, L_Top As Long)
        Try
            L_Object_lblヘルプ.Text = L_ヘルプ
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " ヘルプ表示", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Places the label at the requested point, then pulls it back inside the form. If its right
    ''' edge plus 10 passes Me.Width, it shifts left by the overflow plus 15; otherwise it shifts by
    ''' 1. The vertical direction works the same way, and a result at or below 0 is clamped to 1.
    ''' Example: form width 600, left 550, label width 100; 600 &lt; 660, so the shift is 550 + 100
    ''' − 600 + 15 = 65 and the left becomes 485.
    ''' </summary>
    Private Sub ヘルプ位置(L_Object_lblヘルプ As Label, L_ヘルプ As String, _
        L_Left As Long, L_Top As Long)
        Dim ILng_MsgDispLeft As Long    ' ﾒｯｾｰｼﾞ表示区分による表示位置補正項目（左）
        Dim ILng_MsgDispTop As Long     ' ﾒｯｾｰｼﾞ表示区分による表示位置補正項目（上）
        Dim ILng_MsgSubjust As Long     ' ｽｸﾘｰﾝ表示時のﾒｯｾｰｼﾞの表示値整合値
        Try
            ' ヘルプ　位置調整値　小→右・下　大→左・上

            ' ２０字の場合は、左位置を-15すると良い状態
            ILng_MsgSubjust = 15

            L_Object_lblヘルプ.Left = L_Left
            L_Object_lblヘルプ.Top = L_Top

            ' With the default shift of 1, even a label that fits moves 1 pixel left and 1 pixel
            ' up.
            ILng_MsgDispLeft = 1
            ILng_MsgDispTop = 1

            ' 画面外の制御（左右）
            If Me.Width < L_Object_lblヘルプ.Left + L_Object_lblヘルプ.Width + 10 Then
                ILng_MsgDispLeft = L_Object_lblヘルプ.Left + L_Object_lblヘルプ.Width - Me.Width + ILng_MsgSubjust
            End If

            ' 画面外の制御（上下）
            If Me.Height < L_Object_lblヘルプ.Top + L_Object_lblヘルプ.Height + 10 Then
                ILng_MsgDispTop = L_Object_lblヘルプ.Top + L_Object_lblヘルプ.Height - Me.Height + ILng_MsgSubjust
            End If

            ' 画面外（左上）になった場合の制御
            If L_Object_lblヘルプ.Left - ILng_MsgDispLeft <= 0 Then
                L_Object_lblヘルプ.Left = 1
            Else
                L_Object_lblヘルプ.Left = L_Object_lblヘルプ.Left - ILng_MsgDispLeft
            End If

            If L_Object_lblヘルプ.Top - ILng_MsgDispTop <= 0 Then
                L_Object_lblヘルプ.Top = 1
            Else
                L_Object_lblヘルプ.Top = L_Object_lblヘルプ.Top - ILng_MsgDispTop
            End If

        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " ヘルプ位置", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Each tick adds 100 to WK_TimeCount; only ヘルプ非表示 resets the count.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Try
            WK_TimeCount = WK_TimeCount + 100

            Select Case True
                ' Select Case True takes the first true case, so while continuous display is
                ' checked the hide branch is never reached and visible labels stay up.
                Case Chk操作順連続表示.Checked  ' 連続表示の場合、　表示されたヘルプが閉じることはない。

                ' Hiding clears every label's text and resets the count to 0, so nothing reappears
                ' until 操作順表示処理 fills the labels again.
                Case WK_TimeCount > G_Time
                    Call ヘルプ非表示()
                Case Else  ' 0.1秒単位処理

            End Select

            ' Label 1 shows once the count passes 100, and label n from 2 to 10 once it passes 500
            ' × (n − 1); for example, label 4 shows after 1500. A label with empty text stays
            ' hidden, and once the count passes G_Time no further label is revealed, even in
            ' continuous mode.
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
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " Timer1_Tick", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Returns the buttons, combos and description box to the default colours, then turns
    ''' UseVisualStyleBackColor back on for the buttons, undoing the highlight applied in 操作順表示処理.
    ''' </summary>
    Private Sub カラー_初期設定()
        Try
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

            B_分類01選択.UseVisualStyleBackColor = True
            B_分類02選択.UseVisualStyleBackColor = True
            B_分類03選択.UseVisualStyleBackColor = True
            B_分類04選択.UseVisualStyleBackColor = True
            B_分類05選択.UseVisualStyleBackColor = True
            B_クリアー内容_新.UseVisualStyleBackColor = True
            B_登録.UseVisualStyleBackColor = True

        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " カラー_初期設定", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Checking restarts the help display. Unchecking also calls 操作順表示処理, but with L_表示 False,
    ''' which only resets colours and hides the labels.
    ''' </summary>
    Private Sub Chk操作順連続表示_CheckedChanged(sender As Object, e As EventArgs) Handles Chk操作順連続表示.CheckedChanged
        Try
            If Chk操作順連続表示.Checked Then ' 連続表示の場合
                Call 操作順表示処理(True, "")
            Else
                Call 操作順表示処理(False, "")
            End If

        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " Chk操作順連続表示_CheckedChanged", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' All six input controls route their key presses to KeyPress_SUB, so Enter follows the tab
    ''' order set in TabIndex_SET.
    ''' </summary>
    Private Sub Cmb分類名01_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Cmb分類名01.KeyPress
        Call KeyPress_SUB(sender, e)
    End Sub

    Private Sub Cmb分類名02_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Cmb分類名02.KeyPress
        Call KeyPress_SUB(sender, e)
    End Sub

    Private Sub Cmb分類名03_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Cmb分類名03.KeyPress
        Call KeyPress_SUB(sender, e)
    End Sub

    Private Sub Cmb分類名04_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Cmb分類名04.KeyPress
        Call KeyPress_SUB(sender, e)
    End Sub

    Private Sub Cmb分類名05_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Cmb分類名05.KeyPress
        Call KeyPress_SUB(sender, e)
    End Sub

    Private Sub Txt説明_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt説明.KeyPress
        Call KeyPress_SUB(sender, e)
    End Sub

End Class
