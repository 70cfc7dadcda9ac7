' Hosts an image-editing window built on the ImageKit control, with ImageKit1 as the working image
' and ImageKit2 as the source that 戻す copies back from. Load sets the display defaults and then
' fills ImageKit1 in one of three ways: with a blank white canvas, with nothing, or with a copy of
' G_Form_ImageKit_Paint, depending on the globals G_空画像表示 and G_FileName. Closing always runs
' through FormClosing, where the W_キャンセル flag picks between a discard prompt and an apply prompt;
' applying copies ImageKit1 into G_Form_ImageKit_Paint and G_Form_ImageKit_Paint2 and updates
' controls on the calling form. The shared field ShowMode is the mode that every ImageKit1.Display
' call uses, and it is changed by the radio buttons, the pan-window checkbox and the zoom events.
' Operation help fills up to ten labels, and Timer1 reveals them one by one and then hides them
' once WK_TimeCount passes G_Time.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Public Class fm_Paint_Edit
	Inherits System.Windows.Forms.Form
	
	'Bフラグ
	Public SaveType As Short 'フルカラーｉｍｐ画像 SAVE時＝０
	Public DxfSave As Boolean 'フルカラーｉｍｐ画像 SAVE時＝False
	
	
''' <summary>
''' Unit used for the ruler, the tooltip and the grid; Load sets it to millimetres, and Check4,
''' Check5 and Text3 pass it to ImageKit1 whenever those aids are switched on.
''' </summary>
Dim Coordinate As IMAGEKIT7Lib.UnitConstants
''' <summary>
''' Current display mode, passed to every ImageKit1.Display call in this form; Load sets it to scale
''' mode, and the radio buttons, the pan-window checkbox and the zoom handlers overwrite it before
''' they redisplay.
''' </summary>
Dim ShowMode As IMAGEKIT7Lib.DispModeConstants

Private CurrentDir As String
	
''' <summary>
''' Starts as Nothing, which compares unequal to "OFF", so the first Move event only sets it to
''' "OFF" and returns; every later move shows the toolbar again.
''' </summary>
Dim SW_First As String
Dim SW_First_Edit As String
Private W_DsName As String
''' <summary>
''' Set to "ON" only by B_中止 just before Close, so FormClosing can tell a cancel from a normal
''' close; Load sets it to "OFF", and declining the discard prompt resets it to "OFF".
''' </summary>
Private W_キャンセル As String 'キャンセル

Dim MouseD As Short
Dim SvStartX As Short
Dim SvStartY As Short

Dim OrgStartX As Short
Dim OrgStartY As Short

Dim MouseX As Short
Dim MouseY As Short
''色情報格納
Dim gRed, gGreen, gBlue As Short ''色情報(Red,Green,Blue)
Dim Bright As Double ''明度変更 白：255→黒：0

Dim x(2) As Integer
Dim y(2) As Integer
Dim Ret As Integer

Dim Ix(32) As Integer
Dim Iy(32) As Integer

	
''' <summary>
''' Help-display counter. Timer1 adds 100 on each tick and compares the total with G_Time and with
''' each label's reveal threshold; ヘルプ非表示 resets it to 0.
''' </summary>
Dim WK_TimeCount As Long 'タイマーカウント
	
	''' <summary>
	''' Runs only after FormClosing has let the close go ahead, so the image has already been either
	''' copied back or discarded by then.
	''' </summary>
	Private Sub fm_Paint_Edit_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        GS_画面CLOSE(Me)
	End Sub
	
	''' <summary>
	''' Picks one of two dialogs. A close started from B_中止 asks whether to abandon the edit. Any
	''' other close, including 終了 and the window's close box, asks whether to apply the edit.
	''' Setting eventArgs.Cancel to True keeps the form open.
	''' </summary>
	Private Sub fm_Paint_Edit_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		
		Try
			Dim Ret As System.Windows.Forms.DialogResult
			If W_キャンセル = "ON" Then
				' Button2 is the default, so pressing Enter answers No and keeps editing; Yes
				' frees the images without copying anything back to the calling form.
				Ret = System.Windows.Forms.MessageBox.Show("編集を中止します。よろしいですか？", "画像", System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Question, System.Windows.Forms.MessageBoxDefaultButton.Button2)
				If Ret = System.Windows.Forms.DialogResult.Yes Then
					eventArgs.Cancel = False 'I印:表示CLOSE
					
					ImageKit_FreeMemory()
                    GS_ツールバーセット7_Paint_Edit(ImageKit1, "非表示")
                    System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
					
				ElseIf Ret = System.Windows.Forms.DialogResult.No Then 
					eventArgs.Cancel = True 'CLOSE中止
					' After the user declines, a later close from 終了 or the close box must show
					' the apply prompt, not the discard prompt again.
					W_キャンセル = "OFF"
					
				Else
					eventArgs.Cancel = True 'CLOSE中止（未使用）
				End If
				Exit Sub
			End If
			
			
			' Yes copies the image back and frees it, No frees it without copying, and Cancel
			' keeps the form open and shows the toolbar again.
			Ret = System.Windows.Forms.MessageBox.Show("編集した画像を反映します。よろしいですか？", "画像", System.Windows.Forms.MessageBoxButtons.YesNoCancel, System.Windows.Forms.MessageBoxIcon.Question, System.Windows.Forms.MessageBoxDefaultButton.Button1)
			If Ret = System.Windows.Forms.DialogResult.Yes Then
				System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
                ' The copies must run before ImageKit_FreeMemory further down, because that call
                ' releases ImageKit1's image and would leave nothing to copy; both target controls
                ' get the same image.
                GS_画像コピー_メイン(ImageKit1, G_Form_ImageKit_Paint)
                GS_画像コピー_メイン(ImageKit1, G_Form_ImageKit_Paint2)
				
				
				
				Dim i As Integer
                ' Pairs with Scan.Initialize in Load. In the shown code this runs only on the
                ' apply path, and its return value is not checked.
                i = ImageKit1.Scan.Terminate() 'スキャナーの終了
				
				
                ' Marks the record on the calling form as edited and not deleted, and points its
                ' storage-path box at a .png file in the folder from GF_PHOTOフォルダ. The file name
                ' comes from G_データ管理ID_入力, formatted by GF_数字_String変換 with a width argument of 6.
                G_Form_画像編集_CheckBox.Checked = True
                G_Form_画像削除_CheckBox.Checked = False
                G_Form_Txt保管場所.text = GF_PHOTOフォルダ() & "\" & GF_数字_String変換(G_データ管理ID_入力, 6) & ".png"
				
				
				ImageKit_FreeMemory()
				
                GS_ツールバーセット7_Paint_Edit(ImageKit1, "非表示")
                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
			ElseIf Ret = System.Windows.Forms.DialogResult.No Then 
				ImageKit_FreeMemory()
                GS_ツールバーセット7_Paint_Edit(ImageKit1, "非表示")
            Else
                GS_ツールバーセット7_Paint_Edit(ImageKit1, "表示")
				eventArgs.Cancel = True 'CLOSE中止
			End If
            ' Restores the normal cursor whichever of the three answers was chosen, because the
            ' Yes path switched to the wait cursor.
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
		Catch ex As Exception
            GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Name & " fm_Paint_Edit_FormClosing", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
		End Try
		
	End Sub
	
	
	'=========================================
	'            画像のメモリー開放
	'=========================================
	
	Private Sub ImageKit_FreeMemory()
		' Frees ImageKit1's and ImageKit2's images only when their handles are nonzero, because a
		' zero handle means no image is loaded; both closing paths call this before the form goes
		' away.
		Try
			
			If ImageKit1.ImageHandle <> 0 Then
				ImageKit1.FreeMemory(0)
			End If
			
			If ImageKit2.ImageHandle <> 0 Then
				ImageKit2.FreeMemory(0)
			End If
			
		Catch ex As Exception
            GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Name & " ImageKit_FreeMemory", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
		End Try
	End Sub
	
	
    Private Sub fm_Paint_Edit_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Load
		
        Try
            ' Publishes this form's ImageKit1 and Option1_0 through the shared variables
            ' fm_Photo_Edit_ImageKit1 and fm_Paint_Edit_Option1_0, so code outside this form can
            ' reach them while it is open.
            fm_Photo_Edit_ImageKit1 = Me.ImageKit1
            fm_Paint_Edit_Option1_0 = Me.Option1_0

            Dim i As Boolean
            ' Registers the scanner interface against this window's handle; the Boolean result is
            ' stored in i and not checked, and the matching Terminate call is in FormClosing.
            i = Me.ImageKit1.Scan.Initialize(Me.Handle.ToInt32, 1, 0, "ImageKit7 Sample", "ExampleVendor", "ImageKit", "ImageKit7") 'スキャナーの初期化

            ' A zero handle means no image; the Select below decides whether and how an image is
            ' created or copied in.
            ImageKit1.ImageHandle = 0 'イメージハンドルの作成
            Coordinate = IMAGEKIT7Lib.UnitConstants.ikmm '座標単位の設定
            ShowMode = IMAGEKIT7Lib.DispModeConstants.ikScale '表示モードの設定
            Option1_0.Checked = True '表示モードボタン設定
            ImageKit1.BorderVisible = True '境界線の設定
            ImageKit1.Appearance = IMAGEKIT7Lib.AppearanceConstants.ikLowered

            ImageKit1.PanWindow.CloseBox = True 'パンウインドゥを閉じるボックスの設定
            ImageKit1.PanWindow.Caption = "Pan Windows" 'パンウインドゥのキャプションを表示します
            ImageKit1.ScrollBar = True 'スクロールバーの設定

            ''各種ツールバー表示
            Select Case True
                Case G_空画像表示 = "空画像表示"
                    GS_ツールバーセット7_Paint_Edit(ImageKit1, "表示")
                    空画像_表示()
                    GS_拡大縮小_RTN7(ImageKit1, ShowMode)

                Case G_FileName = ""
                    GS_ツールバーセット7_Paint_Edit(ImageKit1, "表示")
                    GS_拡大縮小_RTN7(ImageKit1, ShowMode)

                Case Else
                    ' Copies the calling form's image into ImageKit1 first, then calls
                    ' GS_画像コピー_START7 with ImageKit1 and G_Form_ImageKit_Paint.
                    GS_画像コピー_メイン(G_Form_ImageKit_Paint, ImageKit1)
                    GS_ツールバーセット7_Paint_Edit(ImageKit1, "表示")
                    GS_画像コピー_START7(ImageKit1, G_Form_ImageKit_Paint)
            End Select

            ' Both flags are reset on every load, so a cancel left over from an earlier use of the
            ' form cannot affect this session.
            W_キャンセル = "OFF" 'CLOSE処理用
            SW_First_Edit = "OFF" 'CLOSE処理用

            GS_Cursors_Default_Laod()
        Catch ex As Exception
            GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Name & " fm_Paint_Edit_Load", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try

    End Sub
	
	
	'=========================================
	'            空画像の表示
	'=========================================
	
	Private Sub 空画像_表示()
		
		Try
			
            ' Creates a 3264 by 2448 pixel image at 24 bits per pixel, filled with RGB
            ' 255,255,255, which is white.
            ImageKit1.ImageHandle = ImageKit1.CreateImage(3264, 2448, 24, 255, 255, 255)
			' A zero handle means creation failed; the error is reported, but Display below still
			' runs because nothing returns early.
			If ImageKit1.ImageHandle = 0 Then
				Beep()
                GS_ERRMSG("空画像_表示", "空画像の作成に失敗しました。")
			End If
			Dim Mode_F As String
			
            Mode_F = 1
			ImageKit1.Display(ShowMode)
		Catch ex As Exception
            GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Name & " 空画像_表示", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
		End Try
		
	End Sub
	
	''g:定規の表示
	Private Sub Check4_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Check4.CheckStateChanged
		Try
			
			' Turning the ruler on applies the current unit to both the ruler and the tooltip;
			' turning it off clears only the ruler and leaves the tooltip as it was.
			If Check4.CheckState = System.Windows.Forms.CheckState.Checked Then
				ImageKit1.Grad = Coordinate
				ImageKit1.ToolTip = Coordinate
			Else
				ImageKit1.Grad = IMAGEKIT7Lib.UnitConstants.ikNone
			End If
		Catch ex As Exception
            GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Name & " Check4_CheckStateChanged", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
		End Try
	End Sub
	
	
	Private Sub Check5_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Check5.CheckStateChanged
		Try
			
			If Check5.CheckState = System.Windows.Forms.CheckState.Checked Then
				' CDbl on non-numeric text throws, the Catch shows the message, and the grid
				' setting stays as it was before; Text3_KeyUp puts "1" into the box when it is
				' emptied.
				ImageKit1.GridSpace = CDbl(Text3.Text)
				ImageKit1.Grid = Coordinate
			Else
				ImageKit1.Grid = IMAGEKIT7Lib.UnitConstants.ikNone
			End If
		Catch ex As Exception
            GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Name & " Check5_CheckStateChanged", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
		End Try
	End Sub
	
	
	''' <summary>
	''' Although the method is named Check6, it handles Chkパンウインドウ. It forces actual-size display
	''' with scroll bars, places the pan window near the form's bottom-right corner, and then passes
	''' the checkbox state to Show. Setting Option1_2 also raises that button's own CheckedChanged
	''' handler, so ImageKit1 is displayed more than once here.
	''' </summary>
	Private Sub Check6_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Chkパンウインドウ.CheckStateChanged
		Try
			Option1_2.Checked = True
            ShowMode = IMAGEKIT7Lib.DispModeConstants.ikActualSize
			ImageKit1.ScrollBar = True
			ImageKit1.Display(ShowMode)
			
			PanWindow_SET()
			
			ImageKit1.PanWindow.Show(Chkパンウインドウ.CheckState)
			
		Catch ex As Exception
            GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Name & " Check6_CheckStateChanged", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
		End Try
	End Sub
	
	Private Sub PanWindow_SET()
		Try
			
			' Converts the form's bottom and right edges from pixels to twips and divides by 15,
			' which gives pixels at 96 DPI, then pulls the pan window in by its Size plus a
			' margin. For example, Top 100 and Height 600 at 96 DPI give (1500+9000)/15 = 700, and
			' with Size 200 the top is 700-200-30 = 470.
			ImageKit1.PanWindow.Top = CInt((VB6.PixelsToTwipsY(Top) + VB6.PixelsToTwipsY(Height)) / 15 - ImageKit1.PanWindow.Size - 30)
			ImageKit1.PanWindow.Left = CInt((VB6.PixelsToTwipsX(Left) + VB6.PixelsToTwipsX(Width)) / 15 - ImageKit1.PanWindow.Size - 15)
			
		Catch ex As Exception
            GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Name & " PanWindow_SET", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
		End Try
		
	End Sub
	
	Private Sub B_終了_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles B_終了.Click
        Try
            ' Only hides the toolbar; the form itself is closed by the MouseUp handler of the same
            ' button.
            GS_ツールバーセット7_Paint_Edit(ImageKit1, "非表示")

        Catch ex As Exception
            GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Name & " B_終了_Click", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try
	End Sub
    Private Sub B_終了_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles B_終了.MouseUp

        Try
            Dim Button As Short = eventArgs.Button \ &H100000 '左端なのか、右端なのか？
            Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
            Dim PosX As Single = VB6.PixelsToTwipsX(eventArgs.X)
            Dim PosY As Single = VB6.PixelsToTwipsY(eventArgs.Y)

            ' W_キャンセル is still "OFF" on this path, so FormClosing shows the apply prompt.
            Me.Close()

        Catch ex As Exception
            GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Me.Name & " B_終了_MouseUp", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try
    End Sub

    '''''''''''''''''''''''''''''''''''''''''''''
    '　　　　　　　ボタンのクリック　　　　　　　　　
    '''''''''''''''''''''''''''''''''''''''''''''
    Private Sub B_中止_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles B_中止.Click
        Try
            ' The flag must be set before Close, because FormClosing reads it during the Close
            ' call to choose the discard prompt.
            W_キャンセル = "ON"
            Me.Close()

        Catch ex As Exception
            GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Me.Name & " B_中止_Click", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try
    End Sub

    '''''''''''''''''''''''''''''''''''''''''''''
    '　　　　　　　ボタンのクリック　　　　　　　　　
    '''''''''''''''''''''''''''''''''''''''''''''
    Private Sub B_戻す_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles B_戻す.Click
        Try
            ' Copies ImageKit2 back into ImageKit1 and redisplays it in the current mode;
            ' ImageKit2 is also the second argument that the KeyUp and MouseUp handlers pass to
            ' GS_画像コピー_Effect7.
            GS_画像コピー_Disp7(ImageKit2, ImageKit1)
            ImageKit1.Display(ShowMode)

        Catch ex As Exception
            GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Name & " B_戻す_Click", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try
    End Sub

    '''''''''''''''''''''''''''''''''''''''''''''
    '　　　　　　　画面リサイズ　　　　　　　　　
    '''''''''''''''''''''''''''''''''''''''''''''
    Private Sub fm_Paint_Edit_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize
        Try
            ' After the image area has been resized, the help is rebuilt so its labels are
            ' positioned against the new control sizes.
            fm_Paint_Edit_Resize_処理()
            操作順表示処理(True, "")
        Catch ex As Exception
            GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Me.Name & " fm_Paint_Edit_Resize", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''''''''''''''''''''''''''''''
    ''画面リサイズ共通
    '''''''''''''''''''''''''''''''''
    Private Sub fm_Paint_Edit_Resize_処理()
        Try

            ' Leaves 700 twips below and 400 twips to the right of ImageKit1. At 96 DPI, a form
            ' 600 px high with ImageKit1.Top at 50 gives 9000-750-700 = 7550 twips, which is about
            ' 503 px.
            ImageKit1.Height = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(Height) - VB6.PixelsToTwipsY(ImageKit1.Top) - 700)
            ImageKit1.Width = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Width) - VB6.PixelsToTwipsX(ImageKit1.Left) - 400)

        Catch ex As Exception
            GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Name & " fm_Paint_Edit_Resize_処理", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try
    End Sub
    Private Sub ImageKit1_GetDragDropFileName(ByVal sender As Object, ByVal e As AxIMAGEKIT7Lib._IImageKitEvents_GetDragDropFileNameEvent) Handles ImageKit1.GetDragDropFileName
        Try
            ' Releases any image already in ImageKit1 before loading the dropped file, so the old
            ' image is not kept alongside the new one.
            If ImageKit1.ImageHandle <> 0 Then
                ImageKit1.FreeMemory(0)
                ImageKit1.ImageHandle = 0
            End If
            ImageKit1.File.FileName = e.fileName
            ' e.page picks which page of a multi-page file is loaded.
            ImageKit1.File.LoadPage = CShort(e.page)
            ImageKit1.File.LoadFile(IMAGEKIT7Lib.LoadFileConstants.ikLoad)
            Dim T_Type As Boolean
            T_Type = ImageKit1.GetImageType()
            ' If GetImageType returns False, the error is reported and the method returns before
            ' Display, so the new image is not shown.
            If T_Type = False Then
                GS_ERRMSG("ImageKit1_GetDragDropFileName", "画像ファイル読込エラー")
                Exit Sub
            End If
            ImageKit1.Display(ShowMode)

        Catch ex As Exception
            GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Name & " ImageKit1_GetDragDropFileName", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try


    End Sub

    ''ImageKitのイベント
    Private Sub ImageKit1_KeyUpEvent(ByVal sender As System.Object, ByVal e As AxIMAGEKIT7Lib._IImageKitEvents_KeyUpEvent) Handles ImageKit1.KeyUpEvent
        Try
            ' The string argument tells the shared routine whether the call came from a key
            ' release or from a mouse release.
            GS_画像コピー_Effect7(ImageKit1, ImageKit2, "KeyUp")
        Catch ex As Exception
            GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Name & " ImageKit1_KeyUpEvent", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try

    End Sub

    Private Sub ImageKit1_MouseUpEvent(ByVal sender As System.Object, ByVal e As AxIMAGEKIT7Lib._IImageKitEvents_MouseUpEvent) Handles ImageKit1.MouseUpEvent
        Try
            ' When the finished action was a zoom, the view switches to actual size, and the
            ' actual-size radio button is checked to match, before the image is copied.
            If ImageKit1.Edit.Action = IMAGEKIT7Lib.SelEditFuncConstants.ikZoom Then
                Option1_2.Checked = True
                ShowMode = IMAGEKIT7Lib.DispModeConstants.ikActualSize
                ImageKit1.Display(ShowMode)
            End If
            GS_画像コピー_Effect7(ImageKit1, ImageKit2, "MouseUp")
        Catch ex As Exception
            GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Name & " ImageKit1_MouseUpEvent", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub ImageKit1_SelEditFunc(ByVal sender As System.Object, ByVal e As AxIMAGEKIT7Lib._IImageKitEvents_SelEditFuncEvent) Handles ImageKit1.SelEditFunc
        Try
            ' Same switch to actual size as the MouseUp handler, but it runs as soon as the zoom
            ' function is selected.
            If e.selFunction = IMAGEKIT7Lib.SelEditFuncConstants.ikZoom Then
                Option1_2.Checked = True
                ShowMode = IMAGEKIT7Lib.DispModeConstants.ikActualSize
                ImageKit1.Display(ShowMode)
            End If
        Catch ex As Exception
            GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Name & " ImageKit1_SelEditFunc", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try
    End Sub
    Private Sub ImageKit1_Progress(ByVal sender As System.Object, ByVal e As AxIMAGEKIT7Lib._IImageKitEvents_ProgressEvent) Handles ImageKit1.Progress
        Try

        Catch ex As Exception
            GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Me.Name & " ImageKit1_Progress", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try
    End Sub

	Private Sub Option1_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option1_0.CheckedChanged
		Try
			Dim Index As Integer
			
			
			' Only the button that became checked acts; the button being unchecked also raises
			' CheckedChanged, and this test keeps that event from redisplaying the image.
			If eventSender.Checked Then
				Index = 0
				
				' Select Case True finds the first checked button. Option1_0 maps to scale mode
				' and Option1_2 to actual size; Index 1, stretch mode, is never set from these two
				' buttons.
				Select Case True
					Case Option1_0.Checked
						Index = 0
					Case Option1_2.Checked
						Index = 2
				End Select
				
				Select Case Index
					Case 0
                        ShowMode = IMAGEKIT7Lib.DispModeConstants.ikScale
					Case 1
                        ShowMode = IMAGEKIT7Lib.DispModeConstants.ikStretch
					Case 2
                        ShowMode = IMAGEKIT7Lib.DispModeConstants.ikActualSize
				End Select
				ImageKit1.Display(ShowMode)
			End If
			
		Catch ex As Exception
            GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Name & " Option1_0_CheckedChanged", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
		End Try
	End Sub
	
	Private Sub Option1_2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option1_2.CheckedChanged
		Try
			Dim Index As Integer
			
			
			' Same mode selection as Option1_0_CheckedChanged; when the two handlers run back to
			' back for one change, only the button that became checked passes this test.
			If eventSender.Checked Then
				Select Case True
					Case Option1_0.Checked
						Index = 0
					Case Option1_2.Checked
						Index = 2
				End Select
				Select Case Index
					Case 0
                        ShowMode = IMAGEKIT7Lib.DispModeConstants.ikScale
					Case 1
                        ShowMode = IMAGEKIT7Lib.DispModeConstants.ikStretch
					Case 2
                        ShowMode = IMAGEKIT7Lib.DispModeConstants.ikActualSize
				End Select
				ImageKit1.Display(ShowMode)
			End If
			
		Catch ex As Exception
            GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Name & " Option1_2_CheckedChanged", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
		End Try
	End Sub
	
	Private Sub Text3_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Text3.KeyUp
		Dim KeyCode As Short
		Dim Shift As Short
		
		Try
			KeyCode = eventArgs.KeyCode
			Shift = eventArgs.KeyData \ &H10000
			
			' An emptied box is refilled with "1" so that the CDbl call below always has text to
			' convert; the grid is then reapplied after every key release while Check5 is checked.
			If Text3.Text = "" Then
				Text3.Text = "1"
			End If
			
			If Check5.CheckState = System.Windows.Forms.CheckState.Checked Then
				ImageKit1.GridSpace = CDbl(Text3.Text)
				ImageKit1.Grid = Coordinate
			Else
				ImageKit1.Grid = IMAGEKIT7Lib.UnitConstants.ikNone
			End If
			
		Catch ex As Exception
            GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Name & " Text3_KeyUp", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
		End Try
		
	End Sub
	
    Private Sub fm_Paint_Edit_Move(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Move
        Try
            ' Skips the first Move event after the form opens, so the toolbar is shown only on
            ' later moves.
            If SW_First <> "OFF" Then
                SW_First = "OFF"
                Exit Sub
            End If
            GS_ツールバーセット7_Paint_Edit(ImageKit1, "表示")

        Catch ex As Exception
            GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Name & " fm_Paint_Edit_Move", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try
    End Sub
    Private Sub fm_Paint_Edit_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        Try
            ' Shows the toolbar and builds the operation help once the form is actually on screen,
            ' so positions are taken from the laid-out controls.
            GS_ツールバーセット7_Paint_Edit(ImageKit1, "表示")
            操作順表示処理(True, "")

        Catch ex As Exception
            GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Name & " fm_Paint_Edit_Shown", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try
    End Sub
    Private Sub B_説明_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_説明.Click
        ' Passes this form and the 説明 button to GS_説明画面起動.
        GS_説明画面起動(Me, B_説明)
    End Sub

    ''' <summary>
    ''' Always resets the colours and clears all ten help labels first. With L_表示 False it stops
    ''' there, because that first case has no body. Otherwise labels 1 and 2 are filled, and G_Time
    ''' is set to 5000, only when G_Cmb操作パターン exactly matches one of the three strings, leading
    ''' full-width spaces included; any other value leaves G_Time as it was.
    ''' </summary>
    Private Sub 操作順表示処理(ByVal L_表示 As Boolean, ByVal L_処理 As String)
        Try
            'カラー 初期設定
            カラー_初期設定()

            'ヘルプ非表示
            ヘルプ非表示()
            Select Case True
                Case L_表示 = False
                Case G_Cmb操作パターン = "　　　　　　　　　　　　　　左ツリーの画像を編集" Or G_Cmb操作パターン = "　　　　　　　　　　　　　　スキャナーから取り込む。" Or G_Cmb操作パターン = "　　　　　　　　　　　　　　楽譜のスキャナーからの取り込み・編集・印刷"
                    G_Time = 5000
                    ポップアップヘルプ表示(1, "①画像左のツールバーをクリックして画像を編集します。" & vbCr & _
                                                 "　　詳しくは「説明」ボタンをクリックして説明をお読みください。", ImageKit1, "左上", 0, 0)
                    ポップアップヘルプ表示(2, "「終了」ボタンをクリックして編集内容を反映させます。", B_終了, "左上", 0, 0)

            End Select


        Catch ex As Exception
            GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Name & " 操作順表示処理", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Brings every help label to the front, applies the global colours, clears the text and hides
    ''' it, and finally sets Fixed3D. The last BorderStyle assignment wins, so every label ends up
    ''' Fixed3D whatever G_操作ヘルプ_BorderStyle holds.
    ''' </summary>
    Private Sub ヘルプ非表示()

        Try
            '前面へ移動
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

            '背景色設定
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

            'テキスト色設定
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

            'ボーダースタイル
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

            'ヘルプ内容クリア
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

            'ヘルプ非表示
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

            'ボーダー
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

            'タイマー
            WK_TimeCount = 0

        Catch ex As Exception
            GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Me.Name & " ヘルプ非表示", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub ポップアップヘルプ表示(ByVal L_ToolTipNo As Integer, ByVal L_ヘルプ内容 As String, ByVal L_Object_CTL As Object, ByVal L_表示位置 As String, ByVal L_調整_left As Long, ByVal L_調整_top As Long)
        Dim Target_Left As Long
        Dim Label As Object
        Dim Target_Top As Long
        Dim Wk_Title As String

        Try
            ' Numbers 1 to 10 pick the matching label, and any other number falls back to label 1.
            Select Case True
                Case L_ToolTipNo = 1
                    Label = Me.lblヘルプ01
                Case L_ToolTipNo = 2
                    Label = Me.lblヘルプ02
                Case L_ToolTipNo = 3
                    Label = Me.lblヘルプ03
                Case L_ToolTipNo = 4
                    Label = Me.lblヘルプ04
                Case L_ToolTipNo = 5
                    Label = Me.lblヘルプ05
                Case L_ToolTipNo = 6
                    Label = Me.lblヘルプ06
                Case L_ToolTipNo = 7
                    Label = Me.lblヘルプ07
                Case L_ToolTipNo = 8
                    Label = Me.lblヘルプ08
                Case L_ToolTipNo = 9
                    Label = Me.lblヘルプ09
                Case L_ToolTipNo = 10
                    Label = Me.lblヘルプ10
                Case Else
                    Label = Me.lblヘルプ01
            End Select

            ' The second character of L_表示位置 is the vertical placement. 上 and 下 prefix a
            ' full-width space, 中 prefixes an arrow pointing at the control, and anything else
            ' prefixes a half-width space.
            Select Case Mid(L_表示位置, 2, 1)
                Case "上"
                    Wk_Title = "　" & L_ヘルプ内容
                Case "下"
                    Wk_Title = "　" & L_ヘルプ内容
                Case "中"
                    Wk_Title = "←" & L_ヘルプ内容
                Case Else
                    Wk_Title = " " & L_ヘルプ内容
            End Select
            ヘルプ表示(Label, Wk_Title, Target_Left, Target_Top)

            ' The first character of L_表示位置 is the horizontal placement. 左 aligns with the
            ' control's left edge, 右 starts at its right edge, and 中 starts at its centre;
            ' L_調整_left is then added as an offset.
            Select Case Mid(L_表示位置, 1, 1)
                Case "左"
                    Target_Left = L_Object_CTL.Left + L_調整_left
                Case "右"
                    Target_Left = L_Object_CTL.Left + L_Object_CTL.Width + L_調整_left
                Case "中"
                    ' The halved width goes into a Long, so it is rounded to the nearest even
                    ' number; a Width of 101 gives 50.5, which becomes 50.
                    Target_Left = L_Object_CTL.Left + (L_Object_CTL.Width / 2) + L_調整_left
                Case Else
                    Target_Left = L_Object_CTL.Left + L_調整_left
            End Select
            Select Case Mid(L_表示位置, 2, 1)
                Case "上"
                    ' With "左上", as used in 操作順表示処理, the label's bottom sits on the control's top
                    ' edge: Top = control Top + L_調整_top - label Height.
                    Target_Top = L_Object_CTL.Top + L_調整_top - Label.height
                Case "下"
                    Target_Top = L_Object_CTL.Top + L_Object_CTL.height + L_調整_top
                Case "中"
                    Target_Top = L_Object_CTL.Top + (L_Object_CTL.height / 2 - Label.height / 2) + L_調整_top
                Case Else
                    Target_Top = L_Object_CTL.Top + L_調整_top - Label.height
            End Select
            ヘルプ位置(Label, Wk_Title, Target_Left, Target_Top)

        Catch ex As Exception
            GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Me.Name & " ポップアップヘルプ表示", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub ヘルプ表示(ByVal L_Object_lblヘルプ As Label, ByVal L_ヘルプ As String, ByVal L_Left As Long, ByVal L_Top As Long)

        Try
            L_Object_lblヘルプ.Text = L_ヘルプ

        Catch ex As Exception
            GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Me.Name & " ヘルプ表示", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try
    End Sub
    Private Sub ヘルプ位置(ByVal L_Object_lblヘルプ As Label, ByVal L_ヘルプ As String, ByVal L_Left As Long, ByVal L_Top As Long)
        Dim i As Long
        Dim L_ADD_Left As Long
        Dim L_ADD_Top As Long

        Try
            i = 15

            ' Places the label, then pulls it back inside the form. When the right edge plus 10
            ' passes Me.Width, it moves left by the overhang plus 15; otherwise it moves left by
            ' 1. For example, with Me.Width 800, Left 700 and Width 200, 800 < 910, so the shift
            ' is 700+200-800+15 = 115 and Left becomes 585.
            L_Object_lblヘルプ.Left = L_Left
            L_Object_lblヘルプ.Top = L_Top
            L_ADD_Left = 1
            L_ADD_Top = 1
            If Me.Width < L_Object_lblヘルプ.Left + L_Object_lblヘルプ.Width + 10 Then
                L_ADD_Left = L_Object_lblヘルプ.Left + L_Object_lblヘルプ.Width - Me.Width + i
            End If
            If Me.Height < L_Object_lblヘルプ.Top + L_Object_lblヘルプ.Height + 10 Then
                L_ADD_Top = L_Object_lblヘルプ.Top + L_Object_lblヘルプ.Height - Me.Height + i
            End If
            ' A shift that would put the label at or beyond the left or top edge pins it at 1
            ' instead, so a label wider than the form is cut off on the right rather than placed
            ' off screen.
            If L_Object_lblヘルプ.Left - L_ADD_Left <= 0 Then
                L_Object_lblヘルプ.Left = 1
            Else
                L_Object_lblヘルプ.Left = CInt(L_Object_lblヘルプ.Left - L_ADD_Left)
            End If
            If L_Object_lblヘルプ.Top - L_ADD_Top <= 0 Then
                L_Object_lblヘルプ.Top = 1
            Else
                L_Object_lblヘルプ.Top = CInt(L_Object_lblヘルプ.Top - L_ADD_Top)
            End If

        Catch ex As Exception
            GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Me.Name & " ヘルプ位置", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try
    End Sub


    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            ' Each tick adds 100, and label n is revealed once the count passes 100, 500, 1000 and
            ' so on up to 4500, provided its text sorts above a single space. With G_Time at 5000,
            ' label 1 appears on the second tick and label 10 at 4600.
            WK_TimeCount = WK_TimeCount + 100
            Select Case True
                ' When continuous display is checked, nothing is hidden once G_Time is passed, and
                ' the later Select blocks also stop revealing labels, so whatever is showing
                ' stays. When it is unchecked, every label is cleared and the counter returns to
                ' 0; the texts are now empty, so no label comes back on later ticks.
                Case Chk操作順連続表示.Checked = True
                Case WK_TimeCount > G_Time
                    ヘルプ非表示()
                Case Else
            End Select
            Select Case True
                Case WK_TimeCount > G_Time
                Case lblヘルプ01.Text > " " And WK_TimeCount > 100
                    lblヘルプ01.Visible = True
                Case Else
            End Select
            Select Case True
                Case WK_TimeCount > G_Time
                Case lblヘルプ02.Text > " " And WK_TimeCount > 500
                    lblヘルプ02.Visible = True
                Case Else
            End Select
            Select Case True
                Case WK_TimeCount > G_Time
                Case lblヘルプ03.Text > " " And WK_TimeCount > 1000
                    lblヘルプ03.Visible = True
                Case Else
            End Select
            Select Case True
                Case WK_TimeCount > G_Time
                Case lblヘルプ04.Text > " " And WK_TimeCount > 1500
                    lblヘルプ04.Visible = True
                Case Else
            End Select
            Select Case True
                Case WK_TimeCount > G_Time
                Case lblヘルプ05.Text > " " And WK_TimeCount > 2000
                    lblヘルプ05.Visible = True
                Case Else
            End Select
            Select Case True
                Case WK_TimeCount > G_Time
                Case lblヘルプ06.Text > " " And WK_TimeCount > 2500
                    lblヘルプ06.Visible = True
                Case Else
            End Select
            Select Case True
                Case WK_TimeCount > G_Time
                Case lblヘルプ07.Text > " " And WK_TimeCount > 3000
                    lblヘルプ07.Visible = True
                Case Else
            End Select
            Select Case True
                Case WK_TimeCount > G_Time
                Case lblヘルプ08.Text > " " And WK_TimeCount > 3500
                    lblヘルプ08.Visible = True
                Case Else
            End Select
            Select Case True
                Case WK_TimeCount > G_Time
                Case lblヘルプ09.Text > " " And WK_TimeCount > 4000
                    lblヘルプ09.Visible = True
                Case Else
            End Select
            Select Case True
                Case WK_TimeCount > G_Time
                Case lblヘルプ10.Text > " " And WK_TimeCount > 4500
                    lblヘルプ10.Visible = True
                Case Else
            End Select

        Catch ex As Exception
            GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Me.Name & " Timer1_Tick", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try

    End Sub

    Private Sub カラー_初期設定()
        Try
            ' Resets the pan-window checkbox and the two frames to the global default background
            ' colour; 操作順表示処理 runs this before the help labels are cleared.
            Chkパンウインドウ.BackColor = G_デフォルトカラー_BackColor
            Frame表示モード.BackColor = G_デフォルトカラー_BackColor
            Frame表示.BackColor = G_デフォルトカラー_BackColor

        Catch ex As Exception
            GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Me.Name & " カラー_初期設定", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub Chk操作順連続表示_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk操作順連続表示.CheckedChanged
        Try
            ' Checking the box rebuilds and restarts the help, and Timer1 then keeps it on screen
            ' past G_Time; unchecking it only clears and hides all help labels.
            If Chk操作順連続表示.Checked = True Then
                '操作順の表示処理
                操作順表示処理(True, "")
            Else
                Call 操作順表示処理(False, "")
            End If

        Catch ex As Exception
            GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Me.Name & " Chk操作順連続表示_CheckedChanged", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try
    End Sub

End Class
