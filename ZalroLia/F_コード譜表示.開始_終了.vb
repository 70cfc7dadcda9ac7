Partial Public Class F_コード譜表示
    Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナーで必要です。"
    Public WithEvents B_終了 As System.Windows.Forms.Button
    ''' <summary>
    ''' ActiveX image panes; ImageKit1's Scan object is terminated in FormClosing.
    ''' </summary>
    Friend WithEvents ImageKit1 As AxIMAGEKIT7Lib.AxImageKit
    Friend WithEvents ImageKit2 As AxIMAGEKIT7Lib.AxImageKit
    ''' <summary>
    ''' Resize lays out the right-hand column (labels, text boxes, the B_F/B_S/B_M/B_P row and
    ''' Txtコード譜) from this player's position and width.
    ''' </summary>
    Friend WithEvents AxWindowsMediaPlayer1 As AxWMPLib.AxWindowsMediaPlayer
    Public WithEvents B_入力 As System.Windows.Forms.Button
#End Region

#Region "終了"
    ''' <summary>
    ''' Close raises FormClosing, where the discard prompt and the device cleanup happen, so a
    ''' cancelled prompt keeps the form open.
    ''' </summary>
    Private Sub B_終了_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles B_終了.Click

        Try
            Me.Close()

        Catch ex As Exception
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            MessageBox.Show(ex.Message, Me.Name + " B_終了_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try


    End Sub

    ''' <summary>
    ''' While W_登録 is "OFF" (set by Load and by focusing Txtコード譜), the user must confirm the
    ''' discard, and the default button is No. Answering No cancels and leaves before any cleanup,
    ''' so the capture device stays active for the still-open form.
    ''' </summary>
    Private Sub F_コード譜表示_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Dim intRet As Integer
        Dim sMessage

        Try

            If W_登録 = "OFF" Then
                sMessage = "入力情報を破棄してもよろしいですか？"
                If MessageBox.Show(sMessage, _
                                   " ", _
                                   MessageBoxButtons.YesNo, _
                                   MessageBoxIcon.Question, _
                                   MessageBoxDefaultButton.Button2 _
                                  ) = Windows.Forms.DialogResult.Yes Then
                    'OKがクリックされたとき
                    e.Cancel = False

                Else
                    e.Cancel = True
                    Exit Sub
                End If

            Else

            End If

            ' キャプチャデバイスを終了（WindowHandleを解放）
            intRet = ImageKit1.Scan.Terminate()

            ' Runs after Scan.Terminate, so the device is stopped before the image memory is
            ' released.
            ImageKit_FreeMemory()

            ' Resets the shared connection state as the last cleanup step.
            MD_接続状況.GS_接続状況_REST()

        Catch ex As Exception
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            MessageBox.Show(ex.Message, Me.Name + " F_コード譜表示_FormClosing", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try


    End Sub
#End Region

#Region "画面LOAD"

    ''' <summary>
    ''' Sets ImageKit to millimetre units and scaled display, then loads the record whose ID is in
    ''' the tree screen's Txtデータ管理ID box before starting the video display.
    ''' </summary>
    Private Sub F_コード譜表示_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load


        Dim lng管理ID As Long

        Try

            Coordinate = IMAGEKIT7Lib.UnitConstants.ikmm
            ShowMode = IMAGEKIT7Lib.DispModeConstants.ikScale

            'パラメーター値の設定
            lng管理ID = F_照会_Tree_Txtデータ管理ID.Text

            'READ処理
            READ処理(lng管理ID)

            ' Set after READ処理, so the loaded record counts as unsaved. Text in the ID box that
            ' does not convert to Long throws above, and the catch then skips this line and
            ' Play_Display.
            W_登録 = "OFF"

            '動画の表示
            Play_Display()

            'マウスポインタの形を初期値へ
            Cursor.Current = System.Windows.Forms.Cursors.Default
        Catch ex As Exception
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            MessageBox.Show(ex.Message, Me.Name + " F_コード譜表示_Load", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Draws the operation guide once the form is visible.
    ''' </summary>
    Private Sub F_コード譜表示_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        Try
            操作順表示処理(True, "")

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " F_コード譜表示_Shown", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub
    ''' <summary>
    ''' Recomputes the whole layout from the form size: top-row buttons right-aligned from B_終了, two
    ''' equal ImageKit/WebBrowser panes left of the media player, and the text column below the
    ''' player. It then saves the pane geometry for the zoom checkboxes.
    ''' </summary>
    Private Sub F_コード譜表示_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize


        Try

            ' Buttons chain leftward with 5-pixel gaps. With a form Width of 1000 and 80-pixel
            ' buttons, B_終了 sits at 900, B_説明 at 815 and B_入力 at 730.
            B_終了.Left = Me.Width - B_終了.Width - 20
            B_説明.Left = B_終了.Left - B_説明.Width - 5
            B_入力.Left = B_説明.Left - B_入力.Width - 5
            Chk操作順連続表示.Left = B_入力.Left - Chk操作順連続表示.Width - 5

            B_説明.Top = B_終了.Top
            B_入力.Top = B_説明.Top
            Chk操作順連続表示.Top = B_入力.Top

            'AxWindowsMediaPlayer1,ImageKit1,WebBrowser1
            AxWindowsMediaPlayer1.Top = B_終了.Top + B_終了.Height + 10
            ImageKit1.Top = AxWindowsMediaPlayer1.Top
            ImageKit2.Top = AxWindowsMediaPlayer1.Top
            WebBrowser1.Top = AxWindowsMediaPlayer1.Top
            WebBrowser2.Top = AxWindowsMediaPlayer1.Top

            ' Panes fill the height below the player's top, minus 50 pixels, and each browser lies
            ' exactly over its ImageKit.
            ImageKit1.Height = Me.Height - AxWindowsMediaPlayer1.Top - 50
            ImageKit2.Height = ImageKit1.Height
            WebBrowser1.Height = ImageKit1.Height
            WebBrowser2.Height = ImageKit1.Height

            ' Each pane gets half the width the player leaves, less 24: Width 1200 and a 400-pixel
            ' player give 400 - 24 = 376. The Double from the division is rounded when stored in
            ' Width.
            ImageKit1.Width = (Me.Width - AxWindowsMediaPlayer1.Width) / 2 - 24
            ImageKit2.Width = ImageKit1.Width
            WebBrowser1.Width = ImageKit1.Width
            WebBrowser2.Width = ImageKit1.Width


            ' ImageKit1.Left is not set here; ImageKit2 and then the player are placed 5 pixels to
            ' the right of the pane before them.
            ImageKit2.Left = ImageKit1.Left + ImageKit1.Width + 5
            AxWindowsMediaPlayer1.Left = ImageKit2.Left + ImageKit2.Width + 5

            WebBrowser1.Left = ImageKit1.Left
            WebBrowser2.Left = ImageKit2.Left
            'WebBrowser1,ImageKit1
            lblジャンル.Top = AxWindowsMediaPlayer1.Top + AxWindowsMediaPlayer1.Height + 5
            Txtジャンル.Top = lblジャンル.Top
            lblアーティスト.Top = lblジャンル.Top
            Txtアーティスト.Top = lblジャンル.Top

            lbl曲名.Top = lblジャンル.Top + lblジャンル.Height + 5
            Txt説明.Top = lbl曲名.Top
            B_M.Top = lbl曲名.Top
            B_P.Top = lbl曲名.Top
            B_F.Top = lbl曲名.Top
            B_S.Top = lbl曲名.Top

            lblコード譜.Top = lbl曲名.Top + lbl曲名.Height + 5

            Txtコード譜.Top = lblコード譜.Top + lblコード譜.Height + 5

            Txt説明.Height = lbl曲名.Height
            B_M.Height = lbl曲名.Height
            B_P.Height = lbl曲名.Height
            B_F.Height = lbl曲名.Height
            B_S.Height = lbl曲名.Height


            'WebBrowser1,ImageKit1 コードのボックス
            Txtコード譜.Height = Me.Height - Txtコード譜.Top - 50

            'AxWindowsMediaPlayer1.Left,ImageKit1.Left,WebBrowser1.Left
            lblジャンル.Left = AxWindowsMediaPlayer1.Left
            Txtジャンル.Left = lblジャンル.Left + lblジャンル.Width + 5
            lblアーティスト.Left = Txtジャンル.Left + Txtジャンル.Width + 5
            Txtアーティスト.Left = lblアーティスト.Left + lblアーティスト.Width + 5

            ' The artist box takes what remains of the player's width after the genre label, the
            ' genre box, the artist label and three 5-pixel gaps.
            Txtアーティスト.Width = AxWindowsMediaPlayer1.Width - lblジャンル.Width - Txtジャンル.Width - lblアーティスト.Width - 5 - 5 - 5

            lbl曲名.Left = AxWindowsMediaPlayer1.Left
            Txt説明.Left = lbl曲名.Left + lbl曲名.Width + 5

            'B_F.Left,B_S.Left,B_M.Left,B_P.Left
            B_F.Left = AxWindowsMediaPlayer1.Left + AxWindowsMediaPlayer1.Width - B_F.Width - B_S.Width - B_M.Width - B_P.Width - 2
            B_S.Left = AxWindowsMediaPlayer1.Left + AxWindowsMediaPlayer1.Width - B_S.Width - B_M.Width - B_P.Width - 2
            B_M.Left = AxWindowsMediaPlayer1.Left + AxWindowsMediaPlayer1.Width - B_M.Width - B_P.Width - 2
            B_P.Left = AxWindowsMediaPlayer1.Left + AxWindowsMediaPlayer1.Width - B_P.Width

            'lblコード譜.Left,Txtコード譜.Left,説明
            lblコード譜.Left = lbl曲名.Left
            Txtコード譜.Left = lbl曲名.Left
            Txt説明.Width = AxWindowsMediaPlayer1.Width - lbl曲名.Width - B_S.Width - B_S.Width - B_M.Width - B_P.Width - 2 - 2 - 2 - 2


            'WebBrowser1,ImageKit1,コード譜テキストボックス
            lblコード譜.Width = AxWindowsMediaPlayer1.Width
            Txtコード譜.Width = AxWindowsMediaPlayer1.Width

            '画面サイズ復元のため、LEFT変数とTOP変数へ値を退避

            WK_ImageKit1_Left = ImageKit1.Left
            ' The WK_ values are what Chk拡大1 and Chk拡大2 restore on uncheck, so they must be taken
            ' after the layout above.
            WK_ImageKit2_Left = ImageKit2.Left
            WK_WebBrowser1_Left = WebBrowser1.Left
            WK_WebBrowser2_Left = WebBrowser2.Left

            WK_ImageKit1_Width = ImageKit1.Width
            WK_ImageKit2_Width = ImageKit2.Width
            WK_WebBrowser1_Width = WebBrowser1.Width
            WK_WebBrowser2_Width = WebBrowser2.Width

            'Chk拡大1.Top,Chk拡大1.Left
            'Chk拡大2.Top,Chk拡大2.Left
            Chk拡大1.Top = B_終了.Top
            Chk拡大1.Left = WebBrowser1.Left
            Chk拡大2.Top = B_終了.Top
            Chk拡大2.Left = WebBrowser2.Left

            ' Visibility is captured as it stands at this moment, and the zoom handlers restore
            ' these flags.
            WK_ImageKit1_Visible = ImageKit1.Visible
            WK_ImageKit2_Visible = ImageKit2.Visible
            WK_WebBrowser1_Visible = WebBrowser1.Visible
            WK_WebBrowser2_Visible = WebBrowser2.Visible

            操作順表示処理(True, "")

        Catch ex As Exception
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            MessageBox.Show(ex.Message, Me.Name + " F_コード譜表示_Resize", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Hands the closed form to GS_画面CLOSE.
    ''' </summary>
    Private Sub F_コード譜表示_FormClosed(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        Try
            GS_画面CLOSE(Me)
        Catch ex As Exception
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            MessageBox.Show(ex.Message, Me.Name + " F_コード譜表示_FormClosed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

End Class
