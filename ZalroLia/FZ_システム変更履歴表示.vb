''' <summary>
''' Lists change records in ListView1 and loads one record into the edit fields when its item is
''' clicked. On load, zMakeList fills the list from getList変更内容, one item per row whose change ID is
''' above zero. A single click stores the item's text in WK_変更ID, then 変更内容登録_Get builds a
''' clsTR_変更内容 for that ID and copies the first returned row into Txt変更ID, Date変更日付 and Txt変更内容.
''' While Chk編集中 is checked, the user must confirm before those fields are replaced. Clicking a
''' column header re-sorts the list by that column.
''' </summary>
Public Class FZ_システム変更履歴表示
    ''' <summary>
    ''' Holds the ID of the item last chosen in the list; 変更内容登録_Get reads it, so it must be set
    ''' before that call. It is assigned from the item's text by implicit String-to-Long conversion.
    ''' </summary>
    Private WK_変更ID As Long   'ワークメモリー

'********************************************************
' カーソルキーのキーコントロール
' RETURNキーをTABキー同じ動作とする
'********************************************************
    Private Sub KeyPress_SUB(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

        Try
            ' Only Enter is handled: focus moves to the next tab-stop control, wrapping past the
            ' last one, and setting Handled keeps the key from reaching the current control.
            If e.KeyChar = Chr(Keys.Return) Then
                'EnterキーをTabキーに変換する 
                SelectNextControl(CType(sender, Control), True, True, True, True)
                'イベントの発生をキャンセルします 
                e.Handled = True
            End If
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Name & " KeyPress_SUB", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub FZ_システム変更履歴表示_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Try
            Call GS_画面状況_検索()
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " FZ_システム変更履歴表示_FormClosed", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub FZ_システム変更履歴表示_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If Txt変更内容.Text > " " Then
            End If

            ' GS_画面状況_検索 is also called from FormClosed, so it runs in both events during a close.
            Call GS_画面状況_検索()
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " FZ_システム変更履歴表示_FormClosing", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub FZ_システム変更履歴表示_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' OneClick makes a single click raise ItemActivate; the handler is attached here with
            ' AddHandler rather than with a Handles clause.
            ListView1.Activation = ItemActivation.OneClick
            AddHandler ListView1.ItemActivate, AddressOf ListView1_ItemActivate

            Call zMakeList()
            Call GS_Cursors_Default_Laod()
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " FZ_システム変更履歴表示_Load", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
' 閉じるボタンクリック
    Private Sub B_閉じる_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_閉じる.Click
        Try
            Close()
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_閉じる_Click", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub FZ_システム変更履歴表示_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Try
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " FZ_システム変更履歴表示_Resize", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub zMakeList()
        Dim I_Format As Integer
        Try
            Dim newTR_変更内容 As New clsTR_変更内容(999999)
            Dim DT_変更内容 As New DataTable
            Dim WK_変更IDa As String  'ワークメモリー
            Dim strArray() As String
            Dim item As ListViewItem
            ' The list is hidden while it is refilled, and it is made visible again both after the
            ' loop and in the Catch, so an error does not leave it hidden.
            ListView1.Visible = False
            ListView1.Items.Clear()

            If newTR_変更内容.getList変更内容(DT_変更内容) = True Then
                For I As Integer = 0 To DT_変更内容.Rows.Count - 1
                    'データ読込
                    If DT_変更内容.Rows(I)("変更ID") > 0 Then
                        ' Rows whose change ID is zero or negative are skipped and get no list
                        ' item.
                        WK_変更IDa = GF_数字_String変換(DT_変更内容.Rows(I)("変更ID"), I_Format)
                        ' The ID is the first element, so it becomes the item's Text, which
                        ' ListView1_ItemActivate reads back into WK_変更ID. It must stay first and
                        ' must convert to Long, or the click raises an error.
                        strArray = New String() {WK_変更IDa,
                                             DT_変更内容.Rows(I)("変更日付"),
                                             DT_変更内容.Rows(I)("変更内容")} '変更ID 非表示
                        item = New ListViewItem(strArray)
                        ListView1.Items.Add(item)
                    End If
                Next
            End If
            ListView1.Visible = True

            Exit Sub
        Catch ex As Exception
            ListView1.Visible = True
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " zMakeList", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

'********************************************************
'* ファイルリストビュークリックイベント
'********************************************************
    Private Sub ListView1_ItemActivate(sender As Object, e As System.EventArgs)
        Dim objResult, tmpButTyp, tmpTitle
        Try
            Dim objListView As ListView = CType(sender, ListView)

            ' With unsaved edits flagged, the prompt defaults to No. Choosing No leaves the
            ' fields, WK_変更ID and the checkbox unchanged.
            If Chk編集中.Checked = True Then
                tmpTitle = "アイコンを選択されましたが登録せずに他の変更内容の編集をしてもよろしいですか？"
                tmpButTyp = MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2
                objResult = MsgBox(tmpTitle, tmpButTyp)
                If objResult = MsgBoxResult.Yes Then
                    ' Under OneClick activation, FocusedItem is the item that was just clicked.
                    WK_変更ID = objListView.FocusedItem.Text
                    Call 変更内容登録_Get()
                    Chk編集中.Checked = False
                End If
            Else
                ' With no edits pending, the record loads at once. Both paths clear Chk編集中 after
                ' loading.
                WK_変更ID = objListView.FocusedItem.Text
                Call 変更内容登録_Get()
                Chk編集中.Checked = False
            End If
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " ListView1_ItemActivate", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

' 変更内容の項目に入力を行う
    Private Sub 変更内容登録_Get()

        Try

            Dim newTR_変更内容 As New clsTR_変更内容(WK_変更ID)
            Dim DT_変更内容 As New DataTable 'データテーブルの設定

            'データ読込
            If newTR_変更内容.get変更内容(DT_変更内容) = True Then
                ' Only the first row is used. If get変更内容 returns False, the fields keep their
                ' earlier values. If it returns True with no rows, Rows(0) throws and the Catch
                ' shows the message.
                Txt変更ID.Text = DT_変更内容.Rows(0)("変更ID")
                Date変更日付.Text = DT_変更内容.Rows(0)("変更日付")
                Txt変更内容.Text = DT_変更内容.Rows(0)("変更内容")
            End If

            Exit Sub
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " 変更内容登録_Get", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub ListView1_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles ListView1.ColumnClick
        Try
            ' クリックされたカラムの順番に、ソート順を指定する
            ListView1.ListViewItemSorter = New clsListViewItemComparer(e.Column)

            ' ListViewのソートを実行する
            ListView1.Sort()
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " ListView1_ColumnClick", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Sub
End Class
