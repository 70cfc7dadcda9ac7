' Plays a score's paired audio, shows the score beside it, and overlays timed popup help on this
' form. Play_Display reads the path array G_Score_保管場所 and the handler array G_Score_処理. Slot 0
' goes to the media player, and slots 1 and 2 go to a web browser or an image control. 操作順表示処理
' resets the ten help labels, then fills and places some of them through ポップアップヘルプ表示, ヘルプ表示 and
' ヘルプ位置, and sets G_Time. Timer1_Tick then reveals filled labels in stages as WK_TimeCount grows,
' and hides them once it passes G_Time. The label text is the shared state: the timer only shows
' labels whose text is set, and ヘルプ非表示 clears that text and zeroes the count.
Imports IMAGEKIT7Lib
Imports AXIMAGEKIT7Lib
Imports WMPLib

Partial Public Class F_コード譜表示
    Inherits System.Windows.Forms.Form

    'タイマー用変数  ここでクリアーしないで利用側で対応した

    'Imagekitの処理
    Private Sub ImageKit1_GetDragDropFileName(ByVal sender As Object, ByVal e As AxIMAGEKIT7Lib._IImageKitEvents_GetDragDropFileNameEvent) Handles ImageKit1.GetDragDropFileName
        ' Holds the result of GetImageType converted to Boolean, so a zero result counts as a
        ' failed load.
        Dim ReturnValue As Boolean
        Try
            ' A nonzero ImageHandle means an image is still loaded. It is released and zeroed
            ' before the dropped file is loaded into the same control.
            If ImageKit1.ImageHandle Then
                ImageKit1.FreeMemory(0)
                ImageKit1.ImageHandle = 0
            End If
            ' The event supplies both the file name and the page, so a multi-page file opens at
            ' the page that was dropped.
            ImageKit1.File.FileName = e.fileName
            ImageKit1.File.LoadPage = e.page
            ImageKit1.File.LoadFile(IMAGEKIT7Lib.LoadFileConstants.ikLoad)
            ReturnValue = ImageKit1.GetImageType()
            ' On a failed load the error goes through GS_ERRMSG and Display is skipped, so no
            ' image is shown.
            If ReturnValue = False Then
                Call GS_ERRMSG("ImageKit1_GetDragDropFileName", "画像ファイル読み込みエラー")
                Exit Sub
            End If
            ImageKit1.Display(ShowMode)

        Catch ex As Exception
            ' Any exception restores the default cursor and shows the message with the method name
            ' in the caption, then leaves.
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Me.Name + " ImageKit1_GetDragDropFileName", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try
    End Sub

    Private Sub B_説明_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_説明.Click

        Call GS_説明画面起動(Me, B_説明)
    End Sub

    ''' <summary>
    ''' Runs the same release steps as the start of the drag-drop handler, but only for ImageKit1.
    ''' Errors are shown in a message box instead of being raised.
    ''' </summary>
    Private Sub ImageKit_FreeMemory()
        Try
            '再表示前に前回の残骸を消す。右クリックメニュー処理で表示画像が変化する場合有り
            If ImageKit1.ImageHandle Then
                ImageKit1.FreeMemory(0)
                ImageKit1.ImageHandle = 0
            End If
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Me.Name + " ImageKit_FreeMemory", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Routes up to three stored paths. Slot 0 is played. Slot 1 goes to the right pane when it is
    ''' the only score and to the left pane when slot 2 is also set. Slot 2 always goes to the right
    ''' pane. In each pane, a handler of "WebBrowser" or "ImageKit" picks the control, and any other
    ''' handler leaves that pane unchanged.
    ''' </summary>
    Private Sub Play_Display() 'Playボタン押下処理　または　Labelメニューからのデータ処理
        Try
            ' The string comparison with a single space is the "is set" test used throughout: an
            ' empty string is not greater than " ", so an empty slot counts as unset.
            If MD_Tree楽譜.G_Score_保管場所(0) > " " Then
                ' The visibility and the volume are taken from the player held in MD_変数宣言, while
                ' the URL is set on this form's own player.
                MD_変数宣言.F_照会_Tree_AxWindowsMediaPlayer1.Visible = True
                AxWindowsMediaPlayer1.URL = MD_Tree楽譜.G_Score_保管場所(0)
                AxWindowsMediaPlayer1.settings.volume = MD_変数宣言.F_照会_Tree_AxWindowsMediaPlayer1.settings.volume
            Else
                MD_変数宣言.F_照会_Tree_AxWindowsMediaPlayer1.Visible = False
            End If
            '右側に選択ファイルを表示
            Select Case True
                ' Only one score is present, so it is shown in the right-hand pair. For example,
                ' with slot 1 set to a path, slot 2 empty and handler 1 "ImageKit", the file loads
                ' into ImageKit2.
                Case MD_Tree楽譜.G_Score_保管場所(1) > " " And MD_Tree楽譜.G_Score_保管場所(2) < " "
                    Select Case True
                        Case MD_Tree楽譜.G_Score_処理(1) = "WebBrowser"
                            WebBrowser2.Navigate(MD_Tree楽譜.G_Score_保管場所(1))
                            WebBrowser2.Visible = True
                            ' The unused image control is hidden and its memory released, so an
                            ' old image does not remain behind the browser.
                            ImageKit2.Visible = False
                            'ImageKit再表示前に前回の残骸を消す。右クリックメニュー処理で表示画像が変化する場合有り
                            Call GS_ImageKit1_FreeMemory(ImageKit2)
                        Case MD_Tree楽譜.G_Score_処理(1) = "ImageKit"
                            WebBrowser2.Visible = False
                            ImageKit2.Visible = True
                            Call GF_画像読み込み処理(MD_Tree楽譜.G_Score_保管場所(1), ImageKit2)
                    End Select
                ' Reached when slot 2 is not less than " ", that is, a second score exists. Slot 1
                ' then takes the left-hand pair and slot 2 is handled by the next Select.
                Case MD_Tree楽譜.G_Score_保管場所(1) > " "
                    Select Case True
                        Case MD_Tree楽譜.G_Score_処理(1) = "WebBrowser"
                            WebBrowser1.Navigate(MD_Tree楽譜.G_Score_保管場所(1))
                            WebBrowser1.Visible = True
                            ImageKit1.Visible = False
                            'ImageKit再表示前に前回の残骸を消す。右クリックメニュー処理で表示画像が変化する場合有り
                            Call GS_ImageKit1_FreeMemory(ImageKit1)
                        Case MD_Tree楽譜.G_Score_処理(1) = "ImageKit"
                            WebBrowser1.Visible = False
                            ImageKit1.Visible = True
                            Call GF_画像読み込み処理(MD_Tree楽譜.G_Score_保管場所(1), ImageKit1)
                    End Select
            End Select

            Select Case True
                ' A second score always occupies the right-hand pair, replacing whatever was shown
                ' there before.
                Case MD_Tree楽譜.G_Score_保管場所(2) > " "
                    Select Case True
                        Case MD_Tree楽譜.G_Score_処理(2) = "WebBrowser"
                            WebBrowser2.Navigate(MD_Tree楽譜.G_Score_保管場所(2))
                            WebBrowser2.Visible = True
                            ImageKit2.Visible = False
                            'ImageKit再表示前に前回の残骸を消す。右クリックメニュー処理で表示画像が変化する場合有り
                            Call GS_ImageKit1_FreeMemory(ImageKit2)
                        Case MD_Tree楽譜.G_Score_処理(2) = "ImageKit"
                            WebBrowser2.Visible = False
                            ImageKit2.Visible = True
                            Call GF_画像読み込み処理(MD_Tree楽譜.G_Score_保管場所(2), ImageKit2)
                    End Select
            End Select


        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " Play_Display", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Always runs the colour setup and clears every help label first. When L_表示 is False it stops
    ''' there, so calling it with False simply hides the help. Popups are only filled when
    ''' G_Cmb操作パターン matches the one pattern string below exactly.
    ''' </summary>
    Private Sub 操作順表示処理(ByVal L_表示 As Boolean, ByVal L_処理 As String)
        Dim WK_操作説明 As String
        Try
            Call カラー_初期設定()

            ヘルプ非表示()

            Select Case True
                Case L_表示 = False
                    Exit Sub
                Case MD_操作.G_Cmb操作パターン = "　　　　　　　　　　　　　　左ツリーの音源、楽譜ペアファイルを一緒に再生・表示"
                    ' Sets how long the filled labels stay up. Timer1_Tick compares its count
                    ' against this value.
                    G_Time = 5000 ' 5000(ミリ秒)
                    WK_操作説明 = "①楽譜が表示されます。" & vbCr
                    WK_操作説明 = WK_操作説明 & "　　楽譜がPDFファイルでページ全体が表示されない場合は" & vbCr
                    WK_操作説明 = WK_操作説明 & "　　PDFファイル上右クリックでPDF設定画面を開き設定します。"
                    ' Popup 1 is anchored to the top-left of WebBrowser1 and shifted down by 40.
                    ' Popup 2 sits above the top-left of the media player.
                    Call ポップアップヘルプ表示(1, WK_操作説明, Me.WebBrowser1, "左上", 0, 40)
                    Call ポップアップヘルプ表示(2, "②「プレヤー」を操作します。", Me.AxWindowsMediaPlayer1, "左上", 0, 0)


            End Select
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " 操作順表示処理", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Restores all ten labels to a common look, brings them to the front, empties their text and
    ''' hides them. Because the timer only reveals labels with text, the labels stay hidden until
    ''' new text is set. Resetting WK_TimeCount restarts the staged reveal.
    ''' </summary>
    Private Sub ヘルプ非表示()
        Try
            '配列にしたくてもOBJECT変数にコントロールを設定できない！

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

            ' Label 01 takes the global colours, and the other labels copy them from label 01.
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

            ' The border set here from G_操作ヘルプ_BorderStyle does not last, because the block below
            ' sets every label to Fixed3D.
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

            ' Zeroing the count lets the next filled popups reappear on the timer's schedule from
            ' the start.
            WK_TimeCount = 0

        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " ヘルプ非表示", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Places one numbered help label relative to a control. L_表示位置 is read as two characters: the
    ''' first is horizontal (左, 右 or 中) and the second is vertical (上, 下 or 中). Unknown characters
    ''' act like left and above. Numbers outside 1 to 10 fall back to label 01.
    ''' </summary>
    Private Sub ポップアップヘルプ表示(ByVal L_ToolTipNo As Integer, ByVal L_ヘルプ内容 As String, ByVal L_Object_CTL As Object, _
                          ByVal L_表示位置 As String, ByVal L_調整_left As Long, ByVal L_調整_top As Long)
        Dim WK_Object_Lbl
        Dim WK_Left As Long, WK_Top As Long
        Dim WK_HelpMsg As String
        Dim WK_左中右 As String, WK_上中下 As String
        Try


            Select Case L_ToolTipNo
                Case 1
                    WK_Object_Lbl = Me.lblヘルプ01
                Case 2
                    WK_Object_Lbl = Me.lblヘルプ02
                Case 3
                    WK_Object_Lbl = Me.lblヘルプ03
                Case 4
                    WK_Object_Lbl = Me.lblヘルプ04
                Case 5
                    WK_Object_Lbl = Me.lblヘルプ05
                Case 6
                    WK_Object_Lbl = Me.lblヘルプ06
                Case 7
                    WK_Object_Lbl = Me.lblヘルプ07
                Case 8
                    WK_Object_Lbl = Me.lblヘルプ08
                Case 9
                    WK_Object_Lbl = Me.lblヘルプ09
                Case 10
                    WK_Object_Lbl = Me.lblヘルプ10
                Case Else
                    WK_Object_Lbl = Me.lblヘルプ01
            End Select

            ' The vertical character also chooses the text prefix. 中 adds a left arrow, 上 and 下
            ' add a full-width space, and anything else adds a half-width space.
            WK_上中下 = Mid(L_表示位置, 2, 1)
            Select Case WK_上中下
                Case "上"
                    WK_HelpMsg = "　" & L_ヘルプ内容
                Case "下"
                    WK_HelpMsg = "　" & L_ヘルプ内容
                Case "中"
                    WK_HelpMsg = "←" & L_ヘルプ内容
                Case Else
                    WK_HelpMsg = " " & L_ヘルプ内容
            End Select
            ' The text is set before the position is worked out, so the label's Height read below
            ' reflects the new text. WK_Left and WK_Top are still zero at this call and are not
            ' used by ヘルプ表示.
            Call ヘルプ表示(WK_Object_Lbl, WK_HelpMsg, WK_Left, WK_Top)


            WK_左中右 = Mid(L_表示位置, 1, 1)
            Select Case WK_左中右
                Case "左"
                    ' Example for "左上" with a control at Left 10, Top 50, a top adjustment of 40
                    ' and a label 30 high: Left becomes 10 and Top becomes 50 + 40 − 30 = 60.
                    WK_Left = L_Object_CTL.Left + L_調整_left
                Case "右"
                    WK_Left = L_Object_CTL.Left + L_Object_CTL.Width + L_調整_left
                Case "中"
                    ' Width / 2 gives a Double that is rounded when stored in a Long. For example,
                    ' a width of 101 gives 50.5, which rounds to 50.
                    WK_Left = L_Object_CTL.Left + (L_Object_CTL.Width / 2) + L_調整_left
                Case Else
                    WK_Left = L_Object_CTL.Left + L_調整_left
            End Select
            WK_上中下 = Mid(L_表示位置, 2, 1)
            Select Case WK_上中下
                Case "上"
                    ' Subtracting the label's height puts its bottom edge at the control's top
                    ' plus the adjustment, so the label sits above the control.
                    WK_Top = L_Object_CTL.Top + L_調整_top - WK_Object_Lbl.height
                Case "下"
                    WK_Top = L_Object_CTL.Top + L_Object_CTL.height + L_調整_top
                Case "中"
                    ' Aligns the label's vertical centre with the control's vertical centre before
                    ' adding the adjustment.
                    WK_Top = L_Object_CTL.Top + (L_Object_CTL.height / 2 - WK_Object_Lbl.height / 2) + L_調整_top
                Case Else
                    WK_Top = L_Object_CTL.Top + L_調整_top - WK_Object_Lbl.height
            End Select
            ' ヘルプ位置 applies the position and then pulls the label back inside the form.
            Call ヘルプ位置(WK_Object_Lbl, WK_HelpMsg, WK_Left, WK_Top)

        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " ポップアップヘルプ表示", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Only sets the label text. The position arguments are accepted so it matches ヘルプ位置, but they
    ''' are not used.
    ''' </summary>
    Private Sub ヘルプ表示(ByVal L_Object_lblヘルプ As Label, ByVal L_ヘルプ As String, _
                                    ByVal L_Left As Long, ByVal L_Top As Long)
        Try
            L_Object_lblヘルプ.Text = L_ヘルプ


        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " ヘルプ表示", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Moves the label to the given point, then shifts it left and up by how far it overruns the
    ''' form plus a margin of 15. It never moves the label to 0 or below; in that case it uses 1.
    ''' Even without an overrun it moves the label 1 pixel left and 1 up.
    ''' </summary>
    Private Sub ヘルプ位置(ByVal L_Object_lblヘルプ As Label, ByVal L_ヘルプ As String, _
                                    ByVal L_Left As Long, ByVal L_Top As Long)
        Dim WK_Width As Long, WK_Height As Long
        Dim WK_調整 As Long
        Try
            WK_調整 = 15
            L_Object_lblヘルプ.Left = L_Left
            L_Object_lblヘルプ.Top = L_Top

            '表示位置の補正

            WK_Width = 1
            WK_Height = 1
            ' Example: with a form 800 wide, Left 700 and label width 150, 860 exceeds 800, so
            ' WK_Width = 700 + 150 − 800 + 15 = 65 and the label moves to Left 635.
            If Me.Width < L_Object_lblヘルプ.Left + L_Object_lblヘルプ.Width + 10 Then
                WK_Width = L_Object_lblヘルプ.Left + L_Object_lblヘルプ.Width - Me.Width + WK_調整
            End If

            If Me.Height < L_Object_lblヘルプ.Top + L_Object_lblヘルプ.Height + 10 Then
                WK_Height = L_Object_lblヘルプ.Top + L_Object_lblヘルプ.Height - Me.Height + WK_調整
            End If

            ' If the shift would reach 0 or less, the label is pinned at 1, so a label wider than
            ' the form stays at the left edge and still overruns on the right.
            If L_Object_lblヘルプ.Left - WK_Width <= 0 Then
                L_Object_lblヘルプ.Left = 1
            Else
                L_Object_lblヘルプ.Left = L_Object_lblヘルプ.Left - WK_Width
            End If

            If L_Object_lblヘルプ.Top - WK_Height <= 0 Then
                L_Object_lblヘルプ.Top = 1
            Else
                L_Object_lblヘルプ.Top = L_Object_lblヘルプ.Top - WK_Height
            End If


        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " ヘルプ位置", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Adds 100 to the count per tick, and labels n = 1 to 10 become visible once the count passes
    ''' their threshold (100 for label 01, then 500 × (n − 1)) while it is still within G_Time. With
    ''' G_Time at 5000, label 01 appears at 200 and label 02 at 600.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            WK_TimeCount = WK_TimeCount + 100

            Select Case True
                ' When continuous display is checked, this empty case matches first, so the labels
                ' are never hidden. Once the count passes G_Time, every block below exits, leaving
                ' the shown labels as they are.
                Case Me.Chk操作順連続表示.Checked = True
                ' Otherwise, passing G_Time hides and clears all labels and zeroes the count. With
                ' no text left, nothing reappears on later ticks.
                Case WK_TimeCount > G_Time
                    ヘルプ非表示()
            End Select

            '時間チェック
            Select Case True
                Case WK_TimeCount > G_Time
                    Exit Sub
                ' Each label block first exits the whole handler once G_Time is passed. A label is
                ' only shown when its text is set and its stagger threshold is exceeded.
                Case lblヘルプ01.Text > " " And WK_TimeCount > 100
                    lblヘルプ01.Visible = True
            End Select

            Select Case True
                Case WK_TimeCount > G_Time
                    Exit Sub
                Case lblヘルプ02.Text > " " And WK_TimeCount > 500
                    lblヘルプ02.Visible = True
            End Select

            Select Case True
                Case WK_TimeCount > G_Time
                    Exit Sub
                Case lblヘルプ03.Text > " " And WK_TimeCount > 1000
                    lblヘルプ03.Visible = True
            End Select

            Select Case True
                Case WK_TimeCount > G_Time
                    Exit Sub
                Case lblヘルプ04.Text > " " And WK_TimeCount > 1500
                    lblヘルプ04.Visible = True
            End Select

            Select Case True
                Case WK_TimeCount > G_Time
                    Exit Sub
                Case lblヘルプ05.Text > " " And WK_TimeCount > 2000
                    lblヘルプ05.Visible = True
            End Select

            Select Case True
                Case WK_TimeCount > G_Time
                    Exit Sub
                Case lblヘルプ06.Text > " " And WK_TimeCount > 2500
                    lblヘルプ06.Visible = True
            End Select

            Select Case True
                Case WK_TimeCount > G_Time
                    Exit Sub
                Case lblヘルプ07.Text > " " And WK_TimeCount > 3000
                    lblヘルプ07.Visible = True
            End Select

            Select Case True
                Case WK_TimeCount > G_Time
                    Exit Sub
                Case lblヘルプ08.Text > " " And WK_TimeCount > 3500
                    lblヘルプ08.Visible = True
            End Select

            Select Case True
                Case WK_TimeCount > G_Time
                    Exit Sub
                Case lblヘルプ09.Text > " " And WK_TimeCount > 4000
                    lblヘルプ09.Visible = True
            End Select

            Select Case True
                Case WK_TimeCount > G_Time
                    Exit Sub
                Case lblヘルプ10.Text > " " And WK_TimeCount > 4500
                    lblヘルプ10.Visible = True
            End Select


        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " Timer1_Tick", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Has no steps in its Try block. 操作順表示処理 calls it before resetting the help labels.
    ''' </summary>
    Private Sub カラー_初期設定()
        Try

        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " カラー_初期設定", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try
    End Sub

End Class
