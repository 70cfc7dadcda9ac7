' Handles the edit form's image adjustments: cropping to a drawn rectangle, rotating by the angle
' typed in 角度, stepping that angle, adjusting brightness or contrast from two scroll bars, and
' handing both image controls to the paint form. Button handlers set 角度 or the selection rectangle
' and then call 更新_RTN, 切り取り処理 or Chk角度ポイント_設定. The worker routines signal a change by setting
' SW_更新 to "ON", and they report failures through GS_ERRMSG or a message box instead of raising
' exceptions. State is shared through globals: the last successful crop rectangle in
' G_RectTop..G_RectBottom, a working copy in G_W_Rect*, the last angle in G_角度, and the scroll
' values in G_Scroll_Color_Value_0 and _4. B_範囲前回_Click reads these back to replay the previous
' edit. ImageKit effect calls return 0 on failure, and routines that call an effect stop at that
' point.
Imports IMAGEKIT7Lib

Partial Public Class fm_Edit
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Margin in inches: 5 mm divided by 25.4 mm per inch, about 0.197; 範囲 multiplies it by a
    ''' resolution to get the margin in pixels.
    ''' </summary>
    Private Const W_余白 As Double = 5 / 25.4 '余白（５ｍｍ）

    ''' <summary>
    ''' Hands both image controls to the paint form through globals and records whether ImageKit1
    ''' holds no image, then opens the paint form. Nothing happens if the duplicate-open check
    ''' returns "ERR".
    ''' </summary>
    Private Sub B_ペイント_Click(ByVal sender As System.Object, _
     ByVal e As System.EventArgs) Handles B_ペイント.Click
        Try

            If GF_画面状況_チェック_２重起動("fm_Paint_Edit") = "ERR" Then Exit Sub

            '******************************************************************
            'ペイント画面に渡す画像を準備
            '******************************************************************
            Call GS_画像コピー_Disp7(ImageKit1, ImageKit2)
            '******************************************************************
            G_Form_ImageKit_Paint = ImageKit1
            G_Form_ImageKit_Paint2 = ImageKit2
            ' A handle of 0 means no image is loaded; the paint form then receives G_空画像表示 =
            ' "空画像表示", otherwise an empty string.
            If ImageKit1.ImageHandle = 0 Then
                G_空画像表示 = "空画像表示"
            Else
                G_空画像表示 = ""
            End If
            '******************************************************************
            ヘルプ非表示()
            Call GS_画面OPEN(Me, "fm_Paint_Edit")
            '------------------------------------------------------------------
        Catch ex As System.Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_ペイント_Click", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
    ''' <summary>
    ''' Resets the typed angle to 0 and reapplies the edit through 更新_RTN, hiding the start and end
    ''' labels first. B_90 and B_90M follow the same sequence with a ±90 step.
    ''' </summary>
    Private Sub B_角度リセット_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_角度リセット.Click
        Try
            Llbl_Start.Visible = False
            Llbl_End.Visible = False
            角度.Text = 0
            更新_RTN()
            Call Chk角度ポイント_設定()
        Catch ex As System.Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_角度リセット_Click", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
    ''' <summary>
    ''' Adds 90 to the current angle through 角度_セット, which wraps at ±360: 300 becomes 390 and is
    ''' stored as 30. A non-numeric 角度.Text fails the conversion to Double here and lands in this
    ''' handler's Catch.
    ''' </summary>
    Private Sub B_90_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_90.Click
        Try
            Llbl_Start.Visible = False
            Llbl_End.Visible = False
            角度.Text = 角度_セット(角度.Text, 90)
            更新_RTN()
            Call Chk角度ポイント_設定()
        Catch ex As System.Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_90_Click", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
    ''' <summary>
    ''' Subtracts 90 the same way: -300 gives -390, stored as -30, and 0 gives -90 rather than 270,
    ''' since negative angles are kept.
    ''' </summary>
    Private Sub B_90M_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_90M.Click
        Try
            Llbl_Start.Visible = False
            Llbl_End.Visible = False
            角度.Text = 角度_セット(角度.Text, -90)
            更新_RTN()
            Call Chk角度ポイント_設定()
        Catch ex As System.Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_90M_Click", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
    ''' <summary>
    ''' Replays the previous edit: the rectangle saved by the last successful 切り取り処理 is put back and
    ''' cropped again, then the saved angle and both scroll values are restored before 更新_RTN.
    ''' RESET_RTN runs first, so the control's rectangle is cleared and redrawn before the saved one
    ''' is set.
    ''' </summary>
    Private Sub B_範囲前回_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_前回.Click
        Try
            Call RESET_RTN()
            ImageKit1.RectTop = G_RectTop
            ImageKit1.RectLeft = G_RectLeft
            ImageKit1.RectRight = G_RectRight
            ImageKit1.RectBottom = G_RectBottom
            '------------------------------------------------------------------------------------
            Call 切り取り処理()
            角度.Text = G_角度
            _Scroll_Color_0.Value = G_Scroll_Color_Value_0
            _Scroll_Color_4.Value = G_Scroll_Color_Value_4
            更新_RTN()
        Catch ex As System.Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_範囲01_Click", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
    ''' <summary>
    ''' Calls GS_画像コピー_Disp7 with both controls and sets the angle to 0; the second assignment
    ''' re-asserts 0 after Chk角度ポイント_設定 has run.
    ''' </summary>
    Private Sub B_更新_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_更新.Click
        Try
            Call GS_画像コピー_Disp7(ImageKit1, ImageKit2)
            Llbl_Start.Visible = False
            Llbl_End.Visible = False
            角度.Text = 0
            Call Chk角度ポイント_設定()
            角度.Text = 0
        Catch ex As System.Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_更新_Click", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
    ''' <summary>
    ''' Crops to the rectangle drawn on ImageKit1 by selecting it as a four-point polygon. An
    ''' all-zero rectangle counts as no selection (RESET_RTN produces exactly that) and only shows a
    ''' message.
    ''' </summary>
    Private Sub 切り取り処理()
        Dim i_i As Object

        Try
            If ImageKit1.ImageHandle = 0 Then Exit Sub
            If ImageKit1.RectTop = 0 And ImageKit1.RectLeft = 0 And ImageKit1.RectRight = 0 And ImageKit1.RectBottom = 0 Then
                Call GS_ERRMSG("B_切り取り_Click", "切り取る範囲をマウスで指定して下さい。")
                Exit Sub
            End If

            ' The rectangle is first copied to the working G_W_ globals; the G_Rect globals, which
            ' B_範囲前回_Click replays, change only after SelectImage succeeds.
            G_W_RectTop = ImageKit1.RectTop
            G_W_RectLeft = ImageKit1.RectLeft
            G_W_RectRight = ImageKit1.RectRight
            G_W_RectBottom = ImageKit1.RectBottom

            ' Drops any previous mask and chooses polygon mode, so the selection comes from the
            ' corner list below and not from a mask.
            ImageKit1.Effect.MaskImageHandle = 0
            i_i = 1
            ImageKit1.Effect.InOut = CType(-1, InOutSelectModeConstants)
            ImageKit1.Effect.SelectMode = AreaSelectModeConstants.ikEffectPolygon

            ' Corners go in the order left-top, left-bottom, right-bottom, right-top; the first
            ' element of each array is passed along with the count 4.
            Points = 4
            Ix(0) = G_W_RectLeft : Iy(0) = G_W_RectTop
            Ix(1) = G_W_RectLeft : Iy(1) = G_W_RectBottom
            Ix(2) = G_W_RectRight : Iy(2) = G_W_RectBottom
            Ix(3) = G_W_RectRight : Iy(3) = G_W_RectTop
            Ret = ImageKit1.Effect.SelectImage(Ix(0), Iy(0), Points, 255, 255, 255)
            ' On failure the routine leaves here with the working globals and the drawn rectangle
            ' still set, and the saved rectangle unchanged.
            If Ret = 0 Then Exit Sub
            Points = 0

            G_RectTop = G_W_RectTop
            G_RectLeft = G_W_RectLeft
            G_RectRight = G_W_RectRight
            G_RectBottom = G_W_RectBottom

            ' Working and control rectangles are zeroed, so a later crop without a new drag is
            ' rejected by the all-zero check above.
            G_W_RectLeft = 0
            G_W_RectTop = 0
            G_W_RectRight = 0
            G_W_RectBottom = 0
            ImageKit1.RectLeft = 0
            ImageKit1.RectTop = 0
            ImageKit1.RectRight = 0
            ImageKit1.RectBottom = 0

            Call GS_画像コピー_Disp7(ImageKit1, ImageKit2)
            Call DISP_表示(_Option1_0, ImageKit1)


        Catch ex As System.Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " 切り取り処理", _
                                        MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
    ''' <summary>
    ''' A checked radio button shows the image scaled to the control; otherwise it is shown at
    ''' actual size with scroll bars turned on. The control is late-bound as Object, and the chosen
    ''' mode is also left in the shared ShowMode.
    ''' </summary>
    Private Sub DISP_表示(ByVal L_Option1_0 As System.Windows.Forms.RadioButton,
                          ByVal L_Object_ImageKit As Object)
        Try
            If L_Option1_0.Checked Then
                ShowMode = DispModeConstants.ikScale
            Else
                ShowMode = DispModeConstants.ikActualSize
                L_Object_ImageKit.ScrollBar = True
            End If
            L_Object_ImageKit.Display(ShowMode)

        Catch ex As System.Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "DISP_表示",
                                        MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
    ''' <summary>
    ''' Adds the adjustment to the angle and wraps the sum back inside ±360: 350 + 0.1 stays 350.1,
    ''' and 270 + 90 = 360 becomes 0. If either argument is 360 or more, or -360 or less, a message
    ''' is shown and nothing is assigned, so the function returns the Double default 0 and callers
    ''' write 0 into 角度.
    ''' </summary>
    Private Function 角度_セット(ByVal L_角度 As Double, _
                                 ByVal L_角度調整 As Double) As Double
        Try
            Select Case True
                Case 360 <= L_角度調整      '360°変更
                    Call GS_ERRMSG("角度_セット", "角度に間違いがあります。")
                Case -360 >= L_角度調整     '-360°変更
                    Call GS_ERRMSG("角度_セット", "角度に間違いがあります。")
                Case 360 <= L_角度          '360°変更
                    Call GS_ERRMSG("角度_セット", "角度に間違いがあります。")
                Case -360 >= L_角度         '-360°変更
                    Call GS_ERRMSG("角度_セット", "角度に間違いがあります。")
                Case Else
                    角度_セット = L_角度 + L_角度調整
                    If 角度_セット >= 360 Then 角度_セット -= 360
                    If 角度_セット <= -360 Then 角度_セット += 360
            End Select
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "角度_セット",
                                        MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Function
    ''' <summary>
    ''' Steps the angle up by 0.1 without rotating the image, but only after the text passes
    ''' IsNumeric.
    ''' </summary>
    Private Sub 左へ傾ける()
        Try
            Select Case True
                Case Not IsNumeric(角度.Text) '数字チェック
                    角度.BackColor = Color.Orange
                    Call GS_ERRMSG("B_左へ傾ける_Click", "数字を入力してください。")
                    Exit Sub
                Case IsDBNull(角度.Text) '数字チェック
                    角度.BackColor = Color.Orange
                    Call GS_ERRMSG("B_左へ傾ける_Click", "角度を入力してください。")
                    Exit Sub
            End Select
            角度.Text = 角度_セット(角度.Text, 0.1)

            Select Case True
                Case 角度.Text < -360 '-360より下
                    Call GS_ERRMSG("回転_RTN", "-360以上を入力してください。")
                Case 角度.Text > 360 '360より上
                    角度.BackColor = Color.Orange
                    Call GS_ERRMSG("回転_RTN", "360以下を入力してください。")
                Case 角度.Text = 0 '0の時
            End Select

        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_左へ傾ける",
                                        MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
    ''' <summary>
    ''' Mirrors 左へ傾ける with a step of -0.1, so 0 becomes -0.1 rather than 359.9.
    ''' </summary>
    Private Sub 右へ傾ける()
        Try
            Select Case True
                Case Not IsNumeric(角度.Text) '数字チェック
                    角度.BackColor = Color.Orange
                    Call GS_ERRMSG("B_左へ傾ける_Click", "数字を入力してください。")
                    Exit Sub
                Case IsDBNull(角度.Text) '数字チェック
                    角度.BackColor = Color.Orange
                    Call GS_ERRMSG("B_左へ傾ける_Click", "角度を入力してください。")
                    Exit Sub
            End Select
            角度.Text = 角度_セット(角度.Text, -0.1)

            Select Case True
                Case 角度.Text < -360 '-360より下
                    Call GS_ERRMSG("回転_RTN", "-360以上を入力してください。")
                Case 角度.Text > 360 '360より上
                    角度.BackColor = Color.Orange
                    Call GS_ERRMSG("回転_RTN", "360以下を入力してください。")
                Case 角度.Text = 0 '0の時

            End Select
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_右へ傾ける",
                                        MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
    ''' <summary>
    ''' Converts the tilt to an Integer scaled by 100, so 12.34 gives 1234, and accepts -36000 to
    ''' 36000, that is ±360. An accepted value only sets SW_更新 to "ON", and nothing happens when no
    ''' image is loaded.
    ''' </summary>
    Private Sub 傾き_RTN(ByVal L_傾き As Double)
        Dim i_傾き As Integer
        Try
            If ImageKit1.ImageHandle = 0 Then Exit Sub
            i_傾き = L_傾き * 100

            Select Case True
                Case i_傾き < -36000 '-360より下
                    Call GS_ERRMSG("回転_RTN", "-360以上を入力してください。")
                Case i_傾き > 36000 '360より上
                    Call GS_ERRMSG("回転_RTN", "360以下を入力してください。")
                Case Else
                    SW_更新 = "ON"
            End Select


        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_傾き_RTN",
                                        MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
    ''' <summary>
    ''' Rotates ImageKit1 by the typed angle. Select Case True tests its cases in order and stops at
    ''' the first match, so the numeric comparisons are reached only after IsNumeric has passed. An
    ''' angle of exactly 0 leaves both the image and G_角度 untouched.
    ''' </summary>
    Private Sub 回転_RTN()
        Dim i_傾き As Integer
        Dim XX As Object
        Try
            角度.BackColor = Color.White
            If ImageKit1.ImageHandle = 0 Then Exit Sub

            Select Case True
                Case Not IsNumeric(角度.Text) '数字チェック
                    角度.BackColor = Color.Orange
                    Call GS_ERRMSG("回転_RTN", "数字を入力してください。")
                Case IsDBNull(角度.Text) '数字チェック
                    角度.BackColor = Color.Orange
                    Call GS_ERRMSG("回転_RTN", "角度を入力してください。")
                Case 角度.Text < -360 '-360より下
                    角度.BackColor = Color.Orange
                    Call GS_ERRMSG("回転_RTN", "-360以上を入力してください。")
                Case 角度.Text > 360 '360より上
                    角度.BackColor = Color.Orange
                    Call GS_ERRMSG("回転_RTN", "360以下を入力してください。")
                Case 角度.Text = 0 '0の時
                    Exit Sub
                Case Else
                    ' The angle goes to Rotation scaled by 100 as an Integer, so 12.5 becomes
                    ' 1250. G_角度 keeps the text for B_範囲前回_Click even if the rotation then fails.
                    i_傾き = 角度.Text * 100
                    G_角度 = 角度.Text
                    XX = 1
                    Ret = ImageKit1.Effect.Rotation(i_傾き, 0, 0, True, 255, 255, 255)
                    If Ret = 0 Then Exit Sub
                    SW_更新 = "ON"
            End Select

        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_回転_RTN",
                                        MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
    ''' <summary>
    ''' Applies the scroll bar with the given index to the whole image, using ikEffectAll in place
    ''' of any crop polygon, and sets SW_更新 when the effect succeeds. Index 0 drives RGBLevel with
    ''' the same value for all three channels; index 4 drives the contrast curve.
    ''' </summary>
    Private Sub Scroll_Color_RTN(ByRef Index As Short)
        Try
            ImageKit1.Effect.SelectMode = AreaSelectModeConstants.ikEffectAll
            Select Case Index
                Case 0

                    ' A value of 0 is stored and skipped without running the effect or setting
                    ' SW_更新.
                    If _Scroll_Color_0.Value = 0 Then
                        G_Scroll_Color_Value_0 = 0
                        Exit Sub
                    Else
                        Ret = ImageKit1.Effect.RGBLevel(0, 0, 1000, _Scroll_Color_0.Value, _Scroll_Color_0.Value, _Scroll_Color_0.Value)
                        G_Scroll_Color_Value_0 = _Scroll_Color_0.Value
                        If Ret = 0 Then Exit Sub
                    End If

                Case 4

                    ' The helper returns "OK" or "ERR" rather than a library code, so Ret is set
                    ' to -1 or 0 to feed the shared check below.
                    If コントラスト_色反転_処理("コントラスト", _Scroll_Color_4.Value) = "OK" Then
                        G_Scroll_Color_Value_4 = _Scroll_Color_4.Value
                        Ret = -1
                    Else
                        Ret = 0
                    End If

            End Select
            If Ret = 0 Then Exit Sub
            SW_更新 = "ON"
        Catch ex As System.Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "Scroll_Color_RTN", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
    ''' <summary>
    ''' Builds a five-point curve of base→target levels and applies it to all three channels with
    ''' RGBSpline, returning "OK" only if that call succeeds. For "色反転" the curve runs from 0→255
    ''' through 128→128 to 255→0. For "コントラスト" the ends and the midpoint stay fixed and L_Value sets
    ''' the 64 and 192 points: 64 gives an identity curve, and 96 maps 64→96 and 192→224.
    ''' </summary>
    Private Function コントラスト_色反転_処理(ByRef L_処理 As String, ByRef L_Value As Integer) As String
        Dim i_Ret As Integer
        Dim i_Base() As Integer
        Dim i_Target() As Integer

        Try
            ' ReDim to 4 gives indexes 0 to 4, the five points passed below with a count of 5.
            ReDim i_Base(4)
            ReDim i_Target(4)

            コントラスト_色反転_処理 = "ERR"

            Select Case True
                Case ImageKit1.ImageHandle = 0
                    Exit Function
                Case L_処理 = "色反転" '色反転
                    i_Base(0) = 0 : i_Target(0) = 255
                    i_Base(1) = 64 : i_Target(1) = 192
                    i_Base(2) = 128 : i_Target(2) = 128
                    i_Base(3) = 192 : i_Target(3) = 64
                    i_Base(4) = 255 : i_Target(4) = 0
                Case L_処理 = "コントラスト" 'コントラスト
                    i_Base(0) = 0 : i_Target(0) = 0
                    i_Base(1) = 64 : i_Target(1) = L_Value
                    i_Base(2) = 128 : i_Target(2) = 128
                    i_Base(3) = 192 : i_Target(3) = 128 + L_Value
                    i_Base(4) = 255 : i_Target(4) = 255
            End Select

            i_Ret = ImageKit1.Effect.RGBSpline(0, 0, 0, i_Base(0), i_Target(0), 5, True, True, True)
            If i_Ret = 0 Then Exit Function

            コントラスト_色反転_処理 = "OK"
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "コントラスト_色反転_処理", _
                                        MessageBoxButtons.OK, MessageBoxIcon.Warning)
            コントラスト_色反転_処理 = "ERR"
        End Try
    End Function
    ''' <summary>
    ''' Clears the rectangle on ImageKit1 to all zeros, which 切り取り処理 treats as no selection. It then
    ''' refreshes the display and re-enables rectangle drawing for the next drag.
    ''' </summary>
    Private Sub RESET_RTN()
        '======================================================================================
        Try
            ImageKit1.RectLeft = 0
            ImageKit1.RectTop = 0
            ImageKit1.RectRight = 0
            ImageKit1.RectBottom = 0
            ImageKit1.Refresh()
            Points = 0
            ImageKit1.RectDraw = True
        Catch ex As System.Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "RESET_RTN", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
    ''' <summary>
    ''' Sets a rectangle inset by 5 mm on every side, converting the margin to pixels with the given
    ''' resolution. At 300 the inset is 300 × 0.197, about 59, so a 2480-wide image gets a left edge
    ''' near 59 and a right edge near 2421. Only the working G_W_ globals are updated; the saved
    ''' G_Rect values change only when 切り取り処理 succeeds.
    ''' </summary>
    Private Sub 範囲(ByVal L_解像度 As Integer)
        Try
            Call RESET_RTN()
            ImageKit1.RectTop = L_解像度 * W_余白
            ImageKit1.RectLeft = L_解像度 * W_余白
            ImageKit1.RectRight = ImageKit1.ImageWidth - (L_解像度 * W_余白)
            ImageKit1.RectBottom = ImageKit1.ImageHeight - (L_解像度 * W_余白)

            G_W_RectTop = ImageKit1.RectTop
            G_W_RectLeft = ImageKit1.RectLeft
            G_W_RectRight = ImageKit1.RectRight
            G_W_RectBottom = ImageKit1.RectBottom
            '------------------------------------------------------------------------------------
        Catch ex As System.Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "範囲", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
End Class
