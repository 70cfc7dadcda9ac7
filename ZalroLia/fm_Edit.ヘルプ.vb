' Runs a timed, step-by-step operation guide on the edit form. Ten help labels are cleared and
' hidden, filled with instruction text, placed next to the controls they describe, and then
' revealed one after another by a timer. 操作順表示処理 is the entry point: it resets control colours,
' hides any earlier help, and for three operation patterns sets the display time, fills labels 01
' and 02 through ポップアップヘルプ表示 and highlights the controls involved. ポップアップヘルプ表示 picks a label and
' works out its position from a two-character position code, ヘルプ表示 sets its text, and ヘルプ位置 pulls
' it back inside the form. Timer1_Tick shares WK_TimeCount and G_Time with these methods, so help
' must be filled after ヘルプ非表示 has reset the counter for the reveal schedule to start from zero.
Imports System.Runtime.InteropServices

Partial Public Class fm_Edit
    Inherits System.Windows.Forms.Form

#Region "操作順表示処理"
    ''' <summary>
    ''' Builds the guide for the operation pattern in G_Cmb操作パターン, or only clears it when L_表示 is
    ''' False.
    ''' </summary>
    Private Sub 操作順表示処理(ByVal L_表示 As Boolean, ByVal L_処理 As String)
        Dim L_SQL As String
        ' Colours and labels are reset before any case runs, so highlights and help text from a
        ' previous call never stay on screen, even when nothing new is shown.
        Try

            カラー_初期設定()

            ヘルプ非表示()

            ' Select Case True takes the first true condition, so L_表示 = False wins over any
            ' pattern match and leaves the form in its reset state.
            Select Case True
                Case L_表示 = False

                ' The pattern strings start with full-width spaces and must match the stored value
                ' exactly; all three share one guide.
                Case G_Cmb操作パターン = "　　　　　　　　　　　　　　左ツリーの画像を編集" _
                   Or G_Cmb操作パターン = "　　　　　　　　　　　　　　スキャナーから取り込む。" _
                   Or G_Cmb操作パターン = "　　　　　　　　　　　　　　楽譜のスキャナーからの取り込み・編集・印刷"

                    ' G_Time is compared with WK_TimeCount, which Timer1_Tick raises by 100 per
                    ' tick, so 7500 outlasts every reveal threshold (the last is 4500) before the
                    ' guide is hidden again.
                    G_Time = 7.5 * 1000

                    ' L_SQL only collects the multi-line help message here, with lines joined by
                    ' vbCr; label 01 is placed beside B_右へ傾ける and label 02 above B_保存.
                    L_SQL = "①余白の削除が必要な場合、" & vbCr
                    L_SQL += "　　・「□」ボタンをクリックして不要な余白範囲を指定します。" & vbCr
                    L_SQL += "　　・「切り取り」ボタンをクリックして不要な余白を削除します。" & vbCr
                    L_SQL += "　　画像の傾き変更が必要な場合、" & vbCr
                    L_SQL += "　　・「角度をポイントで設定」ボタンをクリックします。" & vbCr
                    L_SQL += "　　・画像内の横線画像をクリックして始点・終点を設定します。傾き補正角度が設定されます。" & vbCr
                    L_SQL += "　　・「回転」ボタンをクリックすると傾き補正角度に画像が回転されます。" & vbCr
                    L_SQL += "　　・他、「左へ傾ける」「右へ傾ける」「+90」「-90」ボタンをクリックして画像を調整します。" & vbCr
                    L_SQL += "　　画像の輝度調整が必要な場合、" & vbCr
                    L_SQL += "　　・輝度のスクロールバーで調整します。" & vbCr
                    L_SQL += "　　画像のコントラストが必要な場合、" & vbCr
                    L_SQL += "　　・「コントラストのスクロールバーで調整します。" & vbCr
                    L_SQL += "　　画像をペイントツールで修正が必要な場合、" & vbCr
                    L_SQL += "　　・「ペイント」ボタンをクリックしてペイントツールを起動します。" & vbCr


                    ポップアップヘルプ表示(1, L_SQL, B_右へ傾ける, "右下", 0, (B_右へ傾ける.Height * -1))
                    ポップアップヘルプ表示(2, "②「保存」をクリックすると編集を終了します。", B_保存, "左上")

                    ' The controls named in the help text get the operation highlight colour;
                    ' カラー_初期設定 puts them back on the next call.
                    B_範囲01.BackColor = G_操作デフォルトカラー_BackColor
                    B_範囲02.BackColor = G_操作デフォルトカラー_BackColor
                    B_範囲03.BackColor = G_操作デフォルトカラー_BackColor
                    B_範囲04.BackColor = G_操作デフォルトカラー_BackColor
                    B_範囲05.BackColor = G_操作デフォルトカラー_BackColor
                    B_保存.BackColor = G_操作デフォルトカラー_BackColor
                    B_切り取り.BackColor = G_操作デフォルトカラー_BackColor
                    B_左へ傾ける.BackColor = G_操作デフォルトカラー_BackColor
                    B_右へ傾ける.BackColor = G_操作デフォルトカラー_BackColor
                    B_90.BackColor = G_操作デフォルトカラー_BackColor
                    B_90M.BackColor = G_操作デフォルトカラー_BackColor
                    lbl輝度.BackColor = G_操作デフォルトカラー_BackColor
                    lblコントラスト.BackColor = G_操作デフォルトカラー_BackColor
                    B_ペイント.BackColor = G_操作デフォルトカラー_BackColor
                    Chk角度ポイント.BackColor = G_操作デフォルトカラー_BackColor
                    B_回転.BackColor = G_操作デフォルトカラー_BackColor

                ' Any other pattern shows no help and highlights nothing.
                Case Else
            End Select

        Catch ex As Exception
            ' Every method in this file handles errors the same way: it restores the cursor
            ' through GS_Cursors_Default and shows the message with the form name and method name
            ' instead of passing the exception on.
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Name & " " & "操作順表示処理", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try


    End Sub

    ''' <summary>
    ''' Hides every help label and restarts the timer schedule. Emptying the text matters because
    ''' Timer1_Tick only reveals labels whose text compares greater than " ", so a cleared label
    ''' stays hidden until refilled.
    ''' </summary>
    Private Sub ヘルプ非表示()
        Try
            ' Labels are brought to the front so they draw over the controls they point at once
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

            ' Label 01 takes the global help colours and the other nine copy it, so all ten always
            ' match.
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

            ' Setting the counter to 0 makes the staggered reveal in Timer1_Tick start over for
            ' the next guide.
            WK_TimeCount = 0

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Name & " " & "ヘルプ非表示", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    ''' <summary>
    ''' L_ToolTipNo 1–10 selects a help label; L_表示位置 holds the horizontal anchor (左, 右, 中) in its
    ''' first character and the vertical one (上, 下, 中) in its second. L_Object_CTL is used
    ''' late-bound, so only its Left, Top, Width and Height members are needed.
    ''' </summary>
    Private Sub ポップアップヘルプ表示(ByVal L_ToolTipNo As Integer,
                                       ByVal L_ヘルプ内容 As String,
                                       ByVal L_Object_CTL As Object,
                                       ByVal L_表示位置 As String,
                                       Optional ByVal L_調整_left As Long = 0,
                                       Optional ByVal L_調整_top As Long = 0)

        Dim L_Object_lblヘルプ As Object
        Dim WK_Left As Long
        Dim WK_Top As Long
        Dim WK_ヘルプ As String
        Try

            ' A number outside 1–10 falls back to label 01 and overwrites whatever it holds.
            Select Case True
                Case L_ToolTipNo = 1
                    L_Object_lblヘルプ = lblヘルプ01
                Case L_ToolTipNo = 2
                    L_Object_lblヘルプ = lblヘルプ02
                Case L_ToolTipNo = 3
                    L_Object_lblヘルプ = lblヘルプ03
                Case L_ToolTipNo = 4
                    L_Object_lblヘルプ = lblヘルプ04
                Case L_ToolTipNo = 5
                    L_Object_lblヘルプ = lblヘルプ05
                Case L_ToolTipNo = 6
                    L_Object_lblヘルプ = lblヘルプ06
                Case L_ToolTipNo = 7
                    L_Object_lblヘルプ = lblヘルプ07
                Case L_ToolTipNo = 8
                    L_Object_lblヘルプ = lblヘルプ08
                Case L_ToolTipNo = 9
                    L_Object_lblヘルプ = lblヘルプ09
                Case L_ToolTipNo = 10
                    L_Object_lblヘルプ = lblヘルプ10
                Case Else
                    L_Object_lblヘルプ = lblヘルプ01
            End Select

            ' The prefix depends on the vertical anchor: a full-width space above or below, an
            ' arrow when centred beside the control. The text is set before the position is
            ' computed, so the label Height read below is the one it has with its new text.
            Select Case Mid(L_表示位置, 2, 1)
                Case "上"
                    WK_ヘルプ = "　" & L_ヘルプ内容
                Case "下"
                    WK_ヘルプ = "　" & L_ヘルプ内容
                Case "中"
                    WK_ヘルプ = "←" & L_ヘルプ内容
                Case Else
                    WK_ヘルプ = " " & L_ヘルプ内容
            End Select
            ヘルプ表示(L_Object_lblヘルプ, WK_ヘルプ, WK_Left, WK_Top)

            ' The horizontal anchor sets the label's left edge at the control's left edge, its
            ' right edge or its centre, plus L_調整_left; unknown characters act like 左.
            Select Case Mid(L_表示位置, 1, 1)
                Case "左"
                    WK_Left = L_Object_CTL.Left + L_調整_left
                Case "右"
                    WK_Left = L_Object_CTL.Left + L_Object_CTL.Width + L_調整_left
                Case "中"
                    ' Width / 2 gives a Double that VB rounds to even when stored in the Long,
                    ' e.g. Left 100, Width 75: 100 + 37.5 = 137.5, stored as 138.
                    WK_Left = L_Object_CTL.Left + (L_Object_CTL.Width / 2) + L_調整_left
                Case Else
                    WK_Left = L_Object_CTL.Left + L_調整_left
            End Select

            ' For example, "右下" with L_調整_top equal to minus the control's Height gives Top +
            ' Height - Height, so the label's top lines up with the control's own top, just right
            ' of it.
            Select Case Mid(L_表示位置, 2, 1)
                Case "上"
                    WK_Top = L_Object_CTL.Top + L_調整_top - L_Object_lblヘルプ.height
                Case "下"
                    WK_Top = L_Object_CTL.Top + L_Object_CTL.height + L_調整_top
                Case "中"
                    ' Centring subtracts half the label height from half the control height so the
                    ' two midlines line up.
                    WK_Top = L_Object_CTL.Top + (L_Object_CTL.height / 2 - L_Object_lblヘルプ.height / 2) + L_調整_top
                Case Else
                    ' Unknown characters act like 上 and place the label just above the control.
                    WK_Top = L_Object_CTL.Top + L_調整_top - L_Object_lblヘルプ.height
            End Select


            ヘルプ位置(L_Object_lblヘルプ, WK_ヘルプ, WK_Left, WK_Top)

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Name & " " & "ポップアップヘルプ表示", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Only assigns the text; the position is applied afterwards by ヘルプ位置.
    ''' </summary>
    Private Sub ヘルプ表示(ByVal L_Object_lblヘルプ As Label,
                             ByVal L_ヘルプ As String,
                             ByVal L_Left As Long,
                             ByVal L_Top As Long)
        Try


            L_Object_lblヘルプ.Text = L_ヘルプ
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Name & " " & "ヘルプ表示", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    ''' <summary>
    ''' Places the label at the given point and then shifts it left or up when it would run past the
    ''' form's right or bottom edge, never below 1.
    ''' </summary>
    Private Sub ヘルプ位置(ByVal L_Object_lblヘルプ As Label,
                        ByVal L_ヘルプ As String,
                        ByVal L_Left As Long,
                        ByVal L_Top As Long)
        Try


            Dim WK_調整 As Long
            Dim WK_AdjustX As Long
            Dim WK_AdjustY As Long
            ' WK_調整 is the extra margin kept between the label and the form edge after an
            ' overflow.
            WK_調整 = 15
            L_Object_lblヘルプ.Left = L_Left
            L_Object_lblヘルプ.Top = L_Top

            ' The default adjustment of 1 still moves a label that fits one pixel left and one
            ' pixel up.
            WK_AdjustX = 1
            WK_AdjustY = 1

            ' Overflow test with a 10-pixel allowance, e.g. form Width 800, label Left 700 and
            ' Width 200: 800 < 910, so WK_AdjustX = 700 + 200 - 800 + 15 = 115 and Left becomes
            ' 585.
            If Me.Width < L_Object_lblヘルプ.Left + L_Object_lblヘルプ.Width + 10 Then
                WK_AdjustX = L_Object_lblヘルプ.Left + L_Object_lblヘルプ.Width - Me.Width + WK_調整
            End If

            If Me.Height < L_Object_lblヘルプ.Top + L_Object_lblヘルプ.Height + 10 Then
                WK_AdjustY = L_Object_lblヘルプ.Top + L_Object_lblヘルプ.Height - Me.Height + WK_調整
            End If

            ' A shift that would reach 0 or less leaves the label at 1 instead, keeping it inside
            ' the left or top edge.
            If L_Object_lblヘルプ.Left - WK_AdjustX <= 0 Then
                L_Object_lblヘルプ.Left = 1
            Else
                L_Object_lblヘルプ.Left = L_Object_lblヘルプ.Left - WK_AdjustX
            End If

            If L_Object_lblヘルプ.Top - WK_AdjustY <= 0 Then
                L_Object_lblヘルプ.Top = 1
            Else
                L_Object_lblヘルプ.Top = L_Object_lblヘルプ.Top - WK_AdjustY
            End If

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Name & " " & "ヘルプ位置", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    ''' <summary>
    ''' Each tick advances the shared counter, hides the guide once its time is up unless continuous
    ''' display is on, and reveals filled labels on a staggered schedule.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try

            ' WK_TimeCount grows by 100 per tick and is compared against G_Time and the thresholds
            ' below in those units.
            WK_TimeCount += 100

            ' With continuous display checked, nothing is hidden. Otherwise, passing G_Time calls
            ' ヘルプ非表示, which resets the counter and empties the labels, so nothing reappears until
            ' 操作順表示処理 fills them again.
            Select Case True
                Case Chk操作順連続表示.Checked = True

                Case WK_TimeCount > G_Time
                    ヘルプ非表示()

                Case Else
            End Select

            ' Label 01 appears after 100, label 02 after 500, and each later label 500 later, up
            ' to 4500 for label 10. Past G_Time no label is newly revealed, but in continuous mode
            ' labels already shown stay visible.
            Select Case True
                Case WK_TimeCount > G_Time

                ' Text > " " is a string comparison, false for empty text, so only filled labels
                ' are shown. Counting from 0, label 01 first appears on the second tick, when the
                ' counter reaches 200.
                Case lblヘルプ01.Text > " " And WK_TimeCount > 1 * 100
                    lblヘルプ01.Visible = True


                Case Else
            End Select

            Select Case True
                Case WK_TimeCount > G_Time

                Case lblヘルプ02.Text > " " And WK_TimeCount > 5 * 100
                    lblヘルプ02.Visible = True

                Case Else
            End Select


            Select Case True
                Case WK_TimeCount > G_Time

                Case lblヘルプ03.Text > " " And WK_TimeCount > 10 * 100
                    lblヘルプ03.Visible = True

                Case Else
            End Select


            Select Case True
                Case WK_TimeCount > G_Time

                Case lblヘルプ04.Text > " " And WK_TimeCount > 15 * 100
                    lblヘルプ04.Visible = True

                Case Else
            End Select


            Select Case True
                Case WK_TimeCount > G_Time

                Case lblヘルプ05.Text > " " And WK_TimeCount > 20 * 100
                    lblヘルプ05.Visible = True
                Case Else
            End Select


            Select Case True
                Case WK_TimeCount > G_Time

                Case lblヘルプ06.Text > " " And WK_TimeCount > 25 * 100
                    lblヘルプ06.Visible = True
                Case Else
            End Select


            Select Case True
                Case WK_TimeCount > G_Time

                Case lblヘルプ07.Text > " " And WK_TimeCount > 30 * 100
                    lblヘルプ07.Visible = True

                Case Else
            End Select


            Select Case True
                Case WK_TimeCount > G_Time

                Case lblヘルプ08.Text > " " And WK_TimeCount > 35 * 100
                    lblヘルプ08.Visible = True

                Case Else
            End Select


            Select Case True
                Case WK_TimeCount > G_Time

                Case lblヘルプ09.Text > " " And WK_TimeCount > 40 * 100
                    lblヘルプ09.Visible = True

                Case Else
            End Select


            Select Case True
                Case WK_TimeCount > G_Time

                ' Label 10 has the longest delay; with G_Time at 7500 it is still reached before
                ' the guide hides.
                Case lblヘルプ10.Text > " " And WK_TimeCount > 45 * 100
                    lblヘルプ10.Visible = True

                Case Else
            End Select

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Name & " " & "Timer1_Tick", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Restores the default colours of the panels and buttons that 操作順表示処理 may have highlighted.
    ''' </summary>
    Private Sub カラー_初期設定()
        Try
            Chkパンウインドウ.BackColor = G_デフォルトカラー_BackColor
            Frame表示モード.BackColor = G_デフォルトカラー_BackColor
            Frame表示.BackColor = G_デフォルトカラー_BackColor

            B_範囲01.BackColor = G_デフォルトボタンカラー_BackColor
            B_範囲02.BackColor = G_デフォルトボタンカラー_BackColor
            B_範囲03.BackColor = G_デフォルトボタンカラー_BackColor
            B_範囲04.BackColor = G_デフォルトボタンカラー_BackColor
            B_範囲05.BackColor = G_デフォルトボタンカラー_BackColor
            B_保存.BackColor = G_デフォルトボタンカラー_BackColor
            B_スキャナー取込.BackColor = G_デフォルトボタンカラー_BackColor
            B_ファイル読込.BackColor = G_デフォルトボタンカラー_BackColor

            B_切り取り.BackColor = G_デフォルトボタンカラー_BackColor
            B_左へ傾ける.BackColor = G_デフォルトボタンカラー_BackColor
            B_右へ傾ける.BackColor = G_デフォルトボタンカラー_BackColor
            B_90.BackColor = G_デフォルトボタンカラー_BackColor
            B_90M.BackColor = G_デフォルトボタンカラー_BackColor
            B_更新.BackColor = G_デフォルトボタンカラー_BackColor
            B_前回.BackColor = G_デフォルトボタンカラー_BackColor

            lbl輝度.BackColor = G_デフォルトカラー_BackColor
            lblコントラスト.BackColor = G_デフォルトカラー_BackColor
            B_ペイント.BackColor = G_デフォルトカラー_BackColor
            Chk角度ポイント.BackColor = G_デフォルトカラー_BackColor
            B_回転.BackColor = G_デフォルトカラー_BackColor

            ' UseVisualStyleBackColor is set on the buttons so they draw with the system visual
            ' style again.
            B_範囲01.UseVisualStyleBackColor = True
            B_範囲02.UseVisualStyleBackColor = True
            B_範囲03.UseVisualStyleBackColor = True
            B_範囲04.UseVisualStyleBackColor = True
            B_範囲05.UseVisualStyleBackColor = True
            B_保存.UseVisualStyleBackColor = True
            B_スキャナー取込.UseVisualStyleBackColor = True
            B_ファイル読込.UseVisualStyleBackColor = True

            B_切り取り.UseVisualStyleBackColor = True
            B_左へ傾ける.UseVisualStyleBackColor = True
            B_右へ傾ける.UseVisualStyleBackColor = True
            B_90.UseVisualStyleBackColor = True
            B_90M.UseVisualStyleBackColor = True
            B_更新.UseVisualStyleBackColor = True
            B_前回.UseVisualStyleBackColor = True

            B_ペイント.UseVisualStyleBackColor = True

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Name & " " & "カラー_初期設定", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
#End Region

#Region "Chk角度操作"
    ''' <summary>
    ''' Switching continuous display on rebuilds the guide for the current pattern; switching it off
    ''' only resets colours and hides help.
    ''' </summary>
    Private Sub Chk操作順連続表示_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk操作順連続表示.CheckedChanged
        Try
            If Chk操作順連続表示.Checked = True Then
                操作順表示処理(True, "")
            Else
                操作順表示処理(False, "")
            End If
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Name & " " & "Chk操作順連続表示_CheckedChanged", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Pink marks point-picking mode. Turning it off restores WhiteSmoke and hides the Llbl_Start
    ''' and Llbl_End markers.
    ''' </summary>
    Private Sub Chk角度ポイント_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk角度ポイント.CheckedChanged
        Try
            If Chk角度ポイント.Checked = True Then
                Chk角度ポイント.BackColor = Color.LightPink
            Else
                Chk角度ポイント.BackColor = Color.WhiteSmoke
                Llbl_Start.Visible = False
                Llbl_End.Visible = False
            End If
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Name & " " & "Chk角度ポイント_CheckedChanged", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub
#End Region

End Class
