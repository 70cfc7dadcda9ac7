''' <summary>
''' Lets the user pick an icon bitmap, then writes the choice back to controls owned by the calling
''' screen. On load, it lists bitmaps from G_アイコンフォルダ in ListView1 using their small images and
''' loads bitmaps from the ICON_L folder under the startup path into ImageList1_L for previews. A
''' single click stores the row's number and file name in WK_アイコンID and WK_アイコンファイル and previews a
''' large image; 決定 reads those fields and copies them into the G_Object_ globals. A separate help
''' overlay also runs: 操作順表示処理 clears the ten help labels and, for certain G_Cmb操作パターン values, fills
''' and positions some of them. Timer1_Tick then reveals them in stages and hides them after G_Time,
''' using WK_TimeCount, which ヘルプ非表示 resets.
''' </summary>
Public Class F_アイコン選択

    Private WK_Text As String
    Private WK_Node As String
    ''' <summary>
    ''' Parsed from the clicked row's second column; 決定 uses it as a direct index into
    ''' G_Object_ImageList, and the preview halves it to index ImageList1_L.
    ''' </summary>
    Private WK_アイコンID As Integer
    ''' <summary>
    ''' Stays empty until a row is clicked, and 決定 refuses to proceed while it is empty.
    ''' </summary>
    Private WK_アイコンファイル As String
    ''' <summary>
    ''' Advances by 100 on each Timer1 tick and is reset to 0 by ヘルプ非表示; the staged reveal and
    ''' auto-hide thresholds are compared against it.
    ''' </summary>
    Private WK_TimeCount As Long

    '------------------------------------------------------
    '   アイコン表示処理
    '------------------------------------------------------
    Private Sub アイコン表示処理()
        ' An exception stops the scan and shows a message box, but any items already added remain
        ' in the list.
        Try
            ListView1.SmallImageList = Me.ImageList1

            TEXT_アイコンフォルダ.Text = G_アイコンフォルダ
            Dim 画像ファイル名 As String

            'スモール
            '***************
            'アイコン登録
            '***************
            Dim i As Integer = 0
            画像ファイル名 = Dir(G_アイコンフォルダ + "\", FileAttribute.Directory)
            '------------------------
            ' ディレクトリ処理
            ''------------------------
            Do Until 画像ファイル名 = ""

                Select Case True
                    ' The "." and ".." entries fall into this empty case and are skipped.
                    Case 画像ファイル名 = "." Or 画像ファイル名 = ".."

                    ' Only names ending in ".bmp" are accepted, and names ending in "_O.bmp" are
                    ' excluded.
                    Case Strings.Right(画像ファイル名, 4) = ".bmp" And Not Strings.Right(画像ファイル名, 6) = "_O.bmp"

                        ' Loading from a MemoryStream over the file's bytes means the Image does
                        ' not keep the file open, as Image.FromFile would.
                        Dim tmp画像 As Image = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(G_アイコンフォルダ + "\" + 画像ファイル名)))
                        Call Me.ImageList1.Images.Add(tmp画像)

                        ' The first three characters are implicitly converted to Integer, so a
                        ' file without a numeric prefix throws and ends the scan; for example,
                        ' "012_Folder.bmp" gives 12.
                        Dim 画像No As Integer = Mid(画像ファイル名, 1, 3)
                        ' Skips the four-character prefix and the four-character extension:
                        ' "012_Folder.bmp" has length 14, so Mid(…, 5, 6) gives "Folder".
                        Dim 画像ファイル名_表示用 As String = Mid(画像ファイル名, 5, Len(画像ファイル名) - 4 - 4)

                        ' Column order matters, because ListView1_ItemActivate reads SubItems(1)
                        ' as the ID and SubItems(2) as the file name.
                        Dim MEIGARA(2) As String
                        MEIGARA(0) = 画像ファイル名_表示用
                        MEIGARA(1) = 画像No
                        MEIGARA(2) = 画像ファイル名
                        Dim lvwItem As New ListViewItem(MEIGARA)
                        ' i counts only accepted bitmaps, so it matches the position at which this
                        ' image was just appended to ImageList1 when the list started empty.
                        lvwItem.ImageIndex = i 'スモールのインデックス
                        Me.ListView1.Items.Add(lvwItem)
                        i = i + 1

                    Case Else
                        '何もしない

                End Select

                画像ファイル名 = Dir() '一つずつファイル名を取り出す
            Loop


            'ラージ
            '***************
            'アイコン登録
            '***************
            i = 0
            画像ファイル名 = Dir(Application.StartupPath + "\ICON_L\", FileAttribute.Directory)
            '------------------------
            ' ディレクトリ処理
            ''------------------------
            Do Until 画像ファイル名 = ""

                Select Case True
                    Case 画像ファイル名 = "." Or 画像ファイル名 = ".."

                    Case Strings.Right(画像ファイル名, 4) = ".bmp" And Not Strings.Right(画像ファイル名, 6) = "_O.bmp"

                        Dim tmp画像 As Image = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(Application.StartupPath + "\ICON_L\" + 画像ファイル名)))
                        Call Me.ImageList1_L.Images.Add(tmp画像)

                        i = i + 1

                    Case Else
                        '何もしない

                End Select

                画像ファイル名 = Dir() '一つずつファイル名を取り出す
            Loop
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " アイコン表示処理", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    'ロード時処理
    Private Sub F_アイコン選択_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            'リストクリックイベントを定義
            ListView1.Activation = ItemActivation.OneClick      'ITEMをシングルクリックで選択可能に設定
            AddHandler ListView1.ItemActivate, AddressOf Me.ListView1_ItemActivate

            'アイコン一覧表示
            Call アイコン表示処理()

            WK_Text = ""

            Call GS_Cursors_Default_Laod()
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " F_アイコン選択_Load", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    '画面サイズの変更時、処理
    Private Sub F_アイコン選択_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Try
            ' The help labels are positioned from control coordinates and the form size, so both
            ' resizing and first showing redo the layout.
            Call 操作順表示処理(True, "")
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " F_アイコン選択_Resize", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub F_アイコン選択_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Try
            Call 操作順表示処理(True, "")
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " F_アイコン選択_Shown", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub


    '------------------------------------------------------
    '   閉じる
    '------------------------------------------------------
    Private Sub B_閉じる_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_閉じる.Click
        Try
            Me.Close()
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " B_閉じる_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    '------------------------------------------------------
    '   決定
    '------------------------------------------------------
    Private Sub B_決定_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_決定.Click
        Try
            ' Guards against confirming before any row has been clicked.
            If WK_アイコンファイル = "" Then
                GS_ERRMSG("B_決定_Click", "アイコンが選択されていません。")
                Exit Sub
            End If

            ' These globals belong to whichever screen opened this form; checking 編集中 marks that
            ' screen as having unsaved edits.
            G_Object_アイコンデータ.text = WK_アイコンファイル
            G_Object_アイコンID.text = WK_アイコンID
            G_Object_編集中.Checked = True

            ' The ID is used as a direct index, so the picture set is whatever image sits at that
            ' position in G_Object_ImageList, and an out-of-range ID throws into the Catch.
            G_Object_PictureBox.Image = G_Object_ImageList.Images(WK_アイコンID)
            Me.Close()

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " B_決定_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub ListView1_ItemActivate(ByVal sender As Object, ByVal e As System.EventArgs)    'シングルクリックの場合、
        Try
            Dim lvw As ListView = CType(sender, ListView)

            ' Under OneClick activation, FocusedItem is the row just clicked; a non-numeric cell
            ' would make CInt throw.
            Me.WK_アイコンID = CInt(lvw.FocusedItem.SubItems(1).Text)            'ｱｲｺﾝID
            Me.WK_アイコンファイル = lvw.FocusedItem.SubItems(2).Text         'ｱｲｺﾝファイル

            Select Case True
                ' ID 0 maps to the first large image.
                Case CInt(Me.WK_アイコンID) = CInt(0)
                    PictureBox1.Image = Me.ImageList1_L.Images.Item(0)
                Case Else
                    ' "/" divides as floating point and CInt rounds half to even: for example, ID
                    ' 4 gives 2, ID 3 gives 1.5 and then 2, and ID 5 gives 2.5 and then 2.
                    PictureBox1.Image = Me.ImageList1_L.Images.Item(CInt(Me.WK_アイコンID / 2))  'アイコンデータ格納
            End Select

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " ListView1_ItemActivate", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub B_説明_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_説明.Click
        Call GS_説明画面起動(Me, B_説明)
    End Sub

    '***************************************************
    '  パソコンルームでは、ヘルプ貼り付け
    '***************************************************
    Private Sub 操作順表示処理(ByVal L_表示 As Boolean, ByVal L_処理 As String)
        Try
            ' Restores B_決定's default colour and clears all help labels before deciding whether to
            ' show anything.
            Call カラー_初期設定()
            Call ヘルプ非表示()

            Select Case True
                ' When called with False, the labels have already been cleared above, so the help
                ' simply stays hidden.
                Case L_表示 = False
                    Exit Sub
                ' These are exact string matches, including the full-width padding spaces; any
                ' other pattern leaves every label empty and hidden.
                Case G_Cmb操作パターン = "分類マスター関連　　　　　　分類マスターを新規登録" Or _
                     G_Cmb操作パターン = "　　　　　　　　　　　　　　分類マスターを変更登録" Or _
                     G_Cmb操作パターン = "　　　　　　　　　　　　　　分類マスターを削除" Or _
                     G_Cmb操作パターン = "データ種類マスター関連　　　データ種類マスターを新規登録" Or _
                     G_Cmb操作パターン = "　　　　　　　　　　　　　　データ種類マスターを変更登録" Or _
                     G_Cmb操作パターン = "　　　　　　　　　　　　　　データ種類マスターを削除"

                    ' G_Time is the shared limit that Timer1_Tick compares WK_TimeCount against
                    ' before hiding the help.
                    G_Time = 5000
                    ' Label 1 goes at the top-left corner of ListView1, above it, and label 2 goes
                    ' below B_決定 at its left edge.
                    Call ポップアップヘルプ表示(1, "①アイコンを選択します。", ListView1, "左上", 0, 0)
                    Call ポップアップヘルプ表示(2, "②「B_決定」ボタンをクリックして変更登録します。", B_決定, "左下", 0, 0)
                    B_決定.BackColor = G_操作デフォルトカラー_BackColor

            End Select


        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " 操作順表示処理", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    Private Sub ヘルプ非表示()
        Try
            ' Styling is copied from label 01 to the other nine labels, so the global colours only
            ' need to be read once.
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

            ' Empty text matters, because Timer1_Tick only reveals labels whose text compares
            ' greater than " ".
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

            ' This runs after the global border style is copied, so Fixed3D is the border every
            ' label ends up with.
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

            ' Resetting the counter restarts the staged reveal from zero.
            WK_TimeCount = 0

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " ヘルプ非表示", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    Private Sub ポップアップヘルプ表示(ByVal L_ToolTipNo As Integer, ByVal L_ヘルプ内容 As String, _
                                       ByVal L_Object_CTL As Object, ByVal L_表示位置 As String, _
                                       ByVal L_調整_left As Long, ByVal L_調整_top As Long)
        Try

            Dim WK_Object_ヘルプ As Object
            Dim WK_Left As Long
            Dim WK_Top As Long

            ' Numbers outside 1–10 fall back to label 01.
            Select Case True
                Case L_ToolTipNo = 1
                    WK_Object_ヘルプ = lblヘルプ01
                Case L_ToolTipNo = 2
                    WK_Object_ヘルプ = lblヘルプ02
                Case L_ToolTipNo = 3
                    WK_Object_ヘルプ = lblヘルプ03
                Case L_ToolTipNo = 4
                    WK_Object_ヘルプ = lblヘルプ04
                Case L_ToolTipNo = 5
                    WK_Object_ヘルプ = lblヘルプ05
                Case L_ToolTipNo = 6
                    WK_Object_ヘルプ = lblヘルプ06
                Case L_ToolTipNo = 7
                    WK_Object_ヘルプ = lblヘルプ07
                Case L_ToolTipNo = 8
                    WK_Object_ヘルプ = lblヘルプ08
                Case L_ToolTipNo = 9
                    WK_Object_ヘルプ = lblヘルプ09
                Case L_ToolTipNo = 10
                    WK_Object_ヘルプ = lblヘルプ10
                Case Else
                    WK_Object_ヘルプ = lblヘルプ01
            End Select

            Dim WK_LeftUpDownCenter As String
            Dim WK_ヘルプ As String

            ' The second character of the position string picks the vertical placement; for
            ' example, "左上" gives "上". The centre case gets a "←" prefix, and the others get a
            ' leading space.
            WK_LeftUpDownCenter = Mid(L_表示位置, 2, 1)
            Select Case True
                Case WK_LeftUpDownCenter = "上"
                    WK_ヘルプ = "　" + L_ヘルプ内容
                Case WK_LeftUpDownCenter = "下"
                    WK_ヘルプ = "　" + L_ヘルプ内容
                Case WK_LeftUpDownCenter = "中"
                    WK_ヘルプ = "←" + L_ヘルプ内容
                Case Else
                    WK_ヘルプ = " " + L_ヘルプ内容
            End Select

            ' Text is assigned before the position is calculated, and the vertical cases read the
            ' label's Height. WK_Left and WK_Top are still 0 here, and ヘルプ表示 does not use them.
            Call ヘルプ表示(WK_Object_ヘルプ, WK_ヘルプ, WK_Left, WK_Top)

            Dim WK_Left_Right_Center As String
            ' The first character picks the horizontal anchor: the control's left edge, its right
            ' edge, or its middle.
            WK_Left_Right_Center = Mid(L_表示位置, 1, 1)
            Select Case True
                Case WK_Left_Right_Center = "左"
                    ' Example for "左下": a control at Left 20, Top 100 and Height 30 gives Left 20
                    ' and Top 130.
                    WK_Left = L_Object_CTL.Left + L_調整_left

                Case WK_Left_Right_Center = "右"
                    WK_Left = L_Object_CTL.Left + L_Object_CTL.Width + L_調整_left

                Case WK_Left_Right_Center = "中"    '幅の調整を行う
                    ' Width / 2 is floating point, and assigning it to the Long rounds the result.
                    WK_Left = L_Object_CTL.Left + (L_Object_CTL.Width / 2) + L_調整_left

                Case Else
                    WK_Left = L_Object_CTL.Left + L_調整_left

            End Select

            WK_LeftUpDownCenter = Mid(L_表示位置, 2, 1)
            Select Case True
                Case WK_LeftUpDownCenter = "上"
                    ' Placing the label above means subtracting its height, so its bottom edge
                    ' meets the control's top edge.
                    WK_Top = L_Object_CTL.Top + L_調整_top - WK_Object_ヘルプ.height '上向き表示

                Case WK_LeftUpDownCenter = "下"
                    WK_Top = L_Object_CTL.Top + L_Object_CTL.height + L_調整_top

                Case WK_LeftUpDownCenter = "中"
                    ' Centres the label vertically on the control.
                    WK_Top = L_Object_CTL.Top + (L_Object_CTL.height / 2 - WK_Object_ヘルプ.height / 2) + L_調整_top

                Case Else
                    WK_Top = L_Object_CTL.Top + L_調整_top - WK_Object_ヘルプ.height
            End Select


            ' ヘルプ位置 applies the coordinates and then pulls the label back inside the form.
            Call ヘルプ位置(WK_Object_ヘルプ, WK_ヘルプ, WK_Left, WK_Top)

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " ポップアップヘルプ表示", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Only the text is applied here; the Left and Top arguments are ignored.
    ''' </summary>
    Private Sub ヘルプ表示(ByVal L_Object_lblヘルプ As Label, ByVal L_ヘルプ As String, ByVal L_Left As Long, ByVal L_Top As Long)
        Try

            L_Object_lblヘルプ.Text = L_ヘルプ
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " ヘルプ表示", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' The label is placed at the given point; if its far edge comes within 10 of the form's size,
    ''' it is shifted back by the overflow plus 15. Example: form width 400, Left 300 and label
    ''' Width 150 give 460 &gt; 400, so the adjustment is 300+150-400+15 = 65 and Left becomes 235.
    ''' </summary>
    Private Sub ヘルプ位置(ByVal L_Object_lblヘルプ As Label, ByVal L_ヘルプ As String, ByVal L_Left As Long, ByVal L_Top As Long)
        Try

            Dim WK_距離 As Long
            Dim WK_Left_調整 As Long
            Dim WK_Top_調整 As Long

            WK_距離 = 15

            L_Object_lblヘルプ.Left = L_Left
            L_Object_lblヘルプ.Top = L_Top

            ' With no overflow, the adjustment stays 1, so the label still moves 1 left and 1 up.
            WK_Left_調整 = 1
            WK_Top_調整 = 1

            If Me.Width < L_Object_lblヘルプ.Left + L_Object_lblヘルプ.Width + 10 Then
                WK_Left_調整 = L_Object_lblヘルプ.Left + L_Object_lblヘルプ.Width - Me.Width + WK_距離
            End If

            If Me.Height < L_Object_lblヘルプ.Top + L_Object_lblヘルプ.Height + 10 Then
                WK_Top_調整 = L_Object_lblヘルプ.Top + L_Object_lblヘルプ.Height - Me.Height + WK_距離
            End If

            ' Clamps to 1 so a shifted label never goes past the form's left or top edge.
            If L_Object_lblヘルプ.Left - WK_Left_調整 <= 0 Then
                L_Object_lblヘルプ.Left = 1
            Else
                L_Object_lblヘルプ.Left = L_Object_lblヘルプ.Left - WK_Left_調整
            End If

            If L_Object_lblヘルプ.Top - WK_Top_調整 <= 0 Then
                L_Object_lblヘルプ.Top = 1
            Else
                L_Object_lblヘルプ.Top = L_Object_lblヘルプ.Top - WK_Top_調整
            End If

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " ヘルプ位置", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try

            ' The counter only advances by 100 per tick; what that means in real time depends on
            ' Timer1's interval.
            WK_TimeCount = WK_TimeCount + 100

            Select Case True

                ' While continuous display is checked, this empty case wins and the help is never
                ' auto-hidden. Otherwise, passing G_Time clears and hides every label and resets
                ' the counter.
                Case Me.Chk操作順連続表示.Checked
                Case WK_TimeCount > G_Time
                    Call ヘルプ非表示()
            End Select

            Select Case True
                ' After G_Time has passed, the empty first case blocks further reveals, but labels
                ' already visible stay visible.
                Case WK_TimeCount > G_Time
                ' Empty text compares less than " ", so only filled labels are revealed; each
                ' later label waits 500 more, from >100 for label 01 up to >4500 for label 10.
                Case lblヘルプ01.Text > " " And WK_TimeCount > 100
                    lblヘルプ01.Visible = True

            End Select

            Select Case True
                Case WK_TimeCount > G_Time
                Case lblヘルプ02.Text > " " And WK_TimeCount > 500
                    lblヘルプ02.Visible = True

            End Select

            Select Case True
                Case WK_TimeCount > G_Time
                Case lblヘルプ03.Text > " " And WK_TimeCount > 1000
                    lblヘルプ03.Visible = True

            End Select

            Select Case True
                Case WK_TimeCount > G_Time
                Case lblヘルプ04.Text > " " And WK_TimeCount > 1500
                    lblヘルプ04.Visible = True

            End Select

            Select Case True
                Case WK_TimeCount > G_Time
                Case lblヘルプ05.Text > " " And WK_TimeCount > 2000
                    lblヘルプ05.Visible = True

            End Select

            Select Case True
                Case WK_TimeCount > G_Time
                Case lblヘルプ06.Text > " " And WK_TimeCount > 2500
                    lblヘルプ06.Visible = True

            End Select

            Select Case True
                Case WK_TimeCount > G_Time
                Case lblヘルプ07.Text > " " And WK_TimeCount > 3000
                    lblヘルプ07.Visible = True

            End Select

            Select Case True
                Case WK_TimeCount > G_Time
                Case lblヘルプ08.Text > " " And WK_TimeCount > 3500
                    lblヘルプ08.Visible = True

            End Select

            Select Case True
                Case WK_TimeCount > G_Time
                Case lblヘルプ09.Text > " " And WK_TimeCount > 4000
                    lblヘルプ09.Visible = True

            End Select

            Select Case True
                Case WK_TimeCount > G_Time
                Case lblヘルプ10.Text > " " And WK_TimeCount > 4500
                    lblヘルプ10.Visible = True

            End Select

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " Timer1_Tick", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    Private Sub カラー_初期設定()
        Try

            ' Resets B_決定 to the default button colour, before 操作順表示処理 possibly highlights it
            ' again.
            B_決定.BackColor = G_デフォルトボタンカラー_BackColor
            B_決定.UseVisualStyleBackColor = True

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " カラー_初期設定", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub Chk操作順連続表示_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk操作順連続表示.CheckedChanged
        Try
            ' Checking redraws and restarts the help; unchecking only clears it through the False
            ' path.
            If Chk操作順連続表示.Checked = True Then
                Call 操作順表示処理(True, "")
            Else
                Call 操作順表示処理(False, "")
            End If
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " Chk操作順連続表示_CheckedChanged", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

End Class
