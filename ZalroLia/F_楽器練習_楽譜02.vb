' Plays the media location in slot 0 of the shared G_Score_保管場所 array in AxWindowsMediaPlayer1 and
' shows up to two score panes (slots 1 and 2), each in a WebBrowser or an ImageKit control as
' G_Score_処理 selects, alongside a timed popup help sequence. Load fills the player and panes, and
' Resize lays them out to the right of the player. Load, Shown, Resize and the checkbox then
' restart the help: 操作順表示処理 clears the ten labels through ヘルプ非表示 and fills some through
' ポップアップヘルプ表示, which sets their text and position. Timer1_Tick then reveals filled labels in a
' staggered order and clears them all once WK_TimeCount passes G_Time, unless Chk操作順連続表示 is
' checked. Closing terminates scanning, frees the ImageKit1 image and resets the connection state,
' in that order.
Option Strict Off
Option Explicit On

Imports IMAGEKIT7Lib
Imports WMPLib

Public Class F_楽器練習_楽譜02

    '*** Dim *** 


    Public SaveType As Short
    'データ保存時のビット数を保管する
    Public DxfSave As Boolean
    'ImageKitコントロールのSaveXXX実行時にXXXを保存するかどうか保管

    Private Coordinate As IMAGEKIT7Lib.UnitConstants
    ''' <summary>
    ''' Set to ikScale in Load and passed to ImageKit1.Display after a drag-and-drop load, so it
    ''' must be set before any file is dropped.
    ''' </summary>
    Private ShowMode As IMAGEKIT7Lib.DispModeConstants

    '作業場所パス保管
    Private CurrentDir As String

    ''' <summary>
    ''' Milliseconds of help display counted by Timer1_Tick in steps of 100; ヘルプ非表示 resets it to 0,
    ''' which restarts the staggered reveal of the help labels.
    ''' </summary>
    Private WK_TimeCount As Long

    '************************************************************************************
    Private Sub B_終了_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles B_終了.Click
        '************************************************************************************
        Try

            '画面を閉じる
            Me.Close()

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            ' Every handler in this form follows the same pattern: it restores the cursor and
            ' shows the exception text with the form name and method name as the caption, so a
            ' failure never escapes the event.
            MessageBox.Show(ex.Message, Me.Name & " B_終了_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub


    '****************************************************************
    Private Sub F_楽器練習_楽譜02_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        '****************************************************************
        Try

            ' The return code of Scan.Terminate is stored but not checked, so closing continues
            ' even if termination reports an error.
            Dim iRet As Integer

            'スキャン終了
            iRet = ImageKit1.Scan.Terminate

            '画像バッファの破棄
            ImageKit_FreeMemory()

            '接続状況RESET
            GS_接続状況_REST()

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " F_楽器練習_楽譜02_FormClosing", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    '*******************************************************************************************************
    Private Sub F_楽器練習_楽譜02_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        '*******************************************************************************************************
        Try

            '出力単位をミリに設定
            Coordinate = UnitConstants.ikmm
            '出力方法をオートに設定
            ShowMode = DispModeConstants.ikScale

            ' The display is filled during Load, before the form is first shown; Shown then starts
            ' the help sequence over the already-loaded panes.
            Play_Display()

            Cursor.Current = Cursors.Default

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " F_楽器練習_楽譜02_Load", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    '*******************************************************
    Private Sub F_楽器練習_楽譜02_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        '*******************************************************
        Try

            '操作順表示処理
            操作順表示処理(True, "")

        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " F_楽器練習_楽譜02_Shown", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    '****************************************************************************************************
    Private Sub F_楽器練習_楽譜02_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
        '****************************************************************************************************
        Try

            '画面サイズ対応
            Call B_終了.SetBounds(Me.Width - B_終了.Width - 20, B_終了.Top, 0, 0, BoundsSpecified.X)
            ' Buttons are anchored right to left: 終了 sits 20 px from the right edge, 説明 sits 5 px
            ' to its left, and the checkbox sits 5 px to the left of 説明, so each position depends
            ' on the one computed before it.
            Call B_説明.SetBounds(B_終了.Left - B_説明.Width - 5, B_説明.Top, 0, 0, BoundsSpecified.X)
            Call Chk操作順連続表示.SetBounds(B_説明.Left - Chk操作順連続表示.Width - 5, Chk操作順連続表示.Top, 0, 0, BoundsSpecified.X)

            ' All four score panes share the player's top, 10 px below the exit button, so the
            ' player row is the vertical reference for the layout.
            AxWindowsMediaPlayer1.Top = B_終了.Top + B_終了.Height + 10
            ImageKit1.Top = AxWindowsMediaPlayer1.Top
            ImageKit2.Top = AxWindowsMediaPlayer1.Top
            WebBrowser1.Top = AxWindowsMediaPlayer1.Top
            WebBrowser2.Top = AxWindowsMediaPlayer1.Top

            ' Pane height fills the form below that top, leaving 50 px; for example, form height
            ' 800 with top 60 gives 690.
            ImageKit1.Height = Me.Height - AxWindowsMediaPlayer1.Top - 50
            ImageKit2.Height = ImageKit1.Height
            WebBrowser1.Height = ImageKit1.Height
            WebBrowser2.Height = ImageKit1.Height

            ' Two panes split the width left over beside the player; for example, form width 1200
            ' and player width 400 give (1200-400)/2-24 = 376. With Option Strict Off the Double
            ' quotient is converted back to an integer width.
            ImageKit1.Width = (Me.Width - AxWindowsMediaPlayer1.Width) / 2 - 24
            ImageKit2.Width = ImageKit1.Width
            WebBrowser1.Width = ImageKit1.Width
            WebBrowser2.Width = ImageKit1.Width


            ' The first pane starts 5 px right of the player and the second 5 px right of the
            ' first; each WebBrowser shares the left edge of the ImageKit it alternates with.
            ImageKit1.Left = AxWindowsMediaPlayer1.Left + AxWindowsMediaPlayer1.Width + 5
            ImageKit2.Left = ImageKit1.Left + ImageKit1.Width + 5
            WebBrowser1.Left = ImageKit1.Left
            WebBrowser2.Left = ImageKit2.Left


            '操作順表示処理
            操作順表示処理(True, "")

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " F_楽器練習_楽譜02_Resize", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    '***********************************************************************************************
    Private Sub F_楽器練習_楽譜02_FormClosed(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        '***********************************************************************************************
        Try

            GS_画面CLOSE(Me)

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " F_楽器練習_楽譜02_FormClosed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    '******************************************************************************************************************************************
    Private Sub ImageKit1_GetDragDropFileName(ByVal sender As Object, ByVal e As AxIMAGEKIT7Lib._IImageKitEvents_GetDragDropFileNameEvent) Handles ImageKit1.GetDragDropFileName
        '******************************************************************************************************************************************
        Try

            ' With Option Strict Off the numeric handle converts to Boolean, so any nonzero handle
            ' counts as a loaded image that must be freed before the new file replaces it.
            If ImageKit1.ImageHandle Then
                ImageKit1.FreeMemory()
                ImageKit1.ImageHandle = 0
            End If

            'ドラッグ・アンド・ドロップされたファイルを読み込む
            ImageKit1.File.FileName = e.fileName
            ' e.page selects which page of a multi-page file is loaded.
            ImageKit1.File.LoadPage = e.page
            ImageKit1.File.LoadFile(IMAGEKIT7Lib.LoadFileConstants.ikLoad)

            '該当ファイルが画像ファイルでない場合
            If ImageKit1.GetImageType() = False Then
                ' A dropped file that is not an image is reported and the method returns without
                ' calling Display, so the pane is left without a displayed image.
                GS_ERRMSG("ImageKit1_GetDragDropFileName", "画像ファイル読み込みエラー")
                Exit Sub
            End If

            '画像の表示
            ImageKit1.Display(ShowMode)

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " ImageKit1_GetDragDropFileName", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    '*************************************************************
    Private Sub B_説明_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B_説明.Click
        '*************************************************************
        Call GS_説明画面起動(Me, B_説明)
    End Sub

    '**************************************************
    Private Sub ImageKit_FreeMemory()
        '**************************************************
        Try

            ' Zeroing the handle after FreeMemory makes a repeated call skip the free, so this
            ' method can run from FormClosing even when nothing was loaded.
            If ImageKit1.ImageHandle Then
                ImageKit1.FreeMemory()
                ImageKit1.ImageHandle = 0
            End If

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " ImageKit_FreeMemory", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    '************************************************
    Private Sub Play_Display()
        '************************************************
        'Tree楽譜の初期画面表示の修正
        '************************************************
        Try
            ' A slot counts as filled only if it compares greater than a single space, so an empty
            ' string never sets a URL. Visibility is toggled on F_照会_Tree_AxWindowsMediaPlayer1,
            ' while this form's player only receives the URL and that player's volume.
            If G_Score_保管場所(0) > " " Then
                F_照会_Tree_AxWindowsMediaPlayer1.Visible = True
                AxWindowsMediaPlayer1.URL = G_Score_保管場所(0)
                AxWindowsMediaPlayer1.settings.volume = F_照会_Tree_AxWindowsMediaPlayer1.settings.volume
            Else
                F_照会_Tree_AxWindowsMediaPlayer1.Visible = False
            End If

            ' Select Case True with one Case acts as an If: slot 1 drives the left pane pair
            ' WebBrowser1/ImageKit1.
            Select Case True
                Case G_Score_保管場所(1) > " "
                    ' Only the exact values "WebBrowser" and "ImageKit" change anything; any other
                    ' value leaves both controls' visibility as designed.
                    If G_Score_処理(1) = "WebBrowser" Then
                        WebBrowser1.Navigate(G_Score_保管場所(1))
                        WebBrowser1.Visible = True
                        ImageKit1.Visible = False
                        ' When the web view is used, the hidden ImageKit's buffer is released
                        ' through GS_ImageKit1_FreeMemory.
                        GS_ImageKit1_FreeMemory(ImageKit1)
                    ElseIf G_Score_処理(1) = "ImageKit" Then
                        WebBrowser1.Visible = False
                        ImageKit1.Visible = True
                        Call GF_画像読み込み処理(G_Score_保管場所(1), ImageKit1)
                    End If
            End Select

            ' Slot 2 drives the right pane pair WebBrowser2/ImageKit2 with the same rules as slot
            ' 1.
            Select Case True
                Case G_Score_保管場所(2) > " "
                    If G_Score_処理(2) = "WebBrowser" Then
                        WebBrowser2.Navigate(G_Score_保管場所(2))
                        WebBrowser2.Visible = True
                        ImageKit2.Visible = False
                        GS_ImageKit1_FreeMemory(ImageKit2)
                    ElseIf G_Score_処理(2) = "ImageKit" Then
                        WebBrowser2.Visible = False
                        ImageKit2.Visible = True
                        Call GF_画像読み込み処理(G_Score_保管場所(2), ImageKit2)
                    End If
            End Select


        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " Play_Display", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub
    '*******************************************************************************************
    Private Sub 操作順表示処理(ByVal L_表示 As Boolean, ByVal L_処理 As String)
        '*******************************************************************************************
        '　操作順、ヘルプ表示処理
        '*******************************************************************************************

        Try

            'カラー_初期設定
            Call カラー_初期設定()
            ヘルプ非表示()

            ' ヘルプ非表示 has already run above, so passing False clears and hides every label before
            ' this exit; the checkbox uses this to hide help at once.
            Select Case True
                Case Not (L_表示)
                    Exit Sub

                ' Matches only when the selected operation pattern equals this exact text,
                ' including its leading full-width spaces; for any other pattern the labels stay
                ' empty, and Timer1_Tick never shows them.
                Case G_Cmb操作パターン = "　　　　　　　　　　　　　　左ツリーの音源、楽譜ペアファイルを一緒に再生・表示"

                    ' Sets how long the help stays up before Timer1_Tick clears it; G_Time is
                    ' assigned only in this case.
                    G_Time = 5000

                    Dim wkヘルプ内容 As String
                    wkヘルプ内容 = "①楽譜が表示されます。" & vbCr
                    wkヘルプ内容 = wkヘルプ内容 & "　　楽譜がPDFファイルでページ全体が表示されない場合は" & vbCr
                    wkヘルプ内容 = wkヘルプ内容 & "　　PDFファイル上右クリックでPDF設定画面を開き設定します。"
                    ' Label 1 is placed at WebBrowser1's top-left, shifted 40 px down; label 2 at
                    ' the player's top-left. Label 1 is revealed after 100 ms of timer count and
                    ' label 2 after 500 ms.
                    Call ポップアップヘルプ表示(1, wkヘルプ内容, WebBrowser1, "左上", 0, 40)
                    Call ポップアップヘルプ表示(2, "②「プレヤー」を操作します。", AxWindowsMediaPlayer1, "左上")


            End Select

        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " 操作順表示処理", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    '*********************************
    Private Sub ヘルプ非表示()
        '*********************************
        Try
            'ヘルプ表示位置の前面にlblヘルプを表示する
            lblヘルプ01.BringToFront()
            ' Every label is raised above the browser, ImageKit and player controls so a popup is
            ' not hidden behind a pane.
            lblヘルプ02.BringToFront()
            lblヘルプ03.BringToFront()
            lblヘルプ04.BringToFront()
            lblヘルプ05.BringToFront()
            lblヘルプ06.BringToFront()
            lblヘルプ07.BringToFront()
            lblヘルプ08.BringToFront()
            lblヘルプ09.BringToFront()
            lblヘルプ10.BringToFront()


            'BackColorの設定
            lblヘルプ01.BackColor = G_操作ヘルプカラー_BackColor
            ' Label 01 takes the shared colour and every other label copies from it, so all ten
            ' always match.
            lblヘルプ02.BackColor = lblヘルプ01.BackColor
            lblヘルプ03.BackColor = lblヘルプ01.BackColor
            lblヘルプ04.BackColor = lblヘルプ01.BackColor
            lblヘルプ05.BackColor = lblヘルプ01.BackColor
            lblヘルプ06.BackColor = lblヘルプ01.BackColor
            lblヘルプ07.BackColor = lblヘルプ01.BackColor
            lblヘルプ08.BackColor = lblヘルプ01.BackColor
            lblヘルプ09.BackColor = lblヘルプ01.BackColor
            lblヘルプ10.BackColor = lblヘルプ01.BackColor

            'ForeColorの設定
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

            'BorderStyleの設定
            lblヘルプ01.BorderStyle = G_操作ヘルプ_BorderStyle
            ' This border is overwritten with Fixed3D further down, so the final border of every
            ' label is always Fixed3D.
            lblヘルプ02.BorderStyle = lblヘルプ01.BorderStyle
            lblヘルプ03.BorderStyle = lblヘルプ01.BorderStyle
            lblヘルプ04.BorderStyle = lblヘルプ01.BorderStyle
            lblヘルプ05.BorderStyle = lblヘルプ01.BorderStyle
            lblヘルプ06.BorderStyle = lblヘルプ01.BorderStyle
            lblヘルプ07.BorderStyle = lblヘルプ01.BorderStyle
            lblヘルプ08.BorderStyle = lblヘルプ01.BorderStyle
            lblヘルプ09.BorderStyle = lblヘルプ01.BorderStyle
            lblヘルプ10.BorderStyle = lblヘルプ01.BorderStyle

            ' Empty text is what Timer1_Tick tests, so clearing the text here keeps all the labels
            ' hidden until ポップアップヘルプ表示 fills them again.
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

            ' Restarts the timed sequence from zero, so every call to 操作順表示処理 begins the staggered
            ' reveal again.
            WK_TimeCount = 0
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " ヘルプ非表示", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    '****************************************************************************************************
    Private Sub ポップアップヘルプ表示(ByVal L_ToolTipNo As Integer, ByVal L_ヘルプ内容 As String, ByVal L_Object_CTL As Object, ByVal L_表示位置 As String, _
                                   Optional ByVal L_調整_left As Long = 0, Optional ByVal L_調整_top As Long = 0)
        '****************************************************************************************************
        '　目的：指定項目の直下にﾎﾟｯﾌﾟｱｯﾌﾟでヘルプを表示する
        '****************************************************************************************************
        Dim wkLeft As Long
        ' wkLeft and wkTop are still 0 when passed to ヘルプ表示, which only uses the text; the real
        ' position is computed afterwards and applied by ヘルプ位置.
        Dim wkTop As Long
        Dim wkヘルプ As String
        Dim wkObject As Object
        Dim LC_LRB As String
        Dim LC_UDM As String

        ' Numbers 1 to 10 pick the matching label; any other number falls back to lblヘルプ01 and
        ' overwrites its text.
        Try
            Select Case True
                Case L_ToolTipNo = 1
                    wkObject = lblヘルプ01
                Case L_ToolTipNo = 2
                    wkObject = lblヘルプ02
                Case L_ToolTipNo = 3
                    wkObject = lblヘルプ03
                Case L_ToolTipNo = 4
                    wkObject = lblヘルプ04
                Case L_ToolTipNo = 5
                    wkObject = lblヘルプ05
                Case L_ToolTipNo = 6
                    wkObject = lblヘルプ06
                Case L_ToolTipNo = 7
                    wkObject = lblヘルプ07
                Case L_ToolTipNo = 8
                    wkObject = lblヘルプ08
                Case L_ToolTipNo = 9
                    wkObject = lblヘルプ09
                Case L_ToolTipNo = 10
                    wkObject = lblヘルプ10
                Case Else
                    wkObject = lblヘルプ01
            End Select

            ' The second character of the position string is the vertical placement (上, 下 or 中); a
            ' centred popup gets a leading arrow, above or below gets a full-width space, anything
            ' else a half-width space.
            LC_UDM = Mid(L_表示位置, 2, 1)
            Select Case True
                Case LC_UDM = "上"
                    wkヘルプ = "　" & L_ヘルプ内容
                Case LC_UDM = "下"
                    wkヘルプ = "　" & L_ヘルプ内容
                Case LC_UDM = "中"
                    wkヘルプ = "←" & L_ヘルプ内容
                Case Else
                    wkヘルプ = " " & L_ヘルプ内容
            End Select

            ' The text is set before the position is computed, so the 上 case below uses the
            ' label's height after the new text is in place.
            Call ヘルプ表示(wkObject, wkヘルプ, wkLeft, wkTop)

            '左　中　右
            LC_LRB = Mid(L_表示位置, 1, 1)
            ' The first character of the position string is the horizontal anchor: the target's
            ' left edge (左 and any other value), its right edge (右), or its centre (中), plus the
            ' left offset.
            Select Case True
                Case LC_LRB = "左"
                    wkLeft = L_Object_CTL.Left + L_調整_left
                Case LC_LRB = "右"
                    wkLeft = L_Object_CTL.Left + L_Object_CTL.Width + L_調整_left
                Case LC_LRB = "中"
                    wkLeft = L_Object_CTL.Left + (L_Object_CTL.Width / 2) + L_調整_left
                Case Else
                    wkLeft = L_Object_CTL.Left + L_調整_left
            End Select

            '上　中　下
            LC_UDM = Mid(L_表示位置, 2, 1)
            ' 上 puts the label's bottom at the target's top, 下 puts its top at the target's
            ' bottom, and 中 centres it vertically. For example, 左上 on a control at Left 410, Top
            ' 60 with offsets 0 and 40 and a label 50 high gives Left 410, Top 60+40-50 = 50.
            Select Case True
                Case LC_UDM = "上"
                    wkTop = L_Object_CTL.Top + L_調整_top - wkObject.height
                Case LC_UDM = "下"
                    wkTop = L_Object_CTL.Top + L_Object_CTL.height + L_調整_top
                Case LC_UDM = "中"
                    wkTop = L_Object_CTL.Top + ((L_Object_CTL.height / 2) - (wkObject.height / 2)) + L_調整_top
                Case Else
                    wkTop = L_Object_CTL.Top + L_調整_top - wkObject.height
            End Select

            ' The computed spot can fall outside the form; ヘルプ位置 pulls it back inside.
            Call ヘルプ位置(wkObject, wkヘルプ, wkLeft, wkTop)


        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " ポップアップヘルプ表示", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub
    '*********************************************************************************************************************
    Private Sub ヘルプ表示(ByVal L_Object_lblヘルプ As Label, ByVal L_ヘルプ As String, ByVal L_Left As Long, ByVal L_Top As Long)
        '*********************************************************************************************************************

        Try

            '表示されるヘルプ文字列を設定する
            L_Object_lblヘルプ.Text = L_ヘルプ

        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " ヘルプ表示", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    '******************************************************************************************
    Private Sub ヘルプ位置(ByVal L_Object_lblヘルプ As Label, ByVal L_ヘルプ As String, ByVal L_Left As Long, ByVal L_Top As Long)
        '******************************************************************************************
        Dim wkR As Long
        Dim wkL As Long
        Dim wkSt As Long

        Try

            ' Extra margin in pixels added to any overflow correction.
            wkSt = 15   '文字幅

            L_Object_lblヘルプ.Left = L_Left
            L_Object_lblヘルプ.Top = L_Top

            ' Without overflow each axis still moves 1 px toward the origin; with overflow the
            ' shift is the overhang plus 15. For example, with a form 1000 wide and a label at
            ' Left 900 that is 200 wide, 1000 < 1110, so the shift is 1100-1000+15 = 115 and the
            ' label moves to Left 785.
            wkL = 1
            wkR = 1
            If Me.Width < L_Object_lblヘルプ.Left + L_Object_lblヘルプ.Width + 10 Then
                wkL = (L_Object_lblヘルプ.Left + L_Object_lblヘルプ.Width) - Me.Width + wkSt
            End If
            If Me.Height < L_Object_lblヘルプ.Top + L_Object_lblヘルプ.Height + 10 Then
                wkR = (L_Object_lblヘルプ.Top + L_Object_lblヘルプ.Height) - Me.Height + wkSt
            End If

            ' A shift that would reach 0 or beyond clamps the edge to 1, so a label larger than
            ' the form stays pinned at the top-left rather than going off-screen.
            If L_Object_lblヘルプ.Left - wkL <= 0 Then
                L_Object_lblヘルプ.Left = 1
            Else
                L_Object_lblヘルプ.Left = L_Object_lblヘルプ.Left - wkL
            End If
            If L_Object_lblヘルプ.Top - wkR <= 0 Then
                L_Object_lblヘルプ.Top = 1
            Else
                L_Object_lblヘルプ.Top = L_Object_lblヘルプ.Top - wkR
            End If

        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " ヘルプ位置", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    '***********************************************************************************
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        '***********************************************************************************
        Try
            'Timer（100ms)

            WK_TimeCount = WK_TimeCount + 100

            ' When the checkbox is checked, the first case matches and nothing is cleared, so the
            ' help stays up past G_Time; otherwise passing G_Time clears all labels and resets the
            ' count.
            Select Case True
                Case Chk操作順連続表示.Checked

                Case WK_TimeCount > G_Time
                    ヘルプ非表示()
            End Select

            Select Case True
                Case WK_TimeCount > G_Time
                ' Each block reveals one label once the count passes its delay, in 500 ms steps
                ' from 100 for label 01 to 4500 for label 10. A label shows only if its text is
                ' non-empty. Past G_Time, the first case matches and no further labels are
                ' revealed, which stops the sequence while the checkbox keeps it up.
                Case lblヘルプ01.Text > " " And WK_TimeCount > 100
                    lblヘルプ01.Visible = True
            End Select

            Select Case True
                Case WK_TimeCount > G_Time
                ' With G_Time at 5000, label 02 appears on the tick where the count first exceeds
                ' 500, and the help is cleared once it exceeds 5000.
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
                ' The last delay, 4500, lies below the G_Time of 5000 set by the one help pattern,
                ' so every label that pattern fills is revealed before the timeout.
                Case lblヘルプ10.Text > " " And WK_TimeCount > 4500
                    lblヘルプ10.Visible = True
            End Select

        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " Timer1_Tick", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    '*************************************
    Private Sub カラー_初期設定()
        '*************************************

        Try

        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " カラー_初期設定", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    '****************************************************************************************************
    Private Sub Chk操作順連続表示_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk操作順連続表示.CheckedChanged
        '****************************************************************************************************
        Try
            ' Checking the box restarts the help sequence so it then stays up; unchecking it
            ' clears the help at once through the False path of 操作順表示処理.
            If Chk操作順連続表示.Checked Then
                操作順表示処理(True, "")
            Else
                操作順表示処理(False, "")
            End If


        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " Chk操作順連続表示_CheckedChanged", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
End Class
