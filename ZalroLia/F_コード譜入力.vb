''' <summary>
''' Edits the chord sheet for one data-management record, showing the record's audio and up to two
''' score panes next to it while the user types. Load fills the genre and artist combo boxes, reads
''' the record whose ID is in the tree screen's text box, and hands the shared G_Score_ slots to
''' Play_Display, which routes each slot to the media player, a WebBrowser or an ImageKit pane. B_登録
''' validates the fields, rewrites chord symbols with コード譜変換, saves through clsT_データ管理 and closes.
''' W_登録 ties saving to closing: it is "OFF" after Load and whenever the chord box gets focus, "ON"
''' after a successful save, and FormClosing asks before discarding only while it is "OFF". Timed
''' help labels are cleared by ヘルプ非表示, filled by ポップアップヘルプ表示 and revealed step by step in
''' Timer1_Tick.
''' </summary>
Public Class F_コード譜入力
    Public SaveType As Short  '伝出画面側（送出先）でセット 0:SaveFileボタン隠す 1:通常登録 2:いきなり登録(SaveFileボタン隠す)
    Public DxfSave As Boolean  'いきなり登録に使用
    Private Coordinate As IMAGEKIT7Lib.UnitConstants    '座標系統
    Private ShowMode As IMAGEKIT7Lib.DispModeConstants    '画面拡大モード
    Private CurrentDir As String   'その他で使用

    ''' <summary>
    ''' Help timer counter: Timer1_Tick adds 100 per tick and ヘルプ非表示 sets it back to 0; it is
    ''' compared against the global G_Time and each label's reveal threshold.
    ''' </summary>
    Dim WK_TimeCount As Long
    'ヘルプ
    Dim WK_ImageKit1_Left As Long
    ''' <summary>
    ''' The WK_ left, width and visible fields hold the pane layout captured at the end of each
    ''' Resize; the Chk拡大1 and Chk拡大2 handlers read them to widen one pane across both and to put
    ''' both panes back.
    ''' </summary>
    Dim WK_ImageKit2_Left As Long
    Dim WK_WebBrowser1_Left As Long
    Dim WK_WebBrowser2_Left As Long
    Dim WK_ImageKit1_Width As Long
    Dim WK_ImageKit2_Width As Long
    Dim WK_WebBrowser1_Width As Long
    Dim WK_WebBrowser2_Width As Long
    Dim WK_ImageKit1_Visible As Boolean
    Dim WK_ImageKit2_Visible As Boolean
    Dim WK_WebBrowser1_Visible As Boolean
    Dim WK_WebBrowser2_Visible As Boolean
    ''' <summary>
    ''' Save flag: "OFF" after Load and on every focus of the chord box, "ON" only after 登録処理
    ''' succeeds; FormClosing prompts before discarding only when it is "OFF".
    ''' </summary>
    Dim W_登録 As String
    ''' <summary>
    ''' Closing goes through FormClosing, so an unsaved edit still brings up the discard question,
    ''' and answering No leaves the form open.
    ''' </summary>
    Private Sub B_終了_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles B_終了.Click
        Try
            Me.Close()  '   データ選択画面へ
        Catch ex As Exception
            Cursor.Current = Cursors.Default   'カーソルを元に戻す
            MessageBox.Show(ex.Message, Me.Name & " B_終了_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' With W_登録 "OFF" the user must confirm the discard; No sets e.Cancel and returns before any
    ''' cleanup. Past that check, the scan session is terminated, the ImageKit1 image is freed and
    ''' the connection state is reset, so these run only when the form really closes.
    ''' </summary>
    Private Sub F_コード譜入力_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim WK_Chk As String
        Dim WK_ret As Integer
        Try
            If W_登録 = "OFF" Then
                WK_Chk = "入力情報を破棄してもよろしいですか？"
                If MessageBox.Show(WK_Chk, " ", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    e.Cancel = False
                Else
                    e.Cancel = True
                    Exit Sub
                End If
            Else
            End If
            ' The return value is stored in WK_ret but is never checked, and cleanup continues
            ' either way.
            WK_ret = ImageKit1.Scan.Terminate
            ImageKit_FreeMemory()  'メモリ開放
            GS_接続状況_REST()

        Catch ex As Exception
            Cursor.Current = Cursors.Default   'カーソルを元に戻す
            MessageBox.Show(ex.Message, Me.Name & " F_コード譜入力_FormClosing", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Order matters here: both combo boxes are filled before READ処理 sets their Text from the
    ''' record, and W_登録 is set "OFF" only after the read. A non-numeric ID in the tree screen's
    ''' text box makes CLng throw, which lands in the Catch below.
    ''' </summary>
    Private Sub F_コード譜入力_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Try
            Coordinate = IMAGEKIT7Lib.UnitConstants.ikmm  '座標系統
            ShowMode = IMAGEKIT7Lib.DispModeConstants.ikScale  '拡大モード
            'データ項目準備 
            GS_文字項目01_コンボボックス(Cmbジャンル)
            GS_文字項目02_コンボボックス(Cmbアーティスト)
            ' The record ID comes from the tree screen's text box; READ処理 loads the title, genre,
            ' artist and chord sheet from that record into this form.
            READ処理(CLng(F_照会_Tree_Txtデータ管理ID.Text))
            W_登録 = "OFF"
            Play_Display()
            Cursor.Current = Cursors.Default  ' カーソルを元に戻す

        Catch ex As Exception
            Cursor.Current = Cursors.Default   'カーソルを元に戻す
            MessageBox.Show(ex.Message, Me.Name & " F_コード譜入力_Load", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' The operation guide is shown again once the form is first shown, after Load has filled the
    ''' panes.
    ''' </summary>
    Private Sub F_コード譜入力_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Try
            '操作説明
            操作順表示処理(True, "")
        Catch ex As Exception
            GS_Cursors_Default()  'カーソルを元に戻す
            MessageBox.Show(ex.Message, Me.Name & " F_コード譜入力_Shown", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Lays out the form from its right edge: the menu buttons and check boxes are chained leftward
    ''' with 5-pixel gaps, then the two viewer panes share the width left of the media player, and
    ''' the player's column below it holds the genre, artist, title and chord-sheet fields.
    ''' </summary>
    Private Sub F_コード譜入力_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize
        Try
            'メニューバー
            B_終了.Left = Me.Width - B_終了.Width - 20
            B_説明.Left = B_終了.Left - B_説明.Width - 5
            B_表示.Left = B_説明.Left - B_表示.Width - 5
            Chkバー設定.Left = B_表示.Left - Chkバー設定.Width - 5
            Chk操作順連続表示.Left = Chkバー設定.Left - Chk操作順連続表示.Width - 5

            B_説明.Top = B_終了.Top
            B_表示.Top = B_説明.Top
            Chkバー設定.Top = B_表示.Top
            Chk操作順連続表示.Top = B_表示.Top
            AxWindowsMediaPlayer1.Top = B_終了.Top + B_終了.Height + 10
            ImageKit1.Top = AxWindowsMediaPlayer1.Top
            ImageKit2.Top = AxWindowsMediaPlayer1.Top
            WebBrowser1.Top = AxWindowsMediaPlayer1.Top
            WebBrowser2.Top = AxWindowsMediaPlayer1.Top
            ImageKit1.Height = Me.Height - AxWindowsMediaPlayer1.Top - 50
            ImageKit2.Height = ImageKit1.Height
            WebBrowser1.Height = ImageKit1.Height
            WebBrowser2.Height = ImageKit1.Height
            ' Each pane gets half of what the player does not use, minus 24. For a 1600-wide form
            ' and a 600-wide player: (1600 - 600 - 40) / 2 - 24 = 456, so ImageKit2 starts 461 to
            ' the right of ImageKit1 and the player 45 past ImageKit2's right edge.
            ImageKit1.Width = CInt((Me.Width - AxWindowsMediaPlayer1.Width - 40) / 2 - 24)
            ImageKit2.Width = ImageKit1.Width
            WebBrowser1.Width = ImageKit1.Width
            WebBrowser2.Width = ImageKit1.Width
            ImageKit2.Left = ImageKit1.Left + ImageKit1.Width + 5
            AxWindowsMediaPlayer1.Left = ImageKit2.Left + ImageKit2.Width + 45
            WebBrowser1.Left = ImageKit1.Left
            WebBrowser2.Left = ImageKit2.Left

            lblジャンル.Top = AxWindowsMediaPlayer1.Top + AxWindowsMediaPlayer1.Height + 5
            Cmbジャンル.Top = lblジャンル.Top
            lblアーティスト.Top = lblジャンル.Top
            Cmbアーティスト.Top = lblジャンル.Top
            lbl曲名.Top = lblジャンル.Top + lblジャンル.Height + 5
            Txt説明.Top = lbl曲名.Top
            B_登録.Top = lbl曲名.Top

            lblコード譜.Top = lbl曲名.Top + lbl曲名.Height + 5
            Txtコード譜.Top = lblコード譜.Top + lblコード譜.Height + 5
            Txt説明.Height = lbl曲名.Height
            B_登録.Height = lbl曲名.Height
            ' The chord box takes whatever height is left below its label, keeping 50 pixels at
            ' the bottom of the form.
            Txtコード譜.Height = Me.Height - Txtコード譜.Top - 50
            lblジャンル.Left = AxWindowsMediaPlayer1.Left
            Cmbジャンル.Left = lblジャンル.Left + lblジャンル.Width + 5
            lblアーティスト.Left = Cmbジャンル.Left + Cmbジャンル.Width + 5
            Cmbアーティスト.Left = lblアーティスト.Left + lblアーティスト.Width + 5
            ' The artist combo takes the rest of the player's width after the two labels, the
            ' genre combo and three 5-pixel gaps.
            Cmbアーティスト.Width = AxWindowsMediaPlayer1.Width - lblジャンル.Width - Cmbジャンル.Width - lblアーティスト.Width - 5 - 5 - 5
            lbl曲名.Left = AxWindowsMediaPlayer1.Left
            Txt説明.Left = lbl曲名.Left + lbl曲名.Width + 5
            B_登録.Left = AxWindowsMediaPlayer1.Left + AxWindowsMediaPlayer1.Width - B_登録.Width
            lblコード譜.Left = lbl曲名.Left
            Txtコード譜.Left = lbl曲名.Left
            Txt説明.Width = AxWindowsMediaPlayer1.Width - lbl曲名.Width - B_登録.Width - 5 - 5
            lblコード譜.Width = AxWindowsMediaPlayer1.Width
            Txtコード譜.Width = AxWindowsMediaPlayer1.Width
            '各処理用に現在値をセット
            WK_ImageKit1_Left = ImageKit1.Left
            ' Snapshot taken after all sizing above, so the zoom handlers restore the layout of
            ' the most recent Resize rather than the designer's.
            WK_ImageKit2_Left = ImageKit2.Left
            WK_WebBrowser1_Left = WebBrowser1.Left
            WK_WebBrowser2_Left = WebBrowser2.Left
            WK_ImageKit1_Width = ImageKit1.Width
            WK_ImageKit2_Width = ImageKit2.Width
            WK_WebBrowser1_Width = WebBrowser1.Width
            WK_WebBrowser2_Width = WebBrowser2.Width
            ' Each zoom check box sits on the menu row above the left edge of the pane it widens.
            Chk拡大1.Top = B_終了.Top
            Chk拡大1.Left = WebBrowser1.Left
            Chk拡大2.Top = B_終了.Top
            Chk拡大2.Left = WebBrowser2.Left
            ' Visibility is captured too, so un-zooming brings back whichever of WebBrowser or
            ' ImageKit Play_Display had shown in each pane when this Resize ran.
            WK_ImageKit1_Visible = ImageKit1.Visible
            WK_ImageKit2_Visible = ImageKit2.Visible
            WK_WebBrowser1_Visible = WebBrowser1.Visible
            ' The operation guide is rebuilt after every resize, because the help labels are
            ' placed relative to the controls that just moved.
            WK_WebBrowser2_Visible = WebBrowser2.Visible
            '説明表示
            操作順表示処理(True, "")
        Catch ex As Exception
            Cursor.Current = Cursors.Default   'カーソルを元に戻す
            MessageBox.Show(ex.Message, Me.Name & " F_コード譜入力_Resize", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' GS_画面CLOSE runs only after FormClosing was not cancelled.
    ''' </summary>
    Private Sub F_コード譜入力_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            GS_画面CLOSE(Me)
        Catch ex As Exception
            Cursor.Current = Cursors.Default   'カーソルを元に戻す
            MessageBox.Show(ex.Message, Me.Name & " F_コード譜入力_FormClosed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Loads a file dropped on ImageKit1 into that pane, replacing any image it already holds.
    ''' </summary>
    Private Sub ImageKit1_GetDragDropFileName(ByVal sender As Object, ByVal e As AxIMAGEKIT7Lib._IImageKitEvents_GetDragDropFileNameEvent) Handles ImageKit1.GetDragDropFileName
        Dim ImageType As Boolean
        Try
            'メモリ開放
            If ImageKit1.ImageHandle <> 0 Then
                ' The previous image is released and the handle zeroed before the new load, so the
                ' old image's memory is not kept.
                ImageKit1.FreeMemory(0)
                ImageKit1.ImageHandle = 0
            End If
            'ファイル読み込み
            ImageKit1.File.FileName = e.fileName
            ' e.page selects which page of a multi-page file is loaded.
            ImageKit1.File.LoadPage = e.page
            ImageKit1.File.LoadFile(IMAGEKIT7Lib.LoadFileConstants.ikLoad)
            ' A False image type is treated as a failed load: an error message is shown and
            ' Display is skipped.
            ImageType = ImageKit1.GetImageType
            If ImageType = False Then
                GS_ERRMSG("ImageKit1_GetDragDropFileName", "画像ファイル読み込みエラー")
                Exit Sub
            End If

            '表示
            ImageKit1.Display(ShowMode)
        Catch ex As Exception
            Cursor.Current = Cursors.Default   'カーソルを元に戻す
            MessageBox.Show(ex.Message, Me.Name & " ImageKit1_GetDragDropFileName", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Opens the description screen for this form.
    ''' </summary>
    Private Sub B_説明_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_説明.Click
        GS_説明画面起動(Me, B_説明)
    End Sub
    ''' <summary>
    ''' Releases ImageKit1's image only when a handle is held, then zeroes the handle so a second
    ''' call does nothing.
    ''' </summary>
    Private Sub ImageKit_FreeMemory()

        Try
            If ImageKit1.ImageHandle <> 0 Then
                ImageKit1.FreeMemory(0)
                ImageKit1.ImageHandle = 0
            End If
        Catch ex As Exception
            Cursor.Current = Cursors.Default   'カーソルを元に戻す
            MessageBox.Show(ex.Message, Me.Name & " ImageKit_FreeMemory", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub
    ''' <summary>
    ''' Routes the three shared G_Score_ slots: slot 0 is the audio path for the player, and slots 1
    ''' and 2 are scores whose G_Score_処理 entry names the viewer, "WebBrowser" or "ImageKit". A slot
    ''' whose viewer name is neither leaves its pane untouched.
    ''' </summary>
    Private Sub Play_Display()
        Try
            ' A path counts as present when it sorts above a single space; otherwise only the tree
            ' screen's player is hidden and this form's player gets no URL.
            If G_Score_保管場所(0) > " " Then
                F_照会_Tree_AxWindowsMediaPlayer1.Visible = True
                AxWindowsMediaPlayer1.URL = G_Score_保管場所(0)
                ' The volume is taken from the tree screen's player, so playback here starts at
                ' the same level.
                AxWindowsMediaPlayer1.settings.volume = F_照会_Tree_AxWindowsMediaPlayer1.settings.volume
            Else
                F_照会_Tree_AxWindowsMediaPlayer1.Visible = False
            End If
            '表示
            Dim WK_boo_flg As Boolean
            Dim WK_boo_Sw As Boolean
            WK_boo_flg = True
            ' True-switch idiom: the first branch runs when slot 1 is present and slot 2 sorts
            ' below a space, so a lone score goes to the right pane; the ElseIf puts slot 1 in the
            ' left pane whenever slot 2 is also present.
            If WK_boo_flg = (G_Score_保管場所(1) > " " And G_Score_保管場所(2) < " ") Then      'どちらか一方
                WK_boo_Sw = True
                ' Select Case True takes the first Case whose comparison is True; showing a
                ' WebBrowser also frees the ImageKit image in the same pane.
                Select Case WK_boo_Sw
                    Case G_Score_処理(1) = "WebBrowser"
                        WebBrowser2.Navigate(G_Score_保管場所(1))
                        WebBrowser2.Visible = True
                        ImageKit2.Visible = False
                        GS_ImageKit1_FreeMemory(ImageKit2)
                    Case G_Score_処理(1) = "ImageKit"
                        WebBrowser2.Visible = False
                        ImageKit2.Visible = True
                        GF_画像読み込み処理(G_Score_保管場所(1), ImageKit2)
                End Select
            ElseIf WK_boo_flg = (G_Score_保管場所(1) > " ") Then  '2つ以上
                ' Slot 1 goes to the left pane here because slot 2 will take the right pane in the
                ' next block.
                WK_boo_Sw = True
                Select Case WK_boo_Sw
                    Case G_Score_処理(1) = "WebBrowser"
                        WebBrowser1.Navigate(G_Score_保管場所(1))
                        WebBrowser1.Visible = True
                        ImageKit1.Visible = False
                        GS_ImageKit1_FreeMemory(ImageKit1)
                    Case G_Score_処理(1) = "ImageKit"
                        WebBrowser1.Visible = False
                        ImageKit1.Visible = True
                        GF_画像読み込み処理(G_Score_保管場所(1), ImageKit1)
                End Select

            End If
            ' Slot 2 always goes to the right pane, after slot 1 has been placed.
            If G_Score_保管場所(2) > " " Then  '2つ以上
                WK_boo_Sw = True
                Select Case WK_boo_Sw
                    Case G_Score_処理(2) = "WebBrowser"
                        WebBrowser2.Navigate(G_Score_保管場所(2))
                        WebBrowser2.Visible = True
                        ImageKit2.Visible = False
                        GS_ImageKit1_FreeMemory(ImageKit2)
                    Case G_Score_処理(2) = "ImageKit"
                        WebBrowser2.Visible = False
                        ImageKit2.Visible = True
                        GF_画像読み込み処理(G_Score_保管場所(2), ImageKit2)
                End Select
            End If
        Catch ex As Exception
            GS_Cursors_Default()  'カーソルを元に戻す
            MessageBox.Show(ex.Message, Me.Name & " Play_Display", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Clears all help labels first, so calling with L_表示 False simply hides the guide; with True,
    ''' the guide is filled only for one specific operation pattern. L_処理 is not read in this body.
    ''' </summary>
    Private Sub 操作順表示処理(ByVal L_表示 As Boolean, ByVal L_処理 As String)
        Dim WK_Mess As String
        Try
            カラー_初期設定()
            ヘルプ非表示()
            Dim WK_boo_Sw As Boolean
            WK_boo_Sw = True
            ' True = Not L_表示 holds exactly when L_表示 is False, so the method exits after the
            ' reset.
            If WK_boo_Sw = Not L_表示 Then
                Exit Sub
            ElseIf WK_boo_Sw = (G_Cmb操作パターン = "　　　　　　　　　　　　　　左ツリーの音源、楽譜ペアファイルを一緒に再生・表示") Then
                ' G_Time sets how long Timer1_Tick keeps the labels up: 5000 means 50 ticks of
                ' 100.
                G_Time = 5000
                WK_Mess = "①楽譜が表示されます。" & vbCr
                WK_Mess = WK_Mess & "　　楽譜がPDFファイルでページ全体が表示されない場合は" & vbCr
                WK_Mess = WK_Mess & "　　PDFファイル上右クリックでPDF設定画面を開き設定します。"
                ポップアップヘルプ表示(1, WK_Mess, WebBrowser1, "左上", 0, 40)
                ポップアップヘルプ表示(2, "②「プレヤー」を操作します。", AxWindowsMediaPlayer1, "左上", 0, 0)


            End If
        Catch ex As Exception
            GS_Cursors_Default()  'カーソルを元に戻す
            MessageBox.Show(ex.Message, Me.Name & " 操作順表示処理", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Resets the ten help labels: front of the z-order, shared colours and border from the G_操作ヘルプ
    ''' globals, no text, hidden, and the tick counter back to 0.
    ''' </summary>
    Private Sub ヘルプ非表示()
        Dim WK_ToolTipLeft As Long
        Dim WK_ToolTipTop As Long
        Try
            ' Raising the labels keeps them above the viewer panes and the player once they are
            ' made visible.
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

            ' Clearing the text is what stops Timer1_Tick from showing a label again, because it
            ' shows only labels whose text sorts above a space.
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
            ' Restarting the count means a freshly filled guide is revealed from its first step
            ' again.
            WK_TimeCount = 0

        Catch ex As Exception
            GS_Cursors_Default()  'カーソルを元に戻す
            MessageBox.Show(ex.Message, Me.Name & " ヘルプ非表示", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub
    ''' <summary>
    ''' Fills help label number L_ToolTipNo and places it beside L_Object_CTL. L_表示位置 is a
    ''' two-character code: the first character (左, 右 or 中) picks the horizontal anchor and the
    ''' second (上, 下 or 中) picks the vertical one, with the L_調整 values added as pixel offsets.
    ''' </summary>
    Private Sub ポップアップヘルプ表示(ByVal L_ToolTipNo As Integer, ByVal L_ヘルプ内容 As String, ByVal L_Object_CTL As Object, ByVal L_表示位置 As String, ByVal L_調整_left As Long, ByVal L_調整_top As Long)
        Dim WK_Left As Long
        Dim WK_Top As Long
        Dim WK_Object_Ctl As Object
        Dim WK_横 As String
        Dim WK_縦 As String
        Dim WK_ヘルプ内容 As String
        Try
            Dim WK_boo_Sw As Boolean
            WK_boo_Sw = True
            ' True-switch chain mapping 1 to 10 onto lblヘルプ01 to lblヘルプ10.
            If WK_boo_Sw = (L_ToolTipNo = 1) Then
                WK_Object_Ctl = lblヘルプ01
            ElseIf WK_boo_Sw = (L_ToolTipNo = 2) Then
                WK_Object_Ctl = lblヘルプ02
            ElseIf WK_boo_Sw = (L_ToolTipNo = 3) Then
                WK_Object_Ctl = lblヘルプ03
            ElseIf WK_boo_Sw = (L_ToolTipNo = 4) Then
                WK_Object_Ctl = lblヘルプ04
            ElseIf WK_boo_Sw = (L_ToolTipNo = 5) Then
                WK_Object_Ctl = lblヘルプ05
            ElseIf WK_boo_Sw = (L_ToolTipNo = 6) Then
                WK_Object_Ctl = lblヘルプ06
            ElseIf WK_boo_Sw = (L_ToolTipNo = 7) Then
                WK_Object_Ctl = lblヘルプ07
            ElseIf WK_boo_Sw = (L_ToolTipNo = 8) Then
                WK_Object_Ctl = lblヘルプ08
            ElseIf WK_boo_Sw = (L_ToolTipNo = 9) Then
                WK_Object_Ctl = lblヘルプ09
            ElseIf WK_boo_Sw = (L_ToolTipNo = 10) Then
                WK_Object_Ctl = lblヘルプ10
            Else
                ' Any number outside 1 to 10 falls back to label 1 and overwrites its text.
                WK_Object_Ctl = lblヘルプ01
            End If

            ' The text prefix depends on the second character: a full-width space for 上 or 下, an
            ' arrow for 中, and a half-width space for anything else.
            WK_横 = Mid(L_表示位置, 2, 1)
            If WK_横 = "上" Then
                WK_ヘルプ内容 = "　" & L_ヘルプ内容
            ElseIf WK_横 = "下" Then
                WK_ヘルプ内容 = "　" & L_ヘルプ内容
            ElseIf WK_横 = "中" Then
                WK_ヘルプ内容 = "←" & L_ヘルプ内容
            Else
                WK_ヘルプ内容 = " " & L_ヘルプ内容
            End If
            ヘルプ表示(WK_Object_Ctl, WK_ヘルプ内容, WK_Left, WK_Top)

            ' Despite its name, WK_縦 holds the first character and sets the left position; "中"
            ' anchors at the target's horizontal midpoint.
            WK_縦 = Mid(L_表示位置, 1, 1)
            If WK_縦 = "左" Then
                WK_Left = L_Object_CTL.Left + L_調整_left
            ElseIf WK_縦 = "右" Then
                WK_Left = L_Object_CTL.Left + L_Object_CTL.Width + L_調整_left
            ElseIf WK_縦 = "中" Then
                ' Example: a target at Left 100 with Width 300 and offset 0 puts the label at 100
                ' + 150 = 250.
                WK_Left = L_Object_CTL.Left + L_Object_CTL.Width / 2 + L_調整_left
            Else
                WK_Left = L_Object_CTL.Left + L_調整_left
            End If
            ' The second character sets the top position; the label's own height, read after its
            ' text was set above, is used to put it above or centre it on the target.
            WK_横 = Mid(L_表示位置, 2, 1)
            If WK_横 = "上" Then
                ' Example for "左上" on WebBrowser1 with offsets 0 and 40: a pane Top of 60 and a
                ' label 30 high give a Top of 60 + 40 - 30 = 70.
                WK_Top = (L_Object_CTL.Top + L_調整_top) - WK_Object_Ctl.height
            ElseIf WK_横 = "下" Then
                WK_Top = L_Object_CTL.Top + L_Object_CTL.height + L_調整_top
            ElseIf WK_横 = "中" Then
                ' Centres vertically: target top plus half the target height minus half the label
                ' height, plus the offset.
                WK_Top = L_Object_CTL.Top + (L_Object_CTL.height / 2 - WK_Object_Ctl.height / 2) + L_調整_top
            Else
                WK_Top = (L_Object_CTL.Top + L_調整_top) - WK_Object_Ctl.height
            End If
            ヘルプ位置(WK_Object_Ctl, WK_ヘルプ内容, WK_Left, WK_Top)
        Catch ex As Exception
            GS_Cursors_Default()  'カーソルを元に戻す
            MessageBox.Show(ex.Message, Me.Name & " ポップアップヘルプ表示", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Only assigns the help text; the position arguments are not used here, and placement is left
    ''' to ヘルプ位置.
    ''' </summary>
    Private Sub ヘルプ表示(ByVal L_Object_lblヘルプ As Label, ByVal L_ヘルプ As String, ByVal L_Left As Long, ByVal L_Top As Long)
        Try

            L_Object_lblヘルプ.Text = L_ヘルプ
        Catch ex As Exception
            GS_Cursors_Default()  'カーソルを元に戻す
            MessageBox.Show(ex.Message, Me.Name & " ヘルプ表示", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Places the label at the given point, then pulls it back inside the form: an edge that ends
    ''' within 10 pixels of the form's right or bottom is moved in by its overflow plus 15,
    ''' otherwise the label moves in by 1, and a result of 0 or less is clamped to 1.
    ''' </summary>
    Private Sub ヘルプ位置(ByVal L_Object_lblヘルプ As Label, ByVal L_ヘルプ As String, ByVal L_Left As Long, ByVal L_Top As Long)
        Dim WK_left_Sa As Long
        Dim WK_Top_Sa As Long
        Dim WK_Top_first As Long
        Try
            WK_Top_first = 15
            L_Object_lblヘルプ.Left = L_Left
            L_Object_lblヘルプ.Top = L_Top
            WK_left_Sa = 1
            WK_Top_Sa = 1
            ' Example: form width 800, label Left 700, Width 150: 700 + 150 + 10 = 860 > 800, so
            ' the shift is 700 + 150 - 800 + 15 = 65 and Left becomes 635; without overflow Left
            ' becomes 699.
            If Me.Width < L_Object_lblヘルプ.Left + L_Object_lblヘルプ.Width + 10 Then
                WK_left_Sa = L_Object_lblヘルプ.Left + L_Object_lblヘルプ.Width - Me.Width + WK_Top_first
            End If
            If Me.Height < L_Object_lblヘルプ.Top + L_Object_lblヘルプ.Height + 10 Then
                WK_Top_Sa = L_Object_lblヘルプ.Top + L_Object_lblヘルプ.Height - Me.Height + WK_Top_first
            End If
            ' The clamp keeps the label from going off the left or top edge when the shift is
            ' larger than its position.
            If L_Object_lblヘルプ.Left - WK_left_Sa <= 0 Then
                L_Object_lblヘルプ.Left = 1
            Else
                L_Object_lblヘルプ.Left = L_Object_lblヘルプ.Left - WK_left_Sa
            End If
            If L_Object_lblヘルプ.Top - WK_Top_Sa <= 0 Then
                L_Object_lblヘルプ.Top = 1
            Else
                L_Object_lblヘルプ.Top = L_Object_lblヘルプ.Top - WK_Top_Sa
            End If
        Catch ex As Exception
            GS_Cursors_Default()  'カーソルを元に戻す
            MessageBox.Show(ex.Message, Me.Name & " ヘルプ位置", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Drives the staged help display: each tick adds 100 to the counter, label n is shown once its
    ''' text is set and the counter passes its own threshold (100, 500, 1000, then every 500 up to
    ''' 4500), and once the counter passes G_Time no new label appears.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            ' With G_Time 5000 and two filled labels: label 1 appears on tick 2 (200 > 100), label
            ' 2 on tick 6 (600 > 500), and all are cleared on tick 51 (5100 > 5000) unless
            ' continuous display is checked.
            WK_TimeCount += 100
            '補足説明をタイマーで表示
            Dim WK_boo_Sw As Boolean
            WK_boo_Sw = True
            ' When continuous display is checked nothing is hidden; the counter keeps growing past
            ' G_Time, so the labels already shown stay up and no further ones are revealed.
            If WK_boo_Sw = Chk操作順連続表示.Checked Then
            ElseIf WK_boo_Sw = (WK_TimeCount > G_Time) Then

                ヘルプ非表示()
            End If

            WK_boo_Sw = True
            ' The same two-step test repeats for each label: past G_Time the Then branch does
            ' nothing, otherwise the label is shown once it has text and the counter is past its
            ' threshold.
            If WK_boo_Sw = (WK_TimeCount > G_Time) Then
            ElseIf WK_boo_Sw = (lblヘルプ01.Text > " " And WK_TimeCount > 100) Then

                lblヘルプ01.Visible = True
            End If

            WK_boo_Sw = True
            If WK_boo_Sw = (WK_TimeCount > G_Time) Then
            ElseIf WK_boo_Sw = (lblヘルプ02.Text > " " And WK_TimeCount > 500) Then

                lblヘルプ02.Visible = True
            End If

            WK_boo_Sw = True
            If WK_boo_Sw = (WK_TimeCount > G_Time) Then
            ElseIf WK_boo_Sw = (lblヘルプ03.Text > " " And WK_TimeCount > 1000) Then

                lblヘルプ03.Visible = True
            End If

            WK_boo_Sw = True
            If WK_boo_Sw = (WK_TimeCount > G_Time) Then
            ElseIf WK_boo_Sw = (lblヘルプ04.Text > " " And WK_TimeCount > 1500) Then

                lblヘルプ04.Visible = True
            End If

            WK_boo_Sw = True
            If WK_boo_Sw = (WK_TimeCount > G_Time) Then
            ElseIf WK_boo_Sw = (lblヘルプ05.Text > " " And WK_TimeCount > 2000) Then

                lblヘルプ05.Visible = True
            End If

            WK_boo_Sw = True
            If WK_boo_Sw = (WK_TimeCount > G_Time) Then
            ElseIf WK_boo_Sw = (lblヘルプ06.Text > " " And WK_TimeCount > 2500) Then

                lblヘルプ06.Visible = True
            End If

            WK_boo_Sw = True
            If WK_boo_Sw = (WK_TimeCount > G_Time) Then
            ElseIf WK_boo_Sw = (lblヘルプ07.Text > " " And WK_TimeCount > 3000) Then

                lblヘルプ07.Visible = True
            End If

            WK_boo_Sw = True
            If WK_boo_Sw = (WK_TimeCount > G_Time) Then
            ElseIf WK_boo_Sw = (lblヘルプ08.Text > " " And WK_TimeCount > 3500) Then

                lblヘルプ08.Visible = True
            End If

            WK_boo_Sw = True
            If WK_boo_Sw = (WK_TimeCount > G_Time) Then
            ElseIf WK_boo_Sw = (lblヘルプ09.Text > " " And WK_TimeCount > 4000) Then

                lblヘルプ09.Visible = True
            End If

            WK_boo_Sw = True
            If WK_boo_Sw = (WK_TimeCount > G_Time) Then
            ElseIf WK_boo_Sw = (lblヘルプ10.Text > " " And WK_TimeCount > 4500) Then

                lblヘルプ10.Visible = True
            End If

        Catch ex As Exception
            GS_Cursors_Default()  'カーソルを元に戻す
            MessageBox.Show(ex.Message, Me.Name & " Timer1_Tick", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub カラー_初期設定()
        Try

        Catch ex As Exception
            GS_Cursors_Default()  'カーソルを元に戻す
            MessageBox.Show(ex.Message, Me.Name & " カラー_初期設定", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Checking rebuilds and restarts the guide; unchecking calls it with False, which only clears
    ''' the labels.
    ''' </summary>
    Private Sub Chk操作順連続表示_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk操作順連続表示.CheckedChanged
        Try
            If Chk操作順連続表示.Checked Then
                操作順表示処理(True, "")
            Else
                操作順表示処理(False, "")
            End If
        Catch ex As Exception
            GS_Cursors_Default()  'カーソルを元に戻す
            MessageBox.Show(ex.Message, Me.Name & " Chk操作順連続表示_CheckedChanged", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Save flow: load lookup tables, validate, confirm, convert chord symbols, write the record,
    ''' then reset the tree screen's selection fields and close. Each failure or a No answer returns
    ''' before anything is written.
    ''' </summary>
    Private Sub B_登録_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_登録.Click
        Dim WK_Chk As String
        Dim WK_ret As String
        Dim WK_WK As String
        Try
            ' Registers this form in G_Form_Msg before the table-store calls.
            G_Form_Msg = Me
            GS_データ種類_テーブルストアー()
            GS_分類名_テーブルストアー()
            ' 入力チェック
            If 入力チェック() = "ERR" Then
                Exit Sub
            End If
            '基本情報編集機能
            WK_Chk = "登録処理を開始します。よろしいですか？"
            ' Defaults to No, so pressing Enter at the prompt cancels the save.
            If MessageBox.Show(WK_Chk, " ", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
            'コード譜変換
            コード譜変換()

            '登録処理
            If 登録処理(CLng(F_照会_Tree_Txtデータ管理ID.Text), 2) = "ERR" Then
                ' On failure the form stays open with W_登録 still "OFF".
                Exit Sub
            End If
            ' Because 登録処理 has already set W_登録 to "ON", the Close below passes FormClosing
            ' without the discard question.
            MessageBox.Show("登録が完了しました。")
            '   フォームのリセットと起動元のリフレッシュ
            F_照会_Tree_Txt音源.Text = ""
            ' The tree screen's audio and score selections and their IDs are cleared, and its
            ' first-classification combo is reloaded so it reflects the save.
            F_照会_Tree_Txtデータ管理ID_音源.Text = 0
            F_照会_Tree_Txt楽譜1.Text = ""
            F_照会_Tree_Txtデータ管理ID_楽譜1.Text = 0
            F_照会_Tree_Txt楽譜2.Text = ""
            F_照会_Tree_Txtデータ管理ID_楽譜2.Text = 0
            F_照会_Tree_Txt説明_音源.Text = ""
            F_照会_Tree_Txt説明_楽譜1.Text = ""
            GS_第一分類名_コンボボックス(F_照会_Tree_Cmb第一分類名)
            Me.Close()
            Cursor.Current = Cursors.Default   'カーソルを元に戻す 
        Catch ex As Exception
            GS_Cursors_Default()  'カーソルを元に戻す
            MessageBox.Show(ex.Message, Me.Name & " B_登録_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Checks title, genre and artist in that order and stops at the first one whose text sorts
    ''' below a single space, as an empty box does; the result is "OK" or "ERR", and only one
    ''' message is shown per attempt.
    ''' </summary>
    Private Function 入力チェック() As String
        Try
            ' A comparison, not a trim: a lone space is not below " " and passes.
            If Txt説明.Text < " " Then
                GS_ERRMSG("入力チェック", "曲名は必ず入力して下さい。")
                入力チェック = "ERR"
                Exit Function
            End If
            If Cmbジャンル.Text < " " Then
                GS_ERRMSG("入力チェック", "ジャンルは必ず入力して下さい。")
                入力チェック = "ERR"
                Exit Function
            End If
            If Cmbアーティスト.Text < " " Then
                GS_ERRMSG("入力チェック", "アーティストは必ず入力して下さい。")
                入力チェック = "ERR"
                Exit Function
            End If
            入力チェック = "OK"
        Catch ex As Exception
            入力チェック = "ERR"
            GS_Cursors_Default()  'カーソルを元に戻す
            MessageBox.Show(ex.Message, Me.Name & " 入力チェック", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function
    ''' <summary>
    ''' Returns "ERR" unless the update reports success, including when anything throws; on success
    ''' it also sets W_登録 to "ON".
    ''' </summary>
    Private Function 登録処理(ByVal L_データ管理ID As Long, ByVal L_追番 As Integer) As String
        登録処理 = "ERR"
        Try
            Dim WK_clsT_データ管理 As clsT_データ管理
            ' Fields are set on a clsT_データ管理 bound to the given ID, each passed through GF_禁止文字変換
            ' before being stored.
            WK_clsT_データ管理 = New clsT_データ管理(L_データ管理ID)
            Dim WK_dtTable As New DataTable
            WK_clsT_データ管理.pstr説明 = GF_禁止文字変換(Txt説明.Text)
            ' The title text is written both as 説明 and as グループ.
            WK_clsT_データ管理.pstrグループ = GF_禁止文字変換(Txt説明.Text)
            WK_clsT_データ管理.pstr文字項目01 = GF_禁止文字変換(Cmbジャンル.Text)
            WK_clsT_データ管理.pstr文字項目02 = GF_禁止文字変換(Cmbアーティスト.Text)
            WK_clsT_データ管理.pstr文字項目11 = GF_禁止文字変換(Txtコード譜.Text)
            If WK_clsT_データ管理.updateデータ管理_コード譜() Then
                登録処理 = "OK"
                W_登録 = "ON"
            End If
        Catch ex As Exception
            GS_Cursors_Default()  'カーソルを元に戻す
            MessageBox.Show(ex.Message, "登録処理", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Function

    ''' <summary>
    ''' Fills the title, genre, artist and chord-sheet controls from the first returned row when
    ''' getデータ管理 reports success; otherwise the controls keep their current contents.
    ''' </summary>
    Private Sub READ処理(ByVal L_データ管理ID As Long)
        Try

            Dim WK_clsT_データ管理 As clsT_データ管理
            WK_clsT_データ管理 = New clsT_データ管理(L_データ管理ID)
            Dim WK_dtTable As New DataTable
            If WK_clsT_データ管理.getデータ管理(WK_dtTable) Then
                ' Only Rows(0) is read, so the lookup is expected to return the record for this
                ' one ID.
                Txt説明.Text = WK_dtTable.Rows(0)("説明")
                'Cmbジャンルは事前処理
                Cmbジャンル.Text = WK_dtTable.Rows(0)("文字項目01")
                'Cmbアーティストは事前処理
                Cmbアーティスト.Text = WK_dtTable.Rows(0)("文字項目02")

                Txtコード譜.Text = WK_dtTable.Rows(0)("文字項目11")
            End If
        Catch ex As Exception
            GS_Cursors_Default()  'カーソルを元に戻す
            MessageBox.Show(ex.Message, "READ処理", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Puts the title between two ◆ marks at the top of the chord sheet, followed by a blank line.
    ''' The second ◆ is where コード譜変換 begins converting, so the title itself is never converted.
    ''' </summary>
    Private Sub lbl曲名_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl曲名.DoubleClick
        Dim WK_Str As String
        Dim WK_i As Long
        Try
            ' For title "Song" and sheet "C G", the box becomes "◆Song◆", an empty line, then "C
            ' G".
            Txtコード譜.Text = "◆" & Txt説明.Text & "◆" & vbCrLf & vbCrLf & Txtコード譜.Text

        Catch ex As Exception
            GS_Cursors_Default()  'カーソルを元に戻す
            MessageBox.Show(ex.Message, "lbl曲名_DoubleClick", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Rewrites chord notation in the chord box, but only after the second ◆: each "b" becomes ♭,
    ''' each "#" becomes ♯, "dim" becomes ○ and "maj" becomes △. Text before the second ◆ is counted
    ''' but never changed.
    ''' </summary>
    Sub コード譜変換()
        Dim WK_len As Long
        Dim WK_I As Long
        Dim WK_Count As Long
        Try
            WK_len = Len(Txtコード譜.Text)
            WK_Count = 0
            ' The loop counts ◆ as it goes, so every character from the second ◆ onward is
            ' eligible; with no title header the whole text is left as it is.
            For WK_I = 1 To WK_len
                If Mid(Txtコード譜.Text, WK_I, 1) = "◆" Then
                    WK_Count = WK_Count + 1
                End If
                Dim WK_boo_Sw As Boolean
                WK_boo_Sw = True
                ' Single-character tests come before the three-letter ones, so "b" anywhere after
                ' the header, including inside a word, becomes ♭.
                If WK_boo_Sw = (WK_Count < 2) Then
                ElseIf WK_boo_Sw = (Mid(Txtコード譜.Text, WK_I, 1) = "b") Then

                    Mid(Txtコード譜.Text, WK_I, 1) = "♭"
                ElseIf WK_boo_Sw = (Mid(Txtコード譜.Text, WK_I, 1) = "#") Then

                    Mid(Txtコード譜.Text, WK_I, 1) = "♯"
                ElseIf WK_boo_Sw = (Mid(Txtコード譜.Text, WK_I, 3) = "dim") Then

                    ' Replaces three characters with one: "Cdim7" becomes "C○7", so the text after
                    ' this position moves left by two.
                    Txtコード譜.Text = Mid$(Txtコード譜.Text, 1, WK_I - 1) & "○" & Mid$(Txtコード譜.Text, WK_I + 3, Len(Txtコード譜.Text) - WK_I - 2)
                    WK_len = Len(Txtコード譜.Text)
                ElseIf WK_boo_Sw = (Mid(Txtコード譜.Text, WK_I, 3) = "maj") Then
                    Txtコード譜.Text = Mid$(Txtコード譜.Text, 1, WK_I - 1) & "△" & Mid$(Txtコード譜.Text, WK_I + 3, Len(Txtコード譜.Text) - WK_I - 2)
                    WK_len = Len(Txtコード譜.Text)

                Else
                End If

            Next WK_I
        Catch ex As Exception
            GS_Cursors_Default()  'カーソルを元に戻す
            MessageBox.Show(ex.Message, "コード譜変換", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Lets the user run the conversion by hand to preview the result before saving.
    ''' </summary>
    Private Sub lblコード譜_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblコード譜.DoubleClick
        コード譜変換()
    End Sub
    ''' <summary>
    ''' Checked widens WebBrowser1 from its own saved left edge to pane 2's saved right edge and
    ''' hides pane 2; unchecked puts all four viewers back to the snapshot taken in Resize.
    ''' </summary>
    Private Sub Chk拡大1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk拡大1.CheckedChanged
        Try
            If Chk拡大1.Checked Then
                '拡大チェック処理
                WebBrowser1.Width = WK_WebBrowser2_Left + WK_WebBrowser2_Width - WK_WebBrowser1_Left
                WebBrowser1.Visible = True
                ' The True just above is overwritten at once by the saved flag, so the left pane
                ' shows whichever viewer it had at the last Resize.
                WebBrowser1.Visible = WK_WebBrowser1_Visible
                ImageKit1.Visible = WK_ImageKit1_Visible
                WebBrowser2.Visible = False
                ImageKit2.Visible = False
            Else
                WebBrowser1.Left = WK_WebBrowser1_Left
                ImageKit1.Left = WK_ImageKit1_Left
                WebBrowser2.Left = WK_WebBrowser2_Left
                ImageKit2.Left = WK_ImageKit2_Left
                WebBrowser1.Width = WK_WebBrowser1_Width
                ImageKit1.Width = WebBrowser1.Width
                WebBrowser2.Width = WK_WebBrowser2_Width
                ImageKit2.Width = WebBrowser2.Width
                WebBrowser1.Visible = WK_WebBrowser1_Visible
                ImageKit1.Visible = WK_ImageKit1_Visible
                WebBrowser2.Visible = WK_WebBrowser2_Visible
                ImageKit2.Visible = WK_ImageKit2_Visible

            End If
        Catch ex As Exception
            GS_Cursors_Default()  'カーソルを元に戻す
            MessageBox.Show(ex.Message, "Chk拡大1_CheckedChanged", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    Private Sub Chk拡大2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk拡大2.CheckedChanged
        Try
            ' Checked moves WebBrowser2 to the left pane's saved edge and stretches it to pane 2's
            ' right edge, hiding the left pane; unchecked restores the Resize snapshot as in
            ' Chk拡大1.
            If Chk拡大2.Checked Then
                '拡大チェック処理
                WebBrowser2.Left = WK_WebBrowser1_Left
                ' Example: WebBrowser1 Left 10, WebBrowser2 Left 471 and Width 456 give a width of
                ' 471 + 456 - 10 = 917.
                WebBrowser2.Width = WK_WebBrowser2_Left + WK_WebBrowser2_Width - WK_WebBrowser1_Left
                WebBrowser2.Visible = True
                WebBrowser1.Visible = False
                ImageKit1.Visible = False
                WebBrowser2.Visible = WK_WebBrowser2_Visible
                ImageKit2.Visible = WK_ImageKit2_Visible

            Else
                WebBrowser1.Left = WK_WebBrowser1_Left
                ImageKit1.Left = WK_ImageKit1_Left
                WebBrowser2.Left = WK_WebBrowser2_Left
                ImageKit2.Left = WK_ImageKit2_Left
                WebBrowser1.Width = WK_WebBrowser1_Width
                ImageKit1.Width = WebBrowser1.Width
                WebBrowser2.Width = WK_WebBrowser2_Width
                ImageKit2.Width = WebBrowser2.Width
                WebBrowser1.Visible = WK_WebBrowser1_Visible
                ImageKit1.Visible = WK_ImageKit1_Visible
                WebBrowser2.Visible = WK_WebBrowser2_Visible
                ImageKit2.Visible = WK_ImageKit2_Visible
            End If
        Catch ex As Exception
            GS_Cursors_Default()  'カーソルを元に戻す
            MessageBox.Show(ex.Message, "Chk拡大1_CheckedChanged", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Any focus on the chord box marks the form as unsaved again, even if nothing is then typed.
    ''' </summary>
    Private Sub Txtコード譜_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txtコード譜.GotFocus
        W_登録 = "OFF"
    End Sub

    ''' <summary>
    ''' Runs only when the main menu's computer label matches the fixed value tested here; otherwise
    ''' the click does nothing. After opening the chord display screen this form closes.
    ''' </summary>
    Private Sub B_表示_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_表示.Click
        Try
            If FA_メインメニュー.Label_コンピュータ１ = "SAMPLE-PC" Then
            Else
                Exit Sub
            End If
            コード譜表示()
            Me.Close()
        Catch ex As Exception
            GS_Cursors_Default()  'カーソルを元に戻す
            MessageBox.Show(ex.Message, Me.Name & " B_表示_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Opens the chord display screen when GF_Play_Display returns 1 or 2, after closing this
    ''' form's player and passing the connection check; a result of 0 matches Case False and does
    ''' nothing.
    ''' </summary>
    Private Sub コード譜表示()
        Try

            Select Case GF_Play_Display()
                Case False ' 処理しない
                Case 1  '音源
                    AxWindowsMediaPlayer1.close()
                    If GF_接続状況_CHK(0, "") = "ERR" Then
                        Exit Sub
                    End If
                    ヘルプ非表示()
                    Call GS_画面OPEN(Me, "F_コード譜表示")
                Case 2  '楽譜
                    AxWindowsMediaPlayer1.close()
                    If GF_接続状況_CHK(0, "") = "ERR" Then
                        Exit Sub
                    End If
                    ヘルプ非表示()
                    Call GS_画面OPEN(Me, "F_コード譜表示")
            End Select
        Catch ex As Exception
            GS_Cursors_Default()  'カーソルを元に戻す
            MessageBox.Show(ex.Message, Me.Name & " コード譜表示", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Colours the check box to show bar mode; turning the mode off also hides both guide bars.
    ''' </summary>
    Private Sub Chkバー設定_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chkバー設定.CheckedChanged
        Try
            If Chkバー設定.Checked = True Then
                Chkバー設定.BackColor = System.Drawing.Color.LightPink    '浅い赤色
            Else
                Chkバー設定.BackColor = System.Drawing.Color.WhiteSmoke   '白煙

                lbl_Bar1.Visible = False
                lbl_Bar2.Visible = False

            End If
        Catch ex As Exception
            GS_Cursors_Default()  'カーソルを元に戻す
            MessageBox.Show(ex.Message, Me.Name & " Chkバー設定_CheckedChanged", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' In bar mode a double-click places a guide line: above ImageKit1's top it drops vertical bar
    ''' lbl_Bar2 at the click's X, below it draws horizontal bar lbl_Bar1 at the click's Y. The form
    ''' receives the event only where no child control covers the point.
    ''' </summary>
    Private Sub F_コード譜入力_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDoubleClick
        Dim WK_X As Integer
        Dim WK_Y As Integer
        Try
            If Chkバー設定.Checked Then
                WK_X = e.X
                WK_Y = e.Y
                ' The vertical bar runs from ImageKit1's top to 30 pixels above the form's bottom.
                If WK_Y < ImageKit1.Top Then
                    lbl_Bar2.Visible = True
                    '←→
                    lbl_Bar2.Height = Me.Height - ImageKit1.Top - 30 ' メニュー分
                    lbl_Bar2.Left = WK_X
                    lbl_Bar2.Top = ImageKit1.Top
                Else
                    lbl_Bar1.Visible = True
                    ' ↓ 上
                    lbl_Bar1.Width = Me.Width - Txtコード譜.Width - 50
                    lbl_Bar1.Left = ImageKit1.Left
                    lbl_Bar1.Top = WK_Y
                End If
            Else
                lbl_Bar1.Visible = False
                lbl_Bar2.Visible = False
            End If
        Catch ex As Exception
            GS_Cursors_Default()  'カーソルを元に戻す
            MessageBox.Show(ex.Message, Me.Name & " F_コード譜入力_MouseDoubleClick", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

End Class
