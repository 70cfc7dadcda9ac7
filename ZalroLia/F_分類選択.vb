''' <summary>
''' Lets the user pick a category (分類) from an icon list or register a new one, and hands the chosen
''' name back to the opening screen through G_Object_分類_選択用.text. On Load the list is filled by
''' zMakeList from clsT_分類名. Clicking an item fills Txt分類, and B_決定 copies it back and closes. B_登録
''' runs 入力チェック, inserts a new row, returns the new name and closes. Closing reloads the category
''' combo boxes on F_照会_Tree when that screen is running, so a new category shows up there. A
''' timer-driven set of ten help labels (lblヘルプ01-10) is rebuilt on Shown, Resize and the checkbox
''' toggle, and is revealed in steps and cleared after G_Time.
''' </summary>
Public Class F_分類選択
    Private WK_Text As String
    Private WK_Node As String
    ''' <summary>
    ''' Icon ID of the last activated list item; it is parsed from the item's second column and used
    ''' as the index into ImageList1_L.
    ''' </summary>
    Private WK_アイコンID As Integer
    Private WK_アイコンファイル As String

    ''' <summary>
    ''' Milliseconds-style counter for the help popups: Timer1_Tick adds 100 per tick and ヘルプ非表示
    ''' resets it to 0, which restarts the staggered reveal.
    ''' </summary>
    Private WK_TimeCount As Long

    Private Sub F_分類選択_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try

            ' The combo reload runs only when GF_画面Activate処理 reports "起動" for F_照会_Tree. It
            ' re-reads the category table first, so a category just inserted by B_登録 appears in
            ' all five combo boxes.
            GS_画面状況_検索()
            If GF_画面Activate処理("F_照会_Tree") = "起動" Then
                Cursor.Current = Cursors.WaitCursor
                GS_分類名_テーブルストアー()   '★コンボボックス分類用
                GS_分類名_コンボボックス(F_照会_Tree_Cmb分類名01, F_照会_Tree_Cmb分類名02, F_照会_Tree_Cmb分類名03, F_照会_Tree_Cmb分類名04, F_照会_Tree_Cmb分類名05)
                Cursor.Current = Cursors.Default
            End If

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " F_分類登録_FormClosing", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub F_分類選択_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' OneClick activation makes a single click raise ItemActivate. The handler is attached
            ' here instead of with Handles, so it must be added exactly once per load.
            ListView1.Activation = ItemActivation.OneClick
            AddHandler ListView1.ItemActivate, AddressOf ListView1_ItemActivate
            ' Icons must be loaded into ImageList1_L before zMakeList, because each list item's
            ' ImageIndex points into this list.
            GS_マスター_アイコン設定_選択用(ImageList1_L)

            zMakeList()
            WK_Text = ""
            ' The caller's current category name is shown for editing. If GF_分類ID_設定 finds it
            ' already registered (non-zero), registration and icon selection are locked so the
            ' form can only be used to choose.
            Txt分類名.Text = G_Object_分類_選択用.text    'Open元の分類名を設定
            If GF_分類ID_設定(Txt分類名.Text) = 0 Then    '0=分類が登録されていない
            Else
                B_登録.Enabled = False
                B_アイコン選択.Enabled = False
                Txt分類名.Enabled = False
            End If

            ' Both Resize and Shown rebuild the help, because label positions are computed from
            ' control and form sizes.
            GS_Cursors_Default_Laod()
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " F_分類選択_Load", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub F_分類選択_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Try
            操作順表示処理(True, "")
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " F_分類選択_Resize", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub F_分類選択_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        Try
            操作順表示処理(True, "")
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " F_分類選択_Shown", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds ListView1 from clsT_分類名.getList分類名. Each row with 分類ID above 0 becomes an item
    ''' whose first column is 分類名 and second is アイコンID, and ListView1_ItemActivate reads those two
    ''' columns back. The list is hidden while it is filled.
    ''' </summary>
    Private Sub zMakeList()
        Dim L_Objectclsを     As clsT_分類名
        Dim L_maxID_StrLen    As Integer
        Dim L_IDStr           As String
        Dim maxrow            As Integer
        Dim Index             As Integer
        Dim table             As System.Data.DataTable

        Dim strs() As String
        Dim itm As System.Windows.Forms.ListViewItem

        Try
            L_Objectclsを = New clsT_分類名(999999)
            table = New DataTable

            ListView1.Visible = False
            ListView1.Items.Clear()
            If L_Objectclsを.getList分類名(table) Then
                ' The last row's 分類ID sets the digit width, e.g. 250 gives 3; 1000000 and above
                ' still give 6. An empty table makes maxrow -1, so Rows(-1) throws into the Catch
                ' and ListView1 stays hidden.
                maxrow = table.Rows.Count - 1
                Select Case table.Rows(maxrow).Item("分類ID")
                    Case Is < 10
                        L_maxID_StrLen = 1
                    Case Is < 100
                        L_maxID_StrLen = 2
                    Case Is < 1000
                        L_maxID_StrLen = 3
                    Case Is < 10000
                        L_maxID_StrLen = 4
                    Case Is < 100000
                        L_maxID_StrLen = 5
                    Case Is < 1000000
                        L_maxID_StrLen = 6
                    Case Else
                        L_maxID_StrLen = 6
                End Select
                Index = 0
                Do While table.Rows.Count >= Index + 1

                    ' Rows with 分類ID of 0 or less are not listed.
                    If table.Rows(Index).Item("分類ID") > 0 Then
                        L_IDStr = GF_数字_String変換(CLng(table.Rows(Index).Item("分類ID")), L_maxID_StrLen)
                        strs = New String() {table.Rows(Index).Item("分類名"), table.Rows(Index).Item("アイコンID")}
                        itm = New ListViewItem(strs)
                        ' アイコンID doubles as the image index, so it must be a valid position in
                        ' ImageList1_L.
                        itm.ImageIndex = table.Rows(Index).Item("アイコンID")
                        ListView1.Items.Add(itm)
                    End If
                    Index += 1
                Loop
            End If
            ListView1.Visible = True
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " zMakeList", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub B_閉じる_Click(sender As System.Object, e As System.EventArgs) Handles B_閉じる.Click
        Try
            Me.Close()
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_閉じる_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub B_決定_Click(sender As System.Object, e As System.EventArgs) Handles B_決定.Click
        Try
            ' Txt分類 is only filled by activating a list item, so 決定 requires a click in the list
            ' first.
            If Txt分類.Text = "" Then
                GS_ERRMSG("B_決定_Click", "分類が選択されていません。")
            Else
                ' The result is written before Close, so FormClosing refreshes the tree screen's
                ' combos with the new value in place.
                G_Object_分類_選択用.text = Txt分類.Text 'Ctlに渡す。
                Me.Close()
            End If
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_決定_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub ListView1_ItemActivate(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim lv As ListView = CType(sender, ListView)
            ' FocusedItem is the item just activated by the one-click activation; column 0 is the
            ' name and column 1 the icon ID text written by zMakeList.
            Txt分類.Text = lv.FocusedItem.SubItems(0).Text
            WK_アイコンID = CInt(lv.FocusedItem.SubItems(1).Text)
            PictureBox1.Image = ImageList1_L.Images(WK_アイコンID)

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " ListView1_ItemActivate", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Delegates to the shared explanation screen, passing this form and the button.
    ''' </summary>
    Private Sub B_説明_Click(sender As System.Object, e As System.EventArgs) Handles B_説明.Click
        GS_説明画面起動(Me, B_説明)
    End Sub

    Private Sub B_アイコン選択_Click(sender As System.Object, e As System.EventArgs) Handles B_アイコン選択.Click
        Try
            ' The icon picker is handed this form's own controls through globals, so F_アイコン選択
            ' writes the chosen file name, icon ID, edit flag and preview straight into
            ' Txtアイコンファイル, TxtアイコンID, Chk編集中 and PictureBox2. G_アイコン種類 tells it the icons are for
            ' categories.
            G_Object_アイコンデータ = Txtアイコンファイル
            G_Object_アイコンID = TxtアイコンID
            G_Object_編集中 = Chk編集中
            G_アイコン種類 = "分類"
            G_Object_PictureBox = PictureBox2
            G_Object_ImageList = ImageList1_L
            ヘルプ非表示()
            GS_画面OPEN(Me, "F_アイコン選択")

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_アイコン選択_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub B_登録_Click(sender As System.Object, e As System.EventArgs) Handles B_登録.Click
        Dim L_Len As Integer
        Dim L_ID_inc As Integer
        Dim L_アイコンID As String
        Dim msg_ans
        Dim L_Objectclsを     As clsT_分類名
        Try

            ' 入力チェック also converts Txt分類名 with GF_禁止文字変換 when it passes, so the name saved below
            ' is the converted text.
            If 入力チェック() = "OK" Then
                ' The clicked-state icon takes the next number after the chosen icon ID. For
                ' example, ID "12" gives 13, which is formatted with a width of 3.
                L_ID_inc = TxtアイコンID.Text + 1            'アイコンの連番 ＝ TxtアイコンID.Text + 1
                L_アイコンID = GF_数字_String変換(L_ID_inc, 3)   'アイコンの連番 =3桁● 数字_String変換()
                L_Len = Len(Txtアイコンファイル.Text)            'アイコンファイル名.Bmpの文字数を求める
                ' Mid drops the first 4 and the last 4 characters. For "012_Book.bmp" (12 chars)
                ' it takes 4 characters from position 5, "Book", so with ID 13 the result is
                ' number_Book_O.bmp. A file name shorter than 8 characters gives a negative
                ' length, and Mid then throws into the Catch.
                Txtアイコンファイル_クリック後.Text = L_アイコンID & "_" & Mid(Txtアイコンファイル.Text, 5, L_Len - 4 - 4) & "_O.bmp"
                msg_ans = "分類=「" & Txt分類名.Text & "」を新規登録してもよろしいですか？"
                ' The default button is No (Button2), so pressing Enter does not register.
                If MessageBox.Show(msg_ans, " ", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    ' The new ID comes from GF_分類_MaxID and is fetched only after confirmation.
                    Txt分類ID.Text = GF_分類_MaxID()                   '分類ID連番計算
                    L_Objectclsを = New clsT_分類名(Txt分類ID.Text)
                    L_Objectclsを.pstr分類名 = Txt分類名.Text
                    L_Objectclsを.pstrアイコンファイル = Txtアイコンファイル.Text
                    L_Objectclsを.pstrアイコンファイル_クリック後 = Txtアイコンファイル_クリック後.Text
                    L_Objectclsを.pintアイコンID = TxtアイコンID.Text

                    ' Only a successful insert returns the new name to the caller and closes the
                    ' form. A failed insert leaves the form open.
                    If L_Objectclsを.insert分類名() = True Then
                        G_Object_分類_選択用.text = Txt分類名.Text
                        Me.Close()
                        GS_MSG("新規登録完了、照会画面に分類を記入しました。")
                    End If
                End If
                ' The list is rebuilt whether the user answered Yes or No.
                zMakeList()
            End If

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_登録_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Returns "OK" or "ERR". The Select Case True stops at the first failing check in this order:
    ''' empty name, no icon file, forbidden quote characters, the reserved name 分類無し, then an
    ''' already-registered name. Each failure shows its own message and exits.
    ''' </summary>
    Private Function 入力チェック() As String

        Try
            入力チェック = "OK"
            Select Case True
                Case IsDBNull(Txt分類名.Text) Or Txt分類名.Text = ""
                    GS_ERRMSG("入力チェック", "分類名が入力されていません。")
                    入力チェック = "ERR" : Exit Function

                Case IsDBNull(Txtアイコンファイル.Text) Or Txtアイコンファイル.Text = ""
                    GS_ERRMSG("入力チェック", "アイコンファイルが選択されていません。")
                    入力チェック = "ERR" : Exit Function

                Case GF_禁止文字チェック("分類名", Txt分類名.Text)
                    GS_ERRMSG("入力チェック", "分類名にシステムで利用できないクオーテション文字(’など)を含んでいます。他の文字に変更して下さい。")
                    入力チェック = "ERR" : Exit Function

                Case Txt分類名.Text = "分類無し"
                    GS_ERRMSG("入力チェック", "分類名に'分類無し'は登録出来ません。他の言葉に変更して下さい。")
                    入力チェック = "ERR" : Exit Function

                ' The duplicate lookup uses the name as typed, before the conversion below.
                Case GF_分類ID_設定(Txt分類名.Text) <> 0
                    GS_ERRMSG("入力チェック", "既にこの分類名は登録されています。")
                    入力チェック = "ERR" : Exit Function

            End Select

            ' Reached only when every check passed; the converted text replaces the textbox
            ' content.
            Txt分類名.Text = GF_禁止文字変換(Txt分類名.Text)    'システムで禁止されていないが変換した方が良い文字を変換【’等】

        Catch ex As Exception
            入力チェック = "ERR"
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " 入力チェック", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function
    ''' <summary>
    ''' Always resets B_決定's colour and clears all help labels first, so calling it with L_表示 False
    ''' simply removes the help. The two help popups are placed only when G_Cmb操作パターン exactly equals
    ''' one of the listed pattern strings, including their full-width space padding.
    ''' </summary>
    Private Sub 操作順表示処理(ByVal L_表示 As Boolean, ByVal L_処理 As String)
        Try
            カラー_初期設定()
            ヘルプ非表示()
            Select Case True
                Case Not L_表示
                    Exit Sub

                Case G_Cmb操作パターン <> "　　　　　　　　　　　　　　ファイルを選択してファイルを新規登録" And _
                     G_Cmb操作パターン <> "　　　　　　　　　　　　　　左ツリーからファイルを変更登録" And _
                     G_Cmb操作パターン <> "　　　　　　　　　　　　　　左ツリーの分類を一括変更" And _
                     G_Cmb操作パターン <> "　　　　　　　　　　　　　　ファイル移動時のシステム内保管場所フォルダ一括変更" And _
                     G_Cmb操作パターン <> "　　　　　　　　　　　　　　スキャナーから取り込む。" And _
                     G_Cmb操作パターン <> "登録・削除　　　　　　　　　右ファイル(PC内)からファイルを新規登録" And _
                     G_Cmb操作パターン <> "　　　　　　　　　　　　　　右ファイル(PC内)から指定フォルダのファイル一括登録" And _
                     G_Cmb操作パターン <> "音源楽譜ファイル登録・再生　左ツリーへ音源、楽譜ファイルをペア登録"

                    Exit Sub
            End Select

            ' G_Time is the display lifetime compared against WK_TimeCount in Timer1_Tick: 5000
            ' means the help is cleared once the counter passes 5000.
            G_Time = 5000  '1/1000Sec.
            ポップアップヘルプ表示(1, "①アイコンを選択します。", ListView1, "左上", 0, 0)
            ポップアップヘルプ表示(2, "②「B_決定」ボタンをクリックして変更登録します。", B_決定, "左下", 0, 0)
            ' Highlights the button the help steps point to; カラー_初期設定 restores it on the next
            ' call.
            B_決定.BackColor = G_操作デフォルトカラー_BackColor

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " 操作順表示処理", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Resets all ten help labels to hidden and empty, styled from the global help colours. Label
    ''' 01 takes the global values and the others copy from it. The global border style is applied
    ''' and then overridden with Fixed3D. Resetting WK_TimeCount makes the timer start the reveal
    ''' sequence again.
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

            lblヘルプ01.BorderStyle = Windows.Forms.BorderStyle.Fixed3D
            lblヘルプ02.BorderStyle = Windows.Forms.BorderStyle.Fixed3D
            lblヘルプ03.BorderStyle = Windows.Forms.BorderStyle.Fixed3D
            lblヘルプ04.BorderStyle = Windows.Forms.BorderStyle.Fixed3D
            lblヘルプ05.BorderStyle = Windows.Forms.BorderStyle.Fixed3D
            lblヘルプ06.BorderStyle = Windows.Forms.BorderStyle.Fixed3D
            lblヘルプ07.BorderStyle = Windows.Forms.BorderStyle.Fixed3D
            lblヘルプ08.BorderStyle = Windows.Forms.BorderStyle.Fixed3D
            lblヘルプ09.BorderStyle = Windows.Forms.BorderStyle.Fixed3D
            lblヘルプ10.BorderStyle = Windows.Forms.BorderStyle.Fixed3D

            WK_TimeCount = 0
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " ヘルプ非表示", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' L_表示位置 is two characters: the first chooses the horizontal anchor (左 = control's left edge,
    ''' 右 = its right edge, 中 = its centre), the second the vertical (上 = above the control, 下 =
    ''' below it, 中 = vertically centred). Any other character falls back to left and above.
    ''' L_ToolTipNo 1-10 selects lblヘルプ01-10; any other number reuses lblヘルプ01.
    ''' </summary>
    Private Sub ポップアップヘルプ表示(ByVal L_ToolTipNo As Integer, ByVal L_ヘルプ内容 As String, ByVal L_Object_CTL As Object, ByVal L_表示位置 As String, ByVal L_調整_left As Long, ByVal L_調整_top As Long)

        Dim L_Left As Long
        Dim L_Top As Long
        Dim L_Object_lblヘルプ As Object
        Dim WK_ヘルプ As String

        Try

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

            ' Vertically centred help gets a leading arrow; above and below get a full-width
            ' space, anything else a half-width space.
            Select Case Mid(L_表示位置, 2, 1)
                Case "上"
                    WK_ヘルプ = "　" & L_ヘルプ内容
                Case "下"
                    WK_ヘルプ = "　" & L_ヘルプ内容
                Case "中"
                    WK_ヘルプ = "←" & L_ヘルプ内容
                Case Else
                    WK_ヘルプ = " " & L_ヘルプ内容
            End Select
            ヘルプ表示(L_Object_lblヘルプ, WK_ヘルプ, L_Left, L_Top)

            Select Case Mid(L_表示位置, 1, 1)
                Case "左"
                    L_Left = L_Object_CTL.Left + L_調整_left
                Case "右"
                    L_Left = L_Object_CTL.Left + L_Object_CTL.Width + L_調整_left
                Case "中"
                    L_Left = L_Object_CTL.Left + (L_Object_CTL.Width / 2) + L_調整_left
                Case Else
                    L_Left = L_Object_CTL.Left + L_調整_left
            End Select

            Select Case Mid(L_表示位置, 2, 1)
                Case "上"
                    ' For example, "左上" on ListView1 puts the label's bottom edge on the list's
                    ' top edge, with its left edge aligned to the list.
                    L_Top = L_Object_CTL.Top + L_調整_top - L_Object_lblヘルプ.height
                Case "下"
                    ' For example, "左下" on B_決定 puts the label's top at B_決定.Top + B_決定.Height.
                    L_Top = L_Object_CTL.Top + L_Object_CTL.height + L_調整_top
                Case "中"
                    L_Top = L_Object_CTL.Top + (L_Object_CTL.height / 2 - L_Object_lblヘルプ.height / 2) + L_調整_top
                Case Else
                    L_Top = L_Object_CTL.Top + L_調整_top - L_Object_lblヘルプ.height
            End Select

            ヘルプ位置(L_Object_lblヘルプ, WK_ヘルプ, L_Left, L_Top)

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " ポップアップヘルプ表示", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    Private Sub ヘルプ表示(ByVal L_Object_lblヘルプ As Label, ByVal L_ヘルプ As String, ByVal L_Left As Long, ByVal L_Top As Long)
        Try
            L_Object_lblヘルプ.Text = L_ヘルプ
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " ヘルプ表示", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Places the label, then pulls it back inside the form. When it would reach within 10 px of
    ''' the right or bottom edge, it moves left or up by the overflow plus 15. Otherwise it still
    ''' moves by 1. Any result at or below 0 is clamped to 1.
    ''' </summary>
    Private Sub ヘルプ位置(ByVal L_Object_lblヘルプ As Label, ByVal L_ヘルプ As String, ByVal L_Left As Long, ByVal L_Top As Long)
        Dim L_Width As Long
        Dim L_Left_adjust As Long
        Dim L_Top_adjust As Long

        Try
            L_Width = 15
            L_Object_lblヘルプ.Left = CInt(L_Left)
            L_Object_lblヘルプ.Top = CInt(L_Top)

            L_Left_adjust = 1
            L_Top_adjust = 1
            If Me.Width < L_Object_lblヘルプ.Left + L_Object_lblヘルプ.Width + 10 Then
                ' Example: form width 400, label left 300 and width 150. Since 400 < 460, the
                ' adjustment is 300 + 150 - 400 + 15 = 65, so the label moves to left 235.
                L_Left_adjust = L_Object_lblヘルプ.Left + L_Object_lblヘルプ.Width - Me.Width + L_Width
            End If
            If Me.Height < L_Object_lblヘルプ.Top + L_Object_lblヘルプ.Height + 10 Then
                L_Top_adjust = L_Object_lblヘルプ.Top + L_Object_lblヘルプ.Height - Me.Height + L_Width
            End If

            If L_Object_lblヘルプ.Left - L_Left_adjust <= 0 Then
                L_Object_lblヘルプ.Left = 1
            Else
                L_Object_lblヘルプ.Left = CInt(L_Object_lblヘルプ.Left - L_Left_adjust)
            End If

            If L_Object_lblヘルプ.Top - L_Top_adjust <= 0 Then
                L_Object_lblヘルプ.Top = 1
            Else
                L_Object_lblヘルプ.Top = CInt(L_Object_lblヘルプ.Top - L_Top_adjust)
            End If

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " ヘルプ位置", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            ' Each tick adds 100, and all thresholds below and G_Time are on that scale.
            WK_TimeCount += 100
            'ヘルプ表示後、一定時間たったらヘルプを消す。
            Select Case True
                ' While Chk操作順連続表示 is checked, the help is never cleared by time. The reveal
                ' blocks below still stop showing labels once the counter passes G_Time.
                Case Chk操作順連続表示.Checked
                Case WK_TimeCount > G_Time
                    ヘルプ非表示()
                Case Else
            End Select

            Select Case True
                Case WK_TimeCount > G_Time
                ' Labels appear one after another: label 01 after 100, label 02 after 500, then
                ' every further 500 up to label 10 after 4500, each only while the counter is
                ' within G_Time. Text > " " skips labels left empty by ヘルプ非表示, since "" sorts
                ' before a space.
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
    End Sub   'Timer

    ''' <summary>
    ''' Restores B_決定 to the default button colour so the highlight from the previous help display
    ''' does not linger.
    ''' </summary>
    Private Sub カラー_初期設定()
        Try

            B_決定.BackColor = G_デフォルトボタンカラー_BackColor
            B_決定.UseVisualStyleBackColor = True
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " カラー_初期設定", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    Private Sub Chk操作順連続表示_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Chk操作順連続表示.CheckedChanged
        Try
            ' Unchecking still calls 操作順表示処理, which clears the help because the reset runs before
            ' the L_表示 check.
            If Chk操作順連続表示.Checked Then
                操作順表示処理(True, "")
            Else
                操作順表示処理(False, "")
            End If

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " Chk操作順連続表示_CheckedChanged", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
End Class
