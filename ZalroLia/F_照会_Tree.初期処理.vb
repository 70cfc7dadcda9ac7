' Sets up a tree-based lookup form: the Load handler copies its controls into shared F_照会_Tree_
' variables and resets global search, copy and old/new state. It then reads the settings and fills
' the first-category combo, and 初期処理 loads the tree and the file list. Selecting or
' double-clicking a tree node sends the node to GS_TreeView1_Node選択, but only after GF_接続状況_CHK
' returns "OK". A double-click is also ignored while any of the four viewers is visible. Resizing
' re-runs フォームサイズ_設定, which picks the input or display layout from Chk入力. The input layout splits
' the form width 25/40/35 between the tree, the viewer area and the file panel.
Option Strict Off
Option Explicit On

Imports WMPLib
Imports System.Data.SqlClient
Imports ZalroLia.MD_変数宣言
Imports ZalroLia.MD_主要処理
Imports ZalroLia.MD_照会
Imports ZalroLia.MD_Tree選択
Imports ZalroLia.MD_Tree表示
Imports ZalroLia.MD_TreeAdd_クリアー処理
Imports ZalroLia.MD_Tree環境設定
Imports ZalroLia.MD_Tree変数設定
Imports ZalroLia.MD_操作パターン設定
Imports ZalroLia.MD_操作Ｆｍ状態_処理
Imports ZalroLia.MD_共通Txt
Imports ZalroLia.MD_最新情報の表示
Imports ZalroLia.MD_楽譜_音源登録
Imports ZalroLia.MD_ファイル処理
Imports ZalroLia.MD_Tree_ContextMenu
Imports ZalroLia.MD_コンボボックス
Imports ZalroLia.MD_操作順設定
Imports ZalroLia.MD_配色設定
Imports ZalroLia.MD_ファイル名関連
Imports ZalroLia.MD_カーソル設定
Imports ZalroLia.MD_操作
Imports ZalroLia.MD_照会_レポート
Imports ZalroLia.MD_接続状況
Imports ZalroLia.MD_環境設定
Imports ZalroLia.MD_txt区分
Imports ZalroLia.MD_ToolChip
Imports ZalroLia.MD_正規表現
Imports ZalroLia.MD_単語検索
Imports ZalroLia.MD_レポート
Imports ZalroLia.MD_画像処理
Imports ZalroLia.MD_特殊フォルダ

Partial Public Class F_照会_Tree
    Inherits Form

    ''' <summary>
    ''' Runs every setup step in a fixed order under a wait cursor. If any step throws, the steps
    ''' after it are skipped, GS_Cursors_Default resets the cursor, and a warning names the form and
    ''' this handler.
    ''' </summary>
    Private Sub F_照会_Tree_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Try
            ' The wait cursor is set back to Default only as the last statement of the Try; the
            ' Catch resets it through GS_Cursors_Default instead.
            Cursor.Current = Cursors.WaitCursor
            '----------------------------------
            '   ローディング時 クリアー(ローディング前のデータ)
            G_操作 = "000"
            L_Key_Mouse = ""

            '   コントロールのセット

            F_照会_Tree_Cmbデータ種類 = Me.Cmbデータ種類                              ' Cmbデータ種類
            ' Each form control is copied into a matching F_照会_Tree_ variable so code outside the
            ' form can reach the same instances. The whole block runs before any module routine is
            ' called from Load.
            F_照会_Tree_lstDirList = Me.lstDirList                                    ' lstDirList
            F_照会_Tree_TreeView1 = Me.TreeView1                                      ' TreeView1
            F_照会_Tree_階層表示 = Me.階層表示                                        ' 階層表示
            F_照会_Tree_保管場所表示 = Me.保管場所表示                                ' 保管場所表示
            F_照会_Tree_Chk登録ファイル = Me.Chk登録ファイル                          ' Chk登録ファイル()
            F_照会_Tree_Cmb分類名01 = Me.Cmb分類名01                                  ' Cmb分類名01
            F_照会_Tree_Cmb分類名02 = Me.Cmb分類名02                                  ' Cmb分類名02
            F_照会_Tree_Cmb分類名03 = Me.Cmb分類名03                                  ' Cmb分類名03
            F_照会_Tree_Cmb分類名04 = Me.Cmb分類名04                                  ' Cmb分類名04
            F_照会_Tree_Cmb分類名05 = Me.Cmb分類名05                                  ' Cmb分類名05
            F_照会_Tree_画像サイズTextBox = Me.画像サイズTextBox                      ' 画像サイズ
            F_照会_Tree_WebBrowser = Me.WebBrowser                                    ' WebBrowser
            F_照会_Tree_AxWindowsMediaPlayer1 = Me.AxWindowsMediaPlayer1              ' AxWindowsMediaPlayer1
            F_照会_Tree_PictureBox1 = Me.PictureBox1                                  ' PictureBox1
            F_照会_Tree_ImageKit1 = Me.ImageKit1                                      ' ImageKit1

            F_照会_Tree_B_Web印刷設定 = Me.B_Web印刷設定                              ' Web印刷設定
            F_照会_Tree_B_Web印刷 = Me.B_Web印刷                                      ' Web印刷
            F_照会_Tree_B_画像表示 = Me.B_画像表示                                    ' 画像表示
            F_照会_Tree_Chk虫眼鏡 = Me.Chk虫眼鏡                                      ' 虫眼鏡
            F_照会_Tree_Txt保管場所 = Me.Txt保管場所                                  ' txt保管場所
            F_照会_Tree_Chk入力 = Me.Chk入力                                          ' Chk入力
            F_照会_Tree_Chkスキャナー取り込み区分 = Me.Chkスキャナー取り込み区分      ' ImageKit
            F_照会_Tree_B_画像編集 = Me.B_画像編集                                    ' 画像編集
            ' The four print buttons (A4, B5, B4, A3) are all exported. The input layout later
            ' places them right to left next to Chk虫眼鏡.
            F_照会_Tree_B_印刷A4 = Me.B_印刷A4                                        ' プリント ボタン追加20130917
            F_照会_Tree_B_印刷B5 = Me.B_印刷B5                                        ' プリント ボタン追加20130917
            F_照会_Tree_B_印刷B4 = Me.B_印刷B4                                        ' プリント ボタン追加20130917
            F_照会_Tree_B_印刷A3 = Me.B_印刷A3                                        ' プリント ボタン追加20130917

            F_照会_Tree_ListBox1 = Me.ListBox1                                        ' ListBox1
            F_照会_Tree_Lbl_AddCheng = Me.Lbl_AddCheng                                ' label
            F_照会_Tree_B_登録 = Me.B_登録                                            ' Button
            F_照会_Tree_保管場所 = Me.保管場所                                        ' picボックス
            F_照会_Tree_B_保管場所 = Me.B_保管場所                                    ' 保管場所ボタン

            F_照会_Tree_TxtアイコンID = Me.TxtアイコンID                              ' Txtアイコン ID
            F_照会_Tree_Txtデータ管理ID = Me.Txtデータ管理ID                          ' Txtデータ管理ID

            F_照会_Tree_Chk分類01 = Me.Chk分類01                                      ' Chk分類01
            F_照会_Tree_Chk分類02 = Me.Chk分類02                                      ' Chk分類02
            F_照会_Tree_Chk分類03 = Me.Chk分類03                                      ' Chk分類03
            F_照会_Tree_Chk分類04 = Me.Chk分類04                                      ' Chk分類04
            F_照会_Tree_Chk分類05 = Me.Chk分類05                                      ' Chk分類05
            F_照会_Tree_Chkデータ種類 = Me.Chkデータ種類                              ' Chkデータ種類
            F_照会_Tree_Chk備考 = Me.Chk備考                                          ' Chk備考
            F_照会_Tree_Txt備考 = Me.Txt備考                                          ' Txt備考
            F_照会_Tree_Txt追番 = Me.Txt追番                                          ' Txt追番
            F_照会_Tree_Txt説明 = Me.Txt説明                                          ' Txt説明
            F_照会_Tree_Txt画像縦横 = Me.Txt画像縦横                                  ' Txt画像縦横            
            F_照会_Tree_Txtグループ = Me.Txtグループ                                  ' Txtグループ
            F_照会_Tree_Txt画像サイズ = Me.Txt画像サイズ                              ' Txt画像サイズ
            F_照会_Tree_Chk画像削除 = Me.Chk画像削除                                  ' Chk画像削除
            F_照会_Tree_Chk画像編集 = Me.Chk画像編集                                  ' Chk画像編集

            F_照会_Tree_ImageList1 = Me.ImageList1                                    ' ImageList1()

            F_照会_Tree_Txt音源 = Me.Txt音源                                          ' Txt音源
            F_照会_Tree_Txtデータ管理ID_音源 = Me.Txtデータ管理ID_音源                ' Txtデータ管理ID_音源
            F_照会_Tree_Txt楽譜1 = Me.Txt楽譜1                                        ' Txt楽譜1
            F_照会_Tree_Txtデータ管理ID_楽譜1 = Me.Txtデータ管理ID_楽譜1              ' Txtデータ管理ID_楽譜1
            F_照会_Tree_Txt楽譜2 = Me.Txt楽譜2                                        ' Txt楽譜2
            F_照会_Tree_Txtデータ管理ID_楽譜2 = Me.Txtデータ管理ID_楽譜2              ' Txtデータ管理ID_楽譜2
            F_照会_Tree_Txt説明_音源 = Me.Txt説明_音源                                ' Txt説明_音源
            F_照会_Tree_Txt説明_楽譜1 = Me.Txt説明_楽譜1                              ' Txt説明_楽譜1

            F_照会_Tree_Txt文字検索 = Me.Txt文字検索                                  ' 検索
            F_照会_Tree_Cmb第一分類名 = Me.Cmb第一分類名                              ' 第一分類名

            '---------------------------------
            GF_TK_環境設定_READ_設定02()
            ' GF_TK_環境設定_READ_設定02 runs first so G_設定02 is loaded before it becomes the combo
            ' text. That text is assigned before GS_第一分類名_コンボボックス fills the combo.
            Cmb第一分類名.Text = G_設定02
            GS_第一分類名_コンボボックス(Cmb第一分類名)
            '---------------------------------------------------------------------------

            ' 参照変数の設定
            G_Form_ImageKit = ImageKit1             ' 20151021★
            ' ImageKit1 and Txt保管場所 are now also held in G_Form_ImageKit and G_Form_Txt保管場所,
            ' alongside the F_照会_Tree_ variables set above.
            G_Form_Txt保管場所 = Txt保管場所        ' 20151021
            GS_外部レポート_パラメータ初期設定()    '  ' 13　レポート起動準備

            '--------------------------------------------------------------------
            '----------------------------------------------------------
            '   初期処理を行う
            F_照会_Tree_ini_Read()
            '------------------------------------------
            '　　初期処理

            F_照会_Tree_初期処理()

            ' ImageKit1 is hidden after initial processing. While it is visible,
            ' TreeView1_NodeMouseDoubleClick ignores double-clicks.
            ImageKit1.Visible = False
            ' Old-state values are cleared first, then new-state values.
            GS_OLD_クリアーセット()
            GS_NEW_クリアーセット()

            ' 初期処理 has already set this and called ファイル表示, so this assignment leaves "検索無し" in
            ' place for whatever runs after Load.
            G_文字検索 = "検索無し"

            '------------------------
            ' 個人別の環境設定の設定
            GS_Tree_環境設定()

            '-------------------------------------------------------
            ' 標準に戻す
            GS_Cursors_Default_Laod()

            '--------------------------------------------------------
            ' 演奏用登録項目を全てクリアーする
            音源_楽譜_登録_クリアー()


            '--------------------------------------------------------
            ' 複写処理OLD クリアー
            G_複写_Cmb分類名01_OLD = ""
            ' All eight OLD copy fields are cleared to empty strings: the five category combos,
            ' the data type, 説明 and 備考.
            G_複写_Cmb分類名02_OLD = ""
            G_複写_Cmb分類名03_OLD = ""
            G_複写_Cmb分類名04_OLD = ""
            G_複写_Cmb分類名05_OLD = ""
            G_複写_Cmbデータ種類_OLD = ""
            G_複写_Txt説明_OLD = ""
            G_複写_Txt備考_OLD = ""
            '--------------------------------------------------------
            ' 複写処理NEW クリアー
            G_複写_Cmb分類名01_NEW = ""
            ' The same eight fields are cleared on the NEW side, so both copy slots start empty.
            G_複写_Cmb分類名02_NEW = ""
            G_複写_Cmb分類名03_NEW = ""
            G_複写_Cmb分類名04_NEW = ""
            G_複写_Cmb分類名05_NEW = ""
            G_複写_Cmbデータ種類_NEW = ""
            G_複写_Txt説明_NEW = ""
            G_複写_Txt備考_NEW = ""

            '--------------------------------------------------------------
            WebBrowser.ScriptErrorsSuppressed = False
            '--------------------------------------------------------------
            TabIndex_SET()  '   TabIndex の設定
            操作パターン_設定()       '   操作パターン　の設定
            カラー_初期設定()        '   新規画面の色設定
            ' The print-extension list and the special-folder combo are prepared after the colour
            ' and tab-order setup.
            GS_印刷拡張子_ストアー() '   印刷わ行う拡張子のリスト作成
            ' Cmb特殊フォルダ is passed in directly and is not among the F_照会_Tree_ exports above.
            GS_特殊フォルダ_初期設定(Cmb特殊フォルダ)    '   特殊フォルダの設定

            '-------------------------------------------------------
            G_Form_Tree_Msg = Me

            '-------------------------------------------------
            Cursor.Current = Cursors.Default
        Catch ex As Exception
            ' Any failure in Load ends here. The cursor is reset and the exception message is
            ' shown as a warning.
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " F_照会_Tree_Load", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the tree, forces the display layout, hides the browser, clears the annotation state
    ''' and shows the files of the last-used folder. Errors reset the cursor and show a warning
    ''' titled with this method's name.
    ''' </summary>
    Private Sub F_照会_Tree_初期処理()
        Try
            Dim cl_照会 As New cls照会(1000000 - 1)
            Dim WK_Cmd As Integer
            Dim temp_dt As New DataTable    '４
            Dim temp_dt2 As New DataTable

            Cursor.Current = Cursors.WaitCursor
            '-------------------------------------------------------
            ' 標準に戻す
            GS_照会_アイコン設定_Ctrl()
            WK_Cmd = 0
            '----------------------------------------------------
            '  ツリービューにてデータの読み込み
            GS_TreeView1_Load()                       ' ツリービューのセット
            ' Chk入力 is unchecked before フォームサイズ_設定 runs. That call therefore takes the display
            ' branch and sets the checkbox text to "表示".
            Chk入力.Checked = False
            フォームサイズ_設定()           ' フォームサイズ設定
            ' With WebBrowser hidden, tree double-clicks get past the first viewer check.
            WebBrowser.Visible = False
            '----------------------------------
            ' 注釈追加変数の初期
            GS_クリアー処理()
            ' These state flags are plain strings, so checks elsewhere must compare against
            ' exactly "OFF" and "NO".
            W_キャンセル = "OFF"              '
            SW_Select_File = "NO"           ' ファイル選択 OFF

            '----------------------------------------------------------------
            ' ファイル表示処理（直近の指定されたフォルダーのファイル表示）
            ' MD_ファイル処理
            G_文字検索 = "検索無し"
            ファイル表示()      'MD_ファイル処理
            '----------------------------------------------------------------
            Cursor.Current = Cursors.Default
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " F_照会_Tree_初期処理", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
    '--------------------------------------------------------------------------------------
    Private Sub TreeView1_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        ' Node selection goes ahead only when GF_接続状況_CHK(0, "") returns exactly "OK". Any other
        ' result leaves the handler silently, with no message.
        Try
            ' 接続状況のチェック
            If GF_接続状況_CHK(0, "") = "OK" Then
                ' 接続ＯＫ
            Else
                Exit Sub
            End If
            '------------------------------------------------------------
            ' TreeViewの選択が変わったとき 書式　［非表示で オーケー］
            GS_TreeView1_Node選択(sender, e.Node)       'MD_Tree選択
            '----------------------------------------------------------------------
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " TreeView1_AfterSelect", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
    ''' <summary>
    ''' Double-clicks do nothing while WebBrowser, AxWindowsMediaPlayer1, PictureBox1 or ImageKit1
    ''' is visible, checked in that order. The connection check comes after the viewer checks.
    ''' AfterSelect fires only when the selection changes, so this path also re-runs node selection
    ''' on a node that is already selected.
    ''' </summary>
    Private Sub TreeView1_NodeMouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles TreeView1.NodeMouseDoubleClick
        Try

            ' GoTo Exit_Sub2 jumps to the label at the end of the Try, so the handler ends without
            ' running the Catch.
            If WebBrowser.Visible = True Then GoTo Exit_Sub2
            If Me.AxWindowsMediaPlayer1.Visible = True Then GoTo Exit_Sub2
            If Me.PictureBox1.Visible = True Then GoTo Exit_Sub2
            If Me.ImageKit1.Visible = True Then GoTo Exit_Sub2

            ' 接続状況のチェック
            If GF_接続状況_CHK(0, "") = "OK" Then
                ' 接続ＯＫ
            Else
                GoTo Exit_Sub2
            End If
            '------------------------------------------------------------
            ' TreeViewの選択が変わったとき 書式　［非表示で オーケー］
            GS_TreeView1_Node選択(sender, e.Node)       'MD_Tree選択
            '----------------------------------------------------------------------

Exit_Sub2:

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " TreeView1_NodeMouseDoubleClick", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
    '--------------------------------------------------------------------------------------
    '--------------------------------------------------------------------------------------
    Private Sub TreeView1_NodeMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles TreeView1.NodeMouseClick
        ' The Try holds no statements, so a single click does nothing here. Nodes reach
        ' GS_TreeView1_Node選択 through AfterSelect and double-click.
        Try

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " TreeView1_NodeMouseClick", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
    '--------------------------------------------------------------------------------------
    Private Sub F_照会_Resize(sender As System.Object, e As System.EventArgs) Handles Me.Resize
        ' Every resize rebuilds the layout for the current mode, then calls 操作順表示処理(True, "").
        Try
            フォームサイズ_設定()           ' フォームサイズ設定
            操作順表示処理(True, "")
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " F_照会_Resize", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
    ''' <summary>
    ''' Chk入力 chooses the layout, and its text is changed to "入力" or "表示" before that layout is
    ''' applied. Toggling the checkbox alone changes nothing until this method runs again.
    ''' </summary>
    Private Sub フォームサイズ_設定()
        Try
            If Chk入力.Checked = True Then
                Chk入力.Text = "入力"
                フォームサイズ_設定_入力()
            Else
                Chk入力.Text = "表示"
                フォームサイズ_設定_表示()
            End If

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " フォームサイズ_設定", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
    Private Sub フォームサイズ_設定_入力()
        Try
            ' The three column widths are 25%, 40% and 35% of Me.Width, each minus 15. With Option
            ' Strict Off the Double result is rounded into Long. Example: a width of 1200 gives
            ' 285, 465 and 405.
            Dim Width03 As Long
            Dim Width02 As Long
            Dim Width01 As Long

            Cmb特殊フォルダ.Visible = True
            ' ウインドウのサイズを、Left　Right 　Bottom ,UPに分割する
            Width03 = (Me.Width * 0.25) - 15

            Width02 = (Me.Width * 0.4) - 15

            Width01 = (Me.Width * 0.35) - 15
            '------------------------------------------------------------------------
            ' 上段に配置
            Cmb操作パターン.Width = Me.Width() - Cmb操作パターン.Left - 25 - Chk操作順連続表示.Width - 5 - B_説明.Width - 2 - B_全説明.Width      '
            Chk操作順連続表示.Left = Cmb操作パターン.Left + Cmb操作パターン.Width + 5
            B_説明.Left = Chk操作順連続表示.Left + Chk操作順連続表示.Width + 5
            B_全説明.Left = B_説明.Left + B_説明.Width + 2
            '---------------------------------------------
            Txt文字検索.Width = Me.Width() - Txt文字検索.Left - B_文字検索.Width - 1 - B_先頭から検索.Width - 1 - B_クリアー.Width - 1 - B_閉じる.Width - 18
            B_文字検索.Left = Txt文字検索.Left + Txt文字検索.Width + 1
            B_先頭から検索.Left = B_文字検索.Left + B_文字検索.Width + 1
            B_クリアー.Left = B_先頭から検索.Left + B_先頭から検索.Width + 1
            B_閉じる.Left = B_クリアー.Left + B_クリアー.Width + 1
            '------------------------------------------------------------------------
            ' 左上
            '  ＤｉｒｅｃｔＸ用　新規登録
            If G_F_照会_Tree_処理 = "ImageKit" And Chkスキャナー取り込み区分.Checked = True Then
                B_画像編集.Visible = True
            End If
            '  分類変更
            B_分類変更.Visible = True
            '  保管場所フォルダ変更:
            B_保管場所フォルダ変更.Visible = True
            '  分類毎登録解除:
            B_分類毎登録解除.Visible = True

            '-----------------------------------------------------------------------
            '  フォルダ選択
            '  画像
            ' lstDirList


            B_既定以外から起動_フォルダ.Visible = True
            ' The folder list and the file list are both shown in input mode. Their positions are
            ' set further down, inside the file panel layout.
            lstDirList.Visible = True
            ListBox1.Visible = True


            '  ディスク ドライブ等:
            Drive1.Visible = True
            '  ネットワークフォルダ選択ﾎﾞﾀﾝ:
            B_ネットワークフォルダ.Visible = True
            '  起動時設定:
            B_既定から起動_フォルダ.Visible = True
            '  CheckBox1:
            Chk登録ファイル.Visible = True

            '  選択フォルダ一括登録ﾎﾞﾀﾝ
            B_フォルダ選択一括登録.Visible = True

            '  エクスプローラ起動ﾎﾞﾀﾝ
            B_エクスプローラ起動.Visible = True

            '------------------------------------------------------------------------
            ' 中段１の配置
            Label_フォルダ.Visible = True

            '===============================================================================================================
            ' 中段2配置
            Panel_詳細入力.Visible = True
            '------------------------------------------------------------------------
            '   スキャナー
            B_スキャナー.Visible = True           ' フォルダ設定
            '   再検索:
            B_保管場所Err.Visible = True

            '=================================================================================================
            Panel_ファイル.Visible = True

            Label_PC内.Visible = True


            ' 縦幅の設定============================================================
            TreeView1.Width = Width03
            ' The tree gets the 25% column and the viewer the 40% column. The play panel and its
            ' text boxes take their widths from the tree.
            WebBrowser.Width = Width02

            Panel_演奏.Width = TreeView1.Width
            Panel_演奏.Left = TreeView1.Left


            ' Txt音源 leaves room for B_選択_音源 plus 10 pixels. Both 楽譜 boxes copy its width, so the
            ' three stay aligned.
            Txt音源.Width = Panel_演奏.Width - B_選択_音源.Width - 10
            Txt楽譜1.Width = Txt音源.Width
            Txt楽譜2.Width = Txt音源.Width
            Label_音源_楽譜.Width = Panel_演奏.Width - 5

            ' 横幅の設定============================================================

            WebBrowser.Left = TreeView1.Left + TreeView1.Width + (5 * 1.5)
            ' The viewer's Left is the tree's right edge plus 7.5, rounded to an integer. Example:
            ' Left 5 plus width 285 gives 297.5, which becomes 298. All four viewers then share
            ' one rectangle.
            AxWindowsMediaPlayer1.Left = WebBrowser.Left
            AxWindowsMediaPlayer1.Width = WebBrowser.Width

            PictureBox1.Left = WebBrowser.Left
            PictureBox1.Width = WebBrowser.Width
            ImageKit1.Left = WebBrowser.Left
            ImageKit1.Width = WebBrowser.Width

            '===============================================
            Cmb第一分類名.Visible = True
            '--------------------------------------------------------------------------------
            'サイズ縦
            '==============================================
            Cmb第一分類名.Top = B_保管場所Err.Top + B_保管場所Err.Height + 5
            ' The first-category combo sits 5 pixels below B_保管場所Err and matches the tree's Left
            ' and width, so the tree is placed under it.
            Cmb第一分類名.Left = TreeView1.Left
            Cmb第一分類名.Width = TreeView1.Width
            '----------------------------------------------

            TreeView1.Top = Cmb第一分類名.Top + Cmb第一分類名.Height + 5
            ' Keeps a 50-pixel bottom margin plus room for Panel_演奏. Panel_演奏.Top is derived from
            ' this height before the Select Case below recomputes the tree height for the current
            ' mode.
            TreeView1.Height = Me.Height - TreeView1.Top - 50 - Panel_演奏.Height - 5
            Panel_演奏.Top = TreeView1.Top + TreeView1.Height + 5

            WebBrowser.Top = B_保管場所Err.Top
            ' The viewer stops short of the bottom by 50 plus Panel_詳細入力's height, so the details
            ' panel fits directly underneath.
            WebBrowser.Height = Me.Height - WebBrowser.Top - 50 - Panel_詳細入力.Height

            AxWindowsMediaPlayer1.Top = WebBrowser.Top
            AxWindowsMediaPlayer1.Height = WebBrowser.Height
            PictureBox1.Top = WebBrowser.Top
            PictureBox1.Height = WebBrowser.Height
            ImageKit1.Top = WebBrowser.Top
            ImageKit1.Height = WebBrowser.Height
            '===============================================

            B_画像編集.Left = ImageKit1.Left + ImageKit1.Width - B_画像編集.Width
            B_画像表示.Left = B_画像編集.Left - B_画像表示.Width - 2
            Chk虫眼鏡.Left = B_画像表示.Left - Chk虫眼鏡.Width - 2

            ' プリント ボタン追加20130917
            B_印刷A3.Left = Chk虫眼鏡.Left - B_印刷A3.Width - 2
            B_印刷B4.Left = B_印刷A3.Left - B_印刷B4.Width - 2
            B_印刷B5.Left = B_印刷B4.Left - B_印刷B5.Width - 2
            B_印刷A4.Left = B_印刷B5.Left - B_印刷A4.Width - 2

            B_画像編集.Top = B_分類毎登録解除.Top
            B_画像表示.Top = B_分類毎登録解除.Top
            Chk虫眼鏡.Top = B_分類毎登録解除.Top

            ' プリント ボタン追加20130917
            B_印刷A4.Top = B_分類毎登録解除.Top
            B_印刷B5.Top = B_分類毎登録解除.Top
            B_印刷B4.Top = B_分類毎登録解除.Top
            B_印刷A3.Top = B_分類毎登録解除.Top

            B_Web印刷設定.Top = B_分類毎登録解除.Top
            B_Web印刷.Top = B_分類毎登録解除.Top


            ' The Web print settings button is right-aligned to the WebBrowser's right edge on the
            ' same row as the image buttons.
            B_Web印刷設定.Left = WebBrowser.Left + WebBrowser.Width - B_Web印刷設定.Width
            B_Web印刷.Left = B_Web印刷設定.Left - B_Web印刷設定.Width - 2

            ' The play button is hidden in input mode even when the play panel is shown below.
            B_音源_楽譜の再生.Visible = False ' 音源&楽譜ボタン

            '--------------------------------------------------------------------------------------
            '   中段2上段配置のとき


            Panel_詳細入力.Top = WebBrowser.Height + WebBrowser.Top + 5
            ' Panel_詳細入力 starts 5 pixels below the viewer and at the viewer's Left.
            Panel_詳細入力.Left = WebBrowser.Left


            Panel_ファイル.Top = B_保管場所Err.Top
            Panel_ファイル.Left = WebBrowser.Left + WebBrowser.Width + (5 * 1.5)
            Panel_ファイル.Width = Width01
            Label_PC内.Width = Panel_ファイル.Width



            ' If the file panel starts more than 5 pixels right of the details panel, the two do
            ' not overlap, so the file panel runs to 50 from the bottom. Example: Left 800 against
            ' 300 + 450 + 5 = 755 gives full height. Otherwise it is shortened by the details
            ' panel's height.
            If Panel_ファイル.Left > Panel_詳細入力.Left + Panel_詳細入力.Width + 5 Then
                Panel_ファイル.Height = Me.Height - Panel_ファイル.Top - 50
            Else
                Panel_ファイル.Height = Me.Height - Panel_ファイル.Top - 50 - Panel_詳細入力.Height
            End If

            '------------------------------------
            Label_PC内.Visible = True
                ' The four buttons form one row with gaps of 5 * 0.375 = 1.875. Added to an
                ' integer and converted, that gap rounds to 2 pixels.
                B_既定から起動_フォルダ.Top = Label_PC内.Top + Label_PC内.Height + 5
                B_既定から起動_フォルダ.Left = 5

                B_既定以外から起動_フォルダ.Top = B_既定から起動_フォルダ.Top
                B_既定以外から起動_フォルダ.Left = B_既定から起動_フォルダ.Left + B_既定から起動_フォルダ.Width + (5 * 0.375)

                B_フォルダ選択一括登録.Top = B_既定から起動_フォルダ.Top
                B_フォルダ選択一括登録.Left = B_既定以外から起動_フォルダ.Left + B_既定以外から起動_フォルダ.Width + (5 * 0.375)

                B_エクスプローラ起動.Top = B_既定から起動_フォルダ.Top
                B_エクスプローラ起動.Left = B_フォルダ選択一括登録.Left + B_フォルダ選択一括登録.Width + (5 * 0.375)

                Cmb特殊フォルダ.Top = B_既定から起動_フォルダ.Top + B_既定から起動_フォルダ.Height + 5
                Cmb特殊フォルダ.Left = B_既定から起動_フォルダ.Left


                Drive1.Top = Cmb特殊フォルダ.Top + Cmb特殊フォルダ.Height + 5
                Drive1.Left = Cmb特殊フォルダ.Left

                ' Drive1 takes a third of the file panel's width minus 7.5. B_ネットワークフォルダ and
                ' Chk登録ファイル are chained to its right.
                Drive1.Width = (Panel_ファイル.Width * 0.3333333333333333) - (5 * 1.5)

                B_ネットワークフォルダ.Top = Drive1.Top
                B_ネットワークフォルダ.Left = Drive1.Left + Drive1.Width + (5 * 0.375)

                Chk登録ファイル.Top = B_ネットワークフォルダ.Top
                Chk登録ファイル.Left = B_ネットワークフォルダ.Left + B_ネットワークフォルダ.Width + (5 * 0.375)


                Label_フォルダ.Top = Drive1.Top + Drive1.Height + 10
                Label_フォルダ.Left = Drive1.Left
                ' _フォルダ
                lstDirList.Top = Label_フォルダ.Top + Label_フォルダ.Height + 5
                lstDirList.Left = B_既定から起動_フォルダ.Left
                lstDirList.Height = Panel_ファイル.Height - lstDirList.Top - 5  '
                ' Each list takes half the panel minus 7.5, and ListBox1 sits 7.5 to the right.
                ' Example: a panel width of 405 gives lists of 195, and Cmb特殊フォルダ spans 195 + 195
                ' + 7.5 = 397.5, which rounds to 398.
                lstDirList.Width = Panel_ファイル.Width * 0.5 - (5 * 1.5)

                'ListBox1
                ListBox1.Top = lstDirList.Top
                ListBox1.Left = lstDirList.Left + lstDirList.Width + (5 * 1.5)
                ListBox1.Width = lstDirList.Width
                ListBox1.Height = lstDirList.Height

                Cmb特殊フォルダ.Width = lstDirList.Width + ListBox1.Width + (5 * 1.5)


                ' Only when G_設定01 equals "楽器演奏" are the play panel and its controls shown. Every
                ' other value hides the panel and lets the tree use its space.
                Select Case True
                    Case G_設定01 = "楽器演奏"

                        Panel_演奏.Visible = True
                        ' TreeView1
                        TreeView1.Height = Me.Height - TreeView1.Top - 50 - Panel_演奏.Height - 5
                        B_選択_音源.Visible = True
                        B_選択_楽譜1.Visible = True
                        B_選択_楽譜2.Visible = True
                        B_音源楽譜_クリアー.Visible = True             ' 演奏用登録項目を全てクリアーする
                        B_登録処理.Visible = True  ' ボタンセット
                        Txt音源.Visible = True
                        Txt楽譜1.Visible = True
                        Txt楽譜2.Visible = True
                        Label_音源_楽譜.Visible = True
                        lbl音源.Visible = True
                        lbl楽譜1.Visible = True
                        lbl楽譜2.Visible = True

                        ' -----------------------------------
                        ' 演奏用ボタン ----------------------
                        B_Play.Visible = True


                        ' B_Play is right-aligned to Txt音源's right edge, with B_登録処理 and
                        ' B_音源楽譜_クリアー chained to its left with 2-pixel gaps.
                        B_Play.Left = Txt音源.Left + Txt音源.Width - B_Play.Width
                        B_登録処理.Left = B_Play.Left - B_登録処理.Width - 2
                        B_音源楽譜_クリアー.Left = B_登録処理.Left - B_音源楽譜_クリアー.Width - 2

                    Case Else
                        Panel_演奏.Visible = False
                        ' With the panel hidden, the tree grows by the panel's height plus 5, to
                        ' 50 pixels from the form's bottom.
                        TreeView1.Height = Me.Height - TreeView1.Top - 50
                End Select

        Catch ex As Exception
            ' A layout failure resets the cursor and shows a warning. Controls placed before the
            ' failing statement keep their new positions.
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " フォームサイズ_設定_入力", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Sub


End Class
