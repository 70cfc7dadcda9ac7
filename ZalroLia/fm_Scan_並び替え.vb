''' <summary>
''' A form for moving rows between two lists. On load, ListView1 is filled with five fixed rows,
''' each holding a numeric ID in column 0 and a label in column 1. A single click on a row stores
''' that row's values and item in form fields. B_追加 then copies the stored values into ListView2 and
''' removes the item from ListView1. 保存zMakeList builds ListView1 from データ管理 records whose IDs are
''' in the global G_Scan_データ管理ID array. When the form closes, GS_接続状況_REST runs unless the tree form
''' is open and its description box is not empty.
''' </summary>
Public Class fm_Scan_並び替え
    Private WK_TimeCount As Long
    ''' <summary>
    ''' W_ID and W_説明 hold the column 0 and column 1 text of the last clicked ListView1 row, so B_追加
    ''' can copy them even though the item itself is removed afterwards.
    ''' </summary>
    Private W_ID As Long
    Private W_説明 As String
    Private W_Index As Integer
    ''' <summary>
    ''' Nothing until a row is clicked, and set back to Nothing after each add, so B_追加 does nothing
    ''' without a fresh click.
    ''' </summary>
    Private W_Item As ListViewItem
    '-------------------------------------------------------------------------------------------
    '   文・サブルーチン　　　　KeyPress  次の入力欄へ
    '
    '   機能      :   
    '   返り値    :   無し
    '   機能説明  :   
    '   備考      :   
    '-------------------------------------------------------------------------------------------
    Private Sub KeyPress_SUB(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Try
            ' ChrW(13) is Enter. It moves focus forward through tab stops (nested controls
            ' included, wrapping at the end), and marking it handled stops the key's default
            ' processing.
            If e.KeyChar = ChrW(13) Then
                Me.SelectNextControl(CType(sender, Control), True, True, True, True) 'Tabと同じ動き
                e.Handled = True
            End If
        Catch ex As Exception
            Windows.Forms.Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " KeyPress_SUB", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    Private Sub fm_Scan_並び替え_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Try
            ' The two branches together skip the reset only when the tree form is open and its
            ' description box holds text. In every other case GS_接続状況_REST runs.
            If True <> G_Open_F_照会_Tree Then
                GS_接続状況_REST()
            ElseIf True = G_Open_F_照会_Tree And F_照会_Tree_Txt説明.Text = "" Then
                GS_接続状況_REST()
            End If
        Catch ex As Exception
            Windows.Forms.Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " fm_Scan_並び替え_FormClosed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub fm_Scan_並び替え_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " fm_Scan_並び替え_FormClosing", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub fm_Scan_並び替え_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' OneClick makes a single click raise ItemActivate. The handler has no Handles clause,
            ' so it is attached here, once per load.
            Me.ListView1.Activation = ItemActivation.OneClick '[クリック]設定
            AddHandler Me.ListView1.ItemActivate, AddressOf ListView1_ItemActivate    '[クリック]設定
            G_分類_分類ID = 0                                        'グローバル変数初期化
            ' Builds the list before icons are assigned and before W_Index is reset.
            zMakeList()
            GS_マスター_アイコン設定(Me.ImageList1, Me.ImageList1_L)

            GS_Cursors_Default_Laod()
            W_Index = 0

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " fm_Scan_並び替え_Load", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub fm_Scan_並び替え_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Try
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " fm_Scan_並び替え_Shown", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub B_閉じる_Click(sender As Object, e As EventArgs) Handles B_閉じる.Click
        Try
            ' The global reset below runs only after Close returns.
            Me.Close()
            G_分類_分類ID = 0
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_閉じる_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub fm_Scan_並び替え_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        Try
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & "  fm_Scan_並び替え_Resize", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub フォームサイズ_設定()
        Try
            ' Fits the list to the form, leaving 40 px below and 20 px on the right. The columns
            ' take 10/20/60 percent of the list width; for example, a width of 500 gives 50, 100
            ' and 300.
            ListView1.Height = Me.Height - ListView1.Top - 40
            ListView1.Width = Me.Width - ListView1.Left - 15 - 5
            ListView1.Columns(0).Width = CInt(ListView1.Width * 0.1)
            ListView1.Columns(1).Width = CInt(ListView1.Width * 0.2)
            ListView1.Columns(2).Width = CInt(ListView1.Width * 0.6)
            '------------------
            B_閉じる.Left = ListView1.Width - B_閉じる.Width
            ' Buttons are laid out from right to left: 閉じる sits on the list's right edge, then 説明
            ' and the checkbox follow, each 5 px further left.
            B_説明.Top = B_閉じる.Top
            B_説明.Left = B_閉じる.Left - B_説明.Width - 5
            Chk操作順連続表示.Left = B_説明.Left - Chk操作順連続表示.Width - 5

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " フォームサイズ_設定", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub


    Private Sub zMakeList()
        'fm_Scan_並び替え ⇐   10     　 ←    5
        ' fm_Scan_移動_複写 MD_照会
        Try
            '処理
            Me.ListView1.Visible = False
            Me.ListView1.Items.Clear()
            Dim itemData1(1) As String
            ' The integer is stored as the string "2". ListView1_ItemActivate reads this column
            ' with CLng, so column 0 must stay numeric text.
            itemData1(0) = 2
            itemData1(1) = "００００2"
            Dim W_lstービュー As New ListViewItem(itemData1)
            Me.ListView1.Items.Add(W_lstービュー)

            Dim itemData2(1) As String
            itemData2(0) = 3
            itemData2(1) = "００００3"
            Dim W_lstービュー2 As New ListViewItem(itemData2)
            Me.ListView1.Items.Add(W_lstービュー2)

            Dim itemData3(1) As String
            itemData3(0) = 4
            itemData3(1) = "００００4"
            Dim W_lstービュー3 As New ListViewItem(itemData3)
            Me.ListView1.Items.Add(W_lstービュー3)

            Dim itemData4(1) As String
            itemData4(0) = 5
            itemData4(1) = "００００5"
            Dim W_lstービュー4 As New ListViewItem(itemData4)
            Me.ListView1.Items.Add(W_lstービュー4)

            Dim itemData5(1) As String
            itemData5(0) = 6
            itemData5(1) = "００００6"
            Dim W_lstービュー5 As New ListViewItem(itemData5)
            Me.ListView1.Items.Add(W_lstービュー5)
            Me.ListView1.Visible = True
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " zMakeList", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    Private Sub 保存zMakeList()
        'fm_Scan_並び替え ⇐   10     　 ←    5
        ' fm_Scan_移動_複写 MD_照会

        Try
            '変数宣言                      
            Dim W_lstービュー As ListViewItem
            Dim itemData(1) As String
            Dim Obj_データ管理 As New clsT_データ管理(999999)
            Dim DT_データ管理 As New DataTable
            Dim W_Where As String
            Dim Cnt1 As Integer
            Dim Cnt2 As Integer
            Dim W_ON_OFF As String

            'データ取得
            G_Scan_データ管理ID_Min = 9999999
            G_Scan_データ管理ID_Max = 0
            For Cnt2 = 1 To G_Scan_データ管理ID_Index
                If True = G_Scan_データ管理ID_Min > G_Scan_データ管理ID(Cnt2) Then
                    G_Scan_データ管理ID_Min = G_Scan_データ管理ID(Cnt2)
                ElseIf True = G_Scan_データ管理ID_Max < G_Scan_データ管理ID(Cnt2) Then
                    G_Scan_データ管理ID_Max = G_Scan_データ管理ID(Cnt2)
                End If
            Next

            ListView1.Visible = False
            Me.ListView1.Items.Clear()

            ' The range query can return IDs that lie between the listed ones. The inner loop
            ' below keeps only exact matches. Rows come back ordered by 説明 and then 追番.
            W_Where = "データ管理ID >= " & G_Scan_データ管理ID_Min & " And データ管理ID <= " & G_Scan_データ管理ID_Max
            If True = Obj_データ管理.getListデータ管理(DT_データ管理, W_Where, "ORDER By 説明, 追番") Then
                For Cnt1 = 0 To DT_データ管理.Rows.Count - 1
                    W_ON_OFF = "OFF"
                    For Cnt2 = 1 To G_Scan_データ管理ID_Index
                        If DT_データ管理.Rows(Cnt1)("データ管理ID") = G_Scan_データ管理ID(Cnt2) Then
                            ' Setting the counter to the upper bound ends the search after the
                            ' first match.
                            Cnt2 = G_Scan_データ管理ID_Index
                            W_ON_OFF = "ON"
                        End If
                    Next
                    If W_ON_OFF = "ON" Then
                        itemData(0) = DT_データ管理.Rows(Cnt1)("データ管理ID")
                        itemData(1) = DT_データ管理.Rows(Cnt1)("説明")
                        W_lstービュー = New ListViewItem(itemData)
                        ListView1.Items.Add(W_lstービュー)
                    End If
                Next
            End If
            Me.ListView1.Visible = True
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " zMakeList", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' W_ID, W_説明, W_Index and W_Item are set here. B_追加 uses the row captured by the last click and clears W_Item.
    ''' </summary>
    Private Sub ListView1_ItemActivate(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim W_ListView As System.Windows.Forms.ListView = CType(sender, System.Windows.Forms.ListView)
            ' If no item is focused, FocusedItem is Nothing and the exception goes to the message
            ' box below. The same happens if column 0 is not numeric text.
            W_ID = CLng(W_ListView.FocusedItem.Text)
            W_説明 = W_ListView.FocusedItem.SubItems(1).Text

            W_Index = W_ListView.FocusedItem.Index
            W_Item = W_ListView.FocusedItem
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " ListView1_ItemActivate", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub ListView1_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles ListView1.ColumnClick
        Try
            ' A new comparer is created for the clicked column index each time, and then the list
            ' is re-sorted.
            Me.ListView1.ListViewItemSorter = New clsListViewItemComparer(e.Column)
            Me.ListView1.Sort()
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " ListView1_ColumnClick", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub B_説明_Click(sender As Object, e As EventArgs) Handles B_説明.Click
        GS_説明画面起動(Me, B_説明)
    End Sub

    Private Sub B_追加_Click(sender As Object, e As EventArgs) Handles B_追加.Click
        ' Once removed, an item no longer belongs to ListView1. This check, together with clearing
        ' W_Item, stops a second click from adding the same row twice.
        If W_Item Is Nothing OrElse W_Item.ListView IsNot ListView1 Then Exit Sub
        Dim itemData(1) As String
        ' The ID and label come from the fields saved at click time, not from W_Item.
        itemData(0) = W_ID
        itemData(1) = W_説明
        Dim W_lstービュー3 As New ListViewItem(itemData)
        Me.ListView2.Items.Add(W_lstービュー3)
        ' The row is first copied into ListView2 and then the clicked item is removed from
        ' ListView1.
        W_Item.Remove()
        W_Item = Nothing
    End Sub
End Class
