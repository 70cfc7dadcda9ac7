''' <summary>
''' A maintenance screen for data types, where each row has an ID, a name, an icon file and an icon
''' number. It lists all data types, loads one into the edit fields when it is clicked, and then
''' registers it as new, updates it or deletes it through clsT_データ種類. An ID of 0 in Txtデータ種類ID marks
''' "nothing loaded", and the register and delete handlers branch on it. A set of ten help labels
''' shows the selected operation's steps: 操作順表示処理 fills them, and Timer1_Tick reveals them one after
''' another, then hides them once a time limit is reached.
''' </summary>
Public Class F_データ種類登録

    ''' <summary>
    ''' Counts up by 100 on each Timer1 tick, and ヘルプ非表示 sets it back to 0. It decides when each
    ''' help label appears and when they are all hidden again.
    ''' </summary>
    Private WK_TimeCount As Long

    ''' <summary>
    ''' No Handles clause is attached to this handler in the code shown, so it runs only if it is
    ''' wired up elsewhere.
    ''' </summary>
    Private Sub KeyPress_SUB(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Try
            If e.KeyChar = Chr(Keys.Enter) Then
                'Enter キーが押された時の処理を記述 
                MyBase.SelectNextControl(CType(sender, Control), True, True, True, True)
                ' Marks the key as handled so the Enter character does not also reach the control.
                e.Handled = True
            End If

        Catch ex As Exception

            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " KeyPress_SUB", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub


    Private Sub F_データ種類登録_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Try
            GS_画面状況_検索()
            ' Select Case True runs the first case whose condition holds. The connection is reset
            ' when the tree screen is not open, or when it is open but its description box is
            ' empty. Otherwise the call is skipped.
            Select Case True
                Case G_Open_F_照会_Tree = False
                    GS_接続状況_REST()
                Case G_Open_F_照会_Tree = True And F_照会_Tree_Txt説明.Text = ""
                    GS_接続状況_REST()
            End Select

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " F_データ種類登録_FormClosed", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub F_データ種類登録_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        Try

            ' This is a string comparison. Any text that sorts after a single space counts as
            ' "entered", so an empty box or a lone space closes without asking.
            If Me.Txtデータ種類.Text > " " Then
                Dim msg
                msg = "入力中の情報を破棄して終了してもよろしいですか？"
                If MessageBox.Show(msg, " ", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.No Then
                    ' Cancelling here does not leave the handler. The tree screen refresh below
                    ' still runs whether or not the user chose to stay.
                    e.Cancel = True
                End If
            End If
            GS_画面状況_検索()
            ' If the tree screen is open, its data-type combo box is refilled, so changes made
            ' here appear there without a reload.
            If GF_画面起動チェック("F_照会_Tree") = "起動" Then
                Cursor.Current = Cursors.WaitCursor
                GS_データ種類_テーブルストアー()
                GS_データ種類_コンボボックス(F_照会_Tree_Cmbデータ種類)
                Cursor.Current = Cursors.Default
            End If
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " F_データ種類登録_FormClosing", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub F_データ種類登録_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            'クリックしたアイテムごとに動作
            ListView1.Activation = ItemActivation.OneClick

            'アイテムがアクティブになったときのイベントハンドラ追加
            AddHandler ListView1.ItemActivate, AddressOf ListView1_ItemActivate

            フォームサイズ_設定()

            ' Resets the shared selected ID before the list is built, so no earlier selection
            ' carries into this session.
            G_データ種類_データ種類ID = 0
            zMakeList()
            クリアー処理()

            GS_マスター_アイコン設定(ImageList1, ImageList1_L)

            GS_Cursors_Default_Laod()

        Catch ex As Exception

            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " F_データ種類登録_Load", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Sub

    Private Sub F_データ種類登録_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Try

            操作順表示処理(True, "")

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " F_データ種類登録_Shown", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub フォームサイズ_設定()
        Try
            ' Fills the space left after the top margin, the bottom panel and fixed gaps. For
            ' example, a height of 600 with the list top at 50 and a panel height of 100 gives 600
            ' - 50 - 40 - 100 - 20 = 390.
            ListView1.Height = Me.Height - ListView1.Top - 40 - Panel1.Height - 20
            ListView1.Width = Me.Width - ListView1.Left - 15 - 5    'listview幅指定
            ' The columns take 10%, 20% and 60% of the list width. A 770-pixel list gives 77, 154
            ' and 462.
            ListView1.Columns.Item(0).Width = ListView1.Width * 0.1 'No
            ListView1.Columns.Item(1).Width = ListView1.Width * 0.2 'データ種類
            ListView1.Columns.Item(2).Width = ListView1.Width * 0.6 'アイコンファイル

            ' The panel sits directly under the list. The buttons are then laid out from right to
            ' left, with 5-pixel gaps, starting from the list's right edge.
            Panel1.Top = ListView1.Height + ListView1.Top
            B_閉じる.Left = ListView1.Width - B_閉じる.Width
            B_説明.Top = B_閉じる.Top
            B_説明.Left = B_閉じる.Left - B_説明.Width - 5
            Chk操作順連続表示.Left = B_説明.Left - Chk操作順連続表示.Width - 5
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " フォームサイズ_設定", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub B_閉じる_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_閉じる.Click
        Try

            ' Close raises FormClosing, where the user may cancel. The shared ID is cleared only
            ' if the form was actually disposed.
            Close()
            If IsDisposed Then G_データ種類_データ種類ID = 0


        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_閉じる_Click", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub F_データ種類登録_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize

        Try
            フォームサイズ_設定()
            操作順表示処理(True, "")
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " F_データ種類登録_Resize", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub


    Private Sub zMakeList()
        Dim clsT_DT As clsT_データ種類
        Dim length As Integer
        Dim i As Integer
        Dim strNo As String
        Dim strItem() As String
        Dim lvi As ListViewItem
        Dim LastNo As Object
        Dim dataTable As DataTable
        Try
            ' Builds one ListView row per data type. It hides the list while filling it to avoid
            ' repainting item by item.
            clsT_DT = New clsT_データ種類(999999)
            dataTable = New DataTable

            ListView1.Visible = False
            ListView1.Items.Clear()
            If clsT_DT.getListデータ種類(dataTable) Then
                i = dataTable.Rows.Count - 1
                ' The last row's ID sets the digit width for every row, so the rows are expected
                ' to come back in ascending ID order. For example, a last ID of 123 gives width 3,
                ' and ID 7 is then shown as "007".
                LastNo = dataTable.Rows(i).Item("データ種類ID")
                Select Case LastNo
                    Case Is < 10
                        length = 1
                    Case Is < 100
                        length = 2
                    Case Is < 1000
                        length = 3
                    Case Is < 10000
                        length = 4
                    Case Is < 100000
                        length = 5
                    Case Is < 1000000
                        length = 6
                    ' IDs of one million or more still get width 6.
                    Case Else
                        length = 6
                End Select
                For i = 0 To dataTable.Rows.Count - 1 Step 1
                    ' Rows with an ID of 0 or below are left out of the list.
                    If dataTable.Rows(i).Item("データ種類ID") > 0 Then
                        strNo = GF_数字_String変換(dataTable.Rows(i).Item("データ種類ID"), length)
                        strItem = New String() {strNo, dataTable.Rows(i).Item("データ種類"), dataTable.Rows(i).Item("アイコンファイル")}
                        lvi = New ListViewItem(strItem)
                        ' The icon number is used as an index into the list's image list, and it
                        ' must be a valid index there.
                        lvi.ImageIndex = dataTable.Rows(i).Item("アイコンID")
                        ListView1.Items.Add(lvi)
                    End If
                Next
            End If
            ListView1.Visible = True
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " zMakeList", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Sub

    Private Sub ListView1_ItemActivate(ByVal sender As Object, ByVal e As EventArgs)
        Dim lvw As ListView
        Dim msg
        Try
            lvw = CType(sender, ListView)

            ' Chk編集中 is handed to the icon selection screen. While it is checked, the user is
            ' asked before the pending icon choice is thrown away.
            If Me.Chk編集中.Checked Then
                msg = "アイコンを選択されましたが登録せずに他のデータ種類の編集をしてもよろしいですか？"
                If MessageBox.Show(msg, " ", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
                    ' The item text is the zero-padded ID, and it converts back to a number. For
                    ' example, "007" gives 7.
                    G_データ種類_データ種類ID = CType(lvw.FocusedItem.Text, Long)
                    データ種類登録_Get()
                    Me.Chk編集中.Checked = False
                End If
            Else
                G_データ種類_データ種類ID = CType(lvw.FocusedItem.Text, Long)
                データ種類登録_Get()
                Me.Chk編集中.Checked = False
            End If

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " ListView1_ItemActivate", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click

        Dim clsT_DT As clsT_データ種類
        Dim msg

        Try
            ' The record object is built from the shared ID, while the guard below reads the text
            ' box. Both are set together when a row is loaded and reset to 0 by クリアー処理.
            clsT_DT = New clsT_データ種類(CType(G_データ種類_データ種類ID, Integer))

            ' The text is compared with a number, so VB converts it numerically. An ID of 0 is the
            ' value クリアー処理 leaves when nothing is loaded.
            If Me.Txtデータ種類ID.Text = 0 Then
                GS_MSG("削除するデータが選択されていません。")
                Exit Sub
            End If
            msg = "データ種類=「" & Me.Txtデータ種類.Text & "」を削除してもよろしいですか？"
            If MessageBox.Show(msg, " ", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
                If clsT_DT.deleteデータ種類() Then
                    GS_MSG("削除しました。")
                    クリアー処理()
                    ' Rebuilds the list only after a successful delete, so the removed row
                    ' disappears.
                    zMakeList()
                End If
            End If
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " btnDelete_Click", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub データ種類登録_Get()
        Dim clsT_DT As clsT_データ種類
        Dim dataTable As DataTable
        Dim BF As Boolean
        Try

            clsT_DT = New clsT_データ種類(CType(G_データ種類_データ種類ID, Integer))
            dataTable = New DataTable
            If clsT_DT.getデータ種類(dataTable) Then
                BF = True
                ' Select Case on True takes the first matching case, so the order matters. ID 32
                ' is checked first, then "in use elsewhere", then the two protected names. A type
                ' named "ファイル" that is in use matches the second case, so it stays editable and
                ' only deletion is blocked.
                Select Case BF
                    Case dataTable.Rows(0).Item("データ種類ID") = 32
                        Me.B_登録.Enabled = True
                        Me.btnDelete.Enabled = False
                        Me.Label_存在メッセージ.Text = "このデータ種類はシステムで使用されています。削除出来ません。"
                    Case GF_データ管理_データ種類ID存在チェック(CType(dataTable.Rows(0).Item("データ種類ID"), Long))
                        Me.B_登録.Enabled = True
                        Me.btnDelete.Enabled = False
                        Me.Label_存在メッセージ.Text = "このデータ種類は使用されています。削除する場合は対象ファイルを登録解除後操作願います。"
                    ' These two names can be neither changed nor deleted, so both buttons are
                    ' turned off.
                    Case (CStr(dataTable.Rows(0).Item("データ種類")) = "保管場所Err" Or CStr(dataTable.Rows(0).Item("データ種類")) = "ファイル")
                        Me.btnDelete.Enabled = False
                        Me.B_登録.Enabled = False
                        Me.Label_存在メッセージ.Text = "このデータ種類は削除・変更できません。"

                    Case Else
                        Me.B_登録.Enabled = True
                        Me.btnDelete.Enabled = True
                        Me.Label_存在メッセージ.Text = " "
                End Select
                Me.Txtデータ種類ID.Text = dataTable.Rows(0).Item("データ種類ID")
                Me.Txtデータ種類.Text = dataTable.Rows(0).Item("データ種類")
                Me.Txtアイコンファイル.Text = dataTable.Rows(0).Item("アイコンファイル")
                Me.TxtアイコンID.Text = dataTable.Rows(0).Item("アイコンID")
                ' The large image list is indexed by the icon number to show a preview. An index
                ' outside the list raises an error, which is shown by the catch.
                Me.PictureBox1.Image = ImageList1_L.Images(CType(Me.TxtアイコンID.Text, Integer))
                ' The red "変更登録" caption marks update mode. クリアー処理 turns it back to a black
                ' "新規登録".
                Me.B_登録.Text = "変更登録"
                Me.B_登録.ForeColor = Color.Red
            End If

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " データ種類登録_Get", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub B_登録_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_登録.Click

        Dim msg
        Dim clsT_DT As clsT_データ種類
        Dim clsT_DT_new As clsT_データ種類
        Dim length As Integer
        Dim tmpアイコンID As Integer
        Dim strアイコンID As String
        Try
            'チェック
            If 入力チェック() = "OK" Then

                ' Builds the after-click icon file name. It takes the icon number plus 1,
                ' formatted to 3 digits, then drops the first 4 and last 4 characters of the
                ' selected file name, and appends "_O.bmp". For example, icon 11 with
                ' "012_abc.bmp" gives "012_abc_O.bmp". A name shorter than 8 characters gives Mid
                ' a negative length, and the resulting error is shown by the catch.
                tmpアイコンID = CType(Me.TxtアイコンID.Text, Integer) + 1
                strアイコンID = GF_数字_String変換(tmpアイコンID, 3)
                length = Len(Me.Txtアイコンファイル.Text)
                Me.Txtアイコンファイル_クリック後.Text = strアイコンID & "_" & Microsoft.VisualBasic.Mid(Me.Txtアイコンファイル.Text, 5, length - 4 - 4) & "_O.bmp"

                If Me.Txtデータ種類ID.Text <> 0 Then       ' 更新

                    ' The duplicate check receives the record's own ID here and 0 for a new entry.
                    If GF_データ種類_データ種類検索(CType(Me.Txtデータ種類ID.Text, Integer), Me.Txtデータ種類.Text) = "有" Then
                        GS_ERRMSG("入力チェック", "同じデータ種類が登録されています。")
                        Exit Sub
                    End If

                    msg = "データ種類=「" & Me.Txtデータ種類.Text & "」を更新してもよろしいですか？"
                    If MessageBox.Show(msg, " ", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then

                        ' The update is keyed by the shared ID set when the row was loaded, not by
                        ' the text box.
                        clsT_DT = New clsT_データ種類(CType(G_データ種類_データ種類ID, Integer))
                        clsT_DT.pstrデータ種類 = Me.Txtデータ種類.Text
                        clsT_DT.pstrアイコンファイル = Me.Txtアイコンファイル.Text
                        clsT_DT.pstrアイコンファイル_クリック後 = Me.Txtアイコンファイル_クリック後.Text
                        clsT_DT.pintアイコンID = Me.TxtアイコンID.Text
                        If clsT_DT.updateデータ種類 Then
                            GS_MSG("更新しました。")
                            クリアー処理()
                        End If
                    End If
                Else                               ' 新規登録
                    If GF_データ種類_データ種類検索(0, Me.Txtデータ種類.Text) = "有" Then
                        GS_ERRMSG("入力チェック", "同じデータ種類が登録されています。")
                        Exit Sub
                    End If

                    msg = "データ種類=「" & Me.Txtデータ種類.Text & "」を新規登録してもよろしいですか？"
                    If MessageBox.Show(msg, " ", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then

                        ' The new record's ID comes from GF_データ種類_MaxID and is written into the
                        ' text box before the insert uses it.
                        Me.Txtデータ種類ID.Text = CType(GF_データ種類_MaxID(), String)

                        clsT_DT_new = New clsT_データ種類(CType(Me.Txtデータ種類ID.Text, Integer))
                        clsT_DT_new.pstrデータ種類 = Me.Txtデータ種類.Text
                        clsT_DT_new.pstrアイコンファイル = Me.Txtアイコンファイル.Text
                        clsT_DT_new.pstrアイコンファイル_クリック後 = Me.Txtアイコンファイル_クリック後.Text
                        clsT_DT_new.pintアイコンID = Me.TxtアイコンID.Text
                        If clsT_DT_new.insertデータ種類 Then
                            GS_MSG("新規登録しました。")
                            クリアー処理()
                        End If
                    End If
                End If
                ' The list is rebuilt after either branch, even when the user said No or the save
                ' failed.
                zMakeList()
            End If

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_登録_Click", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    ''' <summary>
    ''' Returns "OK" or "ERR", and B_登録_Click continues only on "OK". Each rule shows its own
    ''' message and stops at the first failure.
    ''' </summary>
    Private Function 入力チェック() As String

        Try
            If IsDBNull(Me.Txtデータ種類.Text) Or Me.Txtデータ種類.Text = "" Then
                GS_ERRMSG("入力チェック", "データ種類が入力されていません。")
                Return "ERR"
            End If

            If IsDBNull(Me.Txtアイコンファイル.Text) Or Me.Txtアイコンファイル.Text = "" Then
                GS_ERRMSG("入力チェック", "アイコンファイルが選択されていません。")
                Return "ERR"
            End If

            If GF_禁止文字チェック("データ種類", Txtデータ種類.Text) Then
                GS_ERRMSG("入力チェック", "データ種類にシステムで利用できないクオーテション文字(’など)を含んでいます。他の文字に変更して下さい。")
                Return "ERR"
            End If
            ' Only "保管場所Err" is rejected by name here. "ファイル" can still be typed, but a loaded
            ' "ファイル" record has its register button disabled.
            If Txtデータ種類.Text = "保管場所Err" Then
                GS_ERRMSG("入力チェック", "'保管場所Err'は入力出来ません。")
                Return "ERR"
            End If
            ' Rewrites the text box in place after the checks pass, so the converted text is what
            ' gets saved.
            Txtデータ種類.Text = GF_禁止文字変換(Txtデータ種類.Text)


            Return "OK"

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " 入力チェック", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return "ERR"
        End Try


    End Function


    Private Sub B_クリアー_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_クリアー.Click
        Try
            クリアー処理()

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_クリアー_Click", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub B_アイコン選択_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_アイコン選択.Click
        Try
            ' Puts references to this form's icon text box, icon number box, preview, large image
            ' list and editing flag into globals, and opens the icon selection screen.
            G_Object_アイコンデータ = Me.Txtアイコンファイル
            G_Object_アイコンID = Me.TxtアイコンID
            G_Object_編集中 = Chk編集中
            G_アイコン種類 = "データ"

            G_Object_PictureBox = Me.PictureBox1
            G_Object_ImageList = ImageList1_L

            ヘルプ非表示()
            GS_画面OPEN(Me, "F_アイコン選択")
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_アイコン選択_Click", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub B_アイコン選択_クリック後_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_アイコン選択_クリック後.Click
        Try
            ' Only the target text box is replaced. The other icon globals keep whatever values
            ' they had from before.
            G_Object_アイコンデータ = Me.Txtアイコンファイル_クリック後
            G_アイコン種類 = "データ"

            ヘルプ非表示()
            GS_画面OPEN(Me, "F_アイコン選択")
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_アイコン選択_クリック後_Click", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub クリアー処理()

        Dim BackColor As System.Drawing.Color
        Try
            Me.btnDelete.Enabled = True
            Me.Label_存在メッセージ.Text = " "
            ' ID 0 puts the form in new-registration mode. Register then inserts, and delete
            ' refuses to run.
            Me.Txtデータ種類ID.Text = 0
            Me.Txtデータ種類.Text = ""
            Me.Txtアイコンファイル.Text = ""
            Me.Txtアイコンファイル_クリック後.Text = ""
            Me.TxtアイコンID.Text = 0
            Me.PictureBox1.Image = Nothing
            Me.Chk編集中.Checked = False
            Me.B_登録.Text = "新規登録"
            Me.B_登録.ForeColor = Color.Black
            Me.B_登録.Enabled = True

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " クリアー処理", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub ListView1_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListView1.ColumnClick
        Try
            ' Sorting uses a comparer built for the clicked column. Each click replaces the
            ' previous comparer.
            Me.ListView1.ListViewItemSorter = New clsListViewItemComparer(e.Column)
            'ソートする
            Me.ListView1.Sort()

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " ListView1_ColumnClick", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub B_説明_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_説明.Click
        GS_説明画面起動(Me, B_説明)

    End Sub

    Private Sub 操作順表示処理(ByVal L_表示 As Boolean, ByVal L_処理 As String)
        Dim BackColor As System.Drawing.Color
        Try
            カラー_初期設定()
            ヘルプ非表示()
            Select Case True
                Case L_表示 = False
                ' The patterns are matched against the exact global text, including the full-width
                ' leading spaces. G_Time is set to the number of counter units the help stays
                ' visible.
                Case G_Cmb操作パターン = "データ種類マスター関連　　　データ種類マスターを新規登録"
                    G_Time = 5500
                    ポップアップヘルプ表示(1, "①データ種類を入力します。", Txtデータ種類, "左上", Panel1.Left, Panel1.Top)
                    ポップアップヘルプ表示(2, "②アイコン選択をクリックしてアイコンを選択します。", B_アイコン選択, "左上", Panel1.Left, Panel1.Top)
                    ポップアップヘルプ表示(3, "③「新規登録」ボタンをクリックして変更登録します。", B_登録, "左上", Panel1.Left, Panel1.Top)
                    ' Highlights the controls used in this sequence. カラー_初期設定 resets them on the
                    ' next call.
                    Me.Txtデータ種類.BackColor = G_操作デフォルトカラー_BackColor
                    Me.B_登録.BackColor = G_操作デフォルトカラー_BackColor
                    Me.B_アイコン選択.BackColor = G_操作デフォルトカラー_BackColor
                Case G_Cmb操作パターン = "　　　　　　　　　　　　　　データ種類マスターを変更登録"
                    G_Time = 6000
                    ポップアップヘルプ表示(1, "①変更するデータ種類を選択します。", ListView1, "左上", 0, 0)
                    ポップアップヘルプ表示(2, "②データ種類を変更する時はデータ種類を変更します。", Txtデータ種類, "左上", Panel1.Left, Panel1.Top)
                    ポップアップヘルプ表示(3, "③アイコンを変更する時はアイコン選択をクリックして変更するアイコンを選択します。", B_アイコン選択, "左上", Panel1.Left, Panel1.Top)
                    ポップアップヘルプ表示(4, "④「変更登録」ボタンをクリックして変更登録します。", B_登録, "左上", Panel1.Left, Panel1.Top)
                    Me.Txtデータ種類.BackColor = G_操作デフォルトカラー_BackColor
                    Me.B_登録.BackColor = G_操作デフォルトカラー_BackColor
                    Me.B_アイコン選択.BackColor = G_操作デフォルトカラー_BackColor
                Case G_Cmb操作パターン = "　　　　　　　　　　　　　　データ種類マスターを削除"
                    G_Time = 5000
                    ポップアップヘルプ表示(1, "①削除するデータ種類を選択します。", ListView1, "左上", 0, 0)
                    ポップアップヘルプ表示(2, "②「削除」ボタンをクリックして削除します。", btnDelete, "左上", Panel1.Left, Panel1.Top)
                    Me.btnDelete.BackColor = G_操作デフォルトカラー_BackColor
            End Select

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " 操作順表示処理", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub ヘルプ非表示()

        Dim BackColor As System.Drawing.Color
        Try
            ' Clears all ten help labels: it brings them to the front, applies the global colours,
            ' empties their text and hides them. Timer1_Tick shows a label only when it has text.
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

            ' The global border style set above is always overwritten here, so every label ends up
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
            ' Restarts the reveal schedule in Timer1_Tick from zero.
            WK_TimeCount = 0
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " ヘルプ非表示", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Sub


    Private Sub ポップアップヘルプ表示(ByVal L_ToolTipNo As Integer, ByVal L_ヘルプ内容 As String, ByVal L_Object_CTL As Object, ByVal L_表示位置 As String, ByVal L_調整_left As Long, ByVal L_調整_top As Long)
        Dim xValue As Long
        Dim yValue As Long
        Dim L_Object_lblヘルプ As Object
        Dim StrヘルプTEXT As String
        Try
            Select Case True
                ' Help numbers 1 to 10 pick the matching label, and any other number falls back to
                ' label 1.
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

            ' The second character of the position string sets the vertical placement, and here
            ' also picks the text prefix. "中" adds an arrow, while "上" and "下" add a full-width
            ' space.
            Select Case Mid(L_表示位置, 2, 1)
                Case "上"
                    StrヘルプTEXT = "　" & L_ヘルプ内容
                Case "下"
                    StrヘルプTEXT = "　" & L_ヘルプ内容
                Case "中"
                    StrヘルプTEXT = "←" & L_ヘルプ内容
                Case Else
                    StrヘルプTEXT = " " & L_ヘルプ内容
            End Select
            ヘルプ表示(L_Object_lblヘルプ, StrヘルプTEXT, xValue, yValue)

            Select Case Mid(L_表示位置, 1, 1)
                Case "左"
                    ' For example, with "左上", a control at Left 20 and Top 30, offsets 10 and 300,
                    ' and a label height of 20, the label goes to x 30 and y 290.
                    xValue = L_Object_CTL.Left + L_調整_left
                Case "右"
                    xValue = L_Object_CTL.Left + L_Object_CTL.Width + L_調整_left
                Case "中"
                    xValue = L_Object_CTL.Left + L_Object_CTL.Width / 2 + L_調整_left
                Case Else
                    xValue = L_Object_CTL.Left + L_調整_left
            End Select
            Select Case Mid(L_表示位置, 2, 1)
                Case "上"
                    yValue = L_Object_CTL.Top + L_調整_top - L_Object_lblヘルプ.height
                Case "下"
                    yValue = L_Object_CTL.Top + L_Object_CTL.height + L_調整_top
                Case "中"
                    yValue = L_Object_CTL.Top + (L_Object_CTL.height / 2 - L_Object_lblヘルプ.height / 2) + L_調整_top
                Case Else
                    yValue = L_Object_CTL.Top + L_調整_top - L_Object_lblヘルプ.height
            End Select
            ヘルプ位置(L_Object_lblヘルプ, StrヘルプTEXT, xValue, yValue)
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " ポップアップヘルプ表示", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Sub

    Private Sub ヘルプ表示(ByVal L_Object_lblヘルプ As Label, ByVal L_ヘルプ As String, ByVal L_Left As Long, ByVal L_Top As Long)
        Try
            L_Object_lblヘルプ.Text = L_ヘルプ
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " ヘルプ表示", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Sub

    ''' <summary>
    ''' Moves the label back inside the form when it would overflow the right or bottom edge, using
    ''' a 15-pixel margin, and never below 1.
    ''' </summary>
    Private Sub ヘルプ位置(ByVal L_Object_lblヘルプ As Label, ByVal L_ヘルプ As String, ByVal L_Left As Long, ByVal L_Top As Long)
        Dim 余白 As Long
        Dim X As Long
        Dim Y As Long
        Try
            余白 = 15
            L_Object_lblヘルプ.Left = L_Left
            L_Object_lblヘルプ.Top = L_Top

            ' X and Y start at 1, so a label that fits is still moved up and left by 1 pixel.
            X = 1
            Y = 1
            If Me.Width < L_Object_lblヘルプ.Left + L_Object_lblヘルプ.Width + 10 Then
                ' For example, a form width of 800 with the label at Left 700 and width 150
                ' overflows, since 860 > 800. X becomes 850 - 800 + 15 = 65, and the label moves
                ' to 635.
                X = L_Object_lblヘルプ.Left + L_Object_lblヘルプ.Width - Me.Width + 余白
            End If
            If Me.Height < L_Object_lblヘルプ.Top + L_Object_lblヘルプ.Height + 10 Then
                Y = L_Object_lblヘルプ.Top + L_Object_lblヘルプ.Height - Me.Height + 余白
            End If
            ' A shift that would reach 0 or less pins the edge to 1 instead.
            If L_Object_lblヘルプ.Left - X <= 0 Then
                L_Object_lblヘルプ.Left = 1
            Else
                L_Object_lblヘルプ.Left = L_Object_lblヘルプ.Left - X
            End If
            If L_Object_lblヘルプ.Top - Y <= 0 Then
                L_Object_lblヘルプ.Top = 1
            Else
                L_Object_lblヘルプ.Top = L_Object_lblヘルプ.Top - Y
            End If

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " ヘルプ位置", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim TimeOrign1 As Boolean
        Dim TimeOrign2 As Boolean
        Dim TimeOrign3 As Boolean
        Dim TimeOrign4 As Boolean
        Dim TimeOrign5 As Boolean
        Dim TimeOrign6 As Boolean
        Dim TimeOrign7 As Boolean
        Dim TimeOrign8 As Boolean
        Dim TimeOrign9 As Boolean
        Dim TimeOrign10 As Boolean

        Try

            ' Adds 100 per tick, whatever the timer's interval is.
            WK_TimeCount = WK_TimeCount + 100
            Select Case True
                ' When continuous display is checked, the labels are never hidden. Otherwise, once
                ' the count passes G_Time, everything is cleared and the count goes back to 0.
                ' With G_Time 5500, that happens on the 56th tick at 5600.
                Case Chk操作順連続表示.Checked = True
                Case WK_TimeCount > G_Time
                    ヘルプ非表示()
                Case Else
            End Select

            TimeOrign1 = True
            ' The Select Case True pattern is repeated for each label. Past G_Time nothing
            ' changes. Otherwise a label with text becomes visible once the count passes its
            ' threshold, from 100 for label 1 up to 4500 for label 10 in steps of 500, so the
            ' labels appear one after another.
            Select Case TimeOrign1
                Case WK_TimeCount > G_Time
                Case lblヘルプ01.Text > " " And WK_TimeCount > 100
                    lblヘルプ01.Visible = True
                Case Else
            End Select
            TimeOrign2 = True
            Select Case TimeOrign2
                Case WK_TimeCount > G_Time
                Case lblヘルプ02.Text > " " And WK_TimeCount > 500
                    lblヘルプ02.Visible = True
                Case Else
            End Select

            TimeOrign3 = True
            Select Case TimeOrign3
                Case WK_TimeCount > G_Time
                Case lblヘルプ03.Text > " " And WK_TimeCount > 1000
                    lblヘルプ03.Visible = True
                Case Else
            End Select
            TimeOrign4 = True
            Select Case TimeOrign4
                Case WK_TimeCount > G_Time
                Case lblヘルプ04.Text > " " And WK_TimeCount > 1500
                    lblヘルプ04.Visible = True
                Case Else
            End Select
            TimeOrign5 = True
            Select Case TimeOrign5
                Case WK_TimeCount > G_Time
                Case lblヘルプ05.Text > " " And WK_TimeCount > 2000
                    lblヘルプ05.Visible = True
                Case Else
            End Select
            TimeOrign6 = True
            Select Case TimeOrign6
                Case WK_TimeCount > G_Time
                Case lblヘルプ06.Text > " " And WK_TimeCount > 2500
                    lblヘルプ06.Visible = True
                Case Else
            End Select
            TimeOrign7 = True
            Select Case TimeOrign7
                Case WK_TimeCount > G_Time
                Case lblヘルプ07.Text > " " And WK_TimeCount > 3000
                    lblヘルプ07.Visible = True
                Case Else
            End Select
            TimeOrign8 = True
            Select Case TimeOrign8
                Case WK_TimeCount > G_Time
                Case lblヘルプ08.Text > " " And WK_TimeCount > 3500
                    lblヘルプ08.Visible = True
                Case Else
            End Select
            TimeOrign9 = True
            Select Case TimeOrign9
                Case WK_TimeCount > G_Time
                Case lblヘルプ09.Text > " " And WK_TimeCount > 4000
                    lblヘルプ09.Visible = True
                Case Else
            End Select
            TimeOrign10 = True
            Select Case TimeOrign10
                Case WK_TimeCount > G_Time
                Case lblヘルプ10.Text > " " And WK_TimeCount > 4500
                    lblヘルプ10.Visible = True
                Case Else
            End Select


        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " Timer1_Tick", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub カラー_初期設定()
        Dim BackColor As System.Drawing.Color
        Try
            ' Puts back the default colours on the controls that 操作順表示処理 highlights, and lets the
            ' buttons use the visual-style background again.
            Me.Txtデータ種類.BackColor = G_デフォルトカラー_BackColor
            Me.btnDelete.BackColor = G_デフォルトボタンカラー_BackColor
            Me.B_登録.BackColor = G_デフォルトボタンカラー_BackColor
            Me.B_アイコン選択.BackColor = G_デフォルトボタンカラー_BackColor

            Me.btnDelete.UseVisualStyleBackColor = True
            Me.B_登録.UseVisualStyleBackColor = True
            Me.B_アイコン選択.UseVisualStyleBackColor = True

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " カラー_初期設定", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Sub

    Private Sub Chk操作順連続表示_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk操作順連続表示.CheckedChanged

        Try
            ' Unchecking passes False, which only resets colours and hides the help labels.
            ' Checking replays the sequence, and it then stays on screen because of the checkbox
            ' test in Timer1_Tick.
            If Chk操作順連続表示.Checked = True Then

                操作順表示処理(True, "")
            Else
                操作順表示処理(False, "")
            End If
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " Chk操作順連続表示_CheckedChanged", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
End Class
