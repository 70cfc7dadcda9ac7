' Manages up to ten popup help labels on the form. ポップアップヘルプ表示 picks one label by number, sets its
' text with a marker chosen from a two-character position code, and places it next to a target
' control; ヘルプ位置 then pulls it back inside the form. Timer1_Tick adds 100 to the shared
' WK_TimeCount on each tick and reveals filled labels one after another at staggered counts. Once
' the count passes G_Time, it hides and clears them all through ヘルプ非表示, unless Chk操作順連続表示 is
' checked. Each method catches its own exceptions, calls GS_Cursors_Default and shows a warning
' captioned with the form and method name.
Imports System.Data.SqlClient
Partial Public Class F_照会_Tree
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Count shared by Timer1_Tick, which adds 100 per tick, and ヘルプ非表示, which sets it to 0. It is
    ''' compared with G_Time and with each label's reveal threshold.
    ''' </summary>
    Dim WK_TimeCount As Long

    ''' <summary>
    ''' Returns all ten labels to a blank, hidden state in the global help colours and zeroes
    ''' WK_TimeCount. Timer1_Tick calls it once the count passes G_Time.
    ''' </summary>
    Private Sub ヘルプ非表示()
        Try

            ' Raising each label to the top of the z-order keeps it drawn over the controls it is
            ' placed beside.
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

            ' Clearing the text also matters to Timer1_Tick, which reveals a label only when its
            ' text compares greater than a single space, so a cleared label stays hidden.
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

            ' These run after the global border style above, so Fixed3D is the border every label
            ' ends with.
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
            ' Zeroing the count restarts the staggered reveal in Timer1_Tick for labels filled
            ' after this call.
            WK_TimeCount = 0
        Catch ex As Exception
            Call GS_Cursors_Default()

            MessageBox.Show(ex.Message, Me.Name & " " & "ヘルプ非表示", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
    ''' <summary>
    ''' L_表示位置 is read as two characters: the first sets horizontal placement (左, 右, 中) and the
    ''' second sets vertical placement and the text marker (上, 下, 中). A missing or other character
    ''' falls to the Else branches, which place the label like 左 and 上. L_Object_CTL is late bound,
    ''' so it needs Left, Top, Width and Height at run time; without them the Catch reports the
    ''' error.
    ''' </summary>
    Private Sub ポップアップヘルプ表示(ByVal L_ToolTipNo As Integer, ByVal L_ヘルプ内容 As String, ByVal L_Object_CTL As Object, ByVal L_表示位置 As String, ByVal L_調整_left As Long, ByVal L_調整_top As Long)
        Dim WK_Top As Long
        Dim WK_Left As Long
        Dim WK_Object As Object
        Dim WK_ヘルプ As String

        Try

            ' Numbers outside 1 to 10 reuse label 01 and overwrite whatever it held.
            Select Case True
                Case L_ToolTipNo = 1
                    WK_Object = lblヘルプ01
                Case L_ToolTipNo = 2
                    WK_Object = lblヘルプ02
                Case L_ToolTipNo = 3
                    WK_Object = lblヘルプ03
                Case L_ToolTipNo = 4
                    WK_Object = lblヘルプ04
                Case L_ToolTipNo = 5
                    WK_Object = lblヘルプ05
                Case L_ToolTipNo = 6
                    WK_Object = lblヘルプ06
                Case L_ToolTipNo = 7
                    WK_Object = lblヘルプ07
                Case L_ToolTipNo = 8
                    WK_Object = lblヘルプ08
                Case L_ToolTipNo = 9
                    WK_Object = lblヘルプ09
                Case L_ToolTipNo = 10
                    WK_Object = lblヘルプ10

                Case Else
                    WK_Object = lblヘルプ01
            End Select

            Select Case Mid(L_表示位置, 2, 1)
                Case "上"
                    WK_ヘルプ = "　" + L_ヘルプ内容
                Case "下"
                    WK_ヘルプ = "　" + L_ヘルプ内容
                Case "中"
                    ' The 中 case gets an arrow, 上 and 下 get a full-width space, and anything else
                    ' gets a half-width space.
                    WK_ヘルプ = "←" + L_ヘルプ内容
                Case Else
                    WK_ヘルプ = " " + L_ヘルプ内容
            End Select

            ' The text is set before the position is worked out. WK_Left and WK_Top are still zero
            ' here, and ヘルプ表示 does not use them.
            Call ヘルプ表示(WK_Object, WK_ヘルプ, WK_Left, WK_Top)

            Select Case Mid(L_表示位置, 1, 1)
                Case "左"
                    WK_Left = L_Object_CTL.Left + L_調整_left
                Case "右"
                    WK_Left = L_Object_CTL.Left + L_Object_CTL.Width + L_調整_left

                Case "中"
                    ' Width / 2 is floating-point division, and assigning the result to a Long
                    ' rounds it. For example, Left 100, Width 81 and adjustment 0 give 140.5,
                    ' which rounds to 140.
                    WK_Left = L_Object_CTL.Left + (L_Object_CTL.Width / 2) + L_調整_left

                Case Else
                    WK_Left = L_Object_CTL.Left + L_調整_left
            End Select

            'ヘルプの位置の調整

            Select Case Mid(L_表示位置, 2, 1)
                Case "上"
                    ' The label's bottom edge sits at the control's top plus the adjustment. For
                    ' example, control Top 50, label height 24 and adjustment 0 give Top 26.
                    WK_Top = (L_Object_CTL.Top + L_調整_top) - WK_Object.height

                Case "下"

                    WK_Top = (L_Object_CTL.Top + L_Object_CTL.height) + L_調整_top
                Case "中"

                    ' Centred case: control Top 50, Height 20 and label height 24 give 50 + (10 −
                    ' 12) = 48, so the label straddles the control's midline.
                    WK_Top = L_Object_CTL.Top + (L_Object_CTL.height / 2 - WK_Object.height / 2) + L_調整_top

                Case Else
                    WK_Top = (L_Object_CTL.Top + L_調整_top) - WK_Object.height

            End Select
            ' ヘルプ位置 does the final placement and keeps the label inside the form.
            Call ヘルプ位置(WK_Object, WK_ヘルプ, WK_Left, WK_Top)


        Catch ex As Exception
            Call GS_Cursors_Default()

            MessageBox.Show(ex.Message, Me.Name & " " & "ポップアップヘルプ表示", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
    ''' <summary>
    ''' Applies only the text; L_Left and L_Top are accepted but not read.
    ''' </summary>
    Private Sub ヘルプ表示(ByVal L_Object_lblヘルプ As Label, ByVal L_ヘルプ As String, ByVal L_Left As Long, ByVal L_Top As Long)
        Try
            L_Object_lblヘルプ.Text = L_ヘルプ
        Catch ex As Exception
            Call GS_Cursors_Default()

            MessageBox.Show(ex.Message, Me.Name & " " & "ヘルプ表示", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    ''' <summary>
    ''' Places the label, then shifts it left and up to stay inside the form. When its right edge
    ''' plus 10 exceeds Me.Width, the shift is the overflow plus WK_Adj; otherwise the shift is 1,
    ''' so the label moves at least one pixel. Example: form width 800, label Left 700, Width 150
    ''' gives 800 &lt; 860, a shift of 700+150−800+15 = 65, and a new Left of 635.
    ''' </summary>
    Private Sub ヘルプ位置(ByVal L_Object_lblヘルプ As Label, ByVal L_ヘルプ As String, ByVal L_Left As Long, ByVal L_Top As Long)
        Dim WK_Left_Ck As Long
        Dim WK_Top_Ck As Long
        Dim WK_Adj As Long
        Try
            WK_Adj = 15

            L_Object_lblヘルプ.Left = L_Left
            L_Object_lblヘルプ.Top = L_Top
            WK_Left_Ck = 1
            WK_Top_Ck = 1
            If Me.Width < L_Object_lblヘルプ.Left + L_Object_lblヘルプ.Width + 10 Then
                ' The + +WK_Adj is a unary plus, so it adds 15 once.
                WK_Left_Ck = L_Object_lblヘルプ.Left + L_Object_lblヘルプ.Width - Me.Width + +WK_Adj

            End If
            If Me.Height < L_Object_lblヘルプ.Top + L_Object_lblヘルプ.Height + 10 Then
                WK_Top_Ck = L_Object_lblヘルプ.Top + L_Object_lblヘルプ.Height - Me.Height + +WK_Adj

            End If

            ' A result at or below zero is clamped to 1. A label wider than the form is therefore
            ' pinned to the left edge and still extends past the right.
            If L_Object_lblヘルプ.Left - WK_Left_Ck <= 0 Then
                L_Object_lblヘルプ.Left = 1
            Else
                L_Object_lblヘルプ.Left = L_Object_lblヘルプ.Left - WK_Left_Ck
            End If
            If L_Object_lblヘルプ.Top - WK_Top_Ck <= 0 Then
                L_Object_lblヘルプ.Top = 1
            Else
                L_Object_lblヘルプ.Top = L_Object_lblヘルプ.Top - WK_Top_Ck
            End If

        Catch ex As Exception
            Call GS_Cursors_Default()

            MessageBox.Show(ex.Message, Me.Name & " " & "ヘルプ位置", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            WK_TimeCount += 100
            Select Case True
                ' When Chk操作順連続表示 is checked, this empty case wins, so time never hides the
                ' labels. The count then keeps growing past G_Time, and the blocks below stop
                ' revealing any further label.
                Case Chk操作順連続表示.Checked = True
                Case WK_TimeCount > G_Time
                    ' ヘルプ非表示 resets the count to 0 and clears every text, so the reveal blocks
                    ' below find nothing to show on this tick.
                    Call ヘルプ非表示()
                Case Else

            End Select

            Select Case True
                Case WK_TimeCount > G_Time


                ' Label 01 appears once the count exceeds 100, which is the second tick at 200.
                ' Each later label waits 500 more: label 02 after 500, label 03 after 1000, up to
                ' label 10 after 4500. A label whose threshold is at or above G_Time is never
                ' shown, and text that is empty or a lone space keeps a label hidden.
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
            Call GS_Cursors_Default()

            MessageBox.Show(ex.Message, Me.Name & " " & "Timer1_Tick", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

End Class
