Imports IMAGEKIT7Lib 'ImagePress専用

''' <summary>
''' Form that plays the audio and shows the score registered as a pair on the tree screen. The
''' global G_Score_保管場所 and G_Score_処理 arrays decide the player URL and whether the score appears in
''' WebBrowser1 or ImageKit1. A timed popup-help sequence, driven by Timer1 and WK_TimeCount, walks
''' through the operating steps.
''' </summary>
Public Class F_楽器練習_楽譜01
  'すでに楽譜のフェーズは抜けた状態なので、照会でのみ使用する。以降の使用停止
  Public SaveType As Short
  Public DxfSave As Boolean
  Dim Coordinate As UnitConstants                     'CHANGE C 20101028
  ''' <summary>
  ''' Display mode that ImageKit1.Display uses for dropped files; Load sets it to scale mode before
  ''' any drop can reach the handler.
  ''' </summary>
  Dim ShowMode As DispModeConstants                     'この形に変更 20101019
  Dim CurrentDir As String
  '------------------------------------------------------------------------------------
  '   ボタン群
  '------------------------------------------------------------------------------------
  Private Sub B_終了_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles B_終了.Click
    ' Close raises FormClosing, which stops scanning and frees the image, and then FormClosed,
    ' which hands the form to GS_画面CLOSE.
    Try
      Me.Close()
    Catch ex As Exception
      System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
      MessageBox.Show(ex.Message, Me.Name + " B_終了_Click", MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Try
  End Sub

  '------------------------------------------------------------------------------------
  '   フォーム制御
  '------------------------------------------------------------------------------------
  Private Sub F_楽器練習_楽譜01_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    Try
      ' Scanning is terminated before the image memory is freed, and the connection state is reset
      ' last. An exception in any step skips the steps after it and only shows a warning.
      ImageKit1.Scan.Terminate()
      Call ImageKit_FreeMemory()
      Call GS_接続状況_REST()
    Catch ex As Exception
      System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
      MessageBox.Show(ex.Message, Me.Name & " F_楽器練習_楽譜01_FormClosing", MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Try
  End Sub

  Private Sub F_楽器練習_楽譜01_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
    Try
      ' Units and display mode are set before Play_Display, so any image shown afterwards uses
      ' millimetre units and scaled display.
      Coordinate = IMAGEKIT7Lib.UnitConstants.ikmm            '単位変更　20101019
      ShowMode = IMAGEKIT7Lib.DispModeConstants.ikScale

      Call Play_Display()
      System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
    Catch ex As Exception
      System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
      MessageBox.Show(ex.Message, Me.Name + " F_楽器練習_楽譜01_Load", MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Try
  End Sub
  Private Sub F_楽器練習_楽譜01_Shown(sender As System.Object, e As System.EventArgs) Handles Me.Shown
    Try
      ' Help popups are positioned from control coordinates, so the sequence starts only once the
      ' form is shown and laid out.
      Call 操作順表示処理(True, "")
    Catch ex As Exception
      Call GS_Cursors_Default()
      MessageBox.Show(ex.Message, Me.Name & " F_楽器練習_楽譜01_Shown", MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Try
  End Sub
  Private Sub F_楽器練習_楽譜01_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize
    Try
      ' Buttons are pinned to the right edge, working leftwards. For example, a form width of 1000
      ' and an exit button width of 80 put B_終了 at 900; B_説明 ends 5 px left of it, and the
      ' checkbox ends 5 px further left.
      B_終了.Left = Me.Width - B_終了.Width - 20
      B_説明.Left = B_終了.Left - B_説明.Width - 5
      Chk操作順連続表示.Left = B_説明.Left - Chk操作順連続表示.Width - 5
      ' The player sits 10 px below the button row, and both score viewers share its top.
      AxWindowsMediaPlayer1.Top = B_終了.Top + B_終了.Height + 10
      ImageKit1.Top = AxWindowsMediaPlayer1.Top
      WebBrowser1.Top = AxWindowsMediaPlayer1.Top
      ' ImageKit1 and WebBrowser1 get identical bounds, so the score fills the same area whichever
      ' viewer Play_Display makes visible. For example, form width 1000 and a 300 px player give a
      ' 676 px viewer starting 5 px right of the player.
      ImageKit1.Height = Me.Height - AxWindowsMediaPlayer1.Top - 50
      WebBrowser1.Height = ImageKit1.Height
      ImageKit1.Width = Me.Width - AxWindowsMediaPlayer1.Width - 24
      WebBrowser1.Width = ImageKit1.Width
      ImageKit1.Left = AxWindowsMediaPlayer1.Left + AxWindowsMediaPlayer1.Width + 5
      WebBrowser1.Left = ImageKit1.Left
      ' Rerunning the help sequence re-places the popups against the moved controls and also
      ' restarts the timer count.
      Call 操作順表示処理(True, "")
    Catch ex As Exception
      System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
      MessageBox.Show(ex.Message, Me.Name & " F_楽器練習_楽譜01_Resize", MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Try
  End Sub
  Private Sub F_楽器練習_楽譜01_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
    Try
      Call GS_画面CLOSE(Me)
    Catch ex As Exception
      System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
      MessageBox.Show(ex.Message, Me.Name & " F_楽器練習_楽譜01_FormClosed", MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Try
  End Sub

  '------------------------------------------------------------------------------------
  '   フォーム[データの読込み、参照]
  '------------------------------------------------------------------------------------

  '------------------------------------------------------------------------------------
  Private Sub ImageKit1_GetDragDropFileName(ByVal sender As Object, ByVal e As AxIMAGEKIT7Lib._IImageKitEvents_GetDragDropFileNameEvent) Handles ImageKit1.GetDragDropFileName
    Try
      ' Any previous image is released before the dropped file is loaded, and the handle is zeroed
      ' so later checks see no image.
      If ImageKit1.ImageHandle <> 0 Then
        ImageKit1.FreeMemory(0)
        ImageKit1.ImageHandle = 0
      End If
      ImageKit1.File.FileName = e.fileName
      ' e.page selects which page of a multi-page file is loaded.
      ImageKit1.File.LoadPage = e.page
      ImageKit1.File.LoadFile(IMAGEKIT7Lib.LoadFileConstants.ikLoad)

      '    GetImageTypeファンクションはファイル読込み後そのイメージ種類を示すためのファンクション
      '    ビットマップイメージであればTrueを返します
      Dim ret As Boolean

      'データを取得する時に必要です
      ret = ImageKit1.GetImageType()
      ' When GetImageType reports failure, a message is shown and Display is skipped, so the new
      ' image is not shown.
      If ret = False Then
        GS_ERRMSG("ImageKit1_GetDragDropFileName", "画像ファイル読み込みエラー")
        Exit Sub
      End If
      'イメージを表示する

      ImageKit1.Display(ShowMode)
    Catch ex As Exception
      System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
      MessageBox.Show(ex.Message, Me.Name & " ImageKit1_GetDragDropFileName", MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Try
  End Sub
  Private Sub B_説明_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_説明.Click
    ' Opens the explanation screen tied to this form and its B_説明 button.
    Call GS_説明画面起動(Me, B_説明)
  End Sub
  '------------------------------------------------------------------------------------
  '   イメージを開放する
  '------------------------------------------------------------------------------------
  Private Sub ImageKit_FreeMemory()
    Try
      ' The handle check makes repeated calls harmless, for instance from FormClosing after an
      ' image was already freed; zeroing the handle keeps the check accurate.
      If 0 <> ImageKit1.ImageHandle Then
        ImageKit1.FreeMemory(0)
        ImageKit1.ImageHandle = 0
      End If
    Catch ex As Exception
      System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
      MessageBox.Show(ex.Message, Me.Name & " ImageKit_FreeMemory", MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Try
  End Sub
  ''' <summary>
  ''' Fills the form from globals prepared by the caller: index 0 of G_Score_保管場所 holds the audio
  ''' location, index 1 the score location, and G_Score_処理(1) names which viewer shows the score.
  ''' </summary>
  Private Sub Play_Display()
    ' A location counts as present only when the string compares above " ". An empty string, or
    ' one starting with a space or a lower character, is treated as absent.
    Try
      '-------------------------
      If G_Score_保管場所(0) > " " Then
        ' F_照会_Tree_AxWindowsMediaPlayer1 is made visible, and its current volume is copied to
        ' this form's player.
        F_照会_Tree_AxWindowsMediaPlayer1.Visible = True
        AxWindowsMediaPlayer1.URL = G_Score_保管場所(0)
        AxWindowsMediaPlayer1.settings.volume = F_照会_Tree_AxWindowsMediaPlayer1.settings.volume
      Else
        ' Without an audio location only F_照会_Tree_AxWindowsMediaPlayer1 is hidden; this form's
        ' player is not touched.
        F_照会_Tree_AxWindowsMediaPlayer1.Visible = False
      End If
      '-------------------------
      If G_Score_保管場所(1) > " " Then
        ' Select Case True takes the first matching viewer name; any other value of G_Score_処理(1)
        ' leaves both viewers as they were.
        Select Case True
          Case G_Score_処理(1) = "WebBrowser"
            ' On the WebBrowser path the ImageKit viewer is hidden and its image memory released
            ' through GS_ImageKit1_FreeMemory.
            WebBrowser1.Navigate(G_Score_保管場所(1))
            WebBrowser1.Visible = True
            ImageKit1.Visible = False
            GS_ImageKit1_FreeMemory(ImageKit1)
          Case G_Score_処理(1) = "ImageKit"
            WebBrowser1.Visible = False
            ImageKit1.Visible = True
            ' On the ImageKit path the file is loaded by GF_画像読み込み処理 rather than by the
            ' drag-and-drop code above.
            Call GF_画像読み込み処理(G_Score_保管場所(1), ImageKit1)
        End Select
      End If
      '-------------------------
    Catch ex As Exception
      Call GS_Cursors_Default()
      MessageBox.Show(ex.Message, Me.Name & " Play_Display", MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Try
  End Sub


  '-----------------------------------------------------------------------------------------------------------
  '　操作順表示処理
  '-----------------------------------------------------------------------------------------------------------
  Private Sub 操作順表示処理(ByVal L_表示 As Boolean, ByVal L_処理 As String)
    Try
      Call カラー_初期設定()
      Call ヘルプ非表示()
      Select Case True
        Case L_表示 = False
          Exit Sub
        ' The pattern must match exactly, including both runs of full-width spaces. Any other
        ' pattern leaves every label empty, so Timer1 reveals nothing.
        Case G_Cmb操作パターン = "　　　　　　　" & "　　　　　　　" & "左ツリーの音源、楽譜ペアファイルを一緒に再生・表示"
          ' G_Time is measured in the same units as WK_TimeCount. At 5000 the popups are hidden on
          ' the 51st tick, when the count reaches 5100, unless continuous display is checked.
          G_Time = 5000
          Dim L_表示位置 As String
          L_表示位置 = "左上"
          Dim P_ヘルプ As String
          P_ヘルプ = "①楽譜が表示されます。" & vbCr
          P_ヘルプ = P_ヘルプ & "　　楽譜がPDFファイルでページ全体が表示されない場合は" & vbCr
          P_ヘルプ = P_ヘルプ & "　　PDFファイル上右クリックでPDF設定画面を開き設定します。"
          ' "左上" anchors label 1 at WebBrowser1's left edge, with its bottom 40 px below
          ' WebBrowser1's top. For example, top 100 and label height 30 give a label top of 110
          ' before edge adjustment.
          Call ポップアップヘルプ表示(1, P_ヘルプ, WebBrowser1, L_表示位置, 0, 40)
          ' Label 2 sits directly above the player, and Timer1 reveals it after label 1 (past 500
          ' rather than 100).
          Call ポップアップヘルプ表示(2, "②「プレヤー」を操作します。", AxWindowsMediaPlayer1, L_表示位置, 0, 0)
        Case Else
      End Select

    Catch ex As Exception
      Call GS_Cursors_Default()
      MessageBox.Show(ex.Message, Me.Name & " 操作順表示処理", MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Try

  End Sub

  '-----------------------------------------------------------------------------------------------------------
  '　ヘルプ非表示
  '-----------------------------------------------------------------------------------------------------------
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
      '-------------------------------------------------------------------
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
      ' Clearing the text matters because Timer1 only reveals labels whose text compares above a
      ' blank, so cleared labels stay hidden.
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
      ' Zeroing the counter restarts Timer1's reveal schedule. While continuous display is off, it
      ' also delays the automatic hide by a full G_Time.
      WK_TimeCount = 0

    Catch ex As Exception
      Call GS_Cursors_Default()
      MessageBox.Show(ex.Message, Me.Name & " ヘルプ非表示", MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Try
  End Sub
  ''' <summary>
  ''' Fills one of ten help labels and places it relative to a target control. L_表示位置 is read as two
  ''' characters: the first chooses horizontal anchoring (左 left edge, 右 right edge, 中 centre) and
  ''' the second vertical anchoring (上 above, 下 below, 中 centred), after which the adjustments are
  ''' added.
  ''' </summary>
  Private Sub ポップアップヘルプ表示(ByVal L_ToolTipNo As Integer, ByVal L_ヘルプ内容 As String, ByVal L_Object_CTL As Object, ByVal L_表示位置 As String, ByVal L_調整_left As Long, ByVal L_調整_top As Long)
    Try
      Dim P_Object_lblヘルプ As Object
      Dim P_ヘルプ As String
      Dim P_Left, P_Top As Long
      Select Case True
        ' Numbers outside 1 to 10 fall back to label 1 and overwrite its text.
        Case L_ToolTipNo = 1 : P_Object_lblヘルプ = lblヘルプ01
        Case L_ToolTipNo = 2 : P_Object_lblヘルプ = lblヘルプ02
        Case L_ToolTipNo = 3 : P_Object_lblヘルプ = lblヘルプ03
        Case L_ToolTipNo = 4 : P_Object_lblヘルプ = lblヘルプ04
        Case L_ToolTipNo = 5 : P_Object_lblヘルプ = lblヘルプ05
        Case L_ToolTipNo = 6 : P_Object_lblヘルプ = lblヘルプ06
        Case L_ToolTipNo = 7 : P_Object_lblヘルプ = lblヘルプ07
        Case L_ToolTipNo = 8 : P_Object_lblヘルプ = lblヘルプ08
        Case L_ToolTipNo = 9 : P_Object_lblヘルプ = lblヘルプ09
        Case L_ToolTipNo = 10 : P_Object_lblヘルプ = lblヘルプ10
        Case Else : P_Object_lblヘルプ = lblヘルプ01
      End Select
      '-------------------------------------------------------------------------------------------------------------
      Select Case Mid(L_表示位置, 2, 1)
        ' The vertical character also chooses the prefix: a vertically centred popup gets a left
        ' arrow pointing at the control, and other positions get padding.
        Case "上" : P_ヘルプ = "　" & L_ヘルプ内容
        Case "下" : P_ヘルプ = "　" & L_ヘルプ内容
        Case "中" : P_ヘルプ = "←" & L_ヘルプ内容
        Case Else : P_ヘルプ = " " & L_ヘルプ内容
      End Select
      ' The text is set before the position is computed, because the above and centred cases read
      ' the label's Height.
      Call ヘルプ表示(P_Object_lblヘルプ, P_ヘルプ, P_Left, P_Top)
      '-------------------------------------------------------------------------------------------------------------
      Select Case Mid(L_表示位置, 1, 1)
        ' Horizontal example: "中" with a control at Left 20, Width 300 and adjustment 0 gives 170.
        ' The division is floating point, and the Long assignment rounds the result.
        Case "左" : P_Left = L_Object_CTL.Left + L_調整_left
        Case "右" : P_Left = L_Object_CTL.Left + L_Object_CTL.Width + L_調整_left
        Case "中" : P_Left = L_Object_CTL.Left + L_Object_CTL.Width / 2 + L_調整_left
        Case Else : P_Left = L_Object_CTL.Left + L_調整_left
      End Select
      Select Case Mid(L_表示位置, 2, 1)
        ' "上" puts the label's bottom at the control's top plus the adjustment; any unrecognised
        ' character behaves the same way.
        Case "上" : P_Top = L_Object_CTL.Top + L_調整_top - P_Object_lblヘルプ.height
        Case "下" : P_Top = L_Object_CTL.Top + L_Object_CTL.height + L_調整_top
        ' "中" centres the label vertically: control Top 100, Height 200 and label Height 40 give
        ' 100 + (100 − 20) = 180.
        Case "中" : P_Top = L_Object_CTL.Top + (L_Object_CTL.height / 2 - P_Object_lblヘルプ.height / 2) + L_調整_top
        Case Else : P_Top = L_Object_CTL.Top + L_調整_top - P_Object_lblヘルプ.height
      End Select
      ' Keeping the label inside the form is handled after this placement.
      Call ヘルプ位置(P_Object_lblヘルプ, P_ヘルプ, P_Left, P_Top)

    Catch ex As Exception
      Call GS_Cursors_Default()
      MessageBox.Show(ex.Message, Me.Name & " ポップアップヘルプ表示", MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Try
  End Sub
  Private Sub ヘルプ表示(ByVal L_Object_lblヘルプ As Label, ByVal L_ヘルプ As String, ByVal L_Left As Long, ByVal L_Top As Long)
    Try
      ' Only the text is assigned here; positioning happens in ヘルプ位置.
      L_Object_lblヘルプ.Text = L_ヘルプ

    Catch ex As Exception
      Call GS_Cursors_Default()
      MessageBox.Show(ex.Message, Me.Name & " ヘルプ表示", MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Try
  End Sub
  ''' <summary>
  ''' Moves the label to the requested point and then pulls it back inside the form. When the right
  ''' or bottom edge comes within 10 px of the form's Width or Height, it shifts back by the
  ''' overflow plus 15 px. Otherwise the shift is 1, so a label that fits still moves 1 px left and
  ''' up. A resulting coordinate at or below 0 becomes 1.
  ''' </summary>
  Private Sub ヘルプ位置(ByVal L_Object_lblヘルプ As Label, ByVal L_ヘルプ As String, ByVal L_Left As Long, ByVal L_Top As Long)
    Dim 右調整 As Long
    Dim 下調整 As Long
    Dim x As Long
    Try
      x = 15
      L_Object_lblヘルプ.Left = L_Left : L_Object_lblヘルプ.Top = L_Top
      右調整 = 1 : 下調整 = 1
      ' Example: form Width 800, label Left 700 and Width 150 give 860 > 800, so 右調整 = 700 + 150 −
      ' 800 + 15 = 65 and Left becomes 635.
      If Me.Width < L_Object_lblヘルプ.Left + L_Object_lblヘルプ.Width + 10 Then
        右調整 = L_Object_lblヘルプ.Left + L_Object_lblヘルプ.Width - Me.Width + x
      End If
      If Me.Height < L_Object_lblヘルプ.Top + L_Object_lblヘルプ.Height + 10 Then
        下調整 = L_Object_lblヘルプ.Top + L_Object_lblヘルプ.Height - Me.Height + x
      End If
      ' The clamp keeps a label wider than the form pinned at 1 instead of pushing it past the
      ' left edge.
      If L_Object_lblヘルプ.Left - 右調整 <= 0 Then
        L_Object_lblヘルプ.Left = 1
      Else
        L_Object_lblヘルプ.Left = L_Object_lblヘルプ.Left - 右調整
      End If
      If L_Object_lblヘルプ.Top - 下調整 <= 0 Then
        L_Object_lblヘルプ.Top = 1
      Else
        L_Object_lblヘルプ.Top = L_Object_lblヘルプ.Top - 下調整
      End If
    Catch ex As Exception
      Call GS_Cursors_Default()
      MessageBox.Show(ex.Message, Me.Name & " ヘルプ位置", MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Try
  End Sub

  ''' <summary>
  ''' Elapsed count for the popup sequence. It grows by 100 per Timer1 tick and is reset to 0 only
  ''' by ヘルプ非表示.
  ''' </summary>
  Dim WK_TimeCount As Long
  Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
    Try
      WK_TimeCount = WK_TimeCount + 100

      ' With continuous display checked nothing is hidden, so visible popups stay up while the
      ' count keeps growing. Otherwise, once the count passes G_Time, all labels are cleared and
      ' the count returns to 0; with empty texts nothing reappears until the sequence is
      ' restarted.
      Select Case True
        Case Chk操作順連続表示.Checked = True
        Case WK_TimeCount > G_Time : Call ヘルプ非表示()
      End Select

      ' Each block reveals one label once its text is non-blank and the count passes that label's
      ' threshold (100, then 500 to 4500 in steps of 500). The empty first case stops new reveals
      ' after G_Time. With G_Time 5000, label 1 appears on the 2nd tick (count 200) and label 2 on
      ' the 6th (count 600).
      Select Case True
        Case WK_TimeCount > G_Time
        Case lblヘルプ01.Text > " " And WK_TimeCount > 100 : lblヘルプ01.Visible = True
      End Select
      Select Case True
        Case WK_TimeCount > G_Time
        Case lblヘルプ02.Text > " " And WK_TimeCount > 500 : lblヘルプ02.Visible = True
      End Select
      Select Case True
        Case WK_TimeCount > G_Time
        Case lblヘルプ03.Text > " " And WK_TimeCount > 1000 : lblヘルプ03.Visible = True
      End Select
      Select Case True
        Case WK_TimeCount > G_Time
        Case lblヘルプ04.Text > " " And WK_TimeCount > 1500 : lblヘルプ04.Visible = True
      End Select
      Select Case True
        Case WK_TimeCount > G_Time
        Case lblヘルプ05.Text > " " And WK_TimeCount > 2000 : lblヘルプ05.Visible = True
      End Select
      Select Case True
        Case WK_TimeCount > G_Time
        Case lblヘルプ06.Text > " " And WK_TimeCount > 2500 : lblヘルプ06.Visible = True
      End Select
      Select Case True
        Case WK_TimeCount > G_Time
        Case lblヘルプ07.Text > " " And WK_TimeCount > 3000 : lblヘルプ07.Visible = True
      End Select
      Select Case True
        Case WK_TimeCount > G_Time
        Case lblヘルプ08.Text > " " And WK_TimeCount > 3500 : lblヘルプ08.Visible = True
      End Select
      Select Case True
        Case WK_TimeCount > G_Time
        Case lblヘルプ09.Text > " " And WK_TimeCount > 4000 : lblヘルプ09.Visible = True
      End Select
      Select Case True
        Case WK_TimeCount > G_Time
        Case lblヘルプ10.Text > " " And WK_TimeCount > 4500 : lblヘルプ10.Visible = True
      End Select

    Catch ex As Exception
      Call GS_Cursors_Default()
      MessageBox.Show(ex.Message, Me.Name & " Timer1_Tick", MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Try
  End Sub
  Private Sub カラー_初期設定()
    Try
    Catch ex As Exception
      Call GS_Cursors_Default()
      MessageBox.Show(ex.Message, Me.Name & " カラー_初期設定", MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Try
  End Sub
  Private Sub Chk操作順連続表示_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk操作順連続表示.CheckedChanged
    Try
      ' Checking the box restarts the sequence; unchecking it passes False, which only clears and
      ' hides the popups.
      If Chk操作順連続表示.Checked = True Then
        Call 操作順表示処理(True, "")
      Else
        Call 操作順表示処理(False, "")
      End If
    Catch ex As Exception
      Call GS_Cursors_Default()
      MessageBox.Show(ex.Message, Me.Name & " Chk操作順連続表示_CheckedChanged", MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Try
  End Sub
End Class
