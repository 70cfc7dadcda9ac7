' Provides the maintenance screen for category records: it lists every category with its icon,
' loads one into the edit panel when it is clicked, and saves it as a new or changed record or
' deletes it after confirmation. Data moves through the global G_分類_分類ID. A list click sets it,
' 分類名登録_Get reads the record by it, and the update and delete paths build their clsT_分類名 from it.
' zMakeList rebuilds the list after each save or delete, and クリアー処理 puts the panel back into
' new-entry mode with ID 0. A separate guided-help feature fills up to ten numbered labels next to
' the relevant controls. Timer1_Tick then reveals them one by one and hides them all once G_Time
' milliseconds have passed.
Option Explicit On

Imports Microsoft.VisualBasic
Imports System
Imports System.Data
Imports System.Drawing
Imports System.Windows.Forms
Imports ZalroLia.MD_変数宣言


'2016-07-05
Public Class F_分類登録

    ''' <summary>
    ''' Counts elapsed help time in milliseconds. Timer1_Tick adds 100 on each tick and compares it
    ''' against G_Time and the per-label reveal thresholds; ヘルプ非表示 sets it back to 0.
    ''' </summary>
    Private WK_TimeCount As Long

    ''' <summary>
    ''' Makes Enter act like Tab. Focus moves forward through tab-stop controls, including nested
    ''' ones, and wraps back to the first control. Marking the key handled stops the control from
    ''' processing the Enter itself.
    ''' </summary>
    Private Sub KeyPress_SUB(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Try
            If e.KeyChar = ChrW(Keys.Return) Then
                'Enterキーが押されたときの処理を書く
                Me.SelectNextControl(DirectCast(sender, System.Windows.Forms.Control), True, True, True, True)

                '自分でEnterキーを処理することを知らせる
                e.Handled = True
            End If
        Catch ex As Exception
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            MessageBox.Show(ex.Message, Me.Name + " KeyPress_SUB", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' After the form closes, refreshes screen state and then calls GS_接続状況_REST, except when the
    ''' tree inquiry screen is open and its description box holds text. Select Case True runs only
    ''' the first matching case.
    ''' </summary>
    Private Sub F_分類登録_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            GS_画面状況_検索()
            Select Case True
                ' Comparing the flag with Not True matches when the tree inquiry screen is not
                ' open.
                Case G_Open_F_照会_Tree = Not True
                    GS_接続状況_REST()
                Case G_Open_F_照会_Tree = True And F_照会_Tree_Txt説明.Text = ""
                    GS_接続状況_REST()
            End Select
        Catch ex As Exception
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            MessageBox.Show(ex.Message, Me.Name + " F_分類登録_FormClosed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Any name text that sorts after a single space counts as unsaved input and triggers the
    ''' discard prompt; answering No cancels the close. The steps after the prompt run even when the
    ''' close is cancelled.
    ''' </summary>
    Private Sub F_分類登録_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            If Txt分類名.Text > Space(1) Then
                Dim Msg1
                Msg1 = "入力中の情報を破棄して終了してもよろしいですか？"
                If MessageBox.Show(Msg1, Space(1), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.No Then
                    e.Cancel = True
                End If
            End If
            GS_画面状況_検索()
            ' When the tree inquiry screen reports "起動", the category table is reloaded and that
            ' screen's five category combo boxes are refilled, so names saved here appear there.
            If GF_画面Activate処理("F_照会_Tree") = "起動" Then
                Cursor.Current = Cursors.WaitCursor
                GS_分類名_テーブルストアー()

                Call GS_分類名_コンボボックス(F_照会_Tree_Cmb分類名01, F_照会_Tree_Cmb分類名02, F_照会_Tree_Cmb分類名03, F_照会_Tree_Cmb分類名04, F_照会_Tree_Cmb分類名05)
                Cursor.Current = Cursors.Default
            End If
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " F_分類登録_FormClosing", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Sets up the form once per instance. The list reacts to a single click, the layout is sized,
    ''' any earlier selected ID is dropped, the list is filled, the edit panel is cleared and the
    ''' icon image lists are loaded.
    ''' </summary>
    Private Sub F_分類登録_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            ListView1.HoverSelection = False
            ListView1.Activation = ItemActivation.OneClick
            ' ItemActivate is attached here rather than with a Handles clause, so
            ' ListView1_ItemActivate runs on the single-click activation configured just above.
            AddHandler ListView1.ItemActivate, AddressOf ListView1_ItemActivate

            フォームサイズ_設定()
            ' Resetting the shared ID first keeps a selection made in an earlier session from
            ' being used by delete or update.
            G_分類_分類ID = 0
            zMakeList()
            クリアー処理()

            ' ImageList1_L is the list that 分類名登録_Get and the icon picker use for the large
            ' preview in PictureBox1.
            Call GS_マスター_アイコン設定(ImageList1, ImageList1_L)

            GS_Cursors_Default_Laod()
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " F_分類登録_Load", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub F_分類登録_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Shown
        Try
            操作順表示処理(True, "")
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " F_分類登録_Shown", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Close may be cancelled by the discard prompt in FormClosing. The shared ID is cleared only
    ''' when the form was actually disposed, which means the close went through.
    ''' </summary>
    Private Sub B_閉じる_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_閉じる.Click
        Try
            Me.Close()
            If Me.IsDisposed Then G_分類_分類ID = 0
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " B_閉じる_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Re-lays out the controls and restarts the guided help, so the help labels are positioned
    ''' against the new control coordinates.
    ''' </summary>
    Private Sub F_分類登録_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Resize
        Try
            フォームサイズ_設定()
            操作順表示処理(True, "")
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + "  F_分類登録_Resize", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Stretches the list to fill the form above Panel1 and sets its three columns to 10%, 20% and
    ''' 60% of its width. It then moves Panel1 directly under the list and aligns the buttons to the
    ''' list's right edge. For example, a form 800 wide with the list at Left 10 gives a list width
    ''' of 770 and columns of 77, 154 and 462.
    ''' </summary>
    Private Sub フォームサイズ_設定()
        Try
            ListView1.Height = Me.Height - ListView1.Top - 40 - Panel1.Height
            ListView1.Width = Me.Width - ListView1.Left - 15 - 5
            ListView1.Columns(0).Width = ListView1.Width * 0.1
            ListView1.Columns(1).Width = ListView1.Width * 0.2
            ListView1.Columns(2).Width = ListView1.Width * 0.6

            ' Panel1 sits directly below the list, so its vertical position follows the list
            ' height computed above.
            Panel1.Top = ListView1.Height + ListView1.Top

            B_閉じる.Left = ListView1.Width - B_閉じる.Width
            B_説明.Top = B_閉じる.Top
            ' The help button sits 5 pixels to the left of the close button, and the
            ' continuous-help checkbox sits 5 pixels to the left of that.
            B_説明.Left = B_閉じる.Left - B_説明.Width - 5

            Chk操作順連続表示.Left = B_説明.Left - Chk操作順連続表示.Width - 5

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " フォームサイズ_設定", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the list from the category table. The zero-padding width for the ID column is the
    ''' digit count of the last row's ID: 57 gives 2, 1234 gives 4, and any value of 100000 or more
    ''' gives 6. That width is passed to GF_数字_String変換 for every row.
    ''' </summary>
    Private Sub zMakeList()
        Try
            Dim cls分類名 As New clsT_分類名(999999)
            Dim Sdt分類名 As New DataTable

            Dim i, j As Integer
            Dim row As System.Windows.Forms.ListViewItem
            Dim str分類ID As String
            Dim Get_RowCount As Integer

            ' The list is hidden while it is cleared and refilled, then shown again after the
            ' loop, whether or not any rows were read.
            ListView1.Visible = False

            ListView1.Items.Clear()
            If cls分類名.getList分類名(Sdt分類名) Then
                Get_RowCount = Sdt分類名.Rows.Count - 1
                Select Case Sdt分類名.Rows(Get_RowCount).Item("分類ID")
                    Case Is < 10
                        i = 1
                    Case Is < 100
                        i = 2
                    Case Is < 1000
                        i = 3
                    Case Is < 10000
                        i = 4
                    Case Is < 100000
                        i = 5
                    Case Is < 1000000
                        i = 6
                    Case Else
                        i = 6
                End Select

                For j = 0 To Sdt分類名.Rows.Count - 1
                    ' Rows whose ID is 0 or below are left out of the list.
                    If Sdt分類名.Rows(j).Item("分類ID") > 0 Then
                        str分類ID = GF_数字_String変換(Sdt分類名.Rows(j).Item("分類ID"), i)

                        ' The first column, which becomes the item's Text, is the padded ID.
                        ' ListView1_ItemActivate reads that text back as the selected ID, so the
                        ' ID must stay in column 0.
                        Dim str() As String = {str分類ID, Sdt分類名.Rows(j).Item("分類名"), Sdt分類名.Rows(j).Item("アイコンファイル"), Sdt分類名.Rows(j).Item("アイコンファイル_クリック後")}
                        row = New System.Windows.Forms.ListViewItem(str)
                        ' The image index comes straight from the row's icon ID, the same number
                        ' that 分類名登録_Get uses to pick the large preview.
                        row.ImageIndex = Sdt分類名.Rows(j).Item("アイコンID")
                        ListView1.Items.Add(row)
                    End If
                Next j
            End If
            ListView1.Visible = True

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " zMakeList", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the clicked category into the edit panel. When Chk編集中 is checked, which the icon
    ''' picker can set through G_Object_編集中, the user must confirm abandoning the unsaved icon
    ''' choice first. Answering No leaves both the panel and the shared ID unchanged.
    ''' </summary>
    Private Sub ListView1_ItemActivate(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim wkListView As ListView = DirectCast(sender, ListView)

            If Chk編集中.Checked Then
                Dim Msg1
                Msg1 = "アイコンを選択されましたが登録せずに他の分類の編集をしてもよろしいですか？"
                If MessageBox.Show(Msg1, Space(1), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
                    ' The focused item's Text is the padded ID from the first column, and it
                    ' becomes the shared ID that 分類名登録_Get reads by.
                    G_分類_分類ID = wkListView.FocusedItem.Text

                    分類名登録_Get()
                    Chk編集中.Checked = False
                End If
            Else
                G_分類_分類ID = wkListView.FocusedItem.Text

                分類名登録_Get()
                Chk編集中.Checked = False
            End If
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " ListView1_ItemActivate", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the category identified by the shared ID after confirmation. A successful delete
    ''' clears the panel and rebuilds the list.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDelete.Click
        Try
            Dim cls分類名 As New clsT_分類名(CType(G_分類_分類ID, Integer))
            Dim Msg1

            ' クリアー処理 sets the ID box to 0, so 0 means no record has been loaded into the panel.
            If Txt分類ID.Text = 0 Then
                Call GS_MSG("削除するデータが選択されていません。")
                Exit Sub
            End If

            Msg1 = "分類名=「" + Txt分類名.Text + "」を削除してもよろしいですか？"
            If MessageBox.Show(Msg1, Space(1), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
                ' The record removed is the one in G_分類_分類ID, captured when the object was built
                ' above, not the value shown in Txt分類ID.
                If cls分類名.delete分類名() Then
                    MD_基本.GS_MSG("削除しました。")
                    クリアー処理()
                    zMakeList()
                End If
            End If
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " btnDelete_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the category for the shared ID, decides whether it may be deleted, copies its fields
    ''' into the panel and shows the icon preview. The register button switches to red "変更登録" so
    ''' that B_登録_Click takes the update path.
    ''' </summary>
    Private Sub 分類名登録_Get()
        Try
            Dim cls分類名 As New clsT_分類名(CType(G_分類_分類ID, Integer))

            Dim dt1 As New DataTable
            Dim TF As Boolean

            If cls分類名.get分類名(dt1) Then
                ' TF is True, so each "TF = condition" case matches exactly when its condition
                ' holds, and the first condition that holds chooses the message and the delete
                ' state.
                TF = True
                Select Case True
                    ' ID 32 always has delete disabled and shows the system-use message, even
                    ' before the reference check below is made.
                    Case TF = (dt1.Rows(0).Item("分類ID") = 32)
                        btnDelete.Enabled = False
                        Label_存在メッセージ.Text = "この分類はシステムで使用されています。削除出来ません。"
                    ' Delete is also disabled when GF_データ管理_分類ID存在チェック reports that the ID is
                    ' still in use. In that case the message tells the user to unregister the
                    ' files first.
                    Case TF = GF_データ管理_分類ID存在チェック(CType(dt1.Rows(0).Item("分類ID"), Long))
                        btnDelete.Enabled = False
                        Label_存在メッセージ.Text = "この分類は使用されています。削除する場合は対象ファイルを登録解除後操作願います。"
                    Case Else
                        btnDelete.Enabled = True
                        Label_存在メッセージ.Text = " "
                End Select

                Txt分類ID.Text = dt1.Rows(0).Item("分類ID")
                Txt分類名.Text = dt1.Rows(0).Item("分類名")
                Txtアイコンファイル.Text = dt1.Rows(0).Item("アイコンファイル")
                TxtアイコンID.Text = dt1.Rows(0).Item("アイコンID")

                ' The preview is taken from the large image list at the position given by the icon
                ' ID.
                PictureBox1.Image = ImageList1_L.Images(CType(TxtアイコンID.Text, Integer))

                B_登録.Text = "変更登録"
                B_登録.ForeColor = Color.Red
            End If
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " 分類名登録_Get", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the panel contents when 入力チェック returns "OK". It first derives the clicked-state icon
    ''' file name, then rejects a duplicate name and asks for confirmation. A nonzero ID box leads
    ''' to an update and 0 leads to an insert. The list is rebuilt afterwards, even when the user
    ''' declines or the save fails.
    ''' </summary>
    Private Sub B_登録_Click(ByVal sender As Object, ByVal e As EventArgs) Handles B_登録.Click
        Try
            If 入力チェック() = "OK" Then

                Dim i As Integer
                Dim wkLen As Integer
                Dim s分類ID As String

                ' The clicked-state name is the 3-wide form of icon ID + 1, an underscore, the
                ' icon file name without its first four and last four characters, and "_O.bmp".
                ' For example, with icon ID 2 and file "003_Book.bmp", which is 12 long, Mid takes
                ' 4 characters from position 5, giving "Book". A file name shorter than 8
                ' characters makes the Mid length negative, which raises an error handled by the
                ' Catch.
                i = CType(TxtアイコンID.Text, Integer) + 1
                s分類ID = GF_数字_String変換(i, 3)
                wkLen = Len(Txtアイコンファイル.Text)

                ' The derived name replaces whatever B_アイコン選択_クリック後 had put into this box.
                Txtアイコンファイル_クリック後.Text = s分類ID + "_" + Microsoft.VisualBasic.Mid(Txtアイコンファイル.Text, 5, wkLen - 4 - 4) + "_O.bmp"

                Dim Msg1

                If Txt分類ID.Text <> 0 Then
                    ' For an update, the current ID is passed along with the name to the
                    ' duplicate-name search, and a result of "有" stops the save.
                    If GF_分類名_分類名検索(Txt分類ID.Text, Txt分類名.Text) = "有" Then
                        Call GS_ERRMSG("入力チェック", "同じ分類名が登録されています。")
                        Exit Sub
                    End If
                    Msg1 = "分類=「" + Txt分類名.Text + "」を更新してもよろしいですか？"
                    If MessageBox.Show(Msg1, Space(1), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
                        ' The update writes to the record in G_分類_分類ID, which
                        ' ListView1_ItemActivate set together with the ID box.
                        Dim cls分類名 As New clsT_分類名(CType(G_分類_分類ID, Integer))
                        cls分類名.pstr分類名 = Txt分類名.Text
                        cls分類名.pstrアイコンファイル = Txtアイコンファイル.Text
                        cls分類名.pstrアイコンファイル_クリック後 = Txtアイコンファイル_クリック後.Text
                        cls分類名.pintアイコンID = CType(TxtアイコンID.Text, Integer)
                        If cls分類名.update分類名() Then
                            MD_基本.GS_MSG("更新しました。")
                            クリアー処理()
                        End If
                    End If
                Else
                    If GF_分類名_分類名検索(0, Txt分類名.Text) = "有" Then
                        Call GS_ERRMSG("入力チェック", "同じ分類名が登録されています。")
                        Exit Sub
                    End If
                    Msg1 = "分類=「" + Txt分類名.Text + "」を新規登録してもよろしいですか？"
                    If MessageBox.Show(Msg1, Space(1), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
                        ' A new record gets its ID from GF_分類_MaxID. The value is written into the
                        ' ID box first, and the insert object is built from it.
                        Txt分類ID.Text = GF_分類_MaxID()
                        Dim cls分類名 As New clsT_分類名(CType(Txt分類ID.Text, Integer))
                        cls分類名.pstr分類名 = Txt分類名.Text
                        cls分類名.pstrアイコンファイル = Txtアイコンファイル.Text
                        cls分類名.pstrアイコンファイル_クリック後 = Txtアイコンファイル_クリック後.Text
                        cls分類名.pintアイコンID = CType(TxtアイコンID.Text, Integer)
                        If cls分類名.insert分類名() Then
                            MD_基本.GS_MSG("新規登録しました。")
                            クリアー処理()
                        End If
                    End If
                End If
                zMakeList()
            End If
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " B_登録_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Returns "OK" or "ERR" and shows the message for the first failed check. The checks run in
    ''' order: name empty, icon file empty, forbidden quote characters, then the reserved name
    ''' "分類無し". On success the name box is rewritten through GF_禁止文字変換, so the converted text is
    ''' what B_登録_Click saves.
    ''' </summary>
    Private Function 入力チェック() As String
        Try
            Select Case True
                Case (IsDBNull(Txt分類名.Text) Or Txt分類名.Text = "")
                    GS_ERRMSG("入力チェック", "分類名が入力されていません。")
                    Return "ERR"
                Case (IsDBNull(Txtアイコンファイル.Text) Or Txtアイコンファイル.Text = "")
                    GS_ERRMSG("入力チェック", "アイコンファイルが選択されていません。")
                    Return "ERR"
                Case GF_禁止文字チェック("分類名", Txt分類名.Text)
                    GS_ERRMSG("入力チェック", "分類名にシステムで利用できないクオーテション文字(’など)を含んでいます。他の文字に変更して下さい。")
                    Return "ERR"
                Case Txt分類名.Text = "分類無し"
                    GS_ERRMSG("入力チェック", "分類名に'分類無し'は登録出来ません。他の言葉に変更して下さい。")
                    Return "ERR"
            End Select
            Txt分類名.Text = GF_禁止文字変換(Txt分類名.Text)

            Return "OK"
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " 入力チェック", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ' Any exception also counts as a failed check, so B_登録_Click saves nothing.
            Return "ERR"
        End Try
    End Function

    Private Sub B_クリアー_Click(ByVal sender As Object, ByVal e As EventArgs) Handles B_クリアー.Click
        Try
            クリアー処理()
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " B_クリアー_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Hands this form's icon file box, icon ID box, editing checkbox, preview picture and large
    ''' image list to globals. F_アイコン選択 can then write the chosen icon straight back into them. The
    ''' help labels are hidden before the picker opens.
    ''' </summary>
    Private Sub B_アイコン選択_Click(ByVal sender As Object, ByVal e As EventArgs) Handles B_アイコン選択.Click
        Try
            G_Object_アイコンデータ = Txtアイコンファイル
            G_Object_アイコンID = TxtアイコンID
            G_Object_編集中 = Chk編集中
            G_アイコン種類 = "分類"
            G_Object_PictureBox = PictureBox1
            G_Object_ImageList = ImageList1_L

            ヘルプ非表示()

            GS_画面OPEN(Me, "F_アイコン選択")
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " B_アイコン選択_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Only the file box target changes here. The globals for the icon ID box, the editing flag,
    ''' the picture and the image list keep whatever was assigned to them last.
    ''' </summary>
    Private Sub B_アイコン選択_クリック後_Click(ByVal sender As Object, ByVal e As EventArgs) Handles B_アイコン選択_クリック後.Click
        Try
            G_Object_アイコンデータ = Txtアイコンファイル_クリック後
            G_アイコン種類 = "分類"
            ヘルプ非表示()

            GS_画面OPEN(Me, "F_アイコン選択")
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " B_アイコン選択_クリック後_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the panel to new-entry mode. ID 0 is the value that B_登録_Click and btnDelete_Click
    ''' test for, and the button goes back to black "新規登録". G_分類_分類ID is left as it is.
    ''' </summary>
    Private Sub クリアー処理()
        Try
            btnDelete.Enabled = True
            Label_存在メッセージ.Text = " "

            Txt分類ID.Text = 0
            Txt分類名.Text = ""
            Txtアイコンファイル.Text = ""
            Txtアイコンファイル_クリック後.Text = ""
            TxtアイコンID.Text = 0

            PictureBox1.Image = Nothing

            Chk編集中.Checked = False

            B_登録.Text = "新規登録"
            B_登録.ForeColor = Color.Black
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " クリアー処理", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Each header click builds a new comparer for that column index and sorts the list with it.
    ''' </summary>
    Private Sub ListView1_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListView1.ColumnClick
        Try
            'クリックされた列ヘッダの列番号を使用して、
            '並べ替えを行うIComparerを作成し、ListViewItemSorterに代入
            ListView1.ListViewItemSorter = New clsListViewItemComparer(e.Column)
            '並べ替えを行う
            ListView1.Sort()

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " ListView1_ColumnClick", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the explanation screen through GS_説明画面起動, passing the help button.
    ''' </summary>
    Private Sub B_説明_Click(sender As System.Object, e As System.EventArgs) Handles B_説明.Click
        GS_説明画面起動(Me, B_説明)
    End Sub

    ''' <summary>
    ''' Restarts the guided help. It resets the highlight colours and hides every label; when L_表示
    ''' is True and G_Cmb操作パターン exactly matches one of three pattern strings, it fills numbered
    ''' labels, sets G_Time and highlights the controls involved. Timer1_Tick makes the filled
    ''' labels visible later. The pattern strings must match exactly, including their full-width
    ''' spaces.
    ''' </summary>
    Private Sub 操作順表示処理(ByVal L_表示 As Boolean, ByVal L_処理 As String)
        Try
            カラー_初期設定()

            ヘルプ非表示()

            Select Case True
                ' A False request stops here, after the reset and hide, which is how unchecking
                ' continuous display clears the help.
                Case L_表示 = Not True
                    Exit Sub
                Case L_表示 And G_Cmb操作パターン = "分類マスター関連　　　　　　分類マスターを新規登録"
                    ' G_Time is the total number of milliseconds before Timer1_Tick hides the
                    ' labels. With three steps, the labels appear once the count passes 100, 500
                    ' and 1000.
                    G_Time = 5500
                    ポップアップヘルプ表示(1, "①分類名を入力します。", Txt分類名, "左上", Panel1.Left, Panel1.Top)
                    ポップアップヘルプ表示(2, "②アイコン選択をクリックしてアイコンを選択します。", B_アイコン選択, "左上", Panel1.Left, Panel1.Top)
                    ポップアップヘルプ表示(3, "③「新規登録」ボタンをクリックして変更登録します。", B_登録, "左上", Panel1.Left, Panel1.Top)

                    Txt分類名.BackColor = G_操作デフォルトカラー_BackColor
                    B_登録.BackColor = G_操作デフォルトカラー_BackColor
                    B_アイコン選択.BackColor = G_操作デフォルトカラー_BackColor
                Case L_表示 And G_Cmb操作パターン = "　　　　　　　　　　　　　　分類マスターを変更登録"
                    G_Time = 6000
                    ポップアップヘルプ表示(1, "①変更する分類を選択します。", ListView1, "左上", 0, 0)

                    ポップアップヘルプ表示(2, "②分類名を変更する時は分類名を変更します。", Txt分類名, "左上", Panel1.Left, Panel1.Top)
                    ポップアップヘルプ表示(3, "③アイコンを変更する時はアイコン選択をクリックして変更するアイコンを選択します。", B_アイコン選択, "左上", Panel1.Left, Panel1.Top)
                    ポップアップヘルプ表示(4, "④「変更登録」ボタンをクリックして変更登録します。", B_登録, "左上", Panel1.Left, Panel1.Top)

                    Txt分類名.BackColor = G_操作デフォルトカラー_BackColor
                    B_登録.BackColor = G_操作デフォルトカラー_BackColor
                    B_アイコン選択.BackColor = G_操作デフォルトカラー_BackColor
                Case L_表示 And G_Cmb操作パターン = "　　　　　　　　　　　　　　分類マスターを削除"
                    G_Time = 5000
                    ポップアップヘルプ表示(1, "①削除する分類を選択します。", ListView1, "左上", 0, 0)
                    ポップアップヘルプ表示(2, "②「削除」ボタンをクリックして削除します。", btnDelete, "左上", Panel1.Left, Panel1.Top)

                    btnDelete.BackColor = G_操作デフォルトカラー_BackColor

            End Select
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " 操作順表示処理", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the ten help labels: it applies the global colours, empties their text, hides them
    ''' and sets WK_TimeCount to 0. The later Fixed3D border assignment overrides the global border
    ''' style set earlier. Timer1_Tick shows only labels whose text is not blank, so emptied labels
    ''' stay hidden until help is filled again.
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
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " ヘルプ非表示", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Fills help label number L_ToolTipNo (1 to 10; any other number falls back to label 1) and
    ''' places it next to L_Object_CTL. The first character of L_表示位置 chooses the horizontal
    ''' position and the second the vertical one. For example, "左上" with a control at Left 20, Top
    ''' 30, offsets (10, 200) and a label 20 high gives Left 30 and Top 210, which is just above the
    ''' control.
    ''' </summary>
    Private Sub ポップアップヘルプ表示(ByVal L_ToolTipNo As Integer, _
                                   ByVal L_ヘルプ内容 As String, _
                                   ByVal L_Object_CTL As Object, _
                                   ByVal L_表示位置 As String, _
                                   ByVal L_調整_left As Long, _
                                   ByVal L_調整_top As Long)
        Try
            Dim Wk_Left As Long
            Dim Wk_Object
            Dim Wk_Top As Long
            Dim Wk_L_ヘルプ内容 As String

            Select Case True
                Case L_ToolTipNo = 1
                    Wk_Object = lblヘルプ01
                Case L_ToolTipNo = 2
                    Wk_Object = lblヘルプ02
                Case L_ToolTipNo = 3
                    Wk_Object = lblヘルプ03
                Case L_ToolTipNo = 4
                    Wk_Object = lblヘルプ04
                Case L_ToolTipNo = 5
                    Wk_Object = lblヘルプ05
                Case L_ToolTipNo = 6
                    Wk_Object = lblヘルプ06
                Case L_ToolTipNo = 7
                    Wk_Object = lblヘルプ07
                Case L_ToolTipNo = 8
                    Wk_Object = lblヘルプ08
                Case L_ToolTipNo = 9
                    Wk_Object = lblヘルプ09
                Case L_ToolTipNo = 10
                    Wk_Object = lblヘルプ10

                Case Else
                    Wk_Object = lblヘルプ01
            End Select

            ' The vertical code also picks the text prefix: "中" adds an arrow pointing left, "上"
            ' and "下" add a full-width space, and anything else adds an ordinary space.
            Select Case Mid(L_表示位置, 2, 1)
                Case Is = "上"
                    Wk_L_ヘルプ内容 = "　" + L_ヘルプ内容
                Case Is = "下"
                    Wk_L_ヘルプ内容 = "　" + L_ヘルプ内容
                Case Is = "中"
                    Wk_L_ヘルプ内容 = "←" + L_ヘルプ内容

                Case Else
                    Wk_L_ヘルプ内容 = " " + L_ヘルプ内容
            End Select

            ヘルプ表示(Wk_Object, Wk_L_ヘルプ内容, Wk_Left, Wk_Top)

            Select Case Mid(L_表示位置, 1, 1)
                Case Is = "左"
                    Wk_Left = L_Object_CTL.Left + L_調整_left
                Case Is = "右"
                    Wk_Left = L_Object_CTL.Left + L_Object_CTL.Width + L_調整_left
                Case Is = "中"
                    ' "中" centres on the control's width; the half-width division yields a Double
                    ' that is converted back when stored in the Long.
                    Wk_Left = L_Object_CTL.Left + (L_Object_CTL.Width / 2) + L_調整_left
                Case Else
                    Wk_Left = L_Object_CTL.Left + L_調整_left
            End Select

            Select Case Mid(L_表示位置, 2, 1)
                Case Is = "上"
                    ' Wk_Object is an untyped Object, so its height is read through late binding.
                    Wk_Top = L_Object_CTL.Top + L_調整_top - Wk_Object.height
                Case Is = "下"
                    Wk_Top = L_Object_CTL.Top + L_Object_CTL.height + L_調整_top
                Case Is = "中"
                    Wk_Top = L_Object_CTL.Top + (L_Object_CTL.height / 2 - Wk_Object.height / 2) + L_調整_top
                Case Else
                    Wk_Top = L_Object_CTL.Top + L_調整_top - Wk_Object.height
            End Select

            ヘルプ位置(Wk_Object, Wk_L_ヘルプ内容, Wk_Left, Wk_Top)

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " ポップアップヘルプ表示", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Only assigns the label text; ヘルプ位置 does all the placement.
    ''' </summary>
    Private Sub ヘルプ表示(ByVal L_Object_lblヘルプ As System.Windows.Forms.Label, _
                         ByVal L_ヘルプ As String, _
                         ByVal L_Left As Long, _
                         ByVal L_Top As Long)
        Try
            L_Object_lblヘルプ.Text = L_ヘルプ

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " ヘルプ表示", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Places the label at the given point, then pulls it back inside the form. If its right edge
    ''' plus 10 passes Me.Width, it moves left by the overflow plus 15; otherwise it moves left by
    ''' 1. Height is handled the same way. For example, Me.Width 600 with Left 500 and width 150
    ''' gives a shift of 65, so Left becomes 435. Any result at 0 or below is clamped to 1.
    ''' </summary>
    Private Sub ヘルプ位置(ByVal L_Object_lblヘルプ As System.Windows.Forms.Label, _
                         ByVal L_ヘルプ As String, _
                         ByVal L_Left As Long, _
                         ByVal L_Top As Long)
        Try
            Dim wkWidth As Long
            Dim Wk_w_width As Long
            Dim Wk_w_Height As Long

            wkWidth = 15

            L_Object_lblヘルプ.Left = L_Left
            L_Object_lblヘルプ.Top = L_Top

            Wk_w_width = 1
            Wk_w_Height = 1

            If Me.Width < (L_Object_lblヘルプ.Left + L_Object_lblヘルプ.Width + 10) Then
                Wk_w_width = L_Object_lblヘルプ.Left + L_Object_lblヘルプ.Width - Me.Width + wkWidth
            End If
            If Me.Height < (L_Object_lblヘルプ.Top + L_Object_lblヘルプ.Height + 10) Then
                Wk_w_Height = L_Object_lblヘルプ.Top + L_Object_lblヘルプ.Height - Me.Height + wkWidth
            End If

            If L_Object_lblヘルプ.Left - Wk_w_width <= 0 Then
                L_Object_lblヘルプ.Left = 1
            Else
                L_Object_lblヘルプ.Left = L_Object_lblヘルプ.Left - Wk_w_width
            End If

            If L_Object_lblヘルプ.Top - Wk_w_Height <= 0 Then
                L_Object_lblヘルプ.Top = 1
            Else
                L_Object_lblヘルプ.Top = L_Object_lblヘルプ.Top - Wk_w_Height
            End If

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " ヘルプ位置", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Advances the help clock by 100 ms per tick. Once the count passes G_Time, all labels are
    ''' hidden unless continuous display is checked. Each filled label becomes visible after its
    ''' threshold (100 ms, then every 500 ms from 500 to 4500), but only while the count has not
    ''' passed G_Time. Cases with empty bodies do nothing and act as guards.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        Try
            WK_TimeCount = WK_TimeCount + 100

            Select Case True
                ' With continuous display checked, this empty case matches first, so the labels
                ' are never hidden on a timeout. The count keeps rising past G_Time, and the
                ' reveal blocks below stop changing anything.
                Case True = Chk操作順連続表示.Checked
                Case True = (WK_TimeCount > G_Time)
                    ヘルプ非表示()
                Case True
            End Select

            Select Case True
                Case True = (WK_TimeCount > G_Time)
                ' The first case blocks reveals once the count has passed G_Time. A label counts
                ' as filled when its text sorts after a single space.
                Case True = (lblヘルプ01.Text > Space(1) And WK_TimeCount > 100)
                    lblヘルプ01.Visible = True
                Case True
            End Select

            Select Case True
                Case True = (WK_TimeCount > G_Time)
                Case True = (lblヘルプ02.Text > Space(1) And WK_TimeCount > 500)
                    lblヘルプ02.Visible = True
                Case True
            End Select

            Select Case True
                Case True = (WK_TimeCount > G_Time)
                Case True = (lblヘルプ03.Text > Space(1) And WK_TimeCount > 1000)
                    lblヘルプ03.Visible = True
                Case True
            End Select

            Select Case True
                Case True = (WK_TimeCount > G_Time)
                Case True = (lblヘルプ04.Text > Space(1) And WK_TimeCount > 1500)
                    lblヘルプ04.Visible = True
                Case True
            End Select

            Select Case True
                Case True = (WK_TimeCount > G_Time)
                Case True = (lblヘルプ05.Text > Space(1) And WK_TimeCount > 2000)
                    lblヘルプ05.Visible = True
                Case True
            End Select

            Select Case True
                Case True = (WK_TimeCount > G_Time)
                Case True = (lblヘルプ06.Text > Space(1) And WK_TimeCount > 2500)
                    lblヘルプ06.Visible = True
                Case True
            End Select

            Select Case True
                Case True = (WK_TimeCount > G_Time)
                Case True = (lblヘルプ07.Text > Space(1) And WK_TimeCount > 3000)
                    lblヘルプ07.Visible = True
                Case True
            End Select

            Select Case True
                Case True = (WK_TimeCount > G_Time)
                Case True = (lblヘルプ08.Text > Space(1) And WK_TimeCount > 3500)
                    lblヘルプ08.Visible = True
                Case True
            End Select

            Select Case True
                Case True = (WK_TimeCount > G_Time)
                Case True = (lblヘルプ09.Text > Space(1) And WK_TimeCount > 4000)
                    lblヘルプ09.Visible = True
                Case True
            End Select

            Select Case True
                Case True = (WK_TimeCount > G_Time)
                Case True = (lblヘルプ10.Text > Space(1) And WK_TimeCount > 4500)
                    lblヘルプ10.Visible = True
                Case True
            End Select

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " Timer1_Tick", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Resets the edit field and the three guided buttons to the default colours before new
    ''' highlights are applied. UseVisualStyleBackColor is set back to True so that these buttons
    ''' draw in the visual style again.
    ''' </summary>
    Private Sub カラー_初期設定()
        Try
            Txt分類名.BackColor = G_デフォルトカラー_BackColor
            btnDelete.BackColor = G_デフォルトボタンカラー_BackColor
            B_登録.BackColor = G_デフォルトボタンカラー_BackColor
            B_アイコン選択.BackColor = G_デフォルトボタンカラー_BackColor

            btnDelete.UseVisualStyleBackColor = True
            B_登録.UseVisualStyleBackColor = True
            B_アイコン選択.UseVisualStyleBackColor = True
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " カラー_初期設定", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Checking the box restarts the help sequence. Unchecking it resets the colours and hides the
    ''' labels through the False path of 操作順表示処理.
    ''' </summary>
    Private Sub Chk操作順連続表示_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Chk操作順連続表示.CheckedChanged
        Try
            If Chk操作順連続表示.Checked Then
                操作順表示処理(True, "")
            Else
                操作順表示処理(False, "")
            End If
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " Chk操作順連続表示_CheckedChanged", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

End Class
