' Shows a step-by-step guide for the operation chosen in Cmb操作パターン. Each recognised pattern text
' stores a three-digit code in the global G_操作, sets the global G_Time, places numbered popup help
' beside the controls involved and paints those controls in G_操作デフォルトカラー_BackColor. Every call
' first resets colours and hides existing help, so the previous guide is cleared before a new one
' is drawn. When L_処理 is "処理有り", several patterns also carry out the step they describe (tree
' expansion, reload, refresh, error extraction, scanner), and the master-related patterns open
' another screen through GS_画面OPEN. Any exception ends in a message box after the cursor is reset.
Partial Public Class F_照会_Tree
    Inherits System.Windows.Forms.Form

    '****************************************************************
    '* 処理
    '*     操作順表示処理
    '****************************************************************
    Private Sub 操作順表示処理(ByVal L_表示 As Boolean, ByVal L_処理 As String)
        ' Module name used only in the title of the error message box in the Catch block, so the
        ' message shows which routine failed.
        Const C_Module As String = "操作順表示処理"
        Try
            ' Holds the result of the connection check in the master-related branches, where the
            ' text "ERR" stops the method before the next screen opens.
            Dim W_Userreg As String
            ' Builds two-line popup texts: the first line ends with vbCr and the second line is
            ' appended, so one popup shows both the step and a caveat.
            Dim W1_MsgText As String
            ' Fixed to True, so each ElseIf below compares True with one condition; the chain acts
            ' like Select Case True, and only the first condition that holds runs its branch.
            Dim W_Ans As Boolean
            Dim W_Color1 As Color
            ' The colour and help resets run before any branch, including when L_表示 is False, so
            ' earlier highlights and popups are cleared on every call.
            Call カラー_初期設定()          '初期設定
            Call ヘルプ非表示()             '全てのヘルプを消す。
            ' Default for branches that don't set their own value, such as 043, 064 and the master
            ' branches; other branches overwrite it, with larger values where more steps are shown
            ' (6500 for the five-step 031, 7500 for the seven-step 051).
            G_Time = 5000L 'デフォルト

            '------------------------　目的の操作を選択して下さい。
            W_Ans = True
            ' With L_表示 False this empty branch matches first, so the call only does the resets
            ' above and leaves G_操作 unchanged.
            If W_Ans = (L_表示 = False) Then

            ElseIf W_Ans = (Cmb操作パターン.Text = "目的の操作を選択して下さい。操作順と項目が水色表示され、後の操作ボタンで説明が表示されます。") Then
                ' The prompt entry only records code 000 and shows no help, so choosing it after
                ' another pattern leaves a cleared screen.
                G_操作 = "000"
                '------------------------　ツリー表示
            ElseIf W_Ans = (Cmb操作パターン.Text = "ツリー表示　　　　　　　　　表示と入力画面を切り替え") Then
                ' The codes follow a grouping: the first two digits give the group (00 tree
                ' display, 01 launch from the tree, 02 launch from the PC file list, 03
                ' registration, 04 bulk tree changes, 05 audio/score, 06 image, 07 class master,
                ' 08 data type master, 09 file registration) and the last digit gives the pattern
                ' within it.
                G_操作 = "001"
                G_Time = 5000L
                ' Arguments are the popup number, its message, the control it points at, a
                ' position keyword, and two offsets; controls on the form itself pass offsets of
                ' 0.
                Call ポップアップヘルプ表示(1, "①「表示」または「入力」ボタンをクリック", Chk入力, "右中", 0, 0)
                ' The highlight colour marks the controls the user must touch; Focus then puts the
                ' caret on the first of them.
                Chk入力.BackColor = G_操作デフォルトカラー_BackColor
                Chk入力.Focus()

                '                          左ツリー検索
            ElseIf W_Ans = (Cmb操作パターン.Text = "　　　　　　　　　　　　　　左ツリーをファイル説明から文字で検索") Then
                ' Three popups appear in order: the search text box, the search button, then the
                ' tree where results appear.
                G_操作 = "002"
                G_Time = 5500L
                Call ポップアップヘルプ表示(1, "①検索する文字を入力", Txt文字検索, "左上", 0, 0)
                Call ポップアップヘルプ表示(2, "②「含む文字検索」または「先頭から検索」ボタンをクリック", B_文字検索, "右下", 0, 0)
                Call ポップアップヘルプ表示(3, "③ツリーに検索結果が表示されます。", TreeView1, "左上", 0, 0)
                Txt文字検索.BackColor = G_操作デフォルトカラー_BackColor
                B_文字検索.BackColor = G_操作デフォルトカラー_BackColor
                ' Focus is set on the search button while both search buttons are highlighted,
                ' since either may be used.
                B_文字検索.Focus()
                B_先頭から検索.BackColor = G_操作デフォルトカラー_BackColor
                '                                 ツリー  展開して表示
            ElseIf W_Ans = (Cmb操作パターン.Text = "　　　　　　　　　　　　　　左ツリーを展開して表示") Then
                ' Here the checkbox is checked in code, so the guide shows the state after the
                ' step rather than asking the user to do it.
                G_操作 = "003"
                G_Time = 5000L
                階層表示.BackColor = G_操作デフォルトカラー_BackColor
                階層表示.Focus()
                階層表示.Checked = True
                ' Expansion runs only when L_処理 is "処理有り"; with any other value only the highlight
                ' and the popups describing the result are shown.
                If L_処理 = "処理有り" Then Call 階層表示処理()
                Call ポップアップヘルプ表示(1, "「階層表示」をチェックしました。", 階層表示, "右中", 0, 0)
                Call ポップアップヘルプ表示(2, "ツリーに展開されて表示されました。", TreeView1, "左上", 0, 0)

                '                                          左ツリー保管場所表示
            ElseIf W_Ans = (Cmb操作パターン.Text = "　　　　　　　　　　　　　　左ツリーにファイルを表示") Then
                ' Same structure as 003: check the option, optionally reload the tree, then
                ' explain the result in two popups.
                G_操作 = "004"
                G_Time = 5000L
                保管場所表示.BackColor = G_操作デフォルトカラー_BackColor
                保管場所表示.Focus()
                保管場所表示.Checked = True
                ' The tree reload runs before the popups so that, when it is performed, the tree
                ' already shows storage locations when the help describing them appears.
                If L_処理 = "処理有り" Then Call MD_Tree表示.GS_TreeView1_Load()
                Call ポップアップヘルプ表示(1, "「保管場所表示」をチェックしました。", 保管場所表示, "右中", 0, 0)
                Call ポップアップヘルプ表示(2, "ツリーのファイルに保管場所が表示されました。", TreeView1, "左上", 0, 0)
            ElseIf W_Ans = (Cmb操作パターン.Text = "　　　　　　　　　　　　　　左ツリーを最新表示") Then
                G_操作 = "005"
                G_Time = 5000L
                B_最新表示.BackColor = G_操作デフォルトカラー_BackColor
                B_最新表示.Focus()
                ' The refresh happens before the popups, so the second popup describes a tree that
                ' has already been redrawn.
                If L_処理 = "処理有り" Then Call MD_Tree表示.GS_最新表示処理()
                Call ポップアップヘルプ表示(1, "「最新表示」ボタンをクリックしました。", B_最新表示, "右中", 0, 0)
                Call ポップアップヘルプ表示(2, "ツリーが最新表示されました。", TreeView1, "左上", 0, 0)

            ElseIf W_Ans = (Cmb操作パターン.Text = "　　　　　　　　　　　　　　ファイル移動・削除で生じた保管場所エラーを左ツリーに表示") Then
                ' Input mode is switched on first, and two buttons are highlighted: the error
                ' button for this step and the refresh button for returning to the normal tree.
                G_操作 = "006"
                Chk入力.Checked = True
                G_Time = 5500L
                B_保管場所Err.BackColor = G_操作デフォルトカラー_BackColor
                B_保管場所Err.Focus()
                B_最新表示.BackColor = G_操作デフォルトカラー_BackColor
                ' Focus is set twice; it ends on B_最新表示 because that call comes last.
                B_最新表示.Focus()
                ' The wait cursor covers only the extraction call; if the extraction throws, the
                ' Catch block restores the cursor through GS_Cursors_Default.
                Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
                If L_処理 = "処理有り" Then Call MD_Treeその他処理.GS_TreeView1_Node_保管場所Err抽出()
                Cursor.Current = System.Windows.Forms.Cursors.Default
                ' Popup 3 points at the refresh button, telling the user how to leave the
                ' error-only view.
                Call ポップアップヘルプ表示(1, "「保管場所Err」ボタンをクリックしました。", B_保管場所Err, "左上", 0, 0)
                Call ポップアップヘルプ表示(2, "ツリーに保管場所エラーのみが表示されました。", TreeView1, "左上", 0, 0)
                Call ポップアップヘルプ表示(3, "通常に戻す場合、「最新表示」ボタンをクリック", B_最新表示, "右中", 0, 0)
                '                                右FRAME ＰＣ内フォルダから選択起動
            ElseIf W_Ans = (Cmb操作パターン.Text = "ツリーから選択して起動　　　左ツリーからファイルを起動してプレビュー") Then
                ' Tree launch patterns 011 to 013 share step ① on TreeView1 and differ only in the
                ' button highlighted for step ②.
                G_操作 = "011"
                G_Time = 5000L
                Call ポップアップヘルプ表示(1, "①ファイルを選択", TreeView1, "左上", 0, 0)
                ' The second popup targets the media player control, with a fallback hint to use
                ' the default-application button when nothing is shown.
                W1_MsgText = "②下記にデータが表示されます。" & vbCr
                W1_MsgText = W1_MsgText & "　　表示されない場合は「既定から起動」ボタンをクリックして下さい。"
                Call ポップアップヘルプ表示(2, W1_MsgText, AxWindowsMediaPlayer1, "右中", 0, 0)
                B_既定から起動.BackColor = G_操作デフォルトカラー_BackColor
                B_既定から起動.Focus()
            ElseIf W_Ans = (Cmb操作パターン.Text = "　　　　　　　　　　　　　　左ツリーから既定アプリケーションで起動") Then
                G_操作 = "012"
                G_Time = 5000L
                Call ポップアップヘルプ表示(1, "①ファイルを選択", TreeView1, "左上", 0, 0)
                Call ポップアップヘルプ表示(2, "②「既定から起動」ボタンをクリック", B_既定から起動, "左上", 0, 0)
                B_既定から起動.BackColor = G_操作デフォルトカラー_BackColor
                B_既定から起動.Focus()
            ElseIf W_Ans = (Cmb操作パターン.Text = "　　　　　　　　　　　　　　左ツリーからファイルを既定以外アプリケーションで起動") Then
                ' The second popup carries a two-line message whose second line warns to clear a
                ' checkbox in the open-with dialog.
                G_操作 = "013"
                G_Time = 5000L
                Call ポップアップヘルプ表示(1, "①ファイルを選択", TreeView1, "左上", 0, 0)
                W1_MsgText = "②「既定以外から起動」ボタンをクリック" & vbCr
                W1_MsgText = W1_MsgText & "　この種類のファイルを開くときは、・・・のチェックは必ずクリアーして下さい。"
                Call ポップアップヘルプ表示(2, W1_MsgText, B_既定以外から起動, "左下", 0, 0)
                B_既定以外から起動.BackColor = G_操作デフォルトカラー_BackColor
                B_既定以外から起動.Focus()
            ElseIf W_Ans = (Cmb操作パターン.Text = "PC内を表示して選択して起動　右ファイル(PC内)から起動してプレビュー") Then
                ' PC file-list patterns (021 to 024, 031, 035) switch Chk入力 on and point popups at
                ' Drive1, lstDirList and ListBox1, which sit inside Panel_ファイル.
                G_操作 = "021"
                Chk入力.Checked = True
                ' 6000 ms here against 5000 ms in the tree launch patterns; these patterns show
                ' four popups instead of two.
                G_Time = 6000L
                ' For controls inside Panel_ファイル the panel's Left and Top are passed as the
                ' offsets, while controls placed directly on the form use 0, 0.
                Call ポップアップヘルプ表示(1, "①ドライブまたはネットワークフォルダを選択", Drive1, "左上", Panel_ファイル.Left, Panel_ファイル.Top)
                Call ポップアップヘルプ表示(2, "②フォルダを選択", lstDirList, "左上", Panel_ファイル.Left, Panel_ファイル.Top)
                Call ポップアップヘルプ表示(3, "③ファイルを選択", ListBox1, "左上", Panel_ファイル.Left, Panel_ファイル.Top)
                W1_MsgText = "④下記にデータが表示されます。" & vbCr
                W1_MsgText = W1_MsgText & "　　表示されない場合は「PC内既定から起動」ボタンをクリックして下さい。"
                Call ポップアップヘルプ表示(4, W1_MsgText, AxWindowsMediaPlayer1, "左上", 0, 0)
                Drive1.BackColor = G_操作デフォルトカラー_BackColor
                Drive1.Focus()
                lstDirList.BackColor = G_操作デフォルトカラー_BackColor
                ListBox1.BackColor = G_操作デフォルトカラー_BackColor
                B_既定から起動_フォルダ.BackColor = G_操作デフォルトカラー_BackColor

            ElseIf W_Ans = (Cmb操作パターン.Text = "　　　　　　　　　　　　　　右ファイル(PC内)から既定アプリケーションで起動") Then
                ' Same as 021 except that popup 4 points at the PC default-launch button instead
                ' of the player control.
                G_操作 = "022"
                Chk入力.Checked = True
                G_Time = 6000L
                Call ポップアップヘルプ表示(1, "①ドライブまたはネットワークフォルダを選択", Drive1, "左上", Panel_ファイル.Left, Panel_ファイル.Top)
                Call ポップアップヘルプ表示(2, "②フォルダを選択", lstDirList, "左上", Panel_ファイル.Left, Panel_ファイル.Top)
                Call ポップアップヘルプ表示(3, "③ファイルを選択", ListBox1, "左上", Panel_ファイル.Left, Panel_ファイル.Top)
                Call ポップアップヘルプ表示(4, "④「PC内既定から起動」ボタンをクリック", B_既定から起動_フォルダ, "左上", Panel_ファイル.Left, Panel_ファイル.Top)
                Drive1.BackColor = G_操作デフォルトカラー_BackColor
                Drive1.Focus()
                lstDirList.BackColor = G_操作デフォルトカラー_BackColor
                ListBox1.BackColor = G_操作デフォルトカラー_BackColor
                B_既定から起動_フォルダ.BackColor = G_操作デフォルトカラー_BackColor

            ElseIf W_Ans = (Cmb操作パターン.Text = "　　　　　　　　　　　　　　右ファイル(PC内)からファイルを既定以外のアプリケーションで起動") Then
                ' Same sequence as 022, but step ④ points at the non-default launch button and
                ' adds the open-with warning line.
                G_操作 = "023"
                Chk入力.Checked = True
                G_Time = 6000L
                Call ポップアップヘルプ表示(1, "①ドライブまたはネットワークフォルダを選択", Drive1, "左上", Panel_ファイル.Left, Panel_ファイル.Top)
                Call ポップアップヘルプ表示(2, "②フォルダを選択", lstDirList, "左上", Panel_ファイル.Left, Panel_ファイル.Top)
                Call ポップアップヘルプ表示(3, "③ファイルを選択", ListBox1, "左上", Panel_ファイル.Left, Panel_ファイル.Top)
                W1_MsgText = "④「PC内既定以外から起動」ボタンをクリック" & vbCr
                W1_MsgText = W1_MsgText & "　この種類のファイルを開くときは、・・・のチェックは必ずクリアーして下さい。"
                Call ポップアップヘルプ表示(4, W1_MsgText, B_既定以外から起動_フォルダ, "左上", Panel_ファイル.Left, Panel_ファイル.Top)
                Drive1.BackColor = G_操作デフォルトカラー_BackColor
                Drive1.Focus()
                lstDirList.BackColor = G_操作デフォルトカラー_BackColor
                ListBox1.BackColor = G_操作デフォルトカラー_BackColor
                B_既定以外から起動_フォルダ.BackColor = G_操作デフォルトカラー_BackColor

            ElseIf W_Ans = (Cmb操作パターン.Text = "　　　　　　　　　　　　　　右ファイル(PC内)からフォルダを選択してエクスプローラを起動") Then
                ' Only drive and folder are selected here (no file step), so ListBox1 is neither
                ' highlighted nor given a popup.
                G_操作 = "024"
                Chk入力.Checked = True
                G_Time = 6000L
                Call ポップアップヘルプ表示(1, "①ドライブまたはネットワークフォルダを選択", Drive1, "左上", Panel_ファイル.Left, Panel_ファイル.Top)
                Call ポップアップヘルプ表示(2, "②フォルダを選択", lstDirList, "左上", Panel_ファイル.Left, Panel_ファイル.Top)
                ' The popup text is two lines: the Explorer button step, then a pointer to a
                ' converter started from the Start menu.
                W1_MsgText = "③「エクスプローラ起動」ボタンをクリック" & vbCr
                W1_MsgText = W1_MsgText & "　次にスタート→Real→RealPlayer Converterでコンバータを起動(操作説明をご覧下さい。)"
                Call ポップアップヘルプ表示(3, W1_MsgText, B_エクスプローラ起動, "左上", Panel_ファイル.Left, Panel_ファイル.Top)
                Drive1.BackColor = G_操作デフォルトカラー_BackColor
                Drive1.Focus()
                lstDirList.BackColor = G_操作デフォルトカラー_BackColor
                B_エクスプローラ起動.BackColor = G_操作デフォルトカラー_BackColor

            ElseIf W_Ans = (Cmb操作パターン.Text = "登録・削除　　　　　　　　　右ファイル(PC内)からファイルを新規登録") Then
                ' New registration from the PC list walks through file selection in Panel_ファイル,
                ' then detail entry and the register button in Panel_詳細入力.
                G_操作 = "031"
                Chk入力.Checked = True
                G_Time = 6500L
                Call ポップアップヘルプ表示(1, "①ドライブまたはネットワークフォルダを選択", Drive1, "左上", Panel_ファイル.Left, Panel_ファイル.Top)
                Call ポップアップヘルプ表示(2, "②フォルダを選択", lstDirList, "左上", Panel_ファイル.Left, Panel_ファイル.Top)
                Call ポップアップヘルプ表示(3, "③ファイルを選択", ListBox1, "左上", Panel_ファイル.Left, Panel_ファイル.Top)
                ' Detail controls live in Panel_詳細入力, so that panel's Left and Top are passed as
                ' the offsets for steps ④ and ⑤.
                Call ポップアップヘルプ表示(4, "④「分類名01」～「分類名05」「データ種類」「説明」「追番」「備考」を入力", Cmb分類名01, "左上", Panel_詳細入力.Left, Panel_詳細入力.Top)
                Call ポップアップヘルプ表示(5, "⑤「新規登録」ボタンをクリック", B_登録, "左上", Panel_詳細入力.Left, Panel_詳細入力.Top)
                ' Every detail-entry field and its select/copy buttons are highlighted, so the
                ' whole input area is marked as part of this operation.
                Drive1.BackColor = G_操作デフォルトカラー_BackColor
                Drive1.Focus()
                lstDirList.BackColor = G_操作デフォルトカラー_BackColor
                ListBox1.BackColor = G_操作デフォルトカラー_BackColor
                B_分類01選択.BackColor = G_操作デフォルトカラー_BackColor
                B_分類02選択.BackColor = G_操作デフォルトカラー_BackColor
                B_分類03選択.BackColor = G_操作デフォルトカラー_BackColor
                B_分類04選択.BackColor = G_操作デフォルトカラー_BackColor
                B_分類05選択.BackColor = G_操作デフォルトカラー_BackColor
                Cmb分類名01.BackColor = G_操作デフォルトカラー_BackColor
                Cmb分類名02.BackColor = G_操作デフォルトカラー_BackColor
                Cmb分類名03.BackColor = G_操作デフォルトカラー_BackColor
                Cmb分類名04.BackColor = G_操作デフォルトカラー_BackColor
                Cmb分類名05.BackColor = G_操作デフォルトカラー_BackColor
                Cmb分類名05.BackColor = G_操作デフォルトカラー_BackColor
                B_分類名01複写.BackColor = G_操作デフォルトカラー_BackColor
                B_分類名02複写.BackColor = G_操作デフォルトカラー_BackColor
                B_分類名03複写.BackColor = G_操作デフォルトカラー_BackColor
                B_分類名04複写.BackColor = G_操作デフォルトカラー_BackColor
                B_分類名05複写.BackColor = G_操作デフォルトカラー_BackColor
                B_データ種類選択.BackColor = G_操作デフォルトカラー_BackColor
                Cmbデータ種類.BackColor = G_操作デフォルトカラー_BackColor
                B_データ種類複写.BackColor = G_操作デフォルトカラー_BackColor
                Txt説明.BackColor = G_操作デフォルトカラー_BackColor
                B_Txt説明複写.BackColor = G_操作デフォルトカラー_BackColor
                Txt追番.BackColor = G_操作デフォルトカラー_BackColor
                Txt備考.BackColor = G_操作デフォルトカラー_BackColor
                B_Txt備考複写.BackColor = G_操作デフォルトカラー_BackColor
                Txt保管場所.BackColor = G_操作デフォルトカラー_BackColor
                B_複写.BackColor = G_操作デフォルトカラー_BackColor
                B_説明複写.BackColor = G_操作デフォルトカラー_BackColor
                B_登録.BackColor = G_操作デフォルトカラー_BackColor
            ElseIf W_Ans = (Cmb操作パターン.Text = "　　　　　　　　　　　　　　ファイルを選択してファイルを新規登録") Then
                ' The file is chosen through the storage-location button rather than the PC list,
                ' so Drive1, lstDirList and ListBox1 are not highlighted.
                G_操作 = "032"
                Chk入力.Checked = True
                G_Time = 5500L
                ' B_保管場所 is the only control of step ① and is not itself recoloured; Txt保管場所 is
                ' highlighted further down.
                Call ポップアップヘルプ表示(1, "①保管場所欄へファイルを選択", B_保管場所, "左上", Panel_詳細入力.Left, Panel_詳細入力.Top)
                Call ポップアップヘルプ表示(2, "②「分類名01」～「分類名05」「データ種類」「説明」「追番」「備考」を入力", Cmb分類名01, "左上", Panel_詳細入力.Left, Panel_詳細入力.Top)
                Call ポップアップヘルプ表示(3, "③「新規登録」ボタンをクリック", B_登録, "左上", Panel_詳細入力.Left, Panel_詳細入力.Top)
                B_分類01選択.BackColor = G_操作デフォルトカラー_BackColor
                B_分類02選択.BackColor = G_操作デフォルトカラー_BackColor
                B_分類03選択.BackColor = G_操作デフォルトカラー_BackColor
                B_分類04選択.BackColor = G_操作デフォルトカラー_BackColor
                B_分類05選択.BackColor = G_操作デフォルトカラー_BackColor
                ' Focus goes to the first class selection button because no file list is involved
                ' in this flow.
                B_分類01選択.Focus()
                Cmb分類名01.BackColor = G_操作デフォルトカラー_BackColor
                Cmb分類名02.BackColor = G_操作デフォルトカラー_BackColor
                Cmb分類名03.BackColor = G_操作デフォルトカラー_BackColor
                Cmb分類名04.BackColor = G_操作デフォルトカラー_BackColor
                Cmb分類名05.BackColor = G_操作デフォルトカラー_BackColor
                Cmb分類名05.BackColor = G_操作デフォルトカラー_BackColor
                B_分類名01複写.BackColor = G_操作デフォルトカラー_BackColor
                B_分類名02複写.BackColor = G_操作デフォルトカラー_BackColor
                B_分類名03複写.BackColor = G_操作デフォルトカラー_BackColor
                B_分類名04複写.BackColor = G_操作デフォルトカラー_BackColor
                B_分類名05複写.BackColor = G_操作デフォルトカラー_BackColor
                B_データ種類選択.BackColor = G_操作デフォルトカラー_BackColor
                Cmbデータ種類.BackColor = G_操作デフォルトカラー_BackColor
                B_データ種類複写.BackColor = G_操作デフォルトカラー_BackColor
                Txt説明.BackColor = G_操作デフォルトカラー_BackColor
                B_Txt説明複写.BackColor = G_操作デフォルトカラー_BackColor
                Txt追番.BackColor = G_操作デフォルトカラー_BackColor
                Txt備考.BackColor = G_操作デフォルトカラー_BackColor
                B_Txt備考複写.BackColor = G_操作デフォルトカラー_BackColor
                Txt保管場所.BackColor = G_操作デフォルトカラー_BackColor
                B_複写.BackColor = G_操作デフォルトカラー_BackColor
                B_説明複写.BackColor = G_操作デフォルトカラー_BackColor
                B_登録.BackColor = G_操作デフォルトカラー_BackColor
            ElseIf W_Ans = (Cmb操作パターン.Text = "　　　　　　　　　　　　　　左ツリーからファイルを変更登録") Then
                ' Change registration starts from a tree node instead of a PC file, and popup 2
                ' adds 保管場所 to the fields that can be changed.
                G_操作 = "033"
                Chk入力.Checked = True
                G_Time = 5500L
                ' Step ① refers to the tree on the form (offsets 0, 0); steps ② and ③ refer to
                ' Panel_詳細入力.
                Call ポップアップヘルプ表示(1, "①ファイルを選択", TreeView1, "左上", 0, 0)
                Call ポップアップヘルプ表示(2, "②「分類名01」～「分類名05」「データ種類」「説明」「追番」「備考」「保管場所」を変更入力", Cmb分類名01, "左上", Panel_詳細入力.Left, Panel_詳細入力.Top)
                Call ポップアップヘルプ表示(3, "③「変更登録」ボタンをクリック", B_登録, "左上", Panel_詳細入力.Left, Panel_詳細入力.Top)
                B_分類01選択.BackColor = G_操作デフォルトカラー_BackColor
                B_分類02選択.BackColor = G_操作デフォルトカラー_BackColor
                B_分類03選択.BackColor = G_操作デフォルトカラー_BackColor
                B_分類04選択.BackColor = G_操作デフォルトカラー_BackColor
                B_分類05選択.BackColor = G_操作デフォルトカラー_BackColor
                B_分類01選択.Focus()
                Cmb分類名01.BackColor = G_操作デフォルトカラー_BackColor
                Cmb分類名02.BackColor = G_操作デフォルトカラー_BackColor
                Cmb分類名03.BackColor = G_操作デフォルトカラー_BackColor
                Cmb分類名04.BackColor = G_操作デフォルトカラー_BackColor
                Cmb分類名05.BackColor = G_操作デフォルトカラー_BackColor
                Cmb分類名05.BackColor = G_操作デフォルトカラー_BackColor
                B_分類名01複写.BackColor = G_操作デフォルトカラー_BackColor
                B_分類名02複写.BackColor = G_操作デフォルトカラー_BackColor
                B_分類名03複写.BackColor = G_操作デフォルトカラー_BackColor
                B_分類名04複写.BackColor = G_操作デフォルトカラー_BackColor
                B_分類名05複写.BackColor = G_操作デフォルトカラー_BackColor
                B_データ種類選択.BackColor = G_操作デフォルトカラー_BackColor
                Cmbデータ種類.BackColor = G_操作デフォルトカラー_BackColor
                B_データ種類複写.BackColor = G_操作デフォルトカラー_BackColor
                Txt説明.BackColor = G_操作デフォルトカラー_BackColor
                B_Txt説明複写.BackColor = G_操作デフォルトカラー_BackColor
                Txt追番.BackColor = G_操作デフォルトカラー_BackColor
                Txt備考.BackColor = G_操作デフォルトカラー_BackColor
                B_Txt備考複写.BackColor = G_操作デフォルトカラー_BackColor
                Txt保管場所.BackColor = G_操作デフォルトカラー_BackColor
                B_複写.BackColor = G_操作デフォルトカラー_BackColor
                B_説明複写.BackColor = G_操作デフォルトカラー_BackColor
                B_登録.BackColor = G_操作デフォルトカラー_BackColor
            ElseIf W_Ans = (Cmb操作パターン.Text = "　　　　　　　　　　　　　　左ツリーのファイルを登録解除") Then
                ' Deregistration needs only the tree selection and one button, so just B_登録解除 is
                ' highlighted.
                G_操作 = "034"
                Chk入力.Checked = True
                G_Time = 5000L
                Call ポップアップヘルプ表示(1, "①ファイルを選択", TreeView1, "左上", 0, 0)
                Call ポップアップヘルプ表示(2, "②「登録解除」ボタンをクリック", B_登録解除, "左上", Panel_詳細入力.Left, Panel_詳細入力.Top)
                B_登録解除.BackColor = G_操作デフォルトカラー_BackColor
            ElseIf W_Ans = (Cmb操作パターン.Text = "　　　　　　　　　　　　　　右ファイル(PC内)から指定フォルダのファイル一括登録") Then
                ' Bulk registration of a whole folder skips file selection: drive, folder, then
                ' the bulk button.
                G_操作 = "035"
                G_Time = 5500L
                Chk入力.Checked = True
                Call ポップアップヘルプ表示(1, "①ドライブまたはネットワークフォルダを選択", Drive1, "左上", Panel_ファイル.Left, Panel_ファイル.Top)
                Call ポップアップヘルプ表示(2, "②フォルダを選択", lstDirList, "左上", Panel_ファイル.Left, Panel_ファイル.Top)
                Call ポップアップヘルプ表示(3, "③「フォルダ選択一括登録」ボタンをクリック", B_フォルダ選択一括登録, "左上", Panel_ファイル.Left, Panel_ファイル.Top)
                Drive1.BackColor = G_操作デフォルトカラー_BackColor
                Drive1.Focus()
                lstDirList.BackColor = G_操作デフォルトカラー_BackColor
                B_フォルダ選択一括登録.BackColor = G_操作デフォルトカラー_BackColor

                '-------------------　ツリー一括変更
            ElseIf W_Ans = (Cmb操作パターン.Text = "ツリー一括変更　　　　　　　左ツリーを分類単位で一括登録解除") Then
                ' The 04x patterns use TreeView1 in input mode; the class-level buttons each open
                ' a separate screen, as the popup text says.
                G_操作 = "041"
                G_Time = 5000L
                Chk入力.Checked = True
                ' A vertical offset of 25 is passed for the tree popup here, unlike the 0, 0 used
                ' for TreeView1 in the file-level patterns.
                Call ポップアップヘルプ表示(1, "①分類を選択", TreeView1, "左上", 0, 25)
                Call ポップアップヘルプ表示(2, "②「分類毎登録解除」ボタンをクリックして分類毎登録解除画面を起動", B_分類毎登録解除, "左上", 0, 0)
                B_分類毎登録解除.BackColor = G_操作デフォルトカラー_BackColor
                B_分類毎登録解除.Focus()
            ElseIf W_Ans = (Cmb操作パターン.Text = "　　　　　　　　　　　　　　左ツリーの分類を一括変更") Then
                ' Same steps as 041, pointing at the class change button instead.
                G_操作 = "042"
                G_Time = 5000L
                Chk入力.Checked = True
                Call ポップアップヘルプ表示(1, "①分類を選択", TreeView1, "左上", 0, 25)
                Call ポップアップヘルプ表示(2, "②「分類変更」ボタンをクリックして分類変更画面を起動", B_分類変更, "左上", 0, 0)
                B_分類変更.BackColor = G_操作デフォルトカラー_BackColor
                B_分類変更.Focus()
            ElseIf W_Ans = (Cmb操作パターン.Text = "　　　　　　　　　　　　　　ファイル移動時のシステム内保管場所フォルダ一括変更") Then
                ' No popups or G_Time change; after highlighting the button, the folder change
                ' routine is called directly, whatever the value of L_処理.
                G_操作 = "043"
                Chk入力.Checked = True
                B_保管場所フォルダ変更.BackColor = G_操作デフォルトカラー_BackColor
                B_保管場所フォルダ変更.Focus()
                Call 保管場所フォルダ変更処理()
                '-------------------------------　音源楽譜ファイル登録・再生  右Frame
            ElseIf W_Ans = (Cmb操作パターン.Text = "音源楽譜ファイル登録・再生　左ツリーへ音源、楽譜ファイルをペア登録") Then
                ' G_設定01 is assigned before フォームサイズ_設定 is called, so that call runs with the value
                ' already set to 楽器演奏.
                G_設定01 = "楽器演奏"
                Call フォームサイズ_設定()
                G_操作 = "051"
                Chk入力.Checked = True
                ' The longest guide in this method, with seven popups, gets the largest time, 7500
                ' ms.
                G_Time = 7500L
                Call ポップアップヘルプ表示(1, "①音源ファイルを選択", TreeView1, "左上", 0, 0)
                Call ポップアップヘルプ表示(2, "②「選択　音源」ボタンをクリック", B_選択_音源, "左上", Panel_演奏.Left, Panel_演奏.Top)
                ' The same tree gets popups ①, ③ and ⑤; they are offset by 0, one and two heights
                ' of B_選択_音源, for example 0, 23 and 46 when the button is 23 pixels high, so they
                ' do not overlap.
                Call ポップアップヘルプ表示(3, "③楽譜ファイルを選択", TreeView1, "左上", B_選択_音源.Height, B_選択_音源.Height)
                Call ポップアップヘルプ表示(4, "④「選択　楽譜」ボタンをクリック", B_選択_楽譜1, "左上", Panel_演奏.Left, Panel_演奏.Top)
                ' Offset is twice the button height in both directions, one step further than
                ' popup ③.
                Call ポップアップヘルプ表示(5, "⑤楽譜が２ページある場合、２ページ目楽譜ファイルを選択", TreeView1, "左上", B_選択_音源.Height * 2, B_選択_音源.Height * 2)
                Call ポップアップヘルプ表示(6, "⑥楽譜が２ページある場合、「選択　楽譜」ボタンをクリック", B_選択_楽譜2, "左上", Panel_演奏.Left, Panel_演奏.Top)
                Call ポップアップヘルプ表示(7, "⑦「登録処理」ボタンをクリック", B_登録処理, "左上", Panel_演奏.Left, Panel_演奏.Top)
                B_選択_音源.BackColor = G_操作デフォルトカラー_BackColor
                B_選択_音源.Focus()
                B_選択_楽譜1.BackColor = G_操作デフォルトカラー_BackColor
                B_選択_楽譜2.BackColor = G_操作デフォルトカラー_BackColor
            ElseIf W_Ans = (Cmb操作パターン.Text = "　　　　　　　　　　　　　　左ツリーの音源、楽譜ペアファイルを一緒に再生・表示") Then
                ' Playback shares the form sizing with 051 but points at different buttons
                ' depending on input mode.
                G_設定01 = "楽器演奏"
                Call フォームサイズ_設定()
                G_操作 = "052"
                G_Time = 5000L
                ' In input mode the play button in Panel_演奏 is used, with that panel's position
                ' passed as the offsets.
                If Chk入力.Checked = True Then
                    Call ポップアップヘルプ表示(1, "①音源ファイルを選択", TreeView1, "左上", 0, 0)
                    Call ポップアップヘルプ表示(2, "②「再生」ボタンをクリック", B_Play, "左上", Panel_演奏.Left, Panel_演奏.Top)
                    B_Play.BackColor = G_操作デフォルトカラー_BackColor
                    B_Play.Focus()
                Else
                    Call ポップアップヘルプ表示(1, "①音源ファイルを選択", TreeView1, "左上", 0, 0)
                    Call ポップアップヘルプ表示(2, "② 「音源・楽譜の再生」ボタンをクリック", B_音源_楽譜の再生, "左上", 0, 0)
                    B_音源_楽譜の再生.BackColor = G_操作デフォルトカラー_BackColor
                    B_音源_楽譜の再生.Focus()
                End If
                '----------------------------------　画像処理
            ElseIf W_Ans = (Cmb操作パターン.Text = "画像処理　　　　　　　　　　左ツリーの画像を実寸表示") Then
                ' Image patterns 061 to 063 pair a tree selection with one image button.
                G_操作 = "061"
                G_Time = 5000L
                Call ポップアップヘルプ表示(1, "①画像ファイルを選択", TreeView1, "左上", 0, 0)
                Call ポップアップヘルプ表示(2, "②「画像表示」ボタンをクリック", B_画像表示, "左上", 0, 0)
                B_画像表示.BackColor = G_操作デフォルトカラー_BackColor
                B_画像表示.Focus()
            ElseIf W_Ans = (Cmb操作パターン.Text = "　　　　　　　　　　　　　　左ツリーから画像ファイルを印刷") Then
                G_操作 = "062"
                G_Time = 5000L
                Call ポップアップヘルプ表示(1, "①画像ファイルを選択", TreeView1, "左上", 0, 0)
                ' Only B_印刷A4 receives a popup, but all four print-size buttons are highlighted;
                ' focus ends on A4.
                Call ポップアップヘルプ表示(2, "②「印刷A4」～「A3」ボタンをクリック", B_印刷A4, "左上", 0, 0)
                B_印刷A4.BackColor = G_操作デフォルトカラー_BackColor
                B_印刷A3.BackColor = G_操作デフォルトカラー_BackColor
                B_印刷B4.BackColor = G_操作デフォルトカラー_BackColor
                B_印刷B5.BackColor = G_操作デフォルトカラー_BackColor
                B_印刷A4.Focus()
            ElseIf W_Ans = (Cmb操作パターン.Text = "　　　　　　　　　　　　　　左ツリーの画像を編集") Then
                ' Editing switches input mode on, unlike viewing and printing.
                G_操作 = "063"
                Chk入力.Checked = True
                G_Time = 5000L
                Call ポップアップヘルプ表示(1, "①スキャナーから取り込んだ画像ファイルを選択", TreeView1, "左上", 0, 0)
                Call ポップアップヘルプ表示(2, "②「画像編集」ボタンをクリック", B_画像編集, "左上", 0, 0)
                B_画像編集.BackColor = G_操作デフォルトカラー_BackColor
                B_画像編集.Focus()
            ElseIf W_Ans = (Cmb操作パターン.Text = "　　　　　　　　　　　　　　スキャナーから取り込む。") Then
                ' Like 043, no popup or time is set; the scanner routine runs only when L_処理 is
                ' "処理有り".
                G_操作 = "064"
                Chk入力.Checked = True
                B_スキャナー.BackColor = G_操作デフォルトカラー_BackColor
                B_スキャナー.Focus()
                If L_処理 = "処理有り" Then Call スキャナー処理()
            ElseIf W_Ans = (Cmb操作パターン.Text = "分類マスター関連　　　　　　分類マスターを新規登録") Then
                ' Master patterns 071 to 083 record the code and open another screen instead of
                ' showing popups here.
                G_操作 = "071"
                ' The connection check runs only when Txt説明 is empty; if the field has text the
                ' check is skipped and the screen opens directly.
                If Txt説明.Text = "" Then   '   登録対象データが表示されてない時
                    W_Userreg = GF_接続状況_CHK(0, "")
                    ' On "ERR" the method returns before opening the screen; help has already been
                    ' hidden by the reset at the top.
                    If W_Userreg = "ERR" Then  '   未登録の時
                        Exit Sub
                    End If
                End If
                ' Help is hidden again just before the other screen opens.
                Call ヘルプ非表示()             '全てのヘルプを消す。
                ' The target screen is given as a text name, F_分類登録 for codes 071 to 073 and
                ' F_データ種類登録 for 081 to 083.
                Call GS_画面OPEN(FA_メインメニュー, "F_分類登録")                     '　→　メインメニュー(FormMenu)へ
            ElseIf W_Ans = (Cmb操作パターン.Text = "　　　　　　　　　　　　　　分類マスターを変更登録") Then
                G_操作 = "072"
                If Txt説明.Text = "" Then   '   登録対象データが表示されてない時
                    W_Userreg = GF_接続状況_CHK(0, "")
                    If W_Userreg = "ERR" Then  '   未登録の時
                        Exit Sub
                    End If
                End If
                Call ヘルプ非表示()             '全てのヘルプを消す。
                Call GS_画面OPEN(FA_メインメニュー, "F_分類登録")                     '　→　メインメニュー(FormMenu)へ
            ElseIf W_Ans = (Cmb操作パターン.Text = "　　　　　　　　　　　　　　分類マスターを削除") Then
                G_操作 = "073"
                If Txt説明.Text = "" Then   '   登録対象データが表示されてない時
                    W_Userreg = GF_接続状況_CHK(0, "")
                    If W_Userreg = "ERR" Then  '   未登録の時
                        Exit Sub
                    End If
                End If
                Call ヘルプ非表示()             '全てのヘルプを消す。
                Call GS_画面OPEN(FA_メインメニュー, "F_分類登録")
            ElseIf W_Ans = (Cmb操作パターン.Text = "データ種類マスター関連　　　データ種類マスターを新規登録") Then
                ' Same check and exit as 071 to 073, but it opens the data type registration
                ' screen.
                G_操作 = "081"
                If Txt説明.Text = "" Then   '   登録対象データが表示されてない時
                    W_Userreg = GF_接続状況_CHK(0, "")
                    If W_Userreg = "ERR" Then  '   未登録の時
                        Exit Sub
                    End If
                End If
                Call ヘルプ非表示()             '全てのヘルプを消す。
                Call GS_画面OPEN(FA_メインメニュー, "F_データ種類登録")                     '　→　メインメニュー(FormMenu)へ
            ElseIf W_Ans = (Cmb操作パターン.Text = "　　　　　　　　　　　　　　データ種類マスターを変更登録") Then
                G_操作 = "082"
                If Txt説明.Text = "" Then   '   登録対象データが表示されてない時
                    W_Userreg = GF_接続状況_CHK(0, "")
                    If W_Userreg = "ERR" Then  '   未登録の時
                        Exit Sub
                    End If
                End If
                Call ヘルプ非表示()             '全てのヘルプを消す。
                Call GS_画面OPEN(FA_メインメニュー, "F_データ種類登録")                     '　→　メインメニュー(FormMenu)へ
            ElseIf W_Ans = (Cmb操作パターン.Text = "　　　　　　　　　　　　　　データ種類マスターを削除") Then
                G_操作 = "083"
                If Txt説明.Text = "" Then   '   登録対象データが表示されてない時
                    W_Userreg = GF_接続状況_CHK(0, "")
                    If W_Userreg = "ERR" Then  '   未登録の時
                        Exit Sub
                    End If
                End If
                Call ヘルプ非表示()             '全てのヘルプを消す。
                Call GS_画面OPEN(FA_メインメニュー, "F_データ種類登録")
            ElseIf W_Ans = (Cmb操作パターン.Text = "各種ファイルの登録　　　　　音源ファイル(MP3,WMA)の登録") Then
                ' Audio file registration uses the same music form size as the 05x patterns before
                ' guiding bulk folder registration.
                G_設定01 = "楽器演奏"
                Call フォームサイズ_設定()
                G_操作 = "091"
                G_Time = 5500L
                Chk入力.Checked = True
                ' Setting the combo text chooses which special folder is looked up in the next
                ' call.
                Cmb特殊フォルダ.Text = "マイミュージック"
                ' The lookup leaves its results in the globals G_特殊フォルダ_ドライブ and G_特殊フォルダ, which
                ' the following lines read.
                Call MD_特殊フォルダ.GS_特殊フォルダ抽出(Cmb特殊フォルダ.Text)
                ' An empty drive means no folder was resolved, so Drive1 and lstDirList keep their
                ' current drive and path.
                If G_特殊フォルダ_ドライブ = "" Then
                Else
                    ' Drive is set before the folder path so the directory list switches to the
                    ' resolved drive first.
                    Drive1.Drive = G_特殊フォルダ_ドライブ
                    lstDirList.Path = G_特殊フォルダ
                End If
                Call ポップアップヘルプ表示(1, "①「フォルダ選択一括登録」ボタンをクリック", B_フォルダ選択一括登録, "左上", Panel_ファイル.Left, Panel_ファイル.Top)
                Drive1.BackColor = G_操作デフォルトカラー_BackColor
                Drive1.Focus()
                lstDirList.BackColor = G_操作デフォルトカラー_BackColor
                B_フォルダ選択一括登録.BackColor = G_操作デフォルトカラー_BackColor
                Cmb特殊フォルダ.BackColor = G_操作デフォルトカラー_BackColor
            ElseIf W_Ans = (Cmb操作パターン.Text = "　　　　　　　　　　　　　　お気に入りの登録") Then
                ' Same flow as 091 with お気に入り, but without changing the form size.
                G_操作 = "092"
                G_Time = 5500L
                Chk入力.Checked = True
                Cmb特殊フォルダ.Text = "お気に入り"
                Call MD_特殊フォルダ.GS_特殊フォルダ抽出(Cmb特殊フォルダ.Text)
                If G_特殊フォルダ_ドライブ = "" Then
                Else
                    Drive1.Drive = G_特殊フォルダ_ドライブ
                    lstDirList.Path = G_特殊フォルダ
                End If
                Call ポップアップヘルプ表示(1, "①「フォルダ選択一括登録」ボタンをクリック", B_フォルダ選択一括登録, "左上", Panel_ファイル.Left, Panel_ファイル.Top)
                Drive1.BackColor = G_操作デフォルトカラー_BackColor
                Drive1.Focus()
                lstDirList.BackColor = G_操作デフォルトカラー_BackColor
                B_フォルダ選択一括登録.BackColor = G_操作デフォルトカラー_BackColor
                Cmb特殊フォルダ.BackColor = G_操作デフォルトカラー_BackColor
            ElseIf W_Ans = (Cmb操作パターン.Text = "　　　　　　　　　　　　　　RealPlayerからダウンロードしたYoutubeビデオファイルの登録") Then
                ' Video registration shows an extra first popup pointing to the manual, so the
                ' bulk button is popup 2 here while its text still reads ①.
                G_操作 = "093"
                G_Time = 5500L
                Chk入力.Checked = True
                Call ポップアップヘルプ表示(1, "RealPlayerからのYoutubeビデオダウンロード方法は操作説明書をご覧下さい", Label_PC内, "左上", Panel_ファイル.Left, Panel_ファイル.Top)
                Cmb特殊フォルダ.Text = "マイビデオ"
                Call MD_特殊フォルダ.GS_特殊フォルダ抽出(Cmb特殊フォルダ.Text)
                If G_特殊フォルダ_ドライブ = "" Then
                Else
                    Drive1.Drive = G_特殊フォルダ_ドライブ
                    ' The path is the special folder plus a "RealPlayer Downloads" subfolder; for
                    ' example, a resolved folder of D:\Videos gives D:\Videos\RealPlayer
                    ' Downloads.
                    lstDirList.Path = G_特殊フォルダ & "\RealPlayer Downloads"
                End If
                Call ポップアップヘルプ表示(2, "①「フォルダ選択一括登録」ボタンをクリック", B_フォルダ選択一括登録, "左上", Panel_ファイル.Left, Panel_ファイル.Top)
                Drive1.BackColor = G_操作デフォルトカラー_BackColor
                Drive1.Focus()
                lstDirList.BackColor = G_操作デフォルトカラー_BackColor
                B_フォルダ選択一括登録.BackColor = G_操作デフォルトカラー_BackColor
                Cmb特殊フォルダ.BackColor = G_操作デフォルトカラー_BackColor
            ElseIf W_Ans = (Cmb操作パターン.Text = "　　　　　　　　　　　　　　楽譜のスキャナーからの取り込み・編集・印刷") Then
                ' Combines the scanner pattern 064 with the print guide of 062.
                G_操作 = "094"
                Chk入力.Checked = True
                B_スキャナー.BackColor = G_操作デフォルトカラー_BackColor
                B_スキャナー.Focus()
                ' The scanner step, if run, comes before the popups and G_Time, so the print guide
                ' appears after scanning.
                If L_処理 = "処理有り" Then Call スキャナー処理()
                ' G_Time is set after the scanner call, so the 5000 ms applies to the print
                ' popups.
                G_Time = 5000L
                Call ポップアップヘルプ表示(1, "①画像ファイルを選択", TreeView1, "左上", 0, 0)
                Call ポップアップヘルプ表示(2, "②「印刷A4」～「A3」ボタンをクリック", B_印刷A4, "左上", 0, 0)
                B_印刷A4.BackColor = G_操作デフォルトカラー_BackColor
                B_印刷A3.BackColor = G_操作デフォルトカラー_BackColor
                B_印刷B4.BackColor = G_操作デフォルトカラー_BackColor
                B_印刷B5.BackColor = G_操作デフォルトカラー_BackColor
                B_印刷A4.Focus()
            End If

        Catch ex As Exception
            ' The cursor is reset first so the message box is not shown under the wait cursor set
            ' in branch 006.
            Call GS_Cursors_Default()
            ' The title is the form's Name, a space and C_Module, and the body is the exception
            ' message.
            MessageBox.Show(ex.Message, Me.Name & Space(1) & C_Module, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try
    End Sub
End Class
