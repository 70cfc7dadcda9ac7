' Lists and edits scanned records on the scan form. zMakeList fills ListView1 with the records
' whose IDs are held in the G_Scan_データ管理ID array. Clicking a row loads that record's PNG image and
' data into the edit controls. Two parallel update routines copy either the G_01_ or the G_02_
' global field set into a clsT_データ管理 object and save every column in one call, returning "OK" or
' "ERR". The bulk buttons either save each row's 文字項目10/数字項目10 values or delete every listed
' record, then rebuild the list with zMakeList, free the displayed image and clear the screen.
' Image paths are always built as the PHOTO folder, the ID converted by GF_数字_String変換 with 6, and
' ".png".
Partial Public Class fm_Scan
    Inherits System.Windows.Forms.Form


    '----------------------------------------------------------------------
    ' 変更処理 全項目01
    Private Function 変更処理_全項目01(ByVal L_データ管理ID As Long) As String
        '----------------------------------------------------------------------
        変更処理_全項目01 = "ERR"

        ' The result starts as "ERR" and becomes "OK" only when updateデータ管理_全項目 returns True. An
        ' exception shows a message box and also leaves "ERR", so callers need only test for "OK".
        Try

            'CLASSオブジェクト型の変数
            Dim W_Cls_Data As New clsT_データ管理(L_データ管理ID)

            ' Every property is taken from the G_01_ globals, so they must already hold the values
            ' to save before this is called. The object itself is built from L_データ管理ID, which
            ' selects the record that updateデータ管理_全項目 writes.
            W_Cls_Data.pintデータ種類ID = G_01_データ種類ID

            W_Cls_Data.pstr説明 = G_01_説明
            W_Cls_Data.pstr保管場所 = G_01_保管場所
            W_Cls_Data.pstr備考 = G_01_備考

            W_Cls_Data.pint分類ID01 = G_01_分類ID01
            W_Cls_Data.pint分類ID02 = G_01_分類ID02
            W_Cls_Data.pint分類ID03 = G_01_分類ID03
            W_Cls_Data.pint分類ID04 = G_01_分類ID04
            W_Cls_Data.pint分類ID05 = G_01_分類ID05

            W_Cls_Data.pstrグループ01 = G_01_グループ01
            W_Cls_Data.pstrグループ02 = G_01_グループ02
            W_Cls_Data.pstrグループ03 = G_01_グループ03
            W_Cls_Data.pstrグループ04 = G_01_グループ04
            W_Cls_Data.pstrグループ05 = G_01_グループ05

            W_Cls_Data.pstrグループ = G_01_グループ

            W_Cls_Data.pint追番 = G_01_追番

            W_Cls_Data.pblnスキャナー取り込み区分 = G_01_スキャナー取り込み区分

            W_Cls_Data.pstr保管フォルダ = G_01_保管フォルダ

            W_Cls_Data.pstr画像縦横 = G_01_画像縦横


            W_Cls_Data.pstr文字項目01 = G_01_文字項目01
            W_Cls_Data.pstr文字項目02 = G_01_文字項目02
            W_Cls_Data.pstr文字項目03 = G_01_文字項目03
            W_Cls_Data.pstr文字項目04 = G_01_文字項目04
            W_Cls_Data.pstr文字項目05 = G_01_文字項目05
            W_Cls_Data.pstr文字項目06 = G_01_文字項目06
            W_Cls_Data.pstr文字項目07 = G_01_文字項目07
            W_Cls_Data.pstr文字項目08 = G_01_文字項目08
            W_Cls_Data.pstr文字項目09 = G_01_文字項目09
            W_Cls_Data.pstr文字項目10 = G_01_文字項目10


            W_Cls_Data.pstr文字項目11 = G_01_文字項目11
            W_Cls_Data.pstr文字項目12 = G_01_文字項目12
            W_Cls_Data.pstr文字項目13 = G_01_文字項目13
            W_Cls_Data.pstr文字項目14 = G_01_文字項目14
            W_Cls_Data.pstr文字項目15 = G_01_文字項目15
            W_Cls_Data.pstr文字項目16 = G_01_文字項目16
            W_Cls_Data.pstr文字項目17 = G_01_文字項目17
            W_Cls_Data.pstr文字項目18 = G_01_文字項目18
            W_Cls_Data.pstr文字項目19 = G_01_文字項目19
            W_Cls_Data.pstr文字項目20 = G_01_文字項目20

            W_Cls_Data.pint数字項目01 = G_01_数字項目01
            W_Cls_Data.pint数字項目02 = G_01_数字項目02
            W_Cls_Data.pint数字項目03 = G_01_数字項目03
            W_Cls_Data.pint数字項目04 = G_01_数字項目04
            W_Cls_Data.pint数字項目05 = G_01_数字項目05
            W_Cls_Data.pint数字項目06 = G_01_数字項目06
            W_Cls_Data.pint数字項目07 = G_01_数字項目07
            W_Cls_Data.pint数字項目08 = G_01_数字項目08
            W_Cls_Data.pint数字項目09 = G_01_数字項目09
            W_Cls_Data.pint数字項目10 = G_01_数字項目10

            W_Cls_Data.pblnチェック項目01 = G_01_チェック項目01
            W_Cls_Data.pblnチェック項目02 = G_01_チェック項目02
            W_Cls_Data.pblnチェック項目03 = G_01_チェック項目03
            W_Cls_Data.pblnチェック項目04 = G_01_チェック項目04
            W_Cls_Data.pblnチェック項目05 = G_01_チェック項目05
            W_Cls_Data.pblnチェック項目06 = G_01_チェック項目06
            W_Cls_Data.pblnチェック項目07 = G_01_チェック項目07
            W_Cls_Data.pblnチェック項目08 = G_01_チェック項目08
            W_Cls_Data.pblnチェック項目09 = G_01_チェック項目09
            W_Cls_Data.pblnチェック項目10 = G_01_チェック項目10

            'Update データー管理
            If W_Cls_Data.updateデータ管理_全項目() = True Then

                変更処理_全項目01 = "OK"
            End If

        Catch ex As Exception

            ' The default cursor is restored before the error box is shown.
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "変更処理_全項目01", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Function
    '----------------------------------------------------------------------
    ' 変更処理 全項目02
    Private Function 変更処理_全項目02(ByVal L_データ管理ID As Long) As String
        '----------------------------------------------------------------------
        変更処理_全項目02 = "ERR"

        ' Same flow as 変更処理_全項目01 but reading the G_02_ global set. When a column is added to the
        ' record, both routines need the same new assignment.
        Try

            'CLASSオブジェクト型の変数
            Dim W_Cls_Data As New clsT_データ管理(L_データ管理ID)

            W_Cls_Data.pintデータ種類ID = G_02_データ種類ID

            W_Cls_Data.pstr説明 = G_02_説明
            W_Cls_Data.pstr保管場所 = G_02_保管場所
            W_Cls_Data.pstr備考 = G_02_備考

            W_Cls_Data.pint分類ID01 = G_02_分類ID01
            W_Cls_Data.pint分類ID02 = G_02_分類ID02
            W_Cls_Data.pint分類ID03 = G_02_分類ID03
            W_Cls_Data.pint分類ID04 = G_02_分類ID04
            W_Cls_Data.pint分類ID05 = G_02_分類ID05

            W_Cls_Data.pstrグループ01 = G_02_グループ01
            W_Cls_Data.pstrグループ02 = G_02_グループ02
            W_Cls_Data.pstrグループ03 = G_02_グループ03
            W_Cls_Data.pstrグループ04 = G_02_グループ04
            W_Cls_Data.pstrグループ05 = G_02_グループ05

            W_Cls_Data.pstrグループ = G_02_グループ

            W_Cls_Data.pint追番 = G_02_追番

            W_Cls_Data.pblnスキャナー取り込み区分 = G_02_スキャナー取り込み区分

            W_Cls_Data.pstr保管フォルダ = G_02_保管フォルダ

            W_Cls_Data.pstr画像縦横 = G_02_画像縦横


            W_Cls_Data.pstr文字項目01 = G_02_文字項目01
            W_Cls_Data.pstr文字項目02 = G_02_文字項目02
            W_Cls_Data.pstr文字項目03 = G_02_文字項目03
            W_Cls_Data.pstr文字項目04 = G_02_文字項目04
            W_Cls_Data.pstr文字項目05 = G_02_文字項目05

            W_Cls_Data.pstr文字項目06 = G_02_文字項目06
            W_Cls_Data.pstr文字項目07 = G_02_文字項目07
            W_Cls_Data.pstr文字項目08 = G_02_文字項目08
            W_Cls_Data.pstr文字項目09 = G_02_文字項目09
            W_Cls_Data.pstr文字項目10 = G_02_文字項目10


            W_Cls_Data.pstr文字項目11 = G_02_文字項目11
            W_Cls_Data.pstr文字項目12 = G_02_文字項目12
            W_Cls_Data.pstr文字項目13 = G_02_文字項目13
            W_Cls_Data.pstr文字項目14 = G_02_文字項目14
            W_Cls_Data.pstr文字項目15 = G_02_文字項目15
            W_Cls_Data.pstr文字項目16 = G_02_文字項目16
            W_Cls_Data.pstr文字項目17 = G_02_文字項目17
            W_Cls_Data.pstr文字項目18 = G_02_文字項目18
            W_Cls_Data.pstr文字項目19 = G_02_文字項目19
            W_Cls_Data.pstr文字項目20 = G_02_文字項目20

            W_Cls_Data.pint数字項目01 = G_02_数字項目01
            W_Cls_Data.pint数字項目02 = G_02_数字項目02
            W_Cls_Data.pint数字項目03 = G_02_数字項目03
            W_Cls_Data.pint数字項目04 = G_02_数字項目04
            W_Cls_Data.pint数字項目05 = G_02_数字項目05
            W_Cls_Data.pint数字項目06 = G_02_数字項目06
            W_Cls_Data.pint数字項目07 = G_02_数字項目07
            W_Cls_Data.pint数字項目08 = G_02_数字項目08
            W_Cls_Data.pint数字項目09 = G_02_数字項目09
            W_Cls_Data.pint数字項目10 = G_02_数字項目10

            W_Cls_Data.pblnチェック項目01 = G_02_チェック項目01
            W_Cls_Data.pblnチェック項目02 = G_02_チェック項目02
            W_Cls_Data.pblnチェック項目03 = G_02_チェック項目03
            W_Cls_Data.pblnチェック項目04 = G_02_チェック項目04
            W_Cls_Data.pblnチェック項目05 = G_02_チェック項目05
            W_Cls_Data.pblnチェック項目06 = G_02_チェック項目06
            W_Cls_Data.pblnチェック項目07 = G_02_チェック項目07
            W_Cls_Data.pblnチェック項目08 = G_02_チェック項目08
            W_Cls_Data.pblnチェック項目09 = G_02_チェック項目09
            W_Cls_Data.pblnチェック項目10 = G_02_チェック項目10

            'Update データー管理
            If W_Cls_Data.updateデータ管理_全項目() = True Then

                変更処理_全項目02 = "OK"
            End If

        Catch ex As Exception

            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "変更処理_全項目02", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Function
    '-------------------------------------------------------
    ' Function  画面設定
    '-------------------------------------------------------
    Private Function 画面設定(L_データ管理ID As Long) As String

        Try

            ' The controls are filled from the G_02_ globals, so those must already describe the
            ' record for L_データ管理ID. Only the ID box comes from the argument.
            Txtデータ管理ID.Text = L_データ管理ID
            Cmb分類名01.Text = G_02_分類名01 '分類１名称
            Cmb分類名02.Text = G_02_分類名02 '分類２名称
            Cmb分類名03.Text = G_02_分類名03 '分類３名称
            Cmb分類名04.Text = G_02_分類名04 '分類４名称
            Cmb分類名05.Text = G_02_分類名05 '分類５名称

            Cmbデータ種類.Text = G_02_データ種類 'データ種類名
            Txt備考.Text = G_02_備考
            Txt追番.Text = G_02_追番
            Txt説明.Text = G_02_説明
            Txt画像縦横.Text = G_02_画像縦横
            ' The storage path is rebuilt from the ID instead of using G_02_保管場所, so it names the
            ' record's PNG in the PHOTO folder.
            Txt保管場所.Text = GF_PHOTOフォルダ() + "\" + GF_数字_String変換(L_データ管理ID, 6) + ".png"
            Chkスキャナー取り込み区分.Checked = G_02_スキャナー取り込み区分
            Txtグループ.Text = G_02_グループ
            TxtアイコンID.Text = G_02_アイコンID

            ' GS_OLD_MEセット runs once the fields are filled and again after the enabled toggle,
            ' both times before the combo boxes are repopulated.
            GS_OLD_MEセット()

            ' The storage path box is editable only when the record is not flagged as
            ' scanner-imported.
            If Chkスキャナー取り込み区分.Checked = True Then

                ' スキャナーの場合
                Txt保管場所.Enabled = False
            Else
                ' スキャナー以外の場合
                Txt保管場所.Enabled = True
            End If

            GS_OLD_MEセット()

            ' データ種類_コンボボックス
            GS_データ種類_コンボボックス(Cmbデータ種類)

            ' 分類名_コンボボックス
            GS_分類名_コンボボックス(Cmb分類名01, Cmb分類名02, Cmb分類名03, Cmb分類名04, Cmb分類名05)

        Catch ex As Exception

            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "画面設定", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function
    Private Sub Chk虫眼鏡_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk虫眼鏡.CheckedChanged
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ' Macro      : Chk虫眼鏡_CheckedChanged
        ' Description: 虫眼鏡起動ボタン色変
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

        Try

            ' The button is tinted light blue while the magnifier is switched on and returns to
            ' white smoke when it is off.
            If Chk虫眼鏡.Checked = True Then

                Chk虫眼鏡.BackColor = Color.LightBlue
            Else

                Chk虫眼鏡.BackColor = Color.WhiteSmoke

            End If

        Catch ex As Exception

            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " Chk虫眼鏡_CheckedChanged", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Runs on every mouse move over the image. The 200 by 300 rounded, edged magnifier is
    ''' reconfigured each time. Show is then passed the Chk虫眼鏡 state together with the cursor
    ''' position from the event.
    ''' </summary>
    Private Sub ImageKit1_MouseMoveImage(ByVal sender As System.Object, ByVal e As AxIMAGEKIT7Lib._IImageKitEvents_MouseMoveImageEvent) Handles ImageKit1.MouseMoveImage

        ImageKit1.Magnifier.Height = 200
        ImageKit1.Magnifier.Width = 300
        ImageKit1.Magnifier.ShowCursor = True
        ImageKit1.Magnifier.Edge = True
        ImageKit1.Magnifier.Type = IMAGEKIT7Lib.MagnifierTypeConstants.ikRoundRectMagnifier


        Dim ret As Boolean
        ' 画像上でカーソルを動かした時に、拡大鏡を表示する。
        ret = ImageKit1.Magnifier.Show(Chk虫眼鏡.Checked, e.x, e.y, Val(1))

    End Sub
    ''' <summary>
    ''' Rebuilds ListView1 from the IDs collected in G_Scan_データ管理ID(1..G_Scan_データ管理ID_Index). Rows
    ''' are read from the table by ID range, then only the collected IDs are kept.
    ''' </summary>
    Private Sub zMakeList()
        Dim Count As Integer
        Dim W_Idx1 As Integer
        Dim Idx1 As Integer

        Dim W_String1 As String
        Dim W_Where As String

        Dim DT As DataTable
        Dim Items() As String
        Dim Item As ListViewItem

        'Define CLASS
        Dim Cls_Data As clsT_データ管理

        Try

            'Get Class
            Cls_Data = New clsT_データ管理(999999)

            DT = New DataTable

            'データ管理ID
            G_Scan_データ管理ID_Min = 9999999
            ' Min starts high and max starts at zero so the first element replaces both. For
            ' example, IDs 105, 102 and 110 give min 102 and max 110.
            G_Scan_データ管理ID_Max = 0
            For Idx1 = 1 To G_Scan_データ管理ID_Index
                If G_Scan_データ管理ID_Min > G_Scan_データ管理ID(Idx1) Then
                    G_Scan_データ管理ID_Min = G_Scan_データ管理ID(Idx1)
                End If
                If G_Scan_データ管理ID_Max < G_Scan_データ管理ID(Idx1) Then
                    G_Scan_データ管理ID_Max = G_Scan_データ管理ID(Idx1)
                End If
            Next

            'リスト　クリアー
            ListView1.Visible = False
            ' The list is hidden while it is cleared and refilled, and shown again only after the
            ' loop completes.
            ListView1.Items.Clear()

            ' With the example above, the range query returns every record from 102 to 110, sorted
            ' by 説明 then 追番. With an empty ID array, min stays 9999999 and max stays 0, so no row
            ' can match.
            W_Where = "データ管理ID >= " & G_Scan_データ管理ID_Min & " And データ管理ID <= " & G_Scan_データ管理ID_Max
            If Cls_Data.getListデータ管理(DT, W_Where, "ORDER By 説明, 追番") Then

                For Count = 0 To DT.Rows.Count - 1

                    W_String1 = "OFF"
                    ' Linear membership test against the collected IDs. For example, rows 103 to
                    ' 109 fall inside the range but are skipped unless listed. Setting Idx1 to the
                    ' upper bound ends the loop after the first hit.
                    For Idx1 = 1 To G_Scan_データ管理ID_Index

                        If DT.Rows(Count)("データ管理ID") = G_Scan_データ管理ID(Idx1) Then
                            Idx1 = G_Scan_データ管理ID_Index
                            W_String1 = "ON"
                        End If
                    Next
                    If W_String1 = "ON" Then

                        ' データリスト追加
                        Items = {DT.Rows(Count)("説明"),
                                 DT.Rows(Count)("追番"),
                                 DT.Rows(Count)("データ管理ID"),
                                 DT.Rows(Count)("文字項目10"),
                                 DT.Rows(Count)("数字項目10"),
                                 DT.Rows(Count)("データ管理ID")}
                        ' Columns are 説明, 追番, ID, 文字項目10, 数字項目10 and the ID again. The click
                        ' handler reads index 2, the bulk buttons read index 5 for the ID, and 整列
                        ' reads indexes 3 and 4 back as the values to save.
                        Item = New ListViewItem(Items)

                        ListView1.Items.Add(Item)
                    End If

                Next
            End If

            ' The list is only made visible again after a successful rebuild.
            ListView1.Visible = True
        Catch ex As Exception

            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " zMakeList", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try


    End Sub
    ''' <summary>
    ''' Clears the screen first, then loads the clicked record: its image, its data through
    ''' データ管理_Get, and the image size display. NEW_MEセット runs last, after all of these values are in
    ''' place.
    ''' </summary>
    Private Sub ListView1_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseClick
        Try

            Call 画面クリアー()

            'リストアイテムから選択したデータ管理ID
            Dim item As ListView = CType(sender, ListView)
            ' The ID comes from the third column of the focused item, which zMakeList fills with
            ' データ管理ID.
            Txtデータ管理ID.Text = item.FocusedItem.SubItems(2).Text

            ' The image path uses the same PHOTO folder, GF_数字_String変換(ID, 6) and ".png" form as
            ' 画面設定.
            GF_画像読み込み処理(GF_PHOTOフォルダ() + "\" + GF_数字_String変換(Txtデータ管理ID.Text, 6) + ".png", ImageKit1)

            画像サイズTextBox.Visible = True

            データ管理_Get(Txtデータ管理ID.Text)

            GS_画像_サイズ(GF_PHOTOフォルダ() + "\" + GF_数字_String変換(Txtデータ管理ID.Text, 6) + ".png", 画像サイズTextBox)

            NEW_MEセット()

        Catch ex As Exception

            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " ListView1_ItemActivate", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    Private Sub ListView1_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListView1.ColumnClick

        Try
            'ListViewItemSorterにソートを行うクラスを指定し、Sortを呼び出す
            ListView1.ListViewItemSorter = New clsListViewItemComparer(e.Column)
            ListView1.Sort()

        Catch ex As Exception

            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " ListView1_ColumnClick", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Returns "変更あり" if any edit control differs from its G_NEW_ counterpart, otherwise "変更なし". If
    ''' a conversion throws, the error is shown and the result stays "変更なし", because that value is
    ''' assigned first.
    ''' </summary>
    Private Function 入力変更チェック() As String
        Try
            入力変更チェック = "変更なし"

            ' Select Case True runs only the first case whose expression is True, so comparisons
            ' stop at the first difference found.
            Select Case True

                ' When the ID box holds 0, this empty case matches first and the function reports
                ' "変更なし" without comparing anything else.
                Case Txtデータ管理ID.Text = 0
                Case G_NEW_Txt説明_Text <> Txt説明.Text
                    入力変更チェック = "変更あり"
                Case G_NEW_Txt保管場所_Text <> Txt保管場所.Text
                    入力変更チェック = "変更あり"
                Case G_NEW_Cmb分類名01_Text <> Cmb分類名01.Text
                    入力変更チェック = "変更あり"
                Case G_NEW_Cmb分類名02_Text <> Cmb分類名02.Text
                    入力変更チェック = "変更あり"
                Case G_NEW_Cmb分類名03_Text <> Cmb分類名03.Text
                    入力変更チェック = "変更あり"
                Case G_NEW_Cmb分類名04_Text <> Cmb分類名04.Text
                    入力変更チェック = "変更あり"
                Case G_NEW_Cmb分類名05_Text <> Cmb分類名05.Text
                    入力変更チェック = "変更あり"
                Case G_NEW_Cmbデータ種類_Text <> Cmbデータ種類.Text
                    入力変更チェック = "変更あり"
                ' 追番, アイコンID and the ID are compared as numbers through CInt. Text that cannot be
                ' converted throws, but only when no earlier case has already matched.
                Case G_NEW_Txt追番_Text <> CInt(Txt追番.Text)
                    入力変更チェック = "変更あり"
                Case G_NEW_Txt備考_Text <> Txt備考.Text
                    入力変更チェック = "変更あり"
                Case G_NEW_Txt画像縦横_Text <> Txt画像縦横.Text
                    入力変更チェック = "変更あり"
                Case G_NEW_Txtグループ_Text <> Txtグループ.Text
                    入力変更チェック = "変更あり"
                Case G_NEW_TxtアイコンID_Text <> CInt(TxtアイコンID.Text)
                    入力変更チェック = "変更あり"
                Case G_NEW_Txtデータ管理ID_Text <> CInt(Txtデータ管理ID.Text)
                    入力変更チェック = "変更あり"
            End Select

        Catch ex As Exception

            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " 入力変更チェック", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function
    ''' <summary>
    ''' Saves each list row's 文字項目10 and 数字項目10 back to its record. It then rebuilds the list,
    ''' unloads the image, clears the screen and marks W_整列 as "処理済み".
    ''' </summary>
    Private Sub B_取込後整列_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_取込後整列.Click
        Dim i As Integer
        Dim Cls_Data As clsT_データ管理

        Try

            For i = 0 To ListView1.Items.Count - 1

                ' Only rows whose 数字項目10 column is greater than 0 are written. Rows showing 0 or a
                ' negative number are left unchanged.
                If ListView1.Items(i).SubItems(4).Text > 0 Then

                    ' The record is addressed by the ID in the sixth column.
                    Cls_Data = New clsT_データ管理(ListView1.Items(i).SubItems(5).Text)

                    Cls_Data.pstr文字項目10 = ListView1.Items(i).SubItems(3).Text
                    Cls_Data.pint数字項目10 = ListView1.Items(i).SubItems(4).Text
                    ' The first failed save returns at once. Rows already written stay saved, and
                    ' the list is not rebuilt, the image is not unloaded and W_整列 is not set.
                    If Cls_Data.updateデータ管理_整列() = False Then
                        Return
                    End If
                End If
            Next

            Call zMakeList()

            ' Image memory is freed only when a handle is loaded. Display is then called with
            ' ShowMode to refresh the viewer.
            If ImageKit1.ImageHandle <> 0 Then
                ImageKit1.FreeMemory(0)
            End If
            ImageKit1.Display(ShowMode)
            Call 画面クリアー()

            ' W_整列 is set only after every qualifying row was saved and the screen was reset.
            W_整列 = "処理済み"

        Catch ex As Exception

            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_取込後整列_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Deletes every record shown in the list after a Yes/No confirmation. It then rebuilds the
    ''' list, shows the count, resets W_並び順 to 0, unloads the image and clears the screen.
    ''' </summary>
    Private Sub B_登録解除_全件_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_登録解除_全件.Click
        Dim Count As Integer
        Dim msg As Object

        Try

            ' An empty G_Scan_データ管理ID array stops here with an error message, before the
            ' confirmation is asked.
            If G_Scan_データ管理ID_Index = 0 Then

                GS_ERRMSG("削除処理", "削除するデータがありません。")
                Return
            End If
            msg = "削除してもよろしいですか？"

            ' No is the default button, so pressing Enter cancels the deletion.
            If MessageBox.Show(msg, " ", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then

                For Count = 0 To ListView1.Items.Count - 1

                    ' Each row is deleted by the ID in its sixth column. The loop reads the list
                    ' as zMakeList last built it, and the list is rebuilt only afterwards.
                    Call 全件削除処理(ListView1.Items(Count).SubItems(5).Text)

                Next

                Call zMakeList()

                ' The count shown is G_Scan_データ管理ID_Index, read after zMakeList.
                lbl取込件数.Text = G_Scan_データ管理ID_Index & " 件"

                W_並び順 = 0

                If ImageKit1.ImageHandle <> 0 Then
                    ImageKit1.FreeMemory(0)
                End If
                ImageKit1.Display(ShowMode)

                Call 画面クリアー()

                GS_MSG("削除しました。")

            End If

        Catch ex As Exception

            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_取込後整列_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
End Class
