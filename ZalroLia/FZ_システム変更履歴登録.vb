''' <summary>
''' Lists the system change history entries in ListView1 (ID, date, content) and lets the user add,
''' update or delete one entry through an edit area with Txt変更ID, Date変更日付 and Txt変更内容. Data goes
''' through clsTR_変更内容. Clicking a list row stores its ID in WK_変更ID and loads that record into the
''' edit area; later update and delete calls pass WK_変更ID on. Txt変更ID set to 0 by クリアー処理 marks
''' new-entry mode, which decides between insert and update on save and blocks delete. After each
''' save or delete the edit area is cleared and the list is rebuilt.
''' </summary>
Public Class FZ_システム変更履歴登録

    ''' <summary>
    ''' ID of the record last loaded from the list. It is set only in ListView1_ItemActivate and
    ''' read by get, update and delete. クリアー処理 does not reset it, so it keeps the previous ID after
    ''' a clear, while Txt変更ID goes back to 0.
    ''' </summary>
    Dim WK_変更ID As Long

    ''' <summary>
    ''' Turns Enter (character 13) into a move to the next control in tab order, wrapping at the
    ''' end. Setting Handled stops the control from also processing the key.
    ''' </summary>
    Private Sub KeyPress_SUB(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Try
            If e.KeyChar = Chr(13) Then
                SelectNextControl(sender, True, True, True, True)
                e.Handled = True
            End If
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " KeyPress_SUB", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' GS_画面状況_検索 is also called in FormClosing, so a normal close calls it twice.
    ''' </summary>
    Private Sub FZ_システム変更履歴登録_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            GS_画面状況_検索()
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " FZ_システム変更履歴登録_FormClosed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub FZ_システム変更履歴登録_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            Dim ansMsg As Object

            ' This is a string comparison, so empty text or a single space closes without asking,
            ' while any content sorting after a space asks first.
            If Txt変更内容.Text > " " Then
                'キャンセル
                ansMsg = "入力中の情報を破棄して終了してもよろしいですか？"
                ' No is the default button; answering No sets e.Cancel and the form stays open
                ' with its input intact.
                If MessageBox.Show(ansMsg, "システム変更履歴表示", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then e.Cancel = True
            End If

            ' This runs even when the close was just cancelled above.
            GS_画面状況_検索()


        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " FZ_システム変更履歴登録_FormClosing", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    Private Sub FZ_システム変更履歴登録_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' With OneClick activation a single click raises ItemActivate. The handler is attached
            ' here with AddHandler rather than a Handles clause.
            Me.ListView1.Activation = System.Windows.Forms.ItemActivation.OneClick
            ' カスタムイベント ハンドラ "ListView1_ItemActivate" を ItemActivate イベントに関連付けます
            AddHandler ListView1.ItemActivate, AddressOf ListView1_ItemActivate

            ' The list is filled first, then the edit area is reset to new-entry mode (ID 0, black
            ' 新規登録 button).
            zMakeList()
            クリアー処理()
            GS_Cursors_Default_Laod()

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " FZ_システム変更履歴登録_Load", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub B_閉じる_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_閉じる.Click
        Try
            Me.Close()
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_閉じる_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub FZ_システム変更履歴登録_Resize(sender As Object, e As System.EventArgs) Handles Me.Resize
        Try


        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " FZ_システム変更履歴登録_Resize", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub zMakeList()
        Try
            ' Only getList変更内容 is called on this instance, to fill Dt with all rows.
            Dim tr変更内容 As New clsTR_変更内容(999999)

            Dim Dt As New DataTable
            ' The list is hidden while it is cleared and refilled, and shown again on both the
            ' normal and the exception path.
            ListView1.Visible = False
            ListView1.Items.Clear()

            If tr変更内容.getList変更内容(Dt) = True Then
                'レコードが存在する時の処理
                Dim i As Integer
                For i = 0 To Dt.Rows.Count - 1

                    ' Rows whose 変更ID is 0 or less are skipped. For example, IDs 0, 3 and 5 give
                    ' two list items.
                    If Dt.Rows(i).Item("変更ID") > 0 Then
                        Dim id変更ID As String = GF_数字_String変換(Dt.Rows(i).Item("変更ID"), 0)

                        ' Column order matters: the first column (the ID) becomes the item's Text,
                        ' which ListView1_ItemActivate parses with CLng.
                        Dim wk_ary() As String = {id変更ID, Dt.Rows(i).Item("変更日付"), Dt.Rows(i).Item("変更内容")}
                        Dim itm As New ListViewItem(wk_ary)
                        ListView1.Items.Add(itm)

                    End If
                Next
            Else
                'レコードがない時の処理
            End If
            ListView1.Visible = True
        Catch ex As Exception
            ListView1.Visible = True
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " zMakeList", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub ListView1_ItemActivate(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim lsv_sender As ListView
            Dim DialogMsg As Object

            lsv_sender = CType(sender, ListView)
            '編集中のオプションが設定されている場合の処理
            If Chk編集中.Checked = True Then

                DialogMsg = "アイコンを選択されましたが登録せずに他の変更内容の編集をしてもよろしいですか？"
                Dim result = MsgBox(DialogMsg, MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2)
                If result = vbYes Then
                    ' FocusedItem.Text is the first column, the ID string written by zMakeList.
                    WK_変更ID = CLng(lsv_sender.FocusedItem.Text)
                    変更内容登録_Get()
                    Chk編集中.Checked = False
                End If
            Else
                WK_変更ID = CLng(lsv_sender.FocusedItem.Text)
                変更内容登録_Get()
                Chk編集中.Checked = False
            End If

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " ListView1_ItemActivate", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub btnDelete_Click(sender As System.Object, e As System.EventArgs) Handles btnDelete.Click
        Try

            ' Built from WK_変更ID, the ID of the row last clicked in the list, not from the text
            ' box.
            Dim tr変更内容 As New clsTR_変更内容(WK_変更ID)

            ' 0 is the new-entry state set by クリアー処理, so nothing is loaded and there is nothing to
            ' delete.
            If Txt変更ID.Text = 0 Then
                GS_MSG("削除するデータが選択されていません。")
                Exit Sub
            End If


            Dim ansMsg As Object
            ansMsg = "変更内容=「" & Date変更日付.Text & "」を削除してもよろしいですか？"
            Dim result = MsgBox(ansMsg, MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2)

            If result = vbYes Then
                ' If the delete returns False, no message is shown and the edit area and list stay
                ' as they are.
                Dim kantan As Boolean = tr変更内容.delete変更内容
                If kantan = True Then
                    GS_MSG("削除しました。")
                    クリアー処理()
                    zMakeList()
                End If
            End If
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " btnDelete_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub 変更内容登録_Get()
        Try
            Dim tr変更内容 As New clsTR_変更内容(WK_変更ID)
            Dim Dt As New DataTable
            ' Only row 0 is read, so a True result is expected to bring at least one row.
            If tr変更内容.get変更内容(Dt) = True Then
                Dim kantan As Boolean = True
                '変更が使用されているかどうか
                If kantan = (Dt.Rows(0).Item("変更ID") = 32) Then
                    B_登録.Enabled = True
                    btnDelete.Enabled = False
                    Label_存在メッセージ.Text = "この変更内容はシステムで使用されています。削除出来ません。"

                Else
                    ' Content equal to either of these two strings locks both save and delete.
                    If kantan = (CStr(Dt.Rows(0).Item("変更内容")) = "保管場所Err" Or CStr(Dt.Rows(0).Item("変更内容")) = "ファイル") Then
                        btnDelete.Enabled = False
                        B_登録.Enabled = False
                        Label_存在メッセージ.Text = "この変更内容は削除・変更できません。"
                    Else
                        '通常表示
                        B_登録.Enabled = True
                        btnDelete.Enabled = True
                        Label_存在メッセージ.Text = " "
                    End If
                End If
                Txt変更ID.Text = Dt.Rows(0).Item("変更ID")
                Date変更日付.Text = Dt.Rows(0).Item("変更日付")
                Txt変更内容.Text = Dt.Rows(0).Item("変更内容")
                ' Red 変更登録 signals edit mode; クリアー処理 puts back black 新規登録.
                B_登録.Text = "変更登録"
                B_登録.ForeColor = Color.Red
            End If


        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " 変更内容登録_Get", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub B_登録_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_登録.Click
        Try
            'データチェック
            If 入力チェック() = "OK" Then
                ' A nonzero ID means a loaded record, so it is updated through WK_変更ID; otherwise
                ' a new entry is inserted.
                If Txt変更ID.Text <> 0 Then
                    Dim ansMsg As Object

                    '変更内容=「Txt変更内容」を更新してもよろしいですか？
                    ansMsg = "変更内容=「" & Txt変更内容.Text & "」を更新してもよろしいですか？"
                    Dim result = MsgBox(ansMsg, MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2)

                    If result = vbYes Then


                        Dim tr変更内容 As New clsTR_変更内容(WK_変更ID)
                        tr変更内容.pstr変更日付 = Date変更日付.Text
                        tr変更内容.pstr変更内容 = Txt変更内容.Text
                        ' On success the edit area is cleared. On failure the input is kept for
                        ' another try.
                        If tr変更内容.update変更内容 = True Then

                            GS_MSG("更新しました。")

                            クリアー処理()
                        End If
                    End If
                Else
                    Dim ansMsg As Object

                    '変更内容=「Txt変更内容」を新規登録してもよろしいですか？
                    ansMsg = "変更内容=「" & Txt変更内容.Text & "」を新規登録してもよろしいですか？"
                    Dim result = MsgBox(ansMsg, MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2)

                    If result = vbYes Then


                        ' In new-entry mode Txt変更ID holds 0 after クリアー処理, so the constructor
                        ' receives 0 here.
                        Dim tr変更内容 As New clsTR_変更内容(CInt(Txt変更ID.Text))
                        tr変更内容.pstr変更日付 = Date変更日付.Text
                        tr変更内容.pstr変更内容 = Txt変更内容.Text
                        If tr変更内容.insert変更内容 = True Then
                            GS_MSG("新規登録しました。")
                            クリアー処理()
                        End If
                    End If
                End If

                ' The list is rebuilt after either branch, even when the user answered No.
                zMakeList()

            End If

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_登録_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Returns "OK" or "ERR" and stops at the first failed check, showing its message. Checks run
    ''' in this order: empty content, empty date, forbidden characters.
    ''' </summary>
    Private Function 入力チェック() As String
        Try
            Dim kantan As Boolean = True

            ' IsDBNull on a String is False, so only empty text fails these two checks.
            If kantan = (IsDBNull(Txt変更内容.Text) Or Txt変更内容.Text = "") Then
                GS_ERRMSG("入力チェック", "変更内容が入力されていません。")
                Return "ERR"
            End If

            If kantan = (IsDBNull(Date変更日付.Text) Or Date変更日付.Text = "") Then
                GS_ERRMSG("入力チェック", "変更日付が入力されていません。")
                Return "ERR"
            End If
            ' When GF_禁止文字チェック returns False, the content box is rewritten by GF_禁止文字変換 before
            ' saving. The user therefore sees the converted text after a successful check.
            If kantan = GF_禁止文字チェック("変更内容", Txt変更内容.Text) Then
                GS_ERRMSG("入力チェック", "変更内容にシステムで利用できないクオーテション文字(’など)を含んでいます。他の文字に変更して下さい。")
                Return "ERR"
            Else
                Txt変更内容.Text = GF_禁止文字変換(Txt変更内容.Text)
            End If

            Return "OK"

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " 入力チェック", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return "ERR"
        End Try
    End Function

    Private Sub B_クリアー_Click(sender As System.Object, e As System.EventArgs) Handles B_クリアー.Click
        Try
            クリアー処理()

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_クリアー_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Resets the edit area to new-entry mode. It leaves btnDelete, Label_存在メッセージ, Chk編集中 and
    ''' WK_変更ID unchanged.
    ''' </summary>
    Private Sub クリアー処理()
        Try
            Date変更日付.Text = ""
            Txt変更内容.Text = ""

            B_登録.Text = "新規登録"
            B_登録.ForeColor = Color.Black
            B_登録.Enabled = True
            ' 0 is the marker that B_登録_Click and btnDelete_Click test to tell new-entry mode from
            ' a loaded record.
            Txt変更ID.Text = 0
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " クリアー処理", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub ListView1_ColumnClick(ByVal sender As Object, ByVal e As ColumnClickEventArgs) Handles ListView1.ColumnClick
        Try
            ' クリックされた Column に適したソート比較を構成するため、
            ' カスタムの ListViewItemComparer オブジェクトをインスタンス化します
            ListView1.ListViewItemSorter = New clsListViewItemComparer(e.Column)

            ' ListView.ListViewItemSorter プロパティを設定することは、ListView の Sort を
            ' 呼び出すことと等しいので、単にこのメソッドを呼びます
            ListView1.Sort()
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " ListView1_ColumnClick", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub B_変更日付Date_Click(sender As System.Object, e As System.EventArgs) Handles B_変更日付Date.Click
        Try
            ' The date control is stored in the shared G_Object_カレンダー日付 before the calendar screen
            ' is opened, so this assignment has to come first.
            G_Object_カレンダー日付 = Date変更日付

            GS_画面OPEN(Me, "FP_カレンダー入力")
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " B_変更日付Date_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

End Class
