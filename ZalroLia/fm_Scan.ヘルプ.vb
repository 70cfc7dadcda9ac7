' Places up to ten help labels next to controls on the scan form and reveals them one after
' another on a timer, and also sets the form's initial control colours, shares one key handler
' across nine input fields, and copies the G_01_ field set into G_02_. A caller passes ポップアップヘルプ表示
' a label number, the help text, a target control, a two-character position code and pixel
' offsets. That method writes the text through ヘルプ表示, works out coordinates from the control's
' bounds, and hands them to ヘルプ位置, which keeps the label inside the form. No label is made visible
' there: Timer1_Tick does that later as WK_TimeCount grows, and hides everything once the count
' passes G_Time.
Option Explicit On


Imports Microsoft.Reporting.WinForms
Imports IMAGEKIT7Lib
Imports WMPLib

Imports System.Data.SqlClient

Partial Public Class fm_Scan
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' L_表示位置 is read as two characters: the first is horizontal (左, 右, 中) and the second is
    ''' vertical (上, 下, 中). An unknown or missing character falls back to left-aligned and above. A
    ''' label number outside 1 to 10 reuses lblヘルプ01, so WK_Object_lblヘルプ is never left unassigned.
    ''' </summary>
    Private Sub ポップアップヘルプ表示(ByVal L_ToolTipNo As Integer, ByVal L_ヘルプ内容 As String, ByVal L_Object_CTL As Object, ByVal L_表示位置 As String, ByVal L_調整_left As Long, ByVal L_調整_top As Long)

        Dim WK_Left As Long, WK_Object_lblヘルプ As Object, WK_Top As Long, WK_ヘルプ As String
        Try
            Select Case True
                Case L_ToolTipNo = 1
                    WK_Object_lblヘルプ = lblヘルプ01
                Case L_ToolTipNo = 2
                    WK_Object_lblヘルプ = lblヘルプ02
                Case L_ToolTipNo = 3
                    WK_Object_lblヘルプ = lblヘルプ03
                Case L_ToolTipNo = 4
                    WK_Object_lblヘルプ = lblヘルプ04
                Case L_ToolTipNo = 5
                    WK_Object_lblヘルプ = lblヘルプ05
                Case L_ToolTipNo = 6
                    WK_Object_lblヘルプ = lblヘルプ06
                Case L_ToolTipNo = 7
                    WK_Object_lblヘルプ = lblヘルプ07
                Case L_ToolTipNo = 8
                    WK_Object_lblヘルプ = lblヘルプ08
                Case L_ToolTipNo = 9
                    WK_Object_lblヘルプ = lblヘルプ09
                Case L_ToolTipNo = 10
                    WK_Object_lblヘルプ = lblヘルプ10
                Case Else
                    WK_Object_lblヘルプ = lblヘルプ01
            End Select
            '表示位置文字設定
            '－－上中下－－
            '●　● |＋ ◆
            '－－－－－－
            '●　● |＋ ◆
            '－－－－－－
            '○　○ |＋ ◇
            '－－－－－－
            '　＋　｜＋ 　
            '－－－－－－
            Select Case Mid(L_表示位置, 2, 1)
                ' The prefix depends only on the vertical code: a full-width space for above or
                ' below, an arrow for vertically centred, and a half-width space otherwise. A
                ' position string shorter than two characters gives Mid an empty result and lands
                ' in Case Else.
                Case "上"
                    WK_ヘルプ = "　" & L_ヘルプ内容
                Case "下"
                    WK_ヘルプ = "　" & L_ヘルプ内容
                Case "中"
                    WK_ヘルプ = "←" & L_ヘルプ内容
                Case Else
                    WK_ヘルプ = " " & L_ヘルプ内容
            End Select

            ヘルプ表示(WK_Object_lblヘルプ, WK_ヘルプ, WK_Left, WK_Top)

            Select Case Mid(L_表示位置, 1, 1)
                Case "左"
                    ' L_Object_CTL is late-bound. A control without Left, Width, Top or height
                    ' throws here and is handled by the Catch below.
                    WK_Left = L_Object_CTL.Left + L_調整_left
                Case "右"
                    WK_Left = L_Object_CTL.Left + L_Object_CTL.Width + L_調整_left
                Case "中"
                    ' The division returns a Double that is rounded when stored in the Long. For
                    ' example, a control with Left 100 and Width 80 and an offset of 0 gives 100 +
                    ' 40 = 140.
                    WK_Left = L_Object_CTL.Left + (L_Object_CTL.Width / 2) + L_調整_left
                Case Else
                    WK_Left = L_Object_CTL.Left + L_調整_left
            End Select
            '－－上中下－－
            '●　● |＋ ◆
            '－－－－－－
            '●　● |＋ ◆
            '－－－－－－
            '○　○ |＋ ◇
            '－－－－－－
            '　＋　｜＋ 　
            '－－－－－－
            Select Case Mid(L_表示位置, 2, 1)
                Case "上"
                    ' Subtracting the label's height puts the label's bottom edge on the control's
                    ' top edge, plus the offset. For example, Top 50 with a label height of 12
                    ' gives 38.
                    WK_Top = L_Object_CTL.Top + L_調整_top - WK_Object_lblヘルプ.height
                Case "下"
                    WK_Top = L_Object_CTL.Top + L_Object_CTL.height + L_調整_top
                Case "中"
                    ' This centres the label vertically on the control. For example, Top 50,
                    ' control height 20 and label height 12 give 50 + (10 - 6) = 54. Paired with
                    ' 右, that puts a "←"-prefixed label just right of the control.
                    WK_Top = L_Object_CTL.Top + ((L_Object_CTL.height / 2) - (WK_Object_lblヘルプ.height / 2)) + L_調整_top
                Case Else
                    WK_Top = L_Object_CTL.Top + L_調整_top - WK_Object_lblヘルプ.height
            End Select

            '常に指定ウィンドウ内にヘルプボックスを表示
            ヘルプ位置(WK_Object_lblヘルプ, WK_ヘルプ, WK_Left, WK_Top)

        Catch ex As Exception
            ' The exception is not rethrown. The cursor is restored and a message box shows the
            ' error, with the form Name and method name as the caption, so the help label keeps
            ' whatever text or position it had reached.
            GS_Cursors_Default()

            MessageBox.Show(ex.Message, Name & " " & "ポップアップヘルプ表示", MessageBoxButtons.OK, MessageBoxIcon.Exclamation) '不具合表示

        End Try
    End Sub

    ''' <summary>
    ''' Writes only the label's text. L_Left and L_Top take no part in the work, and the position is
    ''' set afterwards by ヘルプ位置.
    ''' </summary>
    Private Sub ヘルプ表示(ByVal L_Object_lblヘルプ As Label, ByVal L_ヘルプ As String, ByVal L_Left As Long, ByVal L_Top As Long)

        Try
            L_Object_lblヘルプ.Text = L_ヘルプ

        Catch ex As Exception
            GS_Cursors_Default()

            MessageBox.Show(ex.Message, Name & " " & "ヘルプ表示", MessageBoxButtons.OK, MessageBoxIcon.Exclamation) '不具合表示

        End Try
    End Sub

    ''' <summary>
    ''' Moves the label to the requested point and then pulls it back so that it ends up clear of
    ''' the form's right and bottom edges. Me.Width and Me.Height are the form's outer size,
    ''' including borders and title bar.
    ''' </summary>
    Private Sub ヘルプ位置(ByVal L_Object_lblヘルプ As Label, ByVal L_ヘルプ As String, ByVal L_Left As Long, ByVal L_Top As Long)

        Dim WK_Left_hosei As Long, WK_Top_hosei As Long, WK_Left As Long, WK_Top As Long

        Try
            ' WK_Left is a fixed 15-pixel margin, and it is also used in the vertical correction
            ' below.
            WK_Left = 15
            ' CInt throws OverflowException for coordinates outside the Integer range, and the
            ' Catch handles it.
            L_Object_lblヘルプ.Left = CInt(L_Left)
            L_Object_lblヘルプ.Top = CInt(L_Top)

            ' The corrections start at 1, so a label that already fits is still moved one pixel
            ' left and one pixel up.
            WK_Left_hosei = 1 : WK_Top_hosei = 1
            ' The label overflows when its right edge plus 10 exceeds the form width. Example:
            ' form width 400, Left 350 and Width 80 give 440 > 400, so the shift is 350 + 80 - 400
            ' + 15 = 45 and Left becomes 305.
            If Me.Width < (L_Object_lblヘルプ.Left + L_Object_lblヘルプ.Width + 10) Then
                WK_Left_hosei = (L_Object_lblヘルプ.Left + L_Object_lblヘルプ.Width - Me.Width) + WK_Left
            End If
            If Me.Height < (L_Object_lblヘルプ.Top + L_Object_lblヘルプ.Height + 10) Then
                WK_Top_hosei = (L_Object_lblヘルプ.Top + L_Object_lblヘルプ.Height - Me.Height) + WK_Left
            End If
            ' If the shift would put the label at or past the left edge, Left is pinned to 1
            ' instead. A label wider than the form therefore stays anchored at the left edge and
            ' runs off the right side. Top is clamped the same way.
            If (L_Object_lblヘルプ.Left - WK_Left_hosei) <= 0 Then
                L_Object_lblヘルプ.Left = 1
            Else
                L_Object_lblヘルプ.Left = CInt(L_Object_lblヘルプ.Left - WK_Left_hosei)
            End If
            If (L_Object_lblヘルプ.Top - WK_Top_hosei) <= 0 Then
                L_Object_lblヘルプ.Top = 1
            Else
                L_Object_lblヘルプ.Top = CInt(L_Object_lblヘルプ.Top - WK_Top_hosei)
            End If

        Catch ex As Exception
            GS_Cursors_Default()

            MessageBox.Show(ex.Message, Name & " " & "ヘルプ位置", MessageBoxButtons.OK, MessageBoxIcon.Exclamation) '不具合表示

        End Try
    End Sub

    ''' <summary>
    ''' Each tick adds 100 to WK_TimeCount. Label N becomes visible once the count exceeds its
    ''' threshold (100 for label 01, then 500, 1000 and so on up to 4500 for label 10), which
    ''' staggers them 500 apart.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        Try
            WK_TimeCount = WK_TimeCount + 100
            '操作順表示
            Select Case True
                ' When continuous display is checked, the hide step is skipped, so labels that are
                ' already showing stay visible after G_Time.
                Case Chk操作順連続表示.Checked = True
                ' Once the count exceeds G_Time, the labels are hidden on every tick until the
                ' count changes.
                Case WK_TimeCount > G_Time
                    ヘルプ非表示()
                Case Else
            End Select
            Select Case True
                ' Every per-label block first returns early once the count exceeds G_Time. A label
                ' whose threshold is at or above G_Time therefore never appears. With G_Time =
                ' 3000, labels 01 to 06 show (06 at count 2600), but 07 would need more than 3000
                ' and is blocked.
                Case WK_TimeCount > G_Time
                ' The string comparison with " " skips a label whose text is empty, so unused
                ' label slots stay hidden. Text set through ポップアップヘルプ表示 starts with a prefix
                ' character and passes as long as the help content is not empty.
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

            MessageBox.Show(ex.Message, Name & " " & "Timer1_Tick", MessageBoxButtons.OK, MessageBoxIcon.Exclamation) '不具合表示

        End Try
    End Sub

    ''' <summary>
    ''' Gives buttons, the checkbox and two combo boxes the default button colour, and gives the
    ''' remaining combo boxes and text boxes the default field colour.
    ''' </summary>
    Private Sub カラー_初期設定()

        Try
            B_画像編集.BackColor = G_デフォルトボタンカラー_BackColor
            B_画像表示.BackColor = G_デフォルトボタンカラー_BackColor
            B_登録解除.BackColor = G_デフォルトボタンカラー_BackColor
            B_登録解除_全件.BackColor = G_デフォルトボタンカラー_BackColor

            Chk両面原稿取込継続.BackColor = G_デフォルトボタンカラー_BackColor
            Cmb取込方法.BackColor = G_デフォルトボタンカラー_BackColor

            B_取込後整列.BackColor = G_デフォルトボタンカラー_BackColor
            B_スキャナー選択.BackColor = G_デフォルトボタンカラー_BackColor
            Combo1.BackColor = G_デフォルトボタンカラー_BackColor

            B_分類01選択.BackColor = G_デフォルトボタンカラー_BackColor
            B_分類02選択.BackColor = G_デフォルトボタンカラー_BackColor
            B_分類03選択.BackColor = G_デフォルトボタンカラー_BackColor
            B_分類04選択.BackColor = G_デフォルトボタンカラー_BackColor
            B_分類05選択.BackColor = G_デフォルトボタンカラー_BackColor
            Cmb分類名01.BackColor = G_デフォルトカラー_BackColor
            Cmb分類名02.BackColor = G_デフォルトカラー_BackColor
            Cmb分類名03.BackColor = G_デフォルトカラー_BackColor
            Cmb分類名04.BackColor = G_デフォルトカラー_BackColor
            Cmb分類名05.BackColor = G_デフォルトカラー_BackColor
            Cmb分類名05.BackColor = G_デフォルトカラー_BackColor

            B_分類名01複写.BackColor = G_デフォルトボタンカラー_BackColor
            B_分類名02複写.BackColor = G_デフォルトボタンカラー_BackColor
            B_分類名03複写.BackColor = G_デフォルトボタンカラー_BackColor
            B_分類名04複写.BackColor = G_デフォルトボタンカラー_BackColor
            B_分類名05複写.BackColor = G_デフォルトボタンカラー_BackColor

            B_データ種類選択.BackColor = G_デフォルトボタンカラー_BackColor
            Cmbデータ種類.BackColor = G_デフォルトカラー_BackColor
            B_データ種類複写.BackColor = G_デフォルトボタンカラー_BackColor
            Txt説明.BackColor = G_デフォルトカラー_BackColor
            B_Txt説明複写.BackColor = G_デフォルトボタンカラー_BackColor

            Txt追番.BackColor = G_デフォルトカラー_BackColor

            Txt備考.BackColor = G_デフォルトカラー_BackColor
            B_Txt備考複写.BackColor = G_デフォルトボタンカラー_BackColor

            Txt保管場所.BackColor = G_デフォルトカラー_BackColor

            B_複写.BackColor = G_デフォルトボタンカラー_BackColor
            B_説明複写.BackColor = G_デフォルトボタンカラー_BackColor
            B_登録.BackColor = G_デフォルトボタンカラー_BackColor
            B_スキャナー取込.BackColor = G_デフォルトボタンカラー_BackColor

            B_複写.BackColor = G_デフォルトボタンカラー_BackColor
            B_説明複写.BackColor = G_デフォルトボタンカラー_BackColor

            ' These flags are set after the colours above. On these buttons and the checkbox, the
            ' visual-style background then takes over from BackColor when visual styles are
            ' enabled. Combo boxes and text boxes have no such flag and keep the colour assigned
            ' above.
            B_画像編集.UseVisualStyleBackColor = True
            B_画像表示.UseVisualStyleBackColor = True
            B_登録解除.UseVisualStyleBackColor = True
            B_登録解除_全件.UseVisualStyleBackColor = True

            Chk両面原稿取込継続.UseVisualStyleBackColor = True

            B_取込後整列.UseVisualStyleBackColor = True
            B_スキャナー選択.UseVisualStyleBackColor = True

            B_分類01選択.UseVisualStyleBackColor = True
            B_分類02選択.UseVisualStyleBackColor = True
            B_分類03選択.UseVisualStyleBackColor = True
            B_分類04選択.UseVisualStyleBackColor = True
            B_分類05選択.UseVisualStyleBackColor = True
            B_分類名01複写.UseVisualStyleBackColor = True
            B_分類名02複写.UseVisualStyleBackColor = True
            B_分類名03複写.UseVisualStyleBackColor = True
            B_分類名04複写.UseVisualStyleBackColor = True
            B_分類名05複写.UseVisualStyleBackColor = True

            B_データ種類選択.UseVisualStyleBackColor = True

            B_データ種類複写.UseVisualStyleBackColor = True
            B_Txt説明複写.UseVisualStyleBackColor = True

            B_Txt備考複写.UseVisualStyleBackColor = True

            B_複写.UseVisualStyleBackColor = True
            B_説明複写.UseVisualStyleBackColor = True
            B_登録.UseVisualStyleBackColor = True
            B_スキャナー取込.UseVisualStyleBackColor = True

            B_複写.UseVisualStyleBackColor = True
            B_説明複写.UseVisualStyleBackColor = True

        Catch ex As Exception
            GS_Cursors_Default()

            MessageBox.Show(ex.Message, Name & " " & "カラー_初期設定", MessageBoxButtons.OK, MessageBoxIcon.Exclamation) '不具合表示

        End Try
    End Sub

    ''' <summary>
    ''' All nine KeyPress handlers below pass the event unchanged to KeyPress_SUB. Any change to key
    ''' handling for the classification combos, the data-type combo and the three text boxes belongs
    ''' there.
    ''' </summary>
    Private Sub Cmb分類名01_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cmb分類名01.KeyPress
        KeyPress_SUB(sender, e)
    End Sub

    Private Sub Cmb分類名02_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cmb分類名02.KeyPress
        KeyPress_SUB(sender, e)
    End Sub

    Private Sub Cmb分類名03_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cmb分類名03.KeyPress
        KeyPress_SUB(sender, e)
    End Sub

    Private Sub Cmb分類名04_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cmb分類名04.KeyPress
        KeyPress_SUB(sender, e)
    End Sub

    Private Sub Cmb分類名05_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cmb分類名05.KeyPress
        KeyPress_SUB(sender, e)
    End Sub

    Private Sub Cmbデータ種類_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cmbデータ種類.KeyPress
        KeyPress_SUB(sender, e)
    End Sub

    Private Sub Txt説明_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt説明.KeyPress
        KeyPress_SUB(sender, e)
    End Sub

    Private Sub Txt追番_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt追番.KeyPress
        KeyPress_SUB(sender, e)
    End Sub

    Private Sub Txt備考_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt備考.KeyPress
        KeyPress_SUB(sender, e)
    End Sub

    ''' <summary>
    ''' Copies each G_01_ value into its G_02_ counterpart, field by field. A new field added to
    ''' both sets needs its own line here, or its G_02_ copy keeps whatever value it held before.
    ''' </summary>
    Private Sub データストアー()

        Try

            G_02_データ管理ID = G_01_データ管理ID
            G_02_データ種類ID = G_01_データ種類ID
            G_02_データ種類 = G_01_データ種類
            G_02_説明 = G_01_説明
            G_02_保管場所 = G_01_保管場所
            G_02_備考 = G_01_備考

            G_02_分類ID01 = G_01_分類ID01
            G_02_分類ID02 = G_01_分類ID02
            G_02_分類ID03 = G_01_分類ID03
            G_02_分類ID04 = G_01_分類ID04
            G_02_分類ID05 = G_01_分類ID05

            G_02_分類名01 = G_01_分類名01
            G_02_分類名02 = G_01_分類名02
            G_02_分類名03 = G_01_分類名03
            G_02_分類名04 = G_01_分類名04
            G_02_分類名05 = G_01_分類名05

            G_02_グループ01 = G_01_グループ01
            G_02_グループ02 = G_01_グループ02
            G_02_グループ03 = G_01_グループ03
            G_02_グループ04 = G_01_グループ04
            G_02_グループ05 = G_01_グループ05

            G_02_グループ = G_01_グループ
            G_02_追番 = G_01_追番

            G_02_スキャナー取り込み区分 = G_01_スキャナー取り込み区分
            G_02_保管フォルダ = G_01_保管フォルダ

            G_02_画像縦横 = G_01_画像縦横

            G_02_文字項目01 = G_01_文字項目01
            G_02_文字項目02 = G_01_文字項目02
            G_02_文字項目03 = G_01_文字項目03
            G_02_文字項目04 = G_01_文字項目04
            G_02_文字項目05 = G_01_文字項目05

            G_02_文字項目06 = G_01_文字項目06
            G_02_文字項目07 = G_01_文字項目07
            G_02_文字項目08 = G_01_文字項目08
            G_02_文字項目09 = G_01_文字項目09
            G_02_文字項目10 = G_01_文字項目10

            G_02_文字項目11 = G_01_文字項目11
            G_02_文字項目12 = G_01_文字項目12
            G_02_文字項目13 = G_01_文字項目13
            G_02_文字項目14 = G_01_文字項目14
            G_02_文字項目15 = G_01_文字項目15

            G_02_文字項目16 = G_01_文字項目16
            G_02_文字項目17 = G_01_文字項目17
            G_02_文字項目18 = G_01_文字項目18
            G_02_文字項目19 = G_01_文字項目19
            G_02_文字項目20 = G_01_文字項目20

            G_02_数字項目01 = G_01_数字項目01
            G_02_数字項目02 = G_01_数字項目02
            G_02_数字項目03 = G_01_数字項目03
            G_02_数字項目04 = G_01_数字項目04
            G_02_数字項目05 = G_01_数字項目05

            G_02_数字項目06 = G_01_数字項目06
            G_02_数字項目07 = G_01_数字項目07
            G_02_数字項目08 = G_01_数字項目08
            G_02_数字項目09 = G_01_数字項目09
            G_02_数字項目10 = G_01_数字項目10

            G_02_チェック項目01 = G_01_チェック項目01
            G_02_チェック項目02 = G_01_チェック項目02
            G_02_チェック項目03 = G_01_チェック項目03
            G_02_チェック項目04 = G_01_チェック項目04
            G_02_チェック項目05 = G_01_チェック項目05

            G_02_チェック項目06 = G_01_チェック項目06
            G_02_チェック項目07 = G_01_チェック項目07
            G_02_チェック項目08 = G_01_チェック項目08
            G_02_チェック項目09 = G_01_チェック項目09
            G_02_チェック項目10 = G_01_チェック項目10

            G_02_アイコンID = G_01_アイコンID

        Catch ex As Exception
            GS_Cursors_Default()

            MessageBox.Show(ex.Message, Name & " " & "データストアー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation) '不具合表示

        End Try
    End Sub

End Class
