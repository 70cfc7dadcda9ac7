' Scans pages through the ImageKit control and registers each scanned image as a data-management
' record with its own PNG file. スキャナー抽出 fills Combo1 with the scanner sources. B_スキャナー取込_Click
' copies the category and data-type combo texts into W_ fields, confirms the duplex mode, sets the
' starting W_並び順 and starts the scan. The AfterScan handler takes each image it receives, steps
' W_並び順 and calls 登録処理 to save the file, insert the record and add a ListView row. W_取込方法 keeps
' the mode of the last scan that returned pages, and the remaining buttons hand this form's
' controls to MD_画像処理 before opening the edit or display forms.
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Public Class fm_Scan
    Inherits System.Windows.Forms.Form

    '20150402【追加】


    Private Sub スキャナー抽出()

        ' Parses ImageKit1.Scan.DsNameList: the text before the first comma becomes the selected
        ' source, and every later comma-terminated entry becomes a Combo1 item.
        Dim LS_DsName As String
        Dim LS_Work As String
        Dim LS_Org As String
        Dim LI_Comma As Short
        Dim LI_Scan As Short
        Dim LB_Return As Boolean

        Try

            Me.Cursor = Cursors.WaitCursor

            ' The wait cursor is reset right after List returns, whether or not it succeeded; on
            ' failure or an empty list Combo1 keeps its old items.
            LB_Return = ImageKit1.Scan.List()
            Me.Cursor = Cursors.Default
            LS_Work = ImageKit1.Scan.DsNameList
            If Not LB_Return Or Len(LS_Work) = 0 Then
                Exit Try
            End If

            Combo1.Items.Clear()

            LI_Comma = InStr(LS_Work, ",")
            ' A position of 0 (no comma) or 1 (leading comma) leaves LS_Org empty and leaves
            ' LS_Work untouched, so the whole string is read as list entries.
            If LI_Comma <= 1 Then
                LS_Org = ""
            Else
                LS_Org = Microsoft.VisualBasic.Left(LS_Work, LI_Comma - 1)
                LS_Work = Mid(LS_Work, LI_Comma + 1)
            End If

            LI_Scan = 0
            ' Example: "A,B,C," gives LS_Org "A" and items B and C, then InStr returns 0 on the
            ' empty rest. With "A,B,C" the last entry C has no trailing comma and is dropped; an
            ' empty entry such as ",," also ends the loop.
            Do
                LI_Comma = InStr(LS_Work, ",")
                If LI_Comma <= 1 Then Exit Do
                LS_DsName = Microsoft.VisualBasic.Left(LS_Work, LI_Comma - 1)
                LS_Work = Mid(LS_Work, LI_Comma + 1)

                VB6.SetItemString(Combo1, LI_Scan, LS_DsName)
                LI_Scan += 1
            Loop While True

            Combo1.Text = LS_Org

            ' The scanner source follows the combo text, so the first entry is what a scan uses
            ' unless the user picks another.
            ImageKit1.Scan.DsName = Trim(Combo1.Text)

        Catch ex As System.Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " スキャナー抽出", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub


    ''' <summary>
    ''' Starts one scan run; the per-image work happens in ImageKit1_AfterScan, which depends on the
    ''' W_ values prepared here.
    ''' </summary>
    Private Sub B_スキャナー取込_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles B_スキャナー取込.Click

        Dim LS_msg As Object
        Dim LI_並び順 As Integer

        Try
            Dim ParamsVariant(2) As Long

            ' Empty text compares below a space, so blank combos get these defaults before they
            ' are copied.
            If Cmb分類名01.Text < " " Then Cmb分類名01.Text = " スキャナー取り込み未処理分"
            If Cmbデータ種類.Text < " " Then Cmbデータ種類.Text = "スキャナー"

            ' This copy is what 分類_グループ_データ種類設定 writes back into the combos after each image, so
            ' later edits to the combos do not affect the rest of the run.
            W_Cmb分類名01 = Cmb分類名01.Text
            W_Cmb分類名02 = Cmb分類名02.Text
            W_Cmb分類名03 = Cmb分類名03.Text
            W_Cmb分類名04 = Cmb分類名04.Text
            W_Cmb分類名05 = Cmb分類名05.Text
            W_Cmbデータ種類 = Cmbデータ種類.Text

            If 入力チェック_スキャナー取込() = "ERR" Then Exit Sub

            MD_画像処理.G_Form_画像編集_CheckBox = 画像編集_CheckBox
            MD_画像処理.G_Form_画像サイズ = 画像サイズTextBox

            If Combo1.Text = "" Then GS_ERRMSG("B_スキャナー取込_Click", "スキャナーを選択して下さい。") : Exit Sub

            '20150402【追加】----------------------------------------------------------------------------------#Start
            If Cmb取込方法.Text = "①両面原稿、前から奇数ページ取込" And
               W_取込方法 = "①両面原稿、前から奇数ページ取込" And
               Chk両面原稿取込継続.Checked = False Then
                ' W_取込方法 changes only after a scan that returned pages, so this compares against
                ' the last successful mode; ticking the continuation box skips the prompt. The
                ' default button is No, so pressing Enter cancels.
                LS_msg = "前回、両面原稿、前から奇数ページ取込を行いましたが、再度、前から奇数ページ取込を行いますがよろしいですか？"
                If System.Windows.Forms.MessageBox.Show(LS_msg, " ", MessageBoxButtons.YesNo,
                                                        MessageBoxIcon.Question,
                                                        MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                Else
                    Exit Sub
                End If
            End If
            If Cmb取込方法.Text = "②両面原稿、後から偶数ページ取込" And
               W_取込方法 = "②両面原稿、後から偶数ページ取込" And
                Chk両面原稿取込継続.Checked = False Then
                LS_msg = "前回、①両面原稿、前から奇数ページ取込行っていませんが、②両面原稿、後から偶数ページ取込を行いますがよろしいですか？"
                If System.Windows.Forms.MessageBox.Show(LS_msg, " ", MessageBoxButtons.YesNo,
                                                        MessageBoxIcon.Question,
                                                        MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                Else
                    Exit Sub
                End If
            End If
            ' Warns when the even-page pass follows a normal scan, where no odd-page numbering
            ' exists to interleave with.
            If Cmb取込方法.Text = "②両面原稿、後から偶数ページ取込" And
               W_取込方法 = "－通常－" Then
                LS_msg = "前回、①両面原稿、前から奇数ページ取込行っていませんが、②両面原稿、後から偶数ページ取込を行いますがよろしいですか？"
                If System.Windows.Forms.MessageBox.Show(LS_msg, " ", MessageBoxButtons.YesNo,
                                                        MessageBoxIcon.Question,
                                                        MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                Else
                    Exit Sub
                End If
            End If
            '20150402【追加】----------------------------------------------------------------------------------#End

            LI_並び順 = W_並び順
            ' The first true case wins, so a normal scan resets numbering even if the continuation
            ' box is ticked, while continuation in either duplex mode leaves W_並び順 unchanged so
            ' numbering carries on.
            Select Case True
                Case Cmb取込方法.Text = "－通常－"
                    W_並び順 = 0
                    B_取込後整列.Enabled = False
                Case Chk両面原稿取込継続.Checked
                    B_取込後整列.Enabled = False
                Case Cmb取込方法.Text = "①両面原稿、前から奇数ページ取込"
                    ' AfterScan adds 2 before registering each image, so the odd pass numbers
                    ' pages 1, 3, 5 and so on.
                    W_並び順 = -1
                    B_取込後整列.Enabled = False
                Case Cmb取込方法.Text = "②両面原稿、後から偶数ページ取込"
                    ' Example: after an odd pass of three pages W_並び順 is 5, so this gives 8 and
                    ' AfterScan then assigns 6, 4, 2, which fits a reversed stack of back sides.
                    W_並び順 = W_並び順 + 1 + 2
                Case Else
                    W_並び順 = 0
                    B_取込後整列.Enabled = False
            End Select

            ' Properties are cleared first so settings from an earlier run do not carry over, then
            ' the source, memory transfer, no compression and the UI mode are set again.
            ImageKit1.Scan.ClearProperty()

            ImageKit1.Scan.DsName = Trim(Combo1.Text)
            ImageKit1.Scan.TransferMode = IMAGEKIT7Lib.ScanTransferConstants.ikScanMemory
            ImageKit1.Scan.Compression = IMAGEKIT7Lib.ScanCompressionConstants.ikScanNoCompress
            ImageKit1.Scan.UiMode = IMAGEKIT7Lib.ScanUIModeConstants.ikScanUICLOSE

            If Not ImageKit1.Scan.ExecVariant(ParamsVariant(0)) Then
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            ' No images means cancelled (ErrorStatus 0) or failed; W_並び順 is restored so the next
            ' try starts from the same number.
            If ImageKit1.Scan.ScanCount = 0 Then
                Beep()
                Me.Cursor = Cursors.Default
                If ImageKit1.ErrorStatus = 0 Then
                    GS_ERRMSG("B_スキャナー取込_Click", "画像の取込を中止しました。(" & ImageKit1.ErrorStatus & ")")
                Else
                    GS_ERRMSG("B_スキャナー取込_Click", "画像の取込に失敗しました。(" & ImageKit1.ErrorStatus & ")")
                End If
                Me.Cursor = Cursors.Default
                W_並び順 = LI_並び順
                Exit Sub
            End If

            Me.Cursor = Cursors.Default
            ' Recorded only here, after pages arrived, so the duplex prompts above compare against
            ' the last real scan.
            W_取込方法 = Cmb取込方法.Text
            Chk両面原稿取込継続.Checked = False

        Catch ex As System.Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_スキャナー取込_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    ''' <summary>
    ''' Runs for each image the scan delivers, stepping the sequence number before 登録処理 reads it.
    ''' </summary>
    Private Sub ImageKit1_AfterScan(ByVal eventSender As System.Object, ByVal eventArgs As AxIMAGEKIT7Lib._IImageKitEvents_AfterScanEvent) Handles ImageKit1.AfterScan

        Try

            ' Frees the previous image before a copy of the new one replaces the handle.
            If (ImageKit1.ImageHandle <> 0) Then
                ImageKit1.FreeMemory((0))
            End If

            '20150402【追加】----------------------------------------------------------------------------------#Start

            Select Case True
                Case Cmb取込方法.Text = "－通常－"
                    W_並び順 = 0
                    B_取込後整列.Enabled = False
                    W_整列 = ""
                Case Cmb取込方法.Text = "①両面原稿、前から奇数ページ取込"
                    W_並び順 = W_並び順 + 2
                    B_取込後整列.Enabled = False
                    W_整列 = "未処理"
                Case Cmb取込方法.Text = "②両面原稿、後から偶数ページ取込"
                    ' Only the even pass enables 取込後整列 and marks W_整列 as 未処理, since both passes
                    ' are needed before pages can be interleaved.
                    W_並び順 = W_並び順 - 2
                    B_取込後整列.Enabled = True
                    W_整列 = "未処理"
                Case Else
                    W_並び順 = 0
                    B_取込後整列.Enabled = False
                    W_整列 = ""
            End Select

            ImageKit1.ImageHandle = ImageKit1.CopyImage((eventArgs.dibHandle))

            ImageKit1.Edit.Modify()

            ShowMode = IMAGEKIT7Lib.DispModeConstants.ikScale
            ImageKit1.Display((ShowMode))

            ' 登録処理 saves through MD_画像処理, so the module must point at this control first.
            MD_画像処理.G_Form_ImageKit = ImageKit1

            登録処理()

            ' Reloads the record just inserted, using the ID that 登録処理 stored at the current
            ' index.
            Call データ管理_Get(G_Scan_データ管理ID(G_Scan_データ管理ID_Index))
            分類_グループ_データ種類設定()

        Catch ex As System.Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " ImageKit1_AfterScan", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    Private Sub 登録処理()

        Dim LC_TB_Data管理 As clsT_データ管理
        Dim LS_図書名 As String
        '詳細なファイルパスを入手
        Dim LS_保管場所 As String
        Dim LI_MaxID As Integer
        Dim LS_Insert As String
        Dim LS_Update As String
        Dim LS_Select As String
        Dim LS_備考 As String
        Dim LS_値 As String
        Dim LS_日付 As String
        Dim TreeNodeCurrent As TreeNode
        Dim LS_Work As String

        Dim objItem As ListViewItem
        Dim strListView() As String

        Try
            分類_グループ_データ種類設定()

            ' The returned value serves as the new record's ID and as the base of its image file
            ' name.
            LI_MaxID = GF_データ管理_MaxID()

            ' The index counts images taken on this form; the array entry keeps each image's ID
            ' for reloading after registration.
            G_Scan_データ管理ID_Index = G_Scan_データ管理ID_Index + 1

            lbl取込件数.Text = G_Scan_データ管理ID_Index & " 件"

            W_Index = G_Scan_データ管理ID_Index
            G_Scan_データ管理ID(G_Scan_データ管理ID_Index) = LI_MaxID

            LC_TB_Data管理 = New clsT_データ管理(LI_MaxID)

            Select Case True

                ' A data type other than 楽譜 or スキャナー uses the ID looked up from the combo;
                ' otherwise the type is fixed at 28 for the score operation pattern and 32 for all
                ' others.
                Case Cmbデータ種類.Text <> "楽譜" And
                     Cmbデータ種類.Text <> "スキャナー"
                    '20150507↓
                    LC_TB_Data管理.pintデータ種類ID = W_データ種類ID
                Case G_Cmb操作パターン = "　　　　　　　　　　　　　　楽譜のスキャナーからの取り込み・編集・印刷"
                    LC_TB_Data管理.pintデータ種類ID = 28
                Case Else
                    LC_TB_Data管理.pintデータ種類ID = 32
            End Select

            LC_TB_Data管理.pint分類ID01 = CInt(W_分類ID01)
            LC_TB_Data管理.pint分類ID02 = CInt(W_分類ID02)
            LC_TB_Data管理.pint分類ID03 = CInt(W_分類ID03)
            LC_TB_Data管理.pint分類ID04 = CInt(W_分類ID04)
            LC_TB_Data管理.pint分類ID05 = CInt(W_分類ID05)


            LS_日付 = GF_日付_変換(Now)
            LC_TB_Data管理.pstr説明 = "未処理データ " & LS_日付

            ' The file name is the record ID formatted by GF_数字_String変換 to width 6, with a .png
            ' extension, inside the photo folder.
            LS_保管場所 = GF_PHOTOフォルダ() & "\" & GF_数字_String変換(LI_MaxID, 6) & ".png"

            '画像の保存処理
            GS_画像プログラム呼び出し_SET()
            G_データ管理ID_入力 = CStr(LI_MaxID)
            画像保存処理(LS_保管場所)

            LC_TB_Data管理.pstr保管場所 = LS_保管場所
            LC_TB_Data管理.pstr備考 = ""
            LC_TB_Data管理.pint追番 = 0

            LC_TB_Data管理.pblnスキャナー取り込み区分 = 1

            LC_TB_Data管理.pstr保管フォルダ = GF_PHOTOフォルダ()

            ' The ratio is compared with 1, so a square image is stored as 縦.
            If ImageKit1.ImageHeight / ImageKit1.ImageWidth >= 1 Then
                LC_TB_Data管理.pstr画像縦横 = "縦"
            Else
                LC_TB_Data管理.pstr画像縦横 = "横"
            End If


            LC_TB_Data管理.pstrグループ01 = W_グループ01
            LC_TB_Data管理.pstrグループ02 = W_グループ02
            LC_TB_Data管理.pstrグループ03 = W_グループ03
            LC_TB_Data管理.pstrグループ04 = W_グループ04
            LC_TB_Data管理.pstrグループ05 = W_グループ05
            LC_TB_Data管理.pstrグループ = ""

            ' Stores the sequence number set in AfterScan: 0 for normal scans, odd or even for
            ' duplex passes.
            LC_TB_Data管理.pint数字項目10 = W_並び順

            ' Sequence 1 is the first page of an odd pass; its description is kept in W_説明 and
            ' written to 文字項目10 of every later duplex page, tying the set together.
            If W_並び順 = 1 Then W_説明 = LC_TB_Data管理.pstr説明
            If W_並び順 = 0 Then
                LC_TB_Data管理.pstr文字項目10 = ""
            Else
                LC_TB_Data管理.pstr文字項目10 = W_説明
            End If

            ' The screen counter and ListView row are updated only when the insert succeeds; the
            ' image file is already saved either way.
            If LC_TB_Data管理.insertデータ管理() Then

                G_画面追番 = G_画面追番 + 1

                strListView = New String() {"未処理データ " & LS_日付, CStr(0), CStr(LI_MaxID), LC_TB_Data管理.pstr文字項目10, CStr(W_並び順), CStr(LI_MaxID)}
                objItem = New ListViewItem(strListView)
                ListView1.Items.Add(objItem)
            End If

            ' Shows the size of the file just written.
            GS_画像_サイズ(LS_保管場所, 画像サイズTextBox)

        Catch ex As System.Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " 登録処理", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    ''' <summary>
    ''' Restores the combos from the W_ copy and derives category, group and data-type values;
    ''' returns "OK" or "ERR".
    ''' </summary>
    Private Function 分類_グループ_データ種類設定() As String

        Try

            Cmb分類名01.Text = W_Cmb分類名01
            Cmb分類名02.Text = W_Cmb分類名02
            Cmb分類名03.Text = W_Cmb分類名03
            Cmb分類名04.Text = W_Cmb分類名04
            Cmb分類名05.Text = W_Cmb分類名05

            Cmbデータ種類.Text = W_Cmbデータ種類

            W_分類ID01 = GF_分類ID_設定(Cmb分類名01.Text)
            W_分類ID02 = GF_分類ID_設定(Cmb分類名02.Text)
            W_分類ID03 = GF_分類ID_設定(Cmb分類名03.Text)
            W_分類ID04 = GF_分類ID_設定(Cmb分類名04.Text)
            W_分類ID05 = GF_分類ID_設定(Cmb分類名05.Text)

            ' A name with no category ID is kept as a group name after GF_禁止文字変換; a name with an
            ' ID gets an empty group.
            If W_分類ID01 = 0 Then W_グループ01 = GF_禁止文字変換(Cmb分類名01.Text) Else W_グループ01 = ""
            If W_分類ID02 = 0 Then W_グループ02 = GF_禁止文字変換(Cmb分類名02.Text) Else W_グループ02 = ""
            If W_分類ID03 = 0 Then W_グループ03 = GF_禁止文字変換(Cmb分類名03.Text) Else W_グループ03 = ""
            If W_分類ID04 = 0 Then W_グループ04 = GF_禁止文字変換(Cmb分類名04.Text) Else W_グループ04 = ""
            If W_分類ID05 = 0 Then W_グループ05 = GF_禁止文字変換(Cmb分類名05.Text) Else W_グループ05 = ""


            W_データ種類ID = GF_データ種類ID_設定(Cmbデータ種類.Text)
            ' A data type that resolves to 0 is reported and gives "ERR"; 登録処理 does not check this
            ' result.
            If W_データ種類ID = 0 Then
                GS_ERRMSG("分類_グループ_データ種類設定", "データ種類が登録されていません。")
                分類_グループ_データ種類設定 = "ERR"
                Exit Function
            End If

            分類_グループ_データ種類設定 = "OK"

        Catch ex As System.Exception
            分類_グループ_データ種類設定 = "ERR"
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "分類_グループ_データ種類設定", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try


    End Function

    ''' <summary>
    ''' Resizes through GS_基本サイズに設定, then writes the current ImageKit1 image to the given path.
    ''' </summary>
    Private Sub 画像保存処理(ByVal L_更新後画像 As String)

        Try

            ' With no image loaded nothing is written, although 登録処理 still records the path.
            If ImageKit1.ImageHandle = 0 Then
                Exit Sub
            End If

            MD_画像処理.G_Form_ImageKit = ImageKit1

            MD_画像処理.GS_基本サイズに設定()


            MD_画像処理.GS_画像ファイル保存7(L_更新後画像, ImageKit1)

        Catch ex As System.Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " 画像保存処理", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try


    End Sub
    Private Sub B_閉じる_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles B_閉じる.Click

        Try
            Me.Close()
        Catch ex As System.Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_閉じる_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub


    ''' <summary>
    ''' Opens the description screen tied to this button.
    ''' </summary>
    Private Sub B_説明_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_説明.Click
        GS_説明画面起動(Me, B_説明)

    End Sub

    Private Sub B_画像編集_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_画像編集.Click
        Try
            ' The ID text is compared with the number 0, so an ID of 0 means no image has been
            ' taken yet.
            If Txtデータ管理ID.Text = 0 Then
                GS_ERRMSG("", "取り込んだ画像がありません。")
                Exit Sub
            End If

            ' Stops when GF_画面状況_チェック_２重起動 returns "ERR" for fm_Edit, so that form is not opened
            ' twice.
            If GF_画面状況_チェック_２重起動("fm_Edit") = "ERR" Then
                Exit Sub
            End If

            ' This index value means the storage location has no data.
            If G_SelectedImageIndex = G_Idx_Err + 1 Then
                GS_ERRMSG("B_画像編集_Click", "保管場所にデータがありません。")
                Exit Sub
            End If

            画像パラメータ_SET1()

            ' Tells fm_Edit whether it starts with an empty image.
            If ImageKit1.ImageHandle = 0 Then
                G_空画像表示 = "空画像表示"
            Else
                G_空画像表示 = ""
            End If

            ' Lets fm_Edit know it was opened from this scan form.
            G_fm_Edit_処理 = "Scan"

            ヘルプ非表示()

            GS_画面OPEN(Me, "fm_Edit")

        Catch ex As System.Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_画像編集_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    ''' <summary>
    ''' Points the shared MD_画像処理 fields at this form's controls and the current record ID, then
    ''' calls GS_画像プログラム呼び出し_SET.
    ''' </summary>
    Private Sub 画像パラメータ_SET1()
        Try

            MD_画像処理.G_Form_Txt保管場所 = Txt保管場所
            MD_画像処理.G_Form_画像サイズ = Txt画像サイズ
            MD_画像処理.G_Form_ImageKit = ImageKit1
            MD_画像処理.G_Form_画像編集_CheckBox = Chk画像編集
            MD_画像処理.G_Form_画像削除_CheckBox = Chk画像削除


            MD_画像処理.G_データ管理ID_入力 = Txtデータ管理ID.Text

            GS_画像プログラム呼び出し_SET()

        Catch ex As System.Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " 画像パラメータ_SET1", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub


    ''' <summary>
    ''' Uses the same checks as the edit button, opens fm_Disp for the current ImageKit1 image, then
    ''' shows the file size.
    ''' </summary>
    Private Sub B_画像表示_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_画像表示.Click

        Try

            If Txtデータ管理ID.Text = 0 Then
                GS_ERRMSG("", "取り込んだ画像がありません。")
                Exit Sub
            End If

            If G_SelectedImageIndex = G_Idx_Err + 1 Then
                GS_ERRMSG("B_画像表示_Click", "保管場所にデータがありません。")
                Exit Sub
            End If

            MD_画像処理.G_Form_ImageKit = ImageKit1

            ヘルプ非表示()

            GS_画面OPEN(Me, "fm_Disp")


            ' Rebuilds the file path the same way 登録処理 does, from the photo folder and the ID
            ' formatted to width 6.
            GS_画像_サイズ((GF_PHOTOフォルダ() & "\" & GF_数字_String変換(CLng(Txtデータ管理ID.Text), 6) & ".png"), 画像サイズTextBox)

        Catch ex As System.Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_画像表示_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

End Class
