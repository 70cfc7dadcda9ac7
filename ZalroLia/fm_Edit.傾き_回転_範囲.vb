Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Imports System.IO

Imports WMPLib
Imports System.Drawing.Color
Imports IMAGEKIT7Lib

Partial Public Class fm_Edit
	Inherits System.Windows.Forms.Form
	'************************************************************************************
	' 印刷物台帳管理システム　イメージエディター
	'     プログラム名   fm_Edit
	'
	'************************************************************************************

	'フォーム終了
	Private Sub B_中止_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles B_中止.Click
        ' Both flags are set before Close, so they already hold the cancelled state while the form
        ' is closing; if Close throws, the catch runs with the flags still set.
        Try
            
            W_キャンセル = "ON"
            G_画像編集 = "CANCEL"
            Me.Close()
            
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_中止_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            
        End Try
    End Sub

    ''' <summary>
    ''' Every resize refits the image control first and then redraws the operation-order display,
    ''' passing True and an empty string.
    ''' </summary>
    Private Sub fm_Edit_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
        Try
            fm_Edit_Resize_処理()
			操作順表示処理(True, "")

		Catch ex As Exception
			GS_Cursors_Default()
			MessageBox.Show(ex.Message, Me.Name & " fm_Edit_Resize", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
			
		End Try
	End Sub
	Private Sub fm_Edit_Resize_処理()
		Try
            
            ' The sizes go through twips so the margins stay at 700 twips below and 400 to the
            ' right. At 96 dpi (15 twips per pixel), a form 800 pixels high with the control at
            ' top 100 gives 12000 − 1500 − 700 = 9800 twips, about 653 pixels.
            ImageKit1.Height = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(Me.Height) - VB6.PixelsToTwipsY(ImageKit1.Top) - 700)
			ImageKit1.Width = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Me.Width) - VB6.PixelsToTwipsX(ImageKit1.Left) - 400)
            ' The angle box goes back to 0 only when both angle point labels were showing. Either
            ' way, both labels are hidden afterwards.
            If Llbl_Start.Visible = True And Llbl_End.Visible = True Then
                角度.Text = 0
            End If
            Llbl_Start.Visible = False
            Llbl_End.Visible = False

		Catch ex As Exception 
			GS_Cursors_Default()
			MessageBox.Show(ex.Message,Me.Name & " fm_Edit_Resize_処理", MessageBoxButtons.OK, MessageBoxIcon.Exclamation) 
			
		End Try
	End Sub
	''' <summary>2010/03/16 ドラックアンドドロップ='''''
	''' </summary>
	Private Sub ImageKit1_GetDragDropFileName(ByVal sender As Object, ByVal e As AxIMAGEKIT7Lib._IImageKitEvents_GetDragDropFileNameEvent) Handles ImageKit1.GetDragDropFileName
		Try
			Dim ImageType As Boolean
			
			' Any earlier image is freed and its handle zeroed before the dropped file is loaded
			' into the same control.
			If ImageKit1.ImageHandle <> 0 Then
				ImageKit1.FreeMemory(0)
				ImageKit1.ImageHandle = 0
			End If
			'ファイルの読込
			ImageKit1.File.FileName = e.fileName 'ファイル名の設定
			' Only the page that the event reports is loaded from the dropped file.
			ImageKit1.File.LoadPage = e.page
			ImageKit1.File.LoadFile(LoadFileConstants.ikLoad)
			
			' A false result counts as an unreadable file: the error is shown and nothing is
			' displayed. Otherwise the image is drawn in the current ShowMode.
			ImageType = ImageKit1.GetImageType()
			If Not ImageType Then
				GS_ERRMSG("ImageKit1_GetDragDropFileName", "画像ファイル読込エラー")
				Exit Sub
			End If
			ImageKit1.Display(ShowMode)
		Catch ex As Exception 
			GS_Cursors_Default()
			MessageBox.Show(ex.Message,Me.Name & " ImageKit1_GetDragDropFileName", MessageBoxButtons.OK, MessageBoxIcon.Exclamation) 
			
		End Try
	End Sub
    Private Sub ImageKit1_KeyUpEvent(ByVal sender As System.Object, ByVal e As AxIMAGEKIT7Lib._IImageKitEvents_KeyUpEvent) Handles ImageKit1.KeyUpEvent
        Try
            ' Key releases on the image control are passed to the shared effect routine, together
            ' with both controls and the "KeyUp" tag.
            GS_画像コピー_Effect7(ImageKit1, ImageKit2, "KeyUp") '操作キー
        Catch ex As Exception
			GS_Cursors_Default()
			MessageBox.Show(ex.Message,Me.Name & " ImageKit1_KeyUpEvent", MessageBoxButtons.OK, MessageBoxIcon.Exclamation) 
			
		End Try
	End Sub
	
	
	Private Sub Option1_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option1_0.CheckedChanged
        Try
            Dim Index As Integer
            ' CheckedChanged fires for the button that loses the check as well as the one that
            ' gains it. Testing the sender lets only the newly checked button redisplay, with
            ' Option1_0 giving ikScale and Option1_2 giving ikActualSize.
            If eventSender.Checked Then
                Index = 0
                Select Case True
                    Case Option1_0.Checked
                        Index = 0
                    Case Option1_2.Checked
                        Index = 2
                End Select
                If Index = 0 Then ShowMode = DispModeConstants.ikScale
                If Index = 1 Then ShowMode = DispModeConstants.ikStretch
                If Index = 2 Then ShowMode = DispModeConstants.ikActualSize
                ImageKit1.Display(ShowMode)
            End If
        Catch ex As Exception
			GS_Cursors_Default()
			MessageBox.Show(ex.Message,Me.Name & " Option1_0_CheckedChanged", MessageBoxButtons.OK, MessageBoxIcon.Exclamation) 
			
		End Try
	End Sub
	
	Private Sub Option1_2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option1_2.CheckedChanged
        Try
            Dim Index As Integer
            ' The mapping is the same as in the Option1_0 handler, so either event gives the same
            ' ShowMode for the same checked button.
            If eventSender.Checked Then
                Select Case True
                    Case Option1_0.Checked
                        Index = 0
                    Case Option1_2.Checked
                        Index = 2
                End Select
                If Index = 0 Then ShowMode = DispModeConstants.ikScale
                If Index = 1 Then ShowMode = DispModeConstants.ikStretch
                If Index = 2 Then ShowMode = DispModeConstants.ikActualSize
                ImageKit1.Display(ShowMode)
            End If
        Catch ex As Exception
			GS_Cursors_Default()
			MessageBox.Show(ex.Message,Me.Name & " Option1_2_CheckedChanged", MessageBoxButtons.OK, MessageBoxIcon.Exclamation) 
			
		End Try
    End Sub

    ''' <summary>グリッドスペースの設定。KeyUpイベントで判定
    ''' グリッドスペースの設定
    ''' </summary>
    Private Sub Text3_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Text3.KeyUp
        Try
            Dim KeyCode As Short = eventArgs.KeyCode
            Dim Shift As Short = eventArgs.KeyData \ &H10000

            ' An empty box is set to 1 before CDbl, which would throw on empty text. Any other
            ' non-numeric text still throws and ends in the catch.
            If Text3.Text = "" Then Text3.Text = 1
            ' Grid spacing and type are applied only while Check5 is checked. Otherwise the grid
            ' is hidden, whatever the box holds.
            If Check5.CheckState = System.Windows.Forms.CheckState.Checked Then
                ImageKit1.GridSpace = CDbl(Text3.Text)
                ImageKit1.Grid = Coordinate 'グリッドの種類を設定
            Else
                ImageKit1.Grid = UnitConstants.ikNone 'グリッド非表示
            End If

        Catch ex As Exception
			GS_Cursors_Default()
			MessageBox.Show(ex.Message,Me.Name & " Text3_KeyUp", MessageBoxButtons.OK, MessageBoxIcon.Exclamation) 
			
		End Try
    End Sub
    Private Sub B_スキャナー選択_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_スキャナー選択.Click
        Try
            スキャナー抽出() '起動ｽｷｬﾅｰの選択
        Catch ex As Exception
			GS_Cursors_Default()
			MessageBox.Show(ex.Message,Me.Name & " B_スキャナー選択_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation) 
			
		End Try
	End Sub
	Private Sub スキャナー抽出()
		Try
			Dim DsNameTmp As String
			Dim DsNames As String
			Dim DsName As String
			Dim PI As Short
			Dim i As Short
			Dim 存在 As Boolean
			
			' The wait cursor is shown only around the device listing call.
			Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
			存在 = ImageKit1.Scan.List()
			Me.Cursor = System.Windows.Forms.Cursors.Default

            DsNames = ImageKit1.Scan.DsNameList '利用可能な全てのスキャナー名をコンボへ
            ' When nothing is found or the name list is empty, the combo keeps its existing items
            ' and the selected device is left unchanged.
            If 存在 = False Or Len(DsNames) = 0 Then
                Exit Sub
            End If
            Combo1.Items.Clear()

            ' The first name becomes the selected text and is not added to the list. Tracing
            ' "A,B,C," gives the text A and the items B and C.
            PI = InStr(DsNames, ",") '最初の１つを印刷名
            If PI <= 1 Then
                DsNameTmp = ""
            Else
                DsNameTmp = VB.Left(DsNames, PI - 1)
                DsNames = Mid(DsNames, PI + 1)
            End If
            i = 0
            Do While True
                PI = InStr(DsNames, ",")
                ' The loop stops at the first remaining part without a comma, or at an empty name,
                ' so a name is added only when a comma follows it. "A,B" leaves the list empty,
                ' with the text A.
                If PI <= 1 Then
                    Exit Do
                End If
                DsName = VB.Left(DsNames, PI - 1)
                DsNames = Mid(DsNames, PI + 1)
                VB6.SetItemString(Combo1, i, DsName)
                i = i + 1
            Loop

            ' The device that is selected is whatever the combo text holds, trimmed.
            Combo1.Text = DsNameTmp
            ImageKit1.Scan.DsName = Trim(Combo1.Text) 'スキャナー選択
        Catch ex As Exception
			GS_Cursors_Default()
			MessageBox.Show(ex.Message,Me.Name & " スキャナー抽出", MessageBoxButtons.OK, MessageBoxIcon.Exclamation) 
			
		End Try
	End Sub
	Private Sub Paint_ini_Write()
        '**************************************************
        Dim TW As StreamWriter
        Try
            ' The file in the startup folder is overwritten with a single line holding the combo
            ' text.
            TW = New StreamWriter(Application.StartupPath & "\fm_Edit.ini")
            TW.WriteLine(Combo1.Text)
            TW.Close()
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " Paint_ini_Write", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    Private Sub Paint_ini_Read()
        Dim i As Integer
        Dim TR As StreamReader
        Dim INI_W As String

        Try

            'ファイルのチェック
            If GF_ファイル_チェック7((Application.StartupPath & "\fm_Edit.ini")) = "ERR" Then
                Combo1.Text = ""
                Exit Sub
            End If
            TR = New StreamReader(Application.StartupPath & "\fm_Edit.ini")
            ' Only the first line of the file is used, as the saved device name.
            INI_W = TR.ReadLine

            W_DsName = INI_W
            Combo1.Text = ""

            ' Setting i to Count ends the loop at once. The search stops at an empty saved name,
            ' at the first empty item, or at the first exact match, and only the match sets the
            ' combo text.
            For i = 0 To Combo1.Items.Count - 1
                Select Case True
                    Case W_DsName = ""
                        i = Combo1.Items.Count
                    Case Combo1.Items(i) = ""
                        i = Combo1.Items.Count
                    Case Combo1.Items(i) = W_DsName
                        Combo1.Text = W_DsName
                        i = Combo1.Items.Count
                    Case Else
                End Select
            Next i
            TR.Close()

            System.Console.ReadLine()
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " Paint_ini_Read", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    '
    '******************************************************
    Private Sub B_説明_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_説明.Click
        GS_説明画面起動(Me, B_説明)
    End Sub
    Private Sub _Scroll_Color_0_Scroll(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ScrollEventArgs) Handles _Scroll_Color_0.Scroll
        Try
            Dim Index As Short = 0
            ' Only EndScroll runs the update, so the positions passed while dragging do not each
            ' rebuild the image.
            Select Case eventArgs.Type
                Case System.Windows.Forms.ScrollEventType.EndScroll
                    Scroll_Color_Change(Index, eventArgs.NewValue)
            End Select

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " _Scroll_Color_0_Scroll", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try
    End Sub
    Private Sub _Scroll_Color_4_Scroll(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ScrollEventArgs) Handles _Scroll_Color_4.Scroll
        Try
            Dim Index As Short = 4
            Select Case eventArgs.Type
                Case System.Windows.Forms.ScrollEventType.EndScroll
                    Scroll_Color_Change(Index, eventArgs.NewValue)
            End Select

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " _Scroll_Color_4_Scroll", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try
    End Sub
    Private Sub Scroll_Color_Change(ByRef Index As Short, ByVal newScrollValue As Integer)
        ' The full update re-reads both scroll bars from the controls, so brightness and contrast
        ' are applied together on each pass.
        Try
            更新_RTN()

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " Scroll_Color_Change", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try
    End Sub
    '*********************
    '傾き補正
    '*********************
    Private Sub B_左へ傾ける_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_左へ傾ける.Click
        ' The tilt step only changes the angle text. The update then rebuilds from ImageKit2 and
        ' rotates by the whole angle, so three clicks from 0 give one rotation of about 0.3
        ' degrees on the unrotated copy, not three stacked rotations.
        Try
            左へ傾ける()
            更新_RTN()
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_左へ傾ける_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try
    End Sub
    Private Sub B_右へ傾ける_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_右へ傾ける.Click
        ' This follows the same flow as the left tilt, with a step of -0.1 degrees.
        Try
            右へ傾ける()
            更新_RTN()
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_右へ傾ける_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try
    End Sub
    Private Sub DISP_表示()
        Try
            ' Scroll bars are switched on only for actual-size display; scaled display leaves them
            ' as they were.
            If _Option1_0.Checked = True Then
                ShowMode = DispModeConstants.ikScale
            Else
                ShowMode = DispModeConstants.ikActualSize
                ImageKit1.ScrollBar = True
            End If
            ImageKit1.Display(ShowMode)
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " DISP_表示", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try
    End Sub
    Private Sub B_回転_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles B_回転.Click
        Try
            ' The labels are hidden first. The update then rotates ImageKit2's copy by the typed
            ' angle, and the point checkbox is enabled or disabled to match the resulting angle.
            Llbl_Start.Visible = False
            Llbl_End.Visible = False
            更新_RTN()
            Chk角度ポイント_設定()
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_回転_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try
    End Sub
    Private Sub Chk角度ポイント_設定()
        Try
            ' CDbl throws on non-numeric text, so a bad angle reaches the catch and the checkbox
            ' stays as it was. Any non-zero angle disables and unchecks the point checkbox and
            ' hides both labels, so point marking is offered only at angle 0.
            If CDbl(角度.Text) = 0 Then
                Chk角度ポイント.Enabled = True
                Chk角度ポイント.ForeColor = System.Drawing.Color.Black
            Else
                Chk角度ポイント.Enabled = False
                Chk角度ポイント.ForeColor = Color.LightGray
                Chk角度ポイント.Checked = False
                Llbl_Start.Visible = False
                Llbl_End.Visible = False
                Chk角度ポイント.BackColor = System.Drawing.Color.WhiteSmoke
            End If

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " Chk角度ポイント_設定", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub
    Private Sub B_切り取り_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles B_切り取り.Click
        ' A successful crop is copied into ImageKit2, so later updates start from the cropped
        ' image.
        Try
            切り取り処理()

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_切り取り_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try
    End Sub
    Private Sub B_選択範囲クリア_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles B_選択範囲クリア.Click
        Try
            ' Clears the marked rectangle and turns rectangle drawing back on, without touching
            ' the image.
            RESET_RTN()
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_選択範囲クリア_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try
    End Sub
    Private Sub _B_RESET_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _B_RESET_0.Click
        Try
            ' At 0, Scroll_Color_RTN only records the value and applies no brightness change.
            _Scroll_Color_0.Value = 0
            更新_RTN()
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " _B_RESET_0_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try
    End Sub
    Private Sub _B_RESET_4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _B_RESET_4.Click
        Try
            ' A value of 64 gives the identity curve in the contrast routine: the points 0, 64,
            ' 128, 192 (128 + 64) and 255 map to themselves.
            _Scroll_Color_4.Value = 64 '背景除去濃度
            更新_RTN()
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " _B_RESET_4_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try
    End Sub
    '*****************************************************************
    Private Sub B_範囲01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_範囲01.Click
        ' Each range button marks an area with a 5 mm margin at the given resolution: 1200 gives
        ' about 236 pixels, 600 about 118, 300 about 59, 150 about 30 and 75 about 15.
        Try
            範囲(1200)
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_範囲01_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try
    End Sub
    Private Sub B_範囲02_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_範囲02.Click
        Try
            範囲(600)
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_範囲01_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try
    End Sub
    Private Sub B_範囲03_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_範囲03.Click
        Try
            範囲(300)
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_範囲01_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try
    End Sub
    Private Sub B_範囲04_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_範囲04.Click
        Try
            範囲(150)
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_範囲01_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try
    End Sub
    Private Sub B_範囲05_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_範囲05.Click
        Try
            範囲(75)
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_範囲01_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try
    End Sub
    '********************************
    Private Sub 更新_RTN()
        Try
            ' Any value other than "OFF" makes this call only switch the flag to "OFF", so the
            ' first update after the flag is set does nothing else.
            If SW_First_Edit = "OFF" Then
                ShowMode = DispModeConstants.ikScale
                Select Case True
                    Case _Option1_0.Checked
                        ShowMode = DispModeConstants.ikScale
                    Case _Option1_2.Checked
                        ShowMode = DispModeConstants.ikActualSize
                End Select
                ' The image is restored from ImageKit2 first, so rotation and colour are applied
                ' to the committed copy each time rather than piling onto earlier results.
                Img_SET()

                回転_RTN()

                ' Brightness is applied before contrast, and only after the rotation. Each step
                ' that succeeds sets SW_更新.
                Scroll_Color_RTN(0)
                Scroll_Color_RTN(4)
                ' The image is redisplayed only when at least one step set SW_更新. The flag is then
                ' cleared for the next pass.
                If SW_更新 = "ON" Then
                    DISP_表示()
                    Me.Refresh()
                End If
                SW_更新 = "OFF"
            Else
                SW_First_Edit = "OFF"
            End If

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " 更新_RTN", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    Private Sub Img_SET()
        Try
            ' The first argument is the source here, so ImageKit2 is copied into ImageKit1 and
            ' shown at once in the current ShowMode.
            GS_画像コピー_Disp7(ImageKit2, ImageKit1)
            ImageKit1.Display(ShowMode)

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " Img_SET", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try
    End Sub
	
End Class
