Option Strict Off
Option Explicit On

''' <summary>
''' Opens, tracks and lays out the application's screens by form name. A launch goes through
''' GS_画面OPEN. First GF_起動フォーム_チェック rebuilds the shared G_Open_* flags from Application.OpenForms
''' and applies the exclusive-launch rule. Then GF_画面Activate処理 brings an already open copy to the
''' front. Only after that is a new instance created, stored in its G_Form_* global and shown by
''' 画面OPEN in the mode fixed for that name. The flags are a snapshot, so each query clears and
''' rebuilds them before reading. The report helpers size a ReportViewer form to a page shape and
''' fill a zoom combo box that GS_レポート_Zoom reads back.
''' </summary>
Module MD_画面制御

    ''' <summary>
    ''' Records which screen and which button asked for help in the shared G_Help_Name and
    ''' G_Help_ボタン, then opens the help form, so both globals are set before FZ_説明表示_Help is
    ''' created. The button is read late bound, so any object with a Name member works. An object
    ''' without one raises an exception that is shown in a warning box, and by then G_Help_Name has
    ''' already been changed.
    ''' </summary>
    Public Sub GS_説明画面起動(ByVal L_Form As System.Windows.Forms.Form, ByVal L_Object_ボタン As Object)

        '************************************************************************************************
        '* 機能      : フォーム上のＨｅｌｐボタンから説明画面起動
        '*
        '* 引数      : L_Form      -> 画面のフォーム名称、L_Object_ボタン -> ボタン（Help）
        '*
        '------------------------------------------------------------------------------------------------
        '* 作成日    : 2015.08.04
        '************************************************************************************************

        Try
            ' The help key is the form's Name property, not its caption Text; a form named F_分類登録
            ' gives the key "F_分類登録".
            G_Help_Name = L_Form.Name

            ' Late-bound read allowed by Option Strict Off; the type of L_Object_ボタン is checked
            ' only at run time.
            G_Help_ボタン = L_Object_ボタン.name

            ' Both explanation forms are checked with GF_起動フォーム_チェック, which also refreshes every
            ' G_Open_* flag. For these names it returns "ERR" only if its own work throws, because
            ' the exclusive-launch rule applies only to F_環境設定, F_バックアップ and F_復元.
            If GF_起動フォーム_チェック("FZ_説明入力") = "ERR" Then
                Exit Sub
            End If
            If GF_起動フォーム_チェック("FZ_説明表示") = "ERR" Then
                Exit Sub
            End If

            ' Both branches pass the same form name to GS_画面OPEN, so the help form opens the same
            ' way whatever the comparison gives.
            If FA_メインメニュー.Label_コンピュータ１ = "DEVHOST-PCxxxxxxx" Then
                Call GS_画面OPEN(L_Form, "FZ_説明表示_Help")

            Else
                Call GS_画面OPEN(L_Form, "FZ_説明表示_Help")
            End If

        Catch ex As System.Exception
            ' Any failure resets the cursor through GS_Cursors_Default and shows the message
            ' captioned with the caller's form name and this routine's name; nothing is rethrown
            ' to the caller.
            GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, L_Form.Name + " GS_説明画面起動", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Sub
    ''' <summary>
    ''' Same flow as GS_説明画面起動, but the help key is built from the caller-supplied L_Help instead of
    ''' the form's Name, so different L_Help values from the same screen give different keys.
    ''' </summary>
    Public Sub GS_説明画面起動_Tree(ByVal L_Form As System.Windows.Forms.Form, ByVal L_Help As String, ByVal L_Object_ボタン As Object)

        '************************************************************************************************
        '* 機能      : フォーム上のＨｅｌｐボタンから説明画面起動
        '*
        '* 引数      : L_Form      -> 画面のフォーム名称、L_Help -> 説明名称、L_Object_ボタン -> ボタン（Help）
        '*
        '------------------------------------------------------------------------------------------------
        '* 作成日    : 2017.08.17
        '************************************************************************************************

        Try

            ' Example: L_Help "分類" gives the key "F_照会_Tree_分類"; an L_Help of Nothing is
            ' concatenated as an empty string by the + operator on strings.
            G_Help_Name = "F_照会_Tree_" + L_Help

            G_Help_ボタン = L_Object_ボタン.name

            ' Same two pre-checks as in GS_説明画面起動; an "ERR" from either ends the call without
            ' opening anything.
            If GF_起動フォーム_チェック("FZ_説明入力") = "ERR" Then
                Exit Sub
            End If
            If GF_起動フォーム_チェック("FZ_説明表示") = "ERR" Then
                Exit Sub
            End If

            If FA_メインメニュー.Label_コンピュータ１ = "DEVHOST-PCxxxxxxx" Then
                Call GS_画面OPEN(L_Form, "FZ_説明表示_Help")

            Else
                Call GS_画面OPEN(L_Form, "FZ_説明表示_Help")
            End If

        Catch ex As System.Exception
            GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, L_Form.Name + " GS_説明画面起動_Tree", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Sub
    ''' <summary>
    ''' Lays out a report screen once. It fixes the form height, puts the zoom combo and close
    ''' button on a top row and sizes the ReportViewer to a page shape chosen by L_縦横. It then
    ''' widens the form to fit and resets the viewer's toolbar, zoom, display name and display mode.
    ''' All controls arrive as Object and are used late bound, so a missing member fails at run time
    ''' and lands in the warning box. GS_レポート画面設定_Resize and GS_レポート_Zoom depend on the positions
    ''' and combo entries set here.
    ''' </summary>
    Public Sub GS_レポート画面設定(ByVal L_Form As System.Windows.Forms.Form, ByVal L_Object_ReportViewer1 As Object, ByVal L_B_閉じる As Object, ByVal L_B_説明 As Object, ByVal L_Zoom_ComboBox As Object, ByVal L_縦横 As String)

        '************************************************************************************************
        '* 機能      : レポート画面初期設定
        '*
        '* 返り値    : なし
        '************************************************************************************************

        Dim L_ReportViewer_left2 As Long
        ' These Long locals receive Double results from the ratio formulas; the implicit
        ' conversion rounds to the nearest whole number (halves to even) instead of truncating.
        Dim L_ReportViewer_left As Long
        Dim L_ReportViewer_height As Long
        Dim L_ReportViewer_横 As Long
        Try

            ' A form shorter than 680 is left untouched, and even the toolbar and zoom setup below
            ' is skipped. A form of 680 or taller is set to exactly 680, so every laid-out report
            ' form starts from the same height.
            If L_Form.Height < 680 Then
                Exit Sub
            End If

            L_Form.Height = 680

            ' Fixed top row: the close button and the zoom combo sit at y = 5 and the viewer
            ' starts at y = 35, leaving a 30-pixel band for that row.
            L_B_閉じる.top = 5
            L_Zoom_ComboBox.top = 5
            L_Zoom_ComboBox.left = 5


            L_Object_ReportViewer1.top = 35

            L_Object_ReportViewer1.left = 5


            ' The viewer height is the form height minus the viewer's top minus a 50-pixel bottom
            ' allowance: with the height fixed at 680 and top 35 this is 680 - 35 - 50 = 595.
            L_ReportViewer_height = L_Form.Height - L_Object_ReportViewer1.top - 50

            ' The width follows the page ratio applied to the height minus 20. "横" scales by
            ' 29.7/21, and any other value, including an unexpected one, scales by 21/29.7. With
            ' 595: (595 - 20) × 29.7 / 21 ≈ 813.2, stored as 813 for "横"; 575 × 21 / 29.7 ≈ 406.6,
            ' stored as 407 otherwise.
            If L_縦横 = "横" Then
                '横
                L_ReportViewer_横 = (L_ReportViewer_height - 20) * 29.7 / 21

            Else
                '縦
                L_ReportViewer_横 = (L_ReportViewer_height - 20) * 21 / 29.7

            End If
            ' The form is made 20 wider than the viewer: 813 + 20 = 833 for "横", 407 + 20 = 427
            ' otherwise.
            L_Form.Width = L_ReportViewer_横 + 20

            ' Two candidates for the close button's left edge are compared. One is the viewer's
            ' right edge minus the button width; the other is the form's right edge minus the
            ' button width. With a 75-wide button in landscape they are 813 + 5 - 75 = 743 and 833
            ' - 75 = 758.
            L_ReportViewer_left = L_ReportViewer_横 + L_Object_ReportViewer1.left - L_B_閉じる.width

            L_ReportViewer_left2 = L_Form.Width - L_B_閉じる.width
            ' The smaller candidate wins and 20 is taken off, so 743 < 758 gives 723. The form was
            ' just widened to 横 + 20 and the viewer sits at x = 5, so the first candidate is
            ' smaller whenever the form keeps the assigned width. The second applies only if Width
            ' reads back smaller.
            If L_ReportViewer_left < L_ReportViewer_left2 Then
                L_B_閉じる.left = L_ReportViewer_left - 20
            Else
                L_B_閉じる.left = L_ReportViewer_left2 - 20
            End If

            ' The explanation button shares the close button's row and sits just to its left with
            ' a 1-pixel gap: close button at 723 and an 80-wide explanation button give 723 - 80 -
            ' 1 = 642.
            L_B_説明.top = L_B_閉じる.top
            L_B_説明.left = L_B_閉じる.left - L_B_説明.Width - 1

            ' The viewer is sized from the same 横 value that set the form width, so viewer and
            ' form stay 20 apart horizontally.
            L_Object_ReportViewer1.Height = L_ReportViewer_height
            L_Object_ReportViewer1.Width = L_ReportViewer_横

            ' Hides the find, stop, back and refresh items of the viewer toolbar and starts at
            ' FullPage zoom. FullPage matches the combo's initial text "ページ全体", so GS_レポート_Zoom
            ' maps the untouched combo back to the same mode.
            L_Object_ReportViewer1.ShowFindControls = False
            L_Object_ReportViewer1.ShowStopButton = False
            L_Object_ReportViewer1.ShowBackButton = False
            L_Object_ReportViewer1.ShowRefreshButton = False
            L_Object_ReportViewer1.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.FullPage

            ' The report's display name is the form caption, "_" and the current time as formatted
            ' by GF_日付_変換, so each layout call stamps the name with the moment it ran.
            L_Object_ReportViewer1.LocalReport.DisplayName = L_Form.Text + "_" + GF_日付_変換(Now)

            ' The combo entries must be spelled exactly like the Case labels in GS_レポート_Zoom; an
            ' entry without a matching Case leaves the zoom unchanged when picked.
            L_Zoom_ComboBox.text = "ページ全体"
            ' Items are cleared before adding, so calling the layout again on the same form does
            ' not duplicate the seven entries.
            L_Zoom_ComboBox.Items.Clear()

            L_Zoom_ComboBox.Items.Add("ページ全体")
            L_Zoom_ComboBox.Items.Add("幅に合わせる")
            L_Zoom_ComboBox.Items.Add("25%")
            L_Zoom_ComboBox.Items.Add("50%")
            L_Zoom_ComboBox.Items.Add("75%")
            L_Zoom_ComboBox.Items.Add("100%")
            L_Zoom_ComboBox.Items.Add("200%")

            ' Switches the viewer to page-by-page print layout as the last step, after its size
            ' and zoom are set.
            L_Object_ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)

        Catch ex As System.Exception
            GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, L_Form.Name + " GS_レポート画面設定", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
    ''' <summary>
    ''' Re-fits the viewer after the report form is resized. The viewer height follows the new form
    ''' height, and the width always uses the 29.7/21 ratio, whatever orientation GS_レポート画面設定 was
    ''' given. The form height is not reset, and the zoom combo and toolbar are not touched. The
    ''' code relies on the viewer's top and left having been set by GS_レポート画面設定.
    ''' </summary>
    Public Sub GS_レポート画面設定_Resize(ByVal L_Form As System.Windows.Forms.Form, ByVal L_Object_ReportViewer1 As Object, ByVal L_B_閉じる As Object, ByVal L_B_説明 As Object)

        '************************************************************************************************
        '* 機能      : レポート画面サイズ変更時の設定
        '*
        '* 返り値    : なし
        '*
        '------------------------------------------------------------------------------------------------
        '* 作成日    : 2015.12.12
        '************************************************************************************************
        Dim L_ReportViewer_left2 As Long
        Dim L_ReportViewer_left As Long
        Dim L_ReportViewer_height As Long
        Dim L_ReportViewer_横 As Long
        Try

            ' Below 680 nothing moves, so shrinking the form under that height keeps the previous
            ' layout.
            If L_Form.Height < 680 Then
                Exit Sub
            End If

            ' Example: after stretching the form to 800 high with the viewer top at 35, the height
            ' is 800 - 35 - 50 = 715 and the width (715 - 20) × 29.7 / 21 ≈ 982.9, stored as 983.
            L_ReportViewer_height = L_Form.Height - L_Object_ReportViewer1.top - 50

            L_ReportViewer_横 = (L_ReportViewer_height - 20) * 29.7 / 21

            L_ReportViewer_left = L_ReportViewer_横 + L_Object_ReportViewer1.left - L_B_閉じる.width

            ' The form width is not changed here, so the form's current width can now be the
            ' limit. With a 75-wide button, the viewer at x = 5 and the form 900 wide, 983 + 5 -
            ' 75 = 913 is not below 900 - 75 = 825. The button therefore goes to 825 - 10 = 815;
            ' in the first branch nothing is subtracted.
            L_ReportViewer_left2 = L_Form.Width - L_B_閉じる.width
            If L_ReportViewer_left < L_ReportViewer_left2 Then
                L_B_閉じる.left = L_ReportViewer_left
            Else
                L_B_閉じる.left = L_ReportViewer_left2 - 10
            End If

            ' Keeps the explanation button directly left of the close button, as in the initial
            ' layout.
            L_B_説明.top = L_B_閉じる.top
            L_B_説明.left = L_B_閉じる.left - L_B_説明.Width - 1

            ' Only the buttons are limited by the form width; the viewer is sized from the height
            ' alone.
            L_Object_ReportViewer1.Height = L_ReportViewer_height
            L_Object_ReportViewer1.Width = L_ReportViewer_横

        Catch ex As System.Exception
            GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, L_Form.Name + " GS_レポート画面設定_Resize", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
    ''' <summary>
    ''' Applies the zoom chosen in the combo that GS_レポート画面設定 filled. The two word entries select
    ''' the viewer's automatic fitting modes, and each percentage switches to Percent mode and sets
    ''' the matching value. Text that matches no Case, such as a typed-in "150%", leaves the
    ''' viewer's zoom as it was.
    ''' </summary>
    Public Sub GS_レポート_Zoom(ByVal L_Form As System.Windows.Forms.Form, ByVal L_Zoom_ComboBox As Object, ByVal L_ReportViewer As Object)

        '************************************************************************************************
        '* 機能      : レポート表示倍率設定
        '*
        '* 返り値    : なし
        '*
        '------------------------------------------------------------------------------------------------
        '* 作成日    : 2015.12.12
        '************************************************************************************************
        Try

            Select Case L_Zoom_ComboBox.Text
                Case "幅に合わせる"
                    ' PageWidth fits the page to the viewer's width; FullPage, the mode chosen at
                    ' layout time, fits the whole page.
                    L_ReportViewer.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.PageWidth
                Case "ページ全体"
                    L_ReportViewer.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.FullPage
                Case "25%"
                    ' Each percentage case sets both the mode and the value, so picking "25%"
                    ' after "幅に合わせる" moves the viewer out of PageWidth into Percent at 25.
                    L_ReportViewer.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent
                    L_ReportViewer.ZoomPercent = 25
                Case "50%"
                    L_ReportViewer.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent
                    L_ReportViewer.ZoomPercent = 50
                Case "75%"
                    L_ReportViewer.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent
                    L_ReportViewer.ZoomPercent = 75
                Case "100%"
                    L_ReportViewer.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent
                    L_ReportViewer.ZoomPercent = 100
                Case "200%"
                    L_ReportViewer.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent
                    L_ReportViewer.ZoomPercent = 200
            End Select

        Catch ex As System.Exception
            GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, L_Form.Name + " GS_レポート_Zoom", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
    ''' <summary>
    ''' Looks up the closing form's name among the known screens, but every Case, including Case
    ''' Else, has an empty body, so the call does nothing for any name. The open flags need no
    ''' update here because each query rebuilds them from Application.OpenForms. Passing Nothing
    ''' fails on L_Form.Name, and that error is shown in a warning box.
    ''' </summary>
    Public Sub GS_画面CLOSE(ByVal L_Form As System.Windows.Forms.Form)

        '************************************************************************************************
        '* 機能      : 子画面クローズ
        '*
        '* 返り値    : なし
        '*
        '------------------------------------------------------------------------------------------------
        '* 作成日    : 2012.07.17
        '************************************************************************************************
        Try

            ' Matching is on the form's Name property, the same key the open-state tracking uses.
            Select Case L_Form.Name

                Case "F_AboutBox"

                Case "fm_Scan_Disp"

                Case "fm_Disp"

                Case "fm_File"

                Case "fm_Paint"
                Case "fm_Paint_Edit"
                Case "fm_Photo_Edit"
                Case "fm_Edit"
                Case "fm_Photo_Read"
                Case "fm_FileSlide"

                Case "fm_Slide"

                Case "FZ_説明入力"
                Case "FZ_説明表示"
                Case "FZ_説明表示_Help"

                Case "F_データ種類登録"

                Case "F_照会_Tree"

                Case "F_分類_データ種類_備考一括変更"

                Case "F_保管場所_フォルダ一括変更"

                Case "F_分類登録"

                Case "fm_Scan" 'スキャンする
                Case "fm_Scan_並び替え"
                Case "F_フォルダ一括登録"
                Case "F_分類毎登録解除"
                Case "F_楽器練習_楽譜01"
                Case "F_楽器練習_楽譜02"
                Case "F_環境設定"

                Case "F_音源_楽譜_登録"
                Case "FX_初回起動エラー"
                Case "FZ_処理状況"
                Case "FZ_使用許諾契約書_表示"
                Case "FZ_使用許諾契約書"
                Case "F_ご注文"
                Case "F_バックアップ"
                Case "F_復元"
                Case "F_パスワード"
                Case "FZ_システム変更履歴登録"
                Case "FZ_システム変更履歴表示"

                Case "FP_カレンダー入力"
                Case "F_コード譜入力"
                Case "F_コード譜登録"
                Case "F_コード譜表示"

                Case Else

            End Select

        Catch ex As System.Exception
            GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, "GS_画面CLOSE", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    ''' <summary>
    ''' Opens a screen by name. Order matters. The exclusive-launch check runs first. An already
    ''' open instance is then activated instead of a second one being made. Only after that is a new
    ''' instance created and stored in its G_Form_* global, which GF_画面Activate処理 later uses to
    ''' bring it forward, and shown by 画面OPEN in the mode fixed for that name. Names not listed fall
    ''' into the empty Case Else and open nothing, with no message.
    ''' </summary>
    Public Sub GS_画面OPEN(ByVal L_Form As System.Windows.Forms.Form, ByVal L_Form_Name As String)

        '************************************************************************************************
        '* 機能      : 画面OPEN（指定画面）
        '*
        '* 引数      : L_Form_Name -> 開く画面のフォーム名称
        '*
        '* 機能説明  : 指定画面をOPEN
        '*
        '------------------------------------------------------------------------------------------------
        '* 作成日    : 2012.07.15
        '************************************************************************************************

        Try

            ' "ERR" here means F_環境設定, F_バックアップ or F_復元 was requested while other counted screens
            ' are open, in which case GS_ERRMSG has already explained, or the check itself threw.
            If GF_起動フォーム_チェック(L_Form_Name) = "ERR" Then Exit Sub

            '子フォームAcctivate処理
            If GF_画面Activate処理(L_Form_Name) = "起動" Or GF_画面Activate処理(L_Form_Name) = "ERR" Then
                ' Reached when the form is already open, so it has just been brought forward, or
                ' when the activation check failed. Or in Visual Basic evaluates both operands, so
                ' GF_画面Activate処理 runs twice, each time rescanning and activating the form again
                ' if it is open.
                Exit Sub
            End If

            Select Case L_Form_Name

                ' Modal screens such as F_AboutBox go through ShowDialog, so for them GS_画面OPEN
                ' does not return to its caller until the dialog closes.
                Case "F_AboutBox"
                    ' The instance is stored in its global before it is shown, so code running
                    ' during the show can already reach it through G_Form_F_AboutBox.
                    Dim F_AboutBox_フォーム As New F_AboutBox
                    G_Form_F_AboutBox = F_AboutBox_フォーム
                    Call 画面OPEN(L_Form, F_AboutBox_フォーム, "単独フォームモーダル")

                Case "fm_Scan_Disp"
                    Dim fm_Scan_Disp_フォーム As New fm_Scan_Disp
                    G_Form_fm_Scan_Disp = fm_Scan_Disp_フォーム
                    Call 画面OPEN(L_Form, fm_Scan_Disp_フォーム, "単独フォーム")

                Case "fm_Disp"
                    Dim fm_Disp_フォーム As New fm_Disp
                    G_Form_fm_Disp = fm_Disp_フォーム
                    Call 画面OPEN(L_Form, fm_Disp_フォーム, "単独フォーム")

                ' fm_File also sets G_fm_File_SW to "ON" before Show, so the switch is already on
                ' when the new form loads.
                Case "fm_File"
                    Dim fm_File_フォーム As New fm_File
                    G_Form_fm_File = fm_File_フォーム
                    G_fm_File_SW = "ON"
                    Call 画面OPEN(L_Form, fm_File_フォーム, "単独フォーム")

                Case "fm_Paint"
                    Dim fm_Paint_フォーム As New fm_Paint
                    G_Form_fm_Paint = fm_Paint_フォーム
                    Call 画面OPEN(L_Form, fm_Paint_フォーム, "単独フォーム")

                Case "fm_Paint_Edit"
                    Dim fm_Paint_Edit_フォーム As New fm_Paint_Edit
                    G_Form_fm_Paint_Edit = fm_Paint_Edit_フォーム
                    Call 画面OPEN(L_Form, fm_Paint_Edit_フォーム, "単独フォーム")
                ' fm_Photo_Edit has no class of its own here: a fm_Paint_Edit instance is created
                ' and kept in G_Form_fm_Photo_Edit, so the two names share a form type but keep
                ' separate globals.
                Case "fm_Photo_Edit"
                    Dim fm_Photo_Edit_フォーム As New fm_Paint_Edit
                    G_Form_fm_Photo_Edit = fm_Photo_Edit_フォーム
                    Call 画面OPEN(L_Form, fm_Photo_Edit_フォーム, "単独フォーム")
                Case "fm_Edit"
                    Dim fm_Edit_フォーム As New fm_Edit
                    G_Form_fm_Edit = fm_Edit_フォーム
                    Call 画面OPEN(L_Form, fm_Edit_フォーム, "単独フォーム")
                ' Likewise fm_Photo_Read opens a fm_File instance, kept in G_Form_fm_Photo_Read,
                ' and sets the same G_fm_File_SW switch as fm_File.
                Case "fm_Photo_Read"
                    Dim fm_Photo_Read_フォーム As New fm_File
                    G_Form_fm_Photo_Read = fm_Photo_Read_フォーム
                    G_fm_File_SW = "ON"
                    Call 画面OPEN(L_Form, fm_Photo_Read_フォーム, "単独フォーム")

                ' The three explanation screens open modeless, so the screen that asked for help
                ' stays usable while help is shown.
                Case "FZ_説明入力"
                    Dim FZ_説明入力_フォーム As New FZ_説明入力
                    G_Form_FZ_説明入力 = FZ_説明入力_フォーム
                    Call 画面OPEN(L_Form, FZ_説明入力_フォーム, "単独フォーム")
                Case "FZ_説明表示"
                    Dim FZ_説明表示_フォーム As New FZ_説明表示
                    G_Form_FZ_説明表示 = FZ_説明表示_フォーム
                    Call 画面OPEN(L_Form, FZ_説明表示_フォーム, "単独フォーム")
                Case "FZ_説明表示_Help"
                    Dim FZ_説明表示_Help_フォーム As New FZ_説明表示_Help
                    G_Form_FZ_説明表示_Help = FZ_説明表示_Help_フォーム
                    Call 画面OPEN(L_Form, FZ_説明表示_Help_フォーム, "単独フォーム")

                Case "F_データ種類登録"
                    Dim F_データ種類登録_フォーム As New F_データ種類登録
                    G_Form_F_データ種類登録 = F_データ種類登録_フォーム
                    Call 画面OPEN(L_Form, F_データ種類登録_フォーム, "単独フォーム")


                ' F_照会_Tree, F_楽器練習_楽譜01, F_楽器練習_楽譜02 and the three F_コード譜 screens open as
                ' maximized MDI children of FA_メインメニュー rather than as separate windows.
                Case "F_照会_Tree"
                    Dim F_照会_Tree_フォーム As New F_照会_Tree
                    G_Form_F_照会_Tree = F_照会_Tree_フォーム
                    Call 画面OPEN(L_Form, F_照会_Tree_フォーム, "子フォーム最大")

                Case "F_分類登録"
                    Dim F_分類登録_フォーム As New F_分類登録
                    G_Form_F_分類登録 = F_分類登録_フォーム
                    Call 画面OPEN(L_Form, F_分類登録_フォーム, "単独フォーム")

                ' F_アイコン選択, F_分類選択 and F_データ種類選択 are modal and owned by FA_メインメニュー. The caller's
                ' code after GS_画面OPEN therefore runs only once the selection window has closed,
                ' and can read what was chosen there.
                Case "F_アイコン選択"
                    Dim F_アイコン選択_フォーム As New F_アイコン選択
                    G_Form_F_アイコン選択 = F_アイコン選択_フォーム
                    Call 画面OPEN(L_Form, F_アイコン選択_フォーム, "単独フォームモーダル")

                Case "F_分類選択"
                    Dim F_分類選択_フォーム As New F_分類選択
                    G_Form_F_分類選択 = F_分類選択_フォーム
                    Call 画面OPEN(L_Form, F_分類選択_フォーム, "単独フォームモーダル")

                Case "F_データ種類選択"
                    Dim F_データ種類選択_フォーム As New F_データ種類選択
                    G_Form_F_データ種類選択 = F_データ種類選択_フォーム
                    Call 画面OPEN(L_Form, F_データ種類選択_フォーム, "単独フォームモーダル")

                Case "fm_Scan"
                    Dim fm_Scan_フォーム As New fm_Scan
                    G_Form_fm_Scan = fm_Scan_フォーム
                    Call 画面OPEN(L_Form, fm_Scan_フォーム, "単独フォーム")

                Case "fm_Scan_並び替え"
                    Dim fm_Scan_並び替え_フォーム As New fm_Scan_並び替え
                    G_Form_fm_Scan_並び替え = fm_Scan_並び替え_フォーム
                    Call 画面OPEN(L_Form, fm_Scan_並び替え_フォーム, "単独フォーム")

                ' The following bulk screens are modal too, so while one is open the other windows
                ' of the application cannot take input.
                Case "F_分類_データ種類_備考一括変更"
                    Dim F_分類_データ種類_備考一括変更_フォーム As New F_分類_データ種類_備考一括変更
                    G_Form_F_分類_データ種類_備考一括変更 = F_分類_データ種類_備考一括変更_フォーム
                    Call 画面OPEN(L_Form, F_分類_データ種類_備考一括変更_フォーム, "単独フォームモーダル")

                Case "F_保管場所_フォルダ一括変更"
                    Dim F_保管場所_フォルダ一括変更_フォーム As New F_保管場所_フォルダ一括変更
                    G_Form_F_保管場所_フォルダ一括変更 = F_保管場所_フォルダ一括変更_フォーム
                    Call 画面OPEN(L_Form, F_保管場所_フォルダ一括変更_フォーム, "単独フォームモーダル")
                Case "F_フォルダ一括登録"
                    Dim F_フォルダ一括登録_フォーム As New F_フォルダ一括登録
                    G_Form_F_フォルダ一括登録 = F_フォルダ一括登録_フォーム
                    Call 画面OPEN(L_Form, F_フォルダ一括登録_フォーム, "単独フォームモーダル")
                Case "F_分類毎登録解除"
                    Dim F_分類毎登録解除_フォーム As New F_分類毎登録解除
                    G_Form_F_分類毎登録解除 = F_分類毎登録解除_フォーム
                    Call 画面OPEN(L_Form, F_分類毎登録解除_フォーム, "単独フォームモーダル")
                Case "F_楽器練習_楽譜01"
                    Dim F_楽器練習_楽譜01_フォーム As New F_楽器練習_楽譜01
                    G_Form_F_楽器練習_楽譜01 = F_楽器練習_楽譜01_フォーム
                    Call 画面OPEN(L_Form, F_楽器練習_楽譜01_フォーム, "子フォーム最大")
                Case "F_楽器練習_楽譜02"
                    Dim F_楽器練習_楽譜02_フォーム As New F_楽器練習_楽譜02
                    G_Form_F_楽器練習_楽譜02 = F_楽器練習_楽譜02_フォーム
                    Call 画面OPEN(L_Form, F_楽器練習_楽譜02_フォーム, "子フォーム最大")
                ' F_環境設定 gets here only after 画面状況_チェック_単独起動 found no other counted screen open,
                ' or when G_初期_環境設定 is "ON"; it then runs modal.
                Case "F_環境設定"
                    Dim F_環境設定_フォーム As New F_環境設定
                    G_Form_F_環境設定 = F_環境設定_フォーム
                    Call 画面OPEN(L_Form, F_環境設定_フォーム, "単独フォームモーダル")

                Case "F_音源_楽譜_登録"
                    Dim F_音源_楽譜_登録_フォーム As New F_音源_楽譜_登録
                    G_Form_F_音源_楽譜_登録 = F_音源_楽譜_登録_フォーム
                    Call 画面OPEN(L_Form, F_音源_楽譜_登録_フォーム, "単独フォームモーダル")

                Case "FX_初回起動エラー"
                    Dim FX_初回起動エラー_フォーム As New FX_初回起動エラー
                    G_Form_FX_初回起動エラー = FX_初回起動エラー_フォーム
                    Call 画面OPEN(L_Form, FX_初回起動エラー_フォーム, "単独フォームモーダル")
                Case "FZ_処理状況"
                    Dim FZ_処理状況_フォーム As New FZ_処理状況
                    G_Form_FZ_処理状況 = FZ_処理状況_フォーム
                    Call 画面OPEN(L_Form, FZ_処理状況_フォーム, "単独フォームモーダル")
                Case "FZ_使用許諾契約書_表示"
                    Dim FZ_使用許諾契約書_表示_フォーム As New FZ_使用許諾契約書_表示
                    G_Form_FZ_使用許諾契約書_表示 = FZ_使用許諾契約書_表示_フォーム
                    Call 画面OPEN(L_Form, FZ_使用許諾契約書_表示_フォーム, "単独フォームモーダル")
                Case "FZ_使用許諾契約書"
                    Dim FZ_使用許諾契約書_フォーム As New FZ_使用許諾契約書
                    G_Form_FZ_使用許諾契約書 = FZ_使用許諾契約書_フォーム
                    Call 画面OPEN(L_Form, FZ_使用許諾契約書_フォーム, "単独フォームモーダル")
                Case "F_ご注文"
                    Dim F_ご注文_フォーム As New F_ご注文
                    G_Form_F_ご注文 = F_ご注文_フォーム
                    Call 画面OPEN(L_Form, F_ご注文_フォーム, "単独フォームモーダル")
                ' F_バックアップ and F_復元 are gated by the same exclusive-launch rule before this modal
                ' open.
                Case "F_バックアップ"
                    Dim F_バックアップ_フォーム As New F_バックアップ
                    G_Form_F_バックアップ = F_バックアップ_フォーム
                    Call 画面OPEN(L_Form, F_バックアップ_フォーム, "単独フォームモーダル")
                Case "F_復元"
                    Dim F_復元_フォーム As New F_復元
                    G_Form_F_復元 = F_復元_フォーム
                    Call 画面OPEN(L_Form, F_復元_フォーム, "単独フォームモーダル")
                Case "F_パスワード"
                    Dim F_パスワード_フォーム As New F_パスワード
                    G_Form_F_パスワード = F_パスワード_フォーム
                    Call 画面OPEN(L_Form, F_パスワード_フォーム, "単独フォームモーダル")
                ' The two FZ_システム変更履歴 screens open modeless, unlike the modal screens around them.
                Case "FZ_システム変更履歴登録"
                    Dim FZ_システム変更履歴登録_フォーム As New FZ_システム変更履歴登録
                    G_Form_FZ_システム変更履歴登録 = FZ_システム変更履歴登録_フォーム
                    Call 画面OPEN(L_Form, FZ_システム変更履歴登録_フォーム, "単独フォーム")
                Case "FZ_システム変更履歴表示"
                    Dim FZ_システム変更履歴表示_フォーム As New FZ_システム変更履歴表示
                    G_Form_FZ_システム変更履歴表示 = FZ_システム変更履歴表示_フォーム
                    Call 画面OPEN(L_Form, FZ_システム変更履歴表示_フォーム, "単独フォーム")

                Case "FP_カレンダー入力"
                    Dim FP_カレンダー入力_フォーム As New FP_カレンダー入力
                    G_Form_FP_カレンダー入力 = FP_カレンダー入力_フォーム
                    Call 画面OPEN(L_Form, FP_カレンダー入力_フォーム, "単独フォームモーダル")

                Case "F_コード譜入力"
                    Dim F_コード譜入力_フォーム As New F_コード譜入力
                    G_Form_F_コード譜入力 = F_コード譜入力_フォーム
                    Call 画面OPEN(L_Form, F_コード譜入力_フォーム, "子フォーム最大")
                Case "F_コード譜登録"
                    Dim F_コード譜登録_フォーム As New F_コード譜登録
                    G_Form_F_コード譜登録 = F_コード譜登録_フォーム
                    Call 画面OPEN(L_Form, F_コード譜登録_フォーム, "子フォーム最大")
                Case "F_コード譜表示"
                    Dim F_コード譜表示_フォーム As New F_コード譜表示
                    G_Form_F_コード譜表示 = F_コード譜表示_フォーム
                    Call 画面OPEN(L_Form, F_コード譜表示_フォーム, "子フォーム最大")

                ' Unknown names end here silently; 画面OPEN's own error message covers only an
                ' unknown display mode, not an unknown form name.
                Case Else

            End Select

        Catch ex As System.Exception
            GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, "GS_画面OPEN", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Sub

    ''' <summary>
    ''' Shows an already created form in one of twelve display modes named by L_処理. A form opens
    ''' modeless, modal through ShowDialog with FA_メインメニュー as owner, or as an MDI child of
    ''' FA_メインメニュー, each optionally maximized and optionally TopMost. Every mode first sets the wait
    ''' cursor. An unrecognised mode restores the default cursor and reports through GS_ERRMSG
    ''' without showing the form.
    ''' </summary>
    Private Sub 画面OPEN(ByVal L_Form_Main As System.Windows.Forms.Form, ByVal L_Form As System.Windows.Forms.Form, ByVal L_処理 As String)

        '************************************************************************************************
        '* 機能      : 画面OPEN
        '*
        '* 返り値    : なし
        '************************************************************************************************
        Try

            Select Case L_処理

                Case "単独フォーム"
                    ' The wait cursor is set just before the form is shown, so it covers the time
                    ' the new form takes to appear.
                    System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
                    L_Form.TopMost = False
                    ' TopMost is assigned in every branch, False for the plain modes and True for
                    ' the トップ modes.
                    L_Form.Show()

                Case "単独フォーム最大"
                    System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
                    L_Form.TopMost = False
                    L_Form.Show()
                    L_Form.WindowState = FormWindowState.Maximized

                ' ShowDialog blocks until the dialog closes; control returns to GS_画面OPEN and its
                ' caller only then.
                Case "単独フォームモーダル"
                    System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
                    L_Form.TopMost = False
                    L_Form.ShowDialog(FA_メインメニュー)

                Case "単独フォームモーダル最大"
                    System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
                    L_Form.TopMost = False
                    L_Form.ShowDialog(FA_メインメニュー)
                    L_Form.WindowState = FormWindowState.Maximized

                Case "子フォーム"
                    System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
                    L_Form.TopMost = False
                    ' MdiParent is assigned before Show so the form opens inside the main menu's
                    ' client area; the framework rejects a parent that is not an MDI container.
                    L_Form.MdiParent = FA_メインメニュー
                    L_Form.Show()

                Case "子フォーム最大"
                    System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
                    L_Form.TopMost = False
                    L_Form.MdiParent = FA_メインメニュー
                    L_Form.Show()
                    ' For the maximized modes the form is shown first and its WindowState changed
                    ' afterwards.
                    L_Form.WindowState = FormWindowState.Maximized

                Case "単独フォームトップ"
                    System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
                    ' The トップ modes differ from their plain counterparts only in TopMost = True,
                    ' which keeps the window above non-topmost windows.
                    L_Form.TopMost = True
                    L_Form.Show()

                Case "単独フォーム最大トップ"
                    System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
                    L_Form.TopMost = True
                    L_Form.Show()
                    L_Form.WindowState = FormWindowState.Maximized

                Case "単独フォームモーダルトップ"
                    System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
                    L_Form.TopMost = True
                    L_Form.ShowDialog(FA_メインメニュー)

                Case "単独フォームモーダル最大トップ"
                    System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
                    L_Form.TopMost = True
                    L_Form.ShowDialog(FA_メインメニュー)
                    L_Form.WindowState = FormWindowState.Maximized

                Case "子フォームトップ"
                    System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
                    L_Form.TopMost = True
                    L_Form.MdiParent = FA_メインメニュー
                    L_Form.Show()

                Case "子フォーム最大トップ"
                    System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
                    L_Form.TopMost = True
                    L_Form.MdiParent = FA_メインメニュー
                    L_Form.Show()
                    L_Form.WindowState = FormWindowState.Maximized

                ' Any other L_処理 value, for example a misspelled mode, opens nothing: the cursor
                ' returns to default and GS_ERRMSG reports a form launch error.
                Case Else
                    System.Windows.Forms.Cursor.Current = Cursors.Default
                    Call GS_ERRMSG("画面OPEN", "フォーム起動エラー")
            End Select

        Catch ex As System.Exception
            GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, "画面OPEN", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Sub
    ''' <summary>
    ''' Returns "OK" or "ERR" for launching L_Form_Name. It first rebuilds the shared G_Open_* flags
    ''' from scratch, a reset and then one set per open form, so afterwards they describe the
    ''' windows open at that moment. It then defers to 画面状況_チェック_単独起動. A second copy of an already
    ''' open form is not refused here; GS_画面OPEN avoids that by activating the open one through
    ''' GF_画面Activate処理.
    ''' </summary>
    Public Function GF_起動フォーム_チェック(ByVal L_Form_Name As String) As String

        '************************************************************************************************
        '* 機能      : 指定された起動フォーム名称が２重起動になるか調べる
        '*
        '* 返り値    : "OK" 、 "ERR"
        '*
        '* 機能説明  : 同じフォームは二重に起動しない
        '*
        '------------------------------------------------------------------------------------------------
        '* 作成日    : 2016.3.15
        '************************************************************************************************
        Dim L_画面数_数 As Integer
        Try

            ' The default is "OK". The reset is needed because 画面状況_セット only ever sets flags to
            ' True; without it, a form closed since the last scan would still read as open.
            GF_起動フォーム_チェック = "OK"

            画面状況_リセット()

            '開いている画面を検索して画面_状況で判断
            For L_画面数_数 = 0 To (System.Windows.Forms.Application.OpenForms.Count - 1)

                画面状況_セット(System.Windows.Forms.Application.OpenForms.Item(L_画面数_数).Name)

            Next L_画面数_数

            '同じフォームか？
            If 画面状況_チェック_単独起動(L_Form_Name) = "ERR" Then
                ' Only the exclusive-launch rule can turn the result into "ERR" outside the
                ' exception handler.
                GF_起動フォーム_チェック = "ERR"
                Exit Function
            End If

            Exit Function

        Catch ex As System.Exception
            GS_Cursors_Default()
            ' A failure during the scan is reported as "ERR", which makes GS_画面OPEN and the help
            ' launchers abandon the launch.
            GF_起動フォーム_チェック = "ERR"
            System.Windows.Forms.MessageBox.Show(ex.Message, "GF_起動フォーム_チェック", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Function
    ''' <summary>
    ''' Public form of the same rescan: clears every G_Open_* flag, then marks each form currently
    ''' in Application.OpenForms by its Name. Within this module the flags change only during such a
    ''' rescan, so code that reads them should call this first.
    ''' </summary>
    Public Sub GS_画面状況_検索()

        '************************************************************************************************
        '* 機能      : 開いている画面を検索して画面_状況で判断
        '*
        '* 返り値    : なし
        '*
        '------------------------------------------------------------------------------------------------
        '* 作成日    : 2015.08.17
        '************************************************************************************************
        Dim L_画面数_数 As Integer
        ' Every open form is passed to 画面状況_セット; forms that are not tracked screens, such as
        ' FA_メインメニュー, are ignored there.
        Try

            画面状況_リセット()

            '開いている画面を検索して画面_状況で判断
            For L_画面数_数 = 0 To (System.Windows.Forms.Application.OpenForms.Count - 1)

                画面状況_セット(System.Windows.Forms.Application.OpenForms.Item(L_画面数_数).Name)

            Next L_画面数_数

            Exit Sub

        Catch ex As System.Exception
            GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, "GS_画面状況_検索", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try


    End Sub
    ''' <summary>
    ''' Sets every tracked G_Open_* flag to False. There is one flag here for each screen name
    ''' handled by 画面状況_セット. A new screen needs a flag here, a Case there and Cases in the query
    ''' functions, otherwise it never reads as open.
    ''' </summary>
    Private Sub 画面状況_リセット()

        '************************************************************************************************
        '* 機能      : 画面の起動状況をすべて未起動にする
        '*
        '* 返り値    : なし
        '*
        '------------------------------------------------------------------------------------------------
        '* 作成日    : 2015.08.17
        '************************************************************************************************

        Try

            G_Open_F_AboutBox = False
            G_Open_fm_Scan_Disp = False
            G_Open_fm_Disp = False
            G_Open_fm_File = False
            G_Open_fm_Paint = False
            G_Open_fm_Paint_Edit = False
            G_Open_fm_Photo_Edit = False
            G_Open_fm_Edit = False

            G_Open_fm_Photo_Read = False
            G_Open_FZ_説明入力 = False
            G_Open_FZ_説明表示 = False
            G_Open_FZ_説明表示_Help = False
            G_Open_F_データ種類登録 = False
            G_Open_F_照会_Tree = False
            G_Open_F_分類登録 = False
            G_Open_F_アイコン選択 = False
            G_Open_F_分類選択 = False
            G_Open_F_データ種類選択 = False
            G_Open_fm_Scan = False
            G_Open_fm_Scan_並び替え = False
            G_Open_F_分類_データ種類_備考一括変更 = False
            G_Open_F_保管場所_フォルダ一括変更 = False
            G_Open_F_フォルダ一括登録 = False
            G_Open_F_分類毎登録解除 = False
            G_Open_F_楽器練習_楽譜01 = False
            G_Open_F_楽器練習_楽譜02 = False
            G_Open_F_環境設定 = False
            G_Open_F_音源_楽譜_登録 = False
            G_Open_FX_初回起動エラー = False
            G_Open_FZ_処理状況 = False
            G_Open_FZ_使用許諾契約書_表示 = False
            G_Open_FZ_使用許諾契約書 = False
            G_Open_F_ご注文 = False
            G_Open_F_バックアップ = False
            G_Open_F_復元 = False
            G_Open_F_パスワード = False
            G_Open_FZ_システム変更履歴登録 = False
            G_Open_FZ_システム変更履歴表示 = False
            G_Open_FP_カレンダー入力 = False
            G_Open_F_コード譜入力 = False
            G_Open_F_コード譜登録 = False
            G_Open_F_コード譜表示 = False

        Catch ex As System.Exception
            GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, "画面状況_リセット", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try


    End Sub

    ''' <summary>
    ''' Marks one screen as open by its form Name. Names outside the list, including FA_メインメニュー,
    ''' fall into the empty Case Else and change nothing. The first matching Case is the only one
    ''' that runs.
    ''' </summary>
    Private Sub 画面状況_セット(ByVal L_Form_Name As String)

        '************************************************************************************************
        '* 機能      : 指定された画面を起動中にする
        '*
        '* 返り値    : なし
        '*
        '------------------------------------------------------------------------------------------------
        '* 作成日    : 2015.08.17
        '************************************************************************************************

        Try
            Select Case L_Form_Name
                Case "F_AboutBox"
                    G_Open_F_AboutBox = True
                Case "fm_Scan_Disp"
                    G_Open_fm_Scan_Disp = True

                Case "fm_Disp"
                    G_Open_fm_Disp = True
                Case "fm_File"
                    G_Open_fm_File = True

                Case "fm_Paint"
                    G_Open_fm_Paint = True
                Case "fm_Paint_Edit"
                    G_Open_fm_Paint_Edit = True
                Case "fm_Photo_Edit"
                    G_Open_fm_Photo_Edit = True
                Case "fm_Edit"
                    G_Open_fm_Edit = True

                Case "fm_Photo_Read"
                    G_Open_fm_Photo_Read = True

                Case "FZ_説明入力"
                    G_Open_FZ_説明入力 = True
                Case "FZ_説明表示"
                    G_Open_FZ_説明表示 = True
                Case "FZ_説明表示_Help"
                    G_Open_FZ_説明表示_Help = True

                Case "F_ご注文"
                    G_Open_F_ご注文 = True

                Case "F_データ種類登録"
                    G_Open_F_データ種類登録 = True
                Case "F_照会_Tree"
                    G_Open_F_照会_Tree = True
                Case "F_分類登録"
                    G_Open_F_分類登録 = True

                Case "F_アイコン選択"
                    G_Open_F_アイコン選択 = True
                Case "F_分類選択"
                    G_Open_F_分類選択 = True

                Case "F_データ種類選択"
                    G_Open_F_データ種類選択 = True

                Case "fm_Scan"
                    G_Open_fm_Scan = True
                Case "fm_Scan_並び替え"
                    G_Open_fm_Scan_並び替え = True

                Case "F_分類_データ種類_備考一括変更"
                    G_Open_F_分類_データ種類_備考一括変更 = True

                Case "F_保管場所_フォルダ一括変更"
                    G_Open_F_保管場所_フォルダ一括変更 = True

                Case "F_フォルダ一括登録"
                    G_Open_F_フォルダ一括登録 = True

                Case "F_分類毎登録解除"
                    G_Open_F_分類毎登録解除 = True

                Case "F_楽器練習_楽譜01"
                    G_Open_F_楽器練習_楽譜01 = True

                Case "F_楽器練習_楽譜02"
                    G_Open_F_楽器練習_楽譜02 = True

                Case "F_環境設定"
                    G_Open_F_環境設定 = True
                Case "F_音源_楽譜_登録"
                    G_Open_F_音源_楽譜_登録 = True
                Case "FX_初回起動エラー"
                    G_Open_FX_初回起動エラー = True
                Case "FZ_処理状況"
                    G_Open_FZ_処理状況 = True
                Case "FZ_使用許諾契約書_表示"
                    G_Open_FZ_使用許諾契約書_表示 = True
                Case "FZ_使用許諾契約書"
                    G_Open_FZ_使用許諾契約書 = True

                Case "F_ご注文"
                    G_Open_F_ご注文 = True

                Case "F_バックアップ"
                    G_Open_F_バックアップ = True
                Case "F_復元"
                    G_Open_F_復元 = True
                Case "F_パスワード"
                    G_Open_F_パスワード = True
                Case "FZ_システム変更履歴登録"
                    G_Open_FZ_システム変更履歴登録 = True
                Case "FZ_システム変更履歴表示"
                    G_Open_FZ_システム変更履歴表示 = True

                Case "FP_カレンダー入力"
                    G_Open_FP_カレンダー入力 = True
                Case "F_コード譜入力"
                    G_Open_F_コード譜入力 = True
                Case "F_コード譜登録"
                    G_Open_F_コード譜登録 = True
                Case "F_コード譜表示"
                    G_Open_F_コード譜表示 = True

                Case Else

            End Select

        Catch ex As System.Exception
            GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, "画面状況_セット", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Sub
    ''' <summary>
    ''' Returns "起動" after bringing the named screen to the front when it is already open. It
    ''' returns "起動無し" when the screen is not open or the name is not listed, and "ERR" if the
    ''' rescan or Activate throws. Open state comes from a fresh scan of Application.OpenForms, but
    ''' Activate is called on the G_Form_* reference that GS_画面OPEN stored. Both must refer to the
    ''' same window for the activation to reach it.
    ''' </summary>
    Public Function GF_画面Activate処理(ByVal L_Form_Name As String) As String

        '************************************************************************************************
        '* 機能      : 指定された画面がActivate出来れば実行(既に起動中)
        '*
        '* 返り値    : "起動"、"起動無し"、"ERR"
        '*
        '------------------------------------------------------------------------------------------------
        '* 作成日    : 2015.08.17
        '************************************************************************************************
        Try

            ' Rescans first, so a form closed since the previous call is not reported as open.
            GS_画面状況_検索()

            ' Default result; only a matching open flag changes it to "起動".
            GF_画面Activate処理 = "起動無し"

            Select Case L_Form_Name

                Case "F_AboutBox"
                    If G_Open_F_AboutBox = True Then
                        G_Form_F_AboutBox.Activate()
                        GF_画面Activate処理 = "起動"
                    End If
                Case "fm_Scan_Disp"
                    If G_Open_fm_Scan_Disp = True Then
                        G_Form_fm_Scan_Disp.Activate()
                        GF_画面Activate処理 = "起動"
                    End If
                Case "fm_Disp"
                    If G_Open_fm_Disp = True Then
                        G_Form_fm_Disp.Activate()
                        GF_画面Activate処理 = "起動"
                    End If
                Case "fm_File"
                    If G_Open_fm_File = True Then
                        G_Form_fm_File.Activate()
                        GF_画面Activate処理 = "起動"
                    End If
                Case "fm_Paint"
                    If G_Open_fm_Paint = True Then
                        G_Form_fm_Paint.Activate()
                        GF_画面Activate処理 = "起動"
                    End If
                Case "fm_Paint_Edit"
                    If G_Open_fm_Paint_Edit = True Then
                        G_Form_fm_Paint_Edit.Activate()
                        GF_画面Activate処理 = "起動"
                    End If
                Case "fm_Photo_Edit"
                    ' fm_Photo_Edit and fm_Photo_Read are tested by their own flags and globals
                    ' even though GS_画面OPEN builds them from the fm_Paint_Edit and fm_File
                    ' classes.
                    If G_Open_fm_Photo_Edit = True Then
                        G_Form_fm_Photo_Edit.Activate()
                        GF_画面Activate処理 = "起動"
                    End If
                Case "fm_Edit"
                    If G_Open_fm_Edit = True Then
                        G_Form_fm_Edit.Activate()
                        GF_画面Activate処理 = "起動"
                    End If
                Case "fm_Photo_Read"
                    If G_Open_fm_Photo_Read = True Then
                        G_Form_fm_Photo_Read.Activate()
                        GF_画面Activate処理 = "起動"
                    End If

                Case "FZ_説明入力"
                    If G_Open_FZ_説明入力 = True Then
                        G_Form_FZ_説明入力.Activate()
                        GF_画面Activate処理 = "起動"
                    End If
                Case "FZ_説明表示"
                    If G_Open_FZ_説明表示 = True Then
                        G_Form_FZ_説明表示.Activate()
                        GF_画面Activate処理 = "起動"
                    End If
                Case "FZ_説明表示_Help"
                    If G_Open_FZ_説明表示_Help = True Then
                        G_Form_FZ_説明表示_Help.Activate()
                        GF_画面Activate処理 = "起動"
                    End If

                Case "F_データ種類登録"
                    If G_Open_F_データ種類登録 = True Then
                        G_Form_F_データ種類登録.Activate()
                        GF_画面Activate処理 = "起動"
                    End If
                Case "F_照会_Tree"
                    If G_Open_F_照会_Tree = True Then
                        G_Form_F_照会_Tree.Activate()
                        GF_画面Activate処理 = "起動"
                    End If
                Case "F_分類登録"
                    If G_Open_F_分類登録 = True Then
                        G_Form_F_分類登録.Activate()
                        GF_画面Activate処理 = "起動"
                    End If

                Case "F_アイコン選択"
                    If G_Open_F_アイコン選択 = True Then
                        G_Form_F_アイコン選択.Activate()
                        GF_画面Activate処理 = "起動"
                    End If
                Case "F_分類選択"
                    If G_Open_F_分類選択 = True Then
                        G_Form_F_分類選択.Activate()
                        GF_画面Activate処理 = "起動"
                    End If

                Case "F_データ種類選択"
                    If G_Open_F_データ種類選択 = True Then
                        G_Form_F_データ種類選択.Activate()
                        GF_画面Activate処理 = "起動"
                    End If

                Case "fm_Scan"
                    If G_Open_fm_Scan = True Then
                        G_Form_fm_Scan.Activate()
                        GF_画面Activate処理 = "起動"
                    End If
                Case "fm_Scan_並び替え"
                    If G_Open_fm_Scan_並び替え = True Then
                        G_Form_fm_Scan_並び替え.Activate()
                        GF_画面Activate処理 = "起動"
                    End If

                Case "F_分類_データ種類_備考一括変更"
                    If G_Open_F_分類_データ種類_備考一括変更 = True Then
                        G_Form_F_分類_データ種類_備考一括変更.Activate()
                        GF_画面Activate処理 = "起動"
                    End If

                Case "F_保管場所_フォルダ一括変更"
                    If G_Open_F_保管場所_フォルダ一括変更 = True Then
                        G_Form_F_保管場所_フォルダ一括変更.Activate()
                        GF_画面Activate処理 = "起動"
                    End If
                Case "F_フォルダ一括登録"
                    If G_Open_F_フォルダ一括登録 = True Then
                        G_Form_F_フォルダ一括登録.Activate()
                        GF_画面Activate処理 = "起動"
                    End If

                Case "F_分類毎登録解除"
                    If G_Open_F_分類毎登録解除 = True Then
                        G_Form_F_分類毎登録解除.Activate()
                        GF_画面Activate処理 = "起動"
                    End If

                Case "F_楽器練習_楽譜01"
                    If G_Open_F_楽器練習_楽譜01 = True Then
                        G_Form_F_楽器練習_楽譜01.Activate()
                        GF_画面Activate処理 = "起動"
                    End If
                Case "F_楽器練習_楽譜02"
                    If G_Open_F_楽器練習_楽譜02 = True Then
                        G_Form_F_楽器練習_楽譜02.Activate()
                        GF_画面Activate処理 = "起動"
                    End If

                Case "F_環境設定"
                    If G_Open_F_環境設定 = True Then
                        G_Form_F_環境設定.Activate()
                        GF_画面Activate処理 = "起動"
                    End If
                Case "F_音源_楽譜_登録"
                    If G_Open_F_音源_楽譜_登録 = True Then
                        G_Form_F_音源_楽譜_登録.Activate()
                        GF_画面Activate処理 = "起動"
                    End If
                Case "FX_初回起動エラー"
                    If G_Open_FX_初回起動エラー = True Then
                        G_Form_FX_初回起動エラー.Activate()
                        GF_画面Activate処理 = "起動"
                    End If
                Case "FZ_処理状況"
                    If G_Open_FZ_処理状況 = True Then
                        G_Form_FZ_処理状況.Activate()
                        GF_画面Activate処理 = "起動"
                    End If
                Case "FZ_使用許諾契約書_表示"
                    If G_Open_FZ_使用許諾契約書_表示 = True Then
                        G_Form_FZ_使用許諾契約書_表示.Activate()
                        GF_画面Activate処理 = "起動"
                    End If

                Case "FZ_使用許諾契約書"
                    If G_Open_FZ_使用許諾契約書 = True Then
                        G_Form_FZ_使用許諾契約書.Activate()
                        GF_画面Activate処理 = "起動"
                    End If
                Case "F_ご注文"
                    If G_Open_F_ご注文 = True Then
                        G_Form_F_ご注文.Activate()
                        GF_画面Activate処理 = "起動"
                    End If

                Case "F_バックアップ"
                    If G_Open_F_バックアップ = True Then
                        G_Form_F_バックアップ.Activate()
                        GF_画面Activate処理 = "起動"
                    End If
                Case "F_復元"
                    If G_Open_F_復元 = True Then
                        G_Form_F_復元.Activate()
                        GF_画面Activate処理 = "起動"
                    End If
                Case "F_パスワード"
                    If G_Open_F_パスワード = True Then
                        G_Form_F_パスワード.Activate()
                        GF_画面Activate処理 = "起動"
                    End If
                Case "FZ_システム変更履歴登録"
                    If G_Open_FZ_システム変更履歴登録 = True Then
                        G_Form_FZ_システム変更履歴登録.Activate()
                        GF_画面Activate処理 = "起動"
                    End If
                Case "FZ_システム変更履歴表示"
                    If G_Open_FZ_システム変更履歴表示 = True Then
                        G_Form_FZ_システム変更履歴表示.Activate()
                        GF_画面Activate処理 = "起動"
                    End If

                Case "FP_カレンダー入力"
                    If G_Open_FP_カレンダー入力 = True Then
                        G_Form_FP_カレンダー入力.Activate()
                        GF_画面Activate処理 = "起動"
                    End If

                Case "F_コード譜入力"
                    If G_Open_F_コード譜入力 = True Then
                        G_Form_F_コード譜入力.Activate()
                        GF_画面Activate処理 = "起動"
                    End If
                Case "F_コード譜登録"
                    If G_Open_F_コード譜登録 = True Then
                        G_Form_F_コード譜登録.Activate()
                        GF_画面Activate処理 = "起動"
                    End If
                Case "F_コード譜表示"
                    If G_Open_F_コード譜表示 = True Then
                        G_Form_F_コード譜表示.Activate()
                        GF_画面Activate処理 = "起動"
                    End If

                Case Else

            End Select

            Exit Function

        Catch ex As System.Exception
            ' On failure "ERR" is returned, and GS_画面OPEN then stops without opening a new
            ' instance.
            GF_画面Activate処理 = "ERR"

            GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, "GF_画面Activate処理", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Function

    ''' <summary>
    ''' Checks a small set of screens for a second launch. When such a screen is already open, it
    ''' reports this through GS_ERRMSG and returns "ERR". Only F_AboutBox, the image screens and the
    ''' three explanation screens are checked; every other name falls into Case Else and yields
    ''' "OK".
    ''' </summary>
    Public Function GF_画面状況_チェック_２重起動(ByVal L_Form_Name As String) As String

        '************************************************************************************************
        '* 機能      : 指定された画面が起動するか調べる
        '*
        '* 返り値    : "OK" 、 "ERR"
        '*
        '* 機能説明  : 二重起動にならないため
        '*
        '------------------------------------------------------------------------------------------------
        '* 作成日    : 2015.08.17
        '************************************************************************************************
        Try

            ' Called for its flag refresh; its own "OK"/"ERR" result is discarded. For F_環境設定,
            ' F_バックアップ or F_復元 with other screens open, it still shows its own message first.
            GF_起動フォーム_チェック(L_Form_Name)

            GF_画面状況_チェック_２重起動 = "OK"

            Select Case L_Form_Name

                Case "F_AboutBox"
                    If G_Open_F_AboutBox = True Then
                        Call GS_ERRMSG("GF_画面状況_チェック_２重起動", "バージョン情報は既に起動しています。")
                        GF_画面状況_チェック_２重起動 = "ERR"
                    End If
                    ' Each handled case returns at once with "OK" or "ERR"; the Exit Function
                    ' below is reached only for unlisted names, which keep the "OK" set above.
                    Return GF_画面状況_チェック_２重起動

                Case "fm_Scan_Disp"
                    If G_Open_fm_Scan_Disp = True Then
                        Call GS_ERRMSG("GF_画面状況_チェック_２重起動", "画像表示(Scan_Disp)は既に起動しています。")
                        GF_画面状況_チェック_２重起動 = "ERR"
                    End If
                    Return GF_画面状況_チェック_２重起動

                Case "fm_Disp"
                    If G_Open_fm_Disp = True Then
                        Call GS_ERRMSG("GF_画面状況_チェック_２重起動", "画像表示(Disp)は既に起動しています。")
                        GF_画面状況_チェック_２重起動 = "ERR"
                    End If
                    Return GF_画面状況_チェック_２重起動

                Case "fm_File"
                    If G_Open_fm_File = True Then
                        Call GS_ERRMSG("GF_画面状況_チェック_２重起動", "画像ファイル読込(fm_File)は既に起動しています。")
                        GF_画面状況_チェック_２重起動 = "ERR"
                    End If
                    Return GF_画面状況_チェック_２重起動

                Case "fm_Paint"
                    If G_Open_fm_Paint = True Then
                        Call GS_ERRMSG("GF_画面状況_チェック_２重起動", "画像編集(Paint)は既に起動しています。")
                        GF_画面状況_チェック_２重起動 = "ERR"
                    End If
                    Return GF_画面状況_チェック_２重起動

                Case "fm_Paint_Edit"
                    If G_Open_fm_Paint_Edit = True Then
                        Call GS_ERRMSG("GF_画面状況_チェック_２重起動", "画像編集(Paint)は既に起動しています。")
                        GF_画面状況_チェック_２重起動 = "ERR"
                    End If
                    Return GF_画面状況_チェック_２重起動

                Case "fm_Photo_Edit"
                    If G_Open_fm_Photo_Edit = True Then
                        Call GS_ERRMSG("GF_画面状況_チェック_２重起動", "画像加工(Photo_Edit)は既に起動しています。")
                        GF_画面状況_チェック_２重起動 = "ERR"
                    End If
                    Return GF_画面状況_チェック_２重起動
                Case "fm_Edit"
                    If G_Open_fm_Edit = True Then
                        Call GS_ERRMSG("GF_画面状況_チェック_２重起動", "画像加工(Photo_Edit)は既に起動しています。")
                        GF_画面状況_チェック_２重起動 = "ERR"
                    End If
                    Return GF_画面状況_チェック_２重起動

                Case "fm_Photo_Read"
                    If G_Open_fm_Photo_Read = True Then
                        Call GS_ERRMSG("GF_画面状況_チェック_２重起動", "画像読込(Photo_Read)は既に起動しています。")
                        GF_画面状況_チェック_２重起動 = "ERR"
                    End If
                    Return GF_画面状況_チェック_２重起動

                Case "FZ_説明入力"
                    If G_Open_FZ_説明入力 = True Then
                        Call GS_ERRMSG("GF_画面状況_チェック_２重起動", "説明入力は既に起動しています。")
                        GF_画面状況_チェック_２重起動 = "ERR"
                    End If
                    Return GF_画面状況_チェック_２重起動
                Case "FZ_説明表示"
                    If G_Open_FZ_説明表示 = True Then
                        Call GS_ERRMSG("GF_画面状況_チェック_２重起動", "説明表示は既に起動しています。")
                        GF_画面状況_チェック_２重起動 = "ERR"
                    End If
                    Return GF_画面状況_チェック_２重起動
                Case "FZ_説明表示_Help"
                    If G_Open_FZ_説明表示_Help = True Then
                        Call GS_ERRMSG("GF_画面状況_チェック_２重起動", "説明表示は既に起動しています。")
                        GF_画面状況_チェック_２重起動 = "ERR"
                    End If
                    Return GF_画面状況_チェック_２重起動

                Case Else

            End Select

            Exit Function

        Catch ex As System.Exception
            ' An exception during the check also yields "ERR".
            GF_画面状況_チェック_２重起動 = "ERR"

            GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, "GF_画面状況_チェック_２重起動", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Function

    ''' <summary>
    ''' Refreshes the shared G_Open_* flags through GS_画面状況_検索 and returns "OK", or "ERR" if the
    ''' rescan throws; the caller then reads whichever flags it needs.
    ''' </summary>
    Public Function GF_画面状況_チェック_画像処理起動(ByVal L_Form_Name As String) As String

        '************************************************************************************************
        '* 機能      : 開いている画面の状況を更新する
        '*
        '* 返り値    : "OK" 、 "ERR"
        '*
        '------------------------------------------------------------------------------------------------
        '* 作成日    : 2016.4.13
        '************************************************************************************************

        Try

            GS_画面状況_検索()

            GF_画面状況_チェック_画像処理起動 = "OK"

            Exit Function

        Catch ex As System.Exception
            GF_画面状況_チェック_画像処理起動 = "ERR"

            GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, "GF_画面状況_チェック_画像処理起動", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Function

    ''' <summary>
    ''' Returns the text after the first underscore found at character positions 2 through 10 of
    ''' L_Form_Name, checked in that order. "F_分類登録" has "_" at position 2 and gives "分類登録";
    ''' "FZ_説明表示" has it at 3 and gives "説明表示". A name like "Form1", with no underscore in those
    ''' positions, is returned unchanged.
    ''' </summary>
    Private Function 画面_TEXT抽出(ByVal L_Form_Name As String) As String

        '************************************************************************************************
        '* 機能      : 画面TITLEの前半を取り除く
        '*
        '* 返り値    : 画面TITLE
        '*
        '------------------------------------------------------------------------------------------------
        '* 作成日    : 2015.10.17
        '************************************************************************************************
        Try

            ' Only the first position holding "_" matters: "fm_Scan_Disp" has one at position 3,
            ' so the result is "Scan_Disp" and later underscores are kept. An underscore at
            ' position 1 is not looked for.
            If True = (Mid$(L_Form_Name, 2, 1) = "_") Then
                画面_TEXT抽出 = Mid$(L_Form_Name, 3, Len(L_Form_Name) - 2)
            ElseIf True = (Mid$(L_Form_Name, 3, 1) = "_") Then
                画面_TEXT抽出 = Mid$(L_Form_Name, 4, Len(L_Form_Name) - 3)
            ElseIf True = (Mid$(L_Form_Name, 4, 1) = "_") Then
                画面_TEXT抽出 = Mid$(L_Form_Name, 5, Len(L_Form_Name) - 4)
            ElseIf True = (Mid$(L_Form_Name, 5, 1) = "_") Then
                画面_TEXT抽出 = Mid$(L_Form_Name, 6, Len(L_Form_Name) - 5)
            ElseIf True = (Mid$(L_Form_Name, 6, 1) = "_") Then
                画面_TEXT抽出 = Mid$(L_Form_Name, 7, Len(L_Form_Name) - 6)
            ElseIf True = (Mid$(L_Form_Name, 7, 1) = "_") Then
                画面_TEXT抽出 = Mid$(L_Form_Name, 8, Len(L_Form_Name) - 7)
            ElseIf True = (Mid$(L_Form_Name, 8, 1) = "_") Then
                画面_TEXT抽出 = Mid$(L_Form_Name, 9, Len(L_Form_Name) - 8)
            ElseIf True = (Mid$(L_Form_Name, 9, 1) = "_") Then
                画面_TEXT抽出 = Mid$(L_Form_Name, 10, Len(L_Form_Name) - 9)
            ElseIf True = (Mid$(L_Form_Name, 10, 1) = "_") Then
                画面_TEXT抽出 = Mid$(L_Form_Name, 11, Len(L_Form_Name) - 10)
            Else
                画面_TEXT抽出 = L_Form_Name
            End If

        Catch ex As System.Exception
            画面_TEXT抽出 = L_Form_Name

            ' On an error the unchanged name is returned after the warning.
            GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, "画面_TEXT抽出", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Function
    ''' <summary>
    ''' Applies the exclusive-launch rule. F_環境設定, F_バックアップ and F_復元 may open only when
    ''' GF_システム起動フォーム_チェック finds no counted screen open; otherwise GS_ERRMSG explains and "ERR" is
    ''' returned. Every other name returns "OK". Select Case True runs only the first true Case, so
    ''' the G_初期_環境設定 test, placed first, overrides all three rules.
    ''' </summary>
    Private Function 画面状況_チェック_単独起動(ByVal L_Form_Name As String) As String

        '************************************************************************************************
        '* 機能      : 指定された画面が単独で起動できるか調べる
        '*
        '* 返り値    : "OK" 、 "ERR"
        '*
        '* 機能説明  : 他の画面と同時に起動しないため
        '*
        '------------------------------------------------------------------------------------------------
        '* 作成日    : 2015.08.17
        '************************************************************************************************
        Try

            画面状況_チェック_単独起動 = "OK"

            Select Case True

                ' When G_初期_環境設定 is "ON" this empty Case matches first and the result stays "OK";
                ' for example, F_環境設定 then opens even while F_照会_Tree is open.
                Case G_初期_環境設定 = "ON"

                Case L_Form_Name = "F_環境設定"
                    Select Case True

                        ' An empty list means only the menu, explanation and license screens are
                        ' open; this Case does nothing and the result stays "OK".
                        Case GF_システム起動フォーム_チェック() = ""

                        Case Else
                            ' Example: with F_照会_Tree open the list is "F_照会_Tree", so the Case
                            ' Else runs, the message is shown and the launch is refused.
                            Call GS_ERRMSG("画面状況_チェック_単独起動", "他に起動している画面があります。起動する前に本システムの他の画面を閉じて下さい。")
                            画面状況_チェック_単独起動 = "ERR"

                    End Select

                ' Same rule and message as for F_環境設定.
                Case L_Form_Name = "F_バックアップ"
                    Select Case True

                        Case GF_システム起動フォーム_チェック() = ""

                        Case Else
                            Call GS_ERRMSG("画面状況_チェック_単独起動", "他に起動している画面があります。起動する前に本システムの他の画面を閉じて下さい。")
                            画面状況_チェック_単独起動 = "ERR"

                    End Select

                Case L_Form_Name = "F_復元"
                    Select Case True

                        Case GF_システム起動フォーム_チェック() = ""

                        Case Else
                            Call GS_ERRMSG("画面状況_チェック_単独起動", "他に起動している画面があります。起動する前に本システムの他の画面を閉じて下さい。")
                            画面状況_チェック_単独起動 = "ERR"

                    End Select

                ' All other screens are not restricted by this function.
                Case Else

            End Select

            Exit Function

        Catch ex As System.Exception
            画面状況_チェック_単独起動 = "ERR"

            GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, "画面状況_チェック_単独起動", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Function
    ''' <summary>
    ''' Builds a comma-separated list of the Names of the open forms, in Application.OpenForms
    ''' order, skipping FA_メインメニュー, the three explanation screens and FZ_使用許諾契約書. An empty result
    ''' means none of the others is open. With FA_メインメニュー, F_照会_Tree, FZ_説明表示 and fm_Disp open, the
    ''' result is "F_照会_Tree,fm_Disp". FZ_使用許諾契約書_表示 is not skipped.
    ''' </summary>
    Public Function GF_システム起動フォーム_チェック() As String

        '************************************************************************************************
        '* 機能      : 起動中の本システムの画面を調べる(メニュー・説明画面等は除く)
        '*
        '* 返り値    : 起動中の画面名称(カンマ区切り)、無ければ ""
        '*
        '* 機能説明  : 二重起動にならないため
        '*
        '------------------------------------------------------------------------------------------------
        '* 作成日    : 2015.08.17
        '************************************************************************************************
        Dim L_画面数_数 As Integer

        Try

            GF_システム起動フォーム_チェック = ""

            '開いている画面を検索
            For L_画面数_数 = 0 To (System.Windows.Forms.Application.OpenForms.Count - 1)

                Select Case True

                    ' Each skip Case has an empty body; Select Case True stops at the first match,
                    ' so an excluded form never reaches the append Cases below.
                    Case System.Windows.Forms.Application.OpenForms.Item(L_画面数_数).Name = "FA_メインメニュー"

                    Case System.Windows.Forms.Application.OpenForms.Item(L_画面数_数).Name = "FZ_説明入力"

                    Case System.Windows.Forms.Application.OpenForms.Item(L_画面数_数).Name = "FZ_説明表示"

                    Case System.Windows.Forms.Application.OpenForms.Item(L_画面数_数).Name = "FZ_説明表示_Help"

                    Case System.Windows.Forms.Application.OpenForms.Item(L_画面数_数).Name = "FZ_使用許諾契約書"

                    ' Inside the function, the bare name GF_システム起動フォーム_チェック is the return
                    ' variable, not a recursive call, so this tests whether anything has been
                    ' collected yet. The first counted form is stored alone and later ones are
                    ' appended after a comma, which keeps the list free of a leading comma.
                    Case GF_システム起動フォーム_チェック = ""
                        GF_システム起動フォーム_チェック = System.Windows.Forms.Application.OpenForms.Item(L_画面数_数).Name

                    Case Else
                        GF_システム起動フォーム_チェック = GF_システム起動フォーム_チェック + "," + System.Windows.Forms.Application.OpenForms.Item(L_画面数_数).Name

                End Select

            Next L_画面数_数

            Exit Function

        Catch ex As System.Exception
            GS_Cursors_Default()
            ' On an exception the list is reset to "", so a caller such as 画面状況_チェック_単独起動 sees no
            ' other screen open.
            GF_システム起動フォーム_チェック = ""
            System.Windows.Forms.MessageBox.Show(ex.Message, "GF_システム起動フォーム_チェック", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Function
    ''' <summary>
    ''' Exclusive-launch rule for F_照会_Tree. It may open only when システム起動フォーム_チェック, which also
    ''' ignores F_照会_Tree itself, reports no other counted screen. Otherwise a two-line message asks
    ''' the user to close the others and select again, and "ERR" is returned. Any other name returns
    ''' "OK".
    ''' </summary>
    Public Function GF_画面状況_チェック_単独起動_Tree(ByVal L_Form_Name As String) As String

        '************************************************************************************************
        '* 機能      : 指定された画面が単独で起動できるか調べる
        '*
        '* 返り値    : "OK" 、 "ERR"
        '*
        '* 機能説明  : 他の画面と同時に起動しないため
        '*
        '------------------------------------------------------------------------------------------------
        '* 作成日    : 2016.06.01
        '************************************************************************************************
        Try

            GF_画面状況_チェック_単独起動_Tree = "OK"

            Select Case L_Form_Name

                Case "F_照会_Tree"
                    ' Because F_照会_Tree is skipped by the private scan, an open tree screen does
                    ' not block itself. With F_照会_Tree and F_分類登録 open, the list is "F_分類登録" and
                    ' the launch is refused.
                    If システム起動フォーム_チェック() = "" Then
                    Else
                        Call GS_ERRMSG("GF_画面状況_チェック_単独起動", "他に起動している画面があります。起動する前に他の画面を閉じて下さい。" + vbCr + "他の画面を閉じた後、再度、操作する項目を選択して下さい。")
                        GF_画面状況_チェック_単独起動_Tree = "ERR"
                    End If

                Case Else

            End Select

            Exit Function

        Catch ex As System.Exception
            GF_画面状況_チェック_単独起動_Tree = "ERR"

            GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, "GF_画面状況_チェック_単独起動", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Function

    ''' <summary>
    ''' Same scan as GF_システム起動フォーム_チェック, except that F_照会_Tree is also skipped. It is private, and
    ''' within this module only GF_画面状況_チェック_単独起動_Tree calls it.
    ''' </summary>
    Private Function システム起動フォーム_チェック() As String

        '************************************************************************************************
        '* 機能      : 起動中の本システムの画面を調べる(メニュー・照会・説明画面等は除く)
        '*
        '* 返り値    : 起動中の画面名称(カンマ区切り)、無ければ ""
        '*
        '* 機能説明  : 二重起動にならないため
        '*
        '------------------------------------------------------------------------------------------------
        '* 作成日    : 2015.08.17
        '************************************************************************************************
        Dim L_画面数_数 As Integer

        Try

            システム起動フォーム_チェック = ""

            '開いている画面を検索
            For L_画面数_数 = 0 To (System.Windows.Forms.Application.OpenForms.Count - 1)

                Select Case True

                    Case System.Windows.Forms.Application.OpenForms.Item(L_画面数_数).Name = "FA_メインメニュー"

                    Case System.Windows.Forms.Application.OpenForms.Item(L_画面数_数).Name = "F_照会_Tree"

                    Case System.Windows.Forms.Application.OpenForms.Item(L_画面数_数).Name = "FZ_説明入力"

                    Case System.Windows.Forms.Application.OpenForms.Item(L_画面数_数).Name = "FZ_説明表示"

                    Case System.Windows.Forms.Application.OpenForms.Item(L_画面数_数).Name = "FZ_説明表示_Help"

                    Case System.Windows.Forms.Application.OpenForms.Item(L_画面数_数).Name = "FZ_使用許諾契約書"

                    ' As in the public version, the function name without parentheses is the
                    ' accumulated return value, so the first counted form is stored without a
                    ' leading comma.
                    Case システム起動フォーム_チェック = ""
                        システム起動フォーム_チェック = System.Windows.Forms.Application.OpenForms.Item(L_画面数_数).Name

                    Case Else
                        システム起動フォーム_チェック = システム起動フォーム_チェック + "," + System.Windows.Forms.Application.OpenForms.Item(L_画面数_数).Name

                End Select


            Next L_画面数_数


            Exit Function

        Catch ex As System.Exception
            GS_Cursors_Default()
            システム起動フォーム_チェック = ""
            System.Windows.Forms.MessageBox.Show(ex.Message, "システム起動フォーム_チェック", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Function

    ''' <summary>
    ''' Reports whether a named screen is open without activating it: "起動" or "起動無し" after a fresh
    ''' rescan, or "ERR" if the rescan throws. Unlisted names give "起動無し".
    ''' </summary>
    Public Function GF_画面起動チェック(ByVal L_Form_Name As String) As String

        '************************************************************************************************
        '* 機能      : 指定された画面が起動しているか調べる
        '*
        '* 返り値    : "起動"、"起動無し"、"ERR"
        '*
        '* 機能説明  : ロックするため
        '*
        '------------------------------------------------------------------------------------------------
        '* 作成日    : 2015.08.17
        '************************************************************************************************
        Try

            ' Rescanning first makes the answer reflect the windows open at the moment of the
            ' call, not those of an earlier scan.
            GS_画面状況_検索()

            GF_画面起動チェック = "起動無し"

            Select Case L_Form_Name

                Case "F_AboutBox"
                    If G_Open_F_AboutBox = True Then
                        GF_画面起動チェック = "起動"
                    End If
                Case "fm_Scan_Disp"
                    If G_Open_fm_Scan_Disp = True Then
                        GF_画面起動チェック = "起動"
                    End If
                Case "fm_Disp"
                    If G_Open_fm_Disp = True Then
                        GF_画面起動チェック = "起動"
                    End If
                Case "fm_File"
                    If G_Open_fm_File = True Then
                        GF_画面起動チェック = "起動"
                    End If
                Case "fm_Paint"
                    If G_Open_fm_Paint = True Then
                        GF_画面起動チェック = "起動"
                    End If
                Case "fm_Paint_Edit"
                    If G_Open_fm_Paint_Edit = True Then
                        GF_画面起動チェック = "起動"
                    End If
                Case "fm_Photo_Edit"
                    If G_Open_fm_Photo_Edit = True Then
                        GF_画面起動チェック = "起動"
                    End If
                Case "fm_Edit"
                    If G_Open_fm_Edit = True Then
                        GF_画面起動チェック = "起動"
                    End If
                Case "fm_Photo_Read"
                    If G_Open_fm_Photo_Read = True Then
                        GF_画面起動チェック = "起動"
                    End If

                Case "FZ_説明入力"
                    If G_Open_FZ_説明入力 = True Then
                        GF_画面起動チェック = "起動"
                    End If
                Case "FZ_説明表示"
                    If G_Open_FZ_説明表示 = True Then
                        GF_画面起動チェック = "起動"
                    End If
                Case "FZ_説明表示_Help"
                    If G_Open_FZ_説明表示_Help = True Then
                        GF_画面起動チェック = "起動"
                    End If

                Case "F_データ種類登録"
                    If G_Open_F_データ種類登録 = True Then
                        GF_画面起動チェック = "起動"
                    End If
                Case "F_照会_Tree"
                    If G_Open_F_照会_Tree = True Then
                        GF_画面起動チェック = "起動"
                    End If
                Case "F_分類登録"
                    If G_Open_F_分類登録 = True Then
                        GF_画面起動チェック = "起動"
                    End If

                Case "F_アイコン選択"
                    If G_Open_F_アイコン選択 = True Then
                        GF_画面起動チェック = "起動"
                    End If
                Case "F_分類選択"
                    If G_Open_F_分類選択 = True Then
                        GF_画面起動チェック = "起動"
                    End If

                Case "F_データ種類選択"
                    If G_Open_F_データ種類選択 = True Then
                        GF_画面起動チェック = "起動"
                    End If

                Case "fm_Scan"
                    If G_Open_fm_Scan = True Then
                        GF_画面起動チェック = "起動"
                    End If
                Case "fm_Scan_並び替え"
                    If G_Open_fm_Scan_並び替え = True Then
                        GF_画面起動チェック = "起動"
                    End If

                Case "F_分類_データ種類_備考一括変更"
                    If G_Open_F_分類_データ種類_備考一括変更 = True Then
                        GF_画面起動チェック = "起動"
                    End If

                Case "F_保管場所_フォルダ一括変更"
                    If G_Open_F_保管場所_フォルダ一括変更 = True Then
                        GF_画面起動チェック = "起動"
                    End If
                Case "F_フォルダ一括登録"
                    If G_Open_F_フォルダ一括登録 = True Then
                        GF_画面起動チェック = "起動"
                    End If

                Case "F_分類毎登録解除"
                    If G_Open_F_分類毎登録解除 = True Then
                        GF_画面起動チェック = "起動"
                    End If

                Case "F_楽器練習_楽譜01"
                    If G_Open_F_楽器練習_楽譜01 = True Then
                        GF_画面起動チェック = "起動"
                    End If
                Case "F_楽器練習_楽譜02"
                    If G_Open_F_楽器練習_楽譜02 = True Then
                        GF_画面起動チェック = "起動"
                    End If

                Case "F_環境設定"
                    If G_Open_F_環境設定 = True Then
                        GF_画面起動チェック = "起動"
                    End If
                Case "F_音源_楽譜_登録"
                    If G_Open_F_音源_楽譜_登録 = True Then
                        GF_画面起動チェック = "起動"
                    End If
                Case "FX_初回起動エラー"
                    If G_Open_FX_初回起動エラー = True Then
                        GF_画面起動チェック = "起動"
                    End If
                Case "FZ_処理状況"
                    If G_Open_FZ_処理状況 = True Then
                        GF_画面起動チェック = "起動"
                    End If
                Case "FZ_使用許諾契約書_表示"
                    If G_Open_FZ_使用許諾契約書_表示 = True Then
                        GF_画面起動チェック = "起動"
                    End If
                Case "FZ_使用許諾契約書"
                    If G_Open_FZ_使用許諾契約書 = True Then
                        GF_画面起動チェック = "起動"
                    End If
                Case "F_ご注文"
                    If G_Open_F_ご注文 = True Then
                        GF_画面起動チェック = "起動"
                    End If

                Case "F_バックアップ"
                    If G_Open_F_バックアップ = True Then
                        GF_画面起動チェック = "起動"
                    End If
                Case "F_復元"
                    If G_Open_F_復元 = True Then
                        GF_画面起動チェック = "起動"
                    End If
                Case "F_パスワード"
                    If G_Open_F_パスワード = True Then
                        GF_画面起動チェック = "起動"
                    End If
                Case "FZ_システム変更履歴登録"
                    If G_Open_FZ_システム変更履歴登録 = True Then
                        GF_画面起動チェック = "起動"
                    End If
                Case "FZ_システム変更履歴表示"
                    If G_Open_FZ_システム変更履歴表示 = True Then
                        GF_画面起動チェック = "起動"
                    End If

                Case "FP_カレンダー入力"
                    If G_Open_FP_カレンダー入力 = True Then
                        GF_画面起動チェック = "起動"
                    End If

                Case "F_コード譜入力"
                    If G_Open_F_コード譜入力 = True Then
                        GF_画面起動チェック = "起動"
                    End If
                Case "F_コード譜登録"
                    If G_Open_F_コード譜登録 = True Then
                        GF_画面起動チェック = "起動"
                    End If
                Case "F_コード譜表示"
                    If G_Open_F_コード譜表示 = True Then
                        GF_画面起動チェック = "起動"
                    End If

                Case Else

            End Select

            Exit Function

        Catch ex As System.Exception
            GF_画面起動チェック = "ERR"

            GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, "GF_画面起動チェック", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Function

    ''' <summary>
    ''' Decides whether the tree screen may close. After a rescan it returns "ERR" if any listed
    ''' work screen is open and "OK" otherwise. Every listed Case gives "ERR", so their order does
    ''' not change the result. Screens not listed do not block, for example F_AboutBox, the
    ''' explanation and license screens, F_データ種類登録, F_分類登録, F_アイコン選択, F_環境設定 and F_バックアップ.
    ''' </summary>
    Public Function GF_照会_Tree終了時_他画起動チェック() As String

        '************************************************************************************************
        '* 機能      : 他画面が起動していないかチェック
        '*
        '* 返り値    : "OK" 、 "ERR"
        '*
        '------------------------------------------------------------------------------------------------
        '* 作成日    : 2018.2.13
        '************************************************************************************************

        Try

            ' Refreshes the flags first so a screen closed just before the check does not block
            ' the tree screen from closing.
            GS_画面状況_検索()

            Select Case True

                Case G_Open_fm_Scan_Disp = True
                    GF_照会_Tree終了時_他画起動チェック = "ERR"

                ' Example: with only F_照会_Tree and fm_Disp open, the first Case is false and this
                ' one returns "ERR".
                Case G_Open_fm_Disp = True
                    GF_照会_Tree終了時_他画起動チェック = "ERR"

                Case G_Open_fm_File = True
                    GF_照会_Tree終了時_他画起動チェック = "ERR"

                Case G_Open_fm_Paint = True
                    GF_照会_Tree終了時_他画起動チェック = "ERR"

                Case G_Open_fm_Paint_Edit = True
                    GF_照会_Tree終了時_他画起動チェック = "ERR"

                Case G_Open_fm_Photo_Edit = True
                    GF_照会_Tree終了時_他画起動チェック = "ERR"

                Case G_Open_fm_Edit = True
                    GF_照会_Tree終了時_他画起動チェック = "ERR"

                Case G_Open_fm_Photo_Read = True
                    GF_照会_Tree終了時_他画起動チェック = "ERR"

                Case G_Open_F_分類選択 = True
                    GF_照会_Tree終了時_他画起動チェック = "ERR"

                Case G_Open_F_データ種類選択 = True
                    GF_照会_Tree終了時_他画起動チェック = "ERR"

                Case G_Open_fm_Scan = True
                    GF_照会_Tree終了時_他画起動チェック = "ERR"
                Case G_Open_fm_Scan_並び替え = True
                    GF_照会_Tree終了時_他画起動チェック = "ERR"

                Case G_Open_F_分類_データ種類_備考一括変更 = True
                    GF_照会_Tree終了時_他画起動チェック = "ERR"

                Case G_Open_F_保管場所_フォルダ一括変更 = True
                    GF_照会_Tree終了時_他画起動チェック = "ERR"

                Case G_Open_F_フォルダ一括登録 = True
                    GF_照会_Tree終了時_他画起動チェック = "ERR"

                Case G_Open_F_分類毎登録解除 = True
                    GF_照会_Tree終了時_他画起動チェック = "ERR"

                Case G_Open_F_楽器練習_楽譜01 = True
                    GF_照会_Tree終了時_他画起動チェック = "ERR"

                Case G_Open_F_楽器練習_楽譜02 = True
                    GF_照会_Tree終了時_他画起動チェック = "ERR"

                Case G_Open_F_音源_楽譜_登録 = True
                    GF_照会_Tree終了時_他画起動チェック = "ERR"

                Case G_Open_FZ_処理状況 = True
                    GF_照会_Tree終了時_他画起動チェック = "ERR"

                Case G_Open_F_コード譜入力 = True
                    GF_照会_Tree終了時_他画起動チェック = "ERR"
                Case G_Open_F_コード譜登録 = True
                    GF_照会_Tree終了時_他画起動チェック = "ERR"
                Case G_Open_F_コード譜表示 = True
                    GF_照会_Tree終了時_他画起動チェック = "ERR"

                Case Else
                    ' Reached only when none of the listed flags is True.
                    GF_照会_Tree終了時_他画起動チェック = "OK"

            End Select

            Exit Function

        Catch ex As System.Exception

            GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, "GF_照会_Tree終了時_他画起動チェック", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Function

End Module
