''' <summary>
''' Lets the user pick a data type from an icon list and passes the chosen name back through the
''' shared G_Object_データ種類_選択用 before closing. On load, ListView1 is filled from clsT_データ種類 rows,
''' each item carrying the type name and its icon ID. A single click copies the name into Txtデータ種類
''' and shows the icon in PictureBox1, and B_決定 publishes that name. The rest drives popup help:
''' 操作順表示処理 clears the ten help labels and fills some of them beside controls, and Timer1 reveals
''' them one by one, then hides them after G_Time. The help is rebuilt on Shown, on every Resize and
''' when Chk操作順連続表示 changes, and WK_TimeCount is the counter shared by the help routines and the
''' timer.
''' </summary>
Public Class F_データ種類選択
    Private WK_Text As String
    Private WK_Node As String
    ''' <summary>
    ''' Index into ImageList1_L of the icon last clicked, parsed back from the item's second
    ''' subitem.
    ''' </summary>
    Private WK_アイコンID As Integer
    Private WK_アイコンファイル As String
    ''' <summary>
    ''' Elapsed help time in the same units as G_Time; Timer1_Tick adds 100 per tick and ヘルプ非表示
    ''' resets it to 0, so every rebuild of the help restarts the staggered reveal.
    ''' </summary>
    Private WK_TimeCount As Long

    Private Sub F_データ種類選択_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' OneClick makes a single click raise ItemActivate, so choosing an item needs no
            ' double-click.
            ListView1.Activation = ItemActivation.OneClick
            ' ListView1_ItemActivate has no Handles clause, so this AddHandler is the only thing
            ' connecting it to the event.
            AddHandler ListView1.ItemActivate, AddressOf ListView1_ItemActivate    ' 項目活性化イベント処理

            ' Called with ImageList1_L before zMakeList, which assigns ImageIndex values that
            ' ListView1_ItemActivate later uses as indexes into that same list.
            GS_マスター_アイコン設定_選択用(ImageList1_L)

            zMakeList()

            WK_Text = ""

            GS_Cursors_Default_Laod()
            Exit Sub
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " F_データ種類選択_Load", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub F_データ種類選択_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        Try

            ' Help label positions come from control coordinates and are clamped against the
            ' form's size in ヘルプ位置, so they are recomputed after every resize.
            Call 操作順表示処理(True, "")

            Exit Sub
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & "F_データ種類選択_Resize", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub F_データ種類選択_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Try

            ' Builds the help once the form is first displayed; Load itself does not call it.
            Call 操作順表示処理(True, "")

            Exit Sub
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " F_データ種類選択_Shown", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds ListView1 from the data type table, one item per row whose データ種類ID is positive,
    ''' keeping the list hidden while items are added.
    ''' </summary>
    Private Sub zMakeList()
        Try
            Dim icls_T_データ種類 As New clsT_データ種類(999999)
            Dim iDataTable As New DataTable
            Dim icount As Integer

            Dim JanLen As Integer

            ListView1.Visible = False
            ListView1.Items.Clear()
            If icls_T_データ種類.getListデータ種類(iDataTable) = True Then

                icount = iDataTable.Rows.Count - 1

                ' The digit width is taken from the last row's ID alone: a last ID of 250 fails <
                ' 10 and < 100 and matches < 1000, giving 3; any ID from 100000 up gives 6.
                Select Case iDataTable.Rows(icount).Item("データ種類ID")
                    Case Is < 10 : JanLen = 1
                    Case Is < 100 : JanLen = 2
                    Case Is < 1000 : JanLen = 3
                    Case Is < 10000 : JanLen = 4
                    Case Is < 100000 : JanLen = 5
                    Case Is < 1000000 : JanLen = 6
                    Case Else : JanLen = 6
                End Select

                For i As Integer = 0 To iDataTable.Rows.Count - 1
                    ' Rows with an ID of 0 or below are left out of the list.
                    If iDataTable.Rows(i).Item("データ種類ID") > 0 Then
                        Dim WK_Text As String = GF_数字_String変換(iDataTable.Rows(i).Item("データ種類ID"), JanLen)

                        Dim values() As String
                        ' Subitem 0 is the displayed type name and subitem 1 the icon ID as text;
                        ' ListView1_ItemActivate reads them back by these positions, so their
                        ' order must be kept.
                        values = New String() {iDataTable.Rows(i).Item("データ種類"), iDataTable.Rows(i).Item("アイコンID")}
                        Dim listViewItem As ListViewItem
                        listViewItem = New ListViewItem(values)

                        ' アイコンID serves as the item's image index, and ListView1_ItemActivate uses
                        ' the same number as an index into ImageList1_L.
                        listViewItem.ImageIndex = iDataTable.Rows(i).Item("アイコンID")
                        ListView1.Items.Add(listViewItem)
                    End If
                Next i
            End If
            ListView1.Visible = True
            Exit Sub
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " zMakeList", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub B_閉じる_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B_閉じる.Click
        Try

            Me.Close()

            Exit Sub
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_閉じる_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub B_決定_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B_決定.Click
        Try
            ' Nothing is published until an item has been clicked, since in this code only
            ' ListView1_ItemActivate writes Txtデータ種類.
            If Txtデータ種類.Text = "" Then
                GS_ERRMSG("B_決定_Click", "データ種類が選択されていません。")
                Exit Sub
            End If

            ' The chosen name leaves the form only through this shared object; closing with B_閉じる
            ' leaves it untouched.
            G_Object_データ種類_選択用.text = Txtデータ種類.Text

            Me.Close()

            Exit Sub
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_決定_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub ListView1_ItemActivate(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim iListView As ListView = sender
            ' Under OneClick activation FocusedItem is the item just clicked; its subitem 0 holds
            ' the type name.
            Txtデータ種類.Text = iListView.FocusedItem.SubItems.Item(0).Text
            ' The icon ID text is converted implicitly to Integer and then picks the preview image
            ' from ImageList1_L.
            WK_アイコンID = iListView.FocusedItem.SubItems.Item(1).Text
            PictureBox1.Image = ImageList1_L.Images.Item(WK_アイコンID)

            Exit Sub
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " ListView1_ItemActivate", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub


    Private Sub B_説明_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_説明.Click
        Call GS_説明画面起動(Me, B_説明)
    End Sub

    '**********************************************************
    '***　操作順表示処理説明　start
    '**********************************************************
    Private Sub 操作順表示処理(ByVal L_表示 As Boolean, ByVal L_処理 As String)
        Try
            ' Every call first restores B_決定's colour and hides and clears all ten help labels, so
            ' a call with L_表示 = False simply removes the help.
            Call カラー_初期設定()
            Call ヘルプ非表示()

            Const Cst_表示 As Boolean = True

            ' Select Case on the constant True runs the first Case whose expression is True: help
            ' is skipped when L_表示 is False or when G_Cmb操作パターン matches none of the listed
            ' patterns, and only Case Else fills labels.
            Select Case Cst_表示
                Case L_表示 = False
                Case G_Cmb操作パターン <> "　　　　　　　　　　　　　　ファイルを選択してファイルを新規登録" And G_Cmb操作パターン <> "　　　　　　　　　　　　　　左ツリーからファイルを変更登録" And G_Cmb操作パターン <> "　　　　　　　　　　　　　　左ツリーの分類を一括変更" And G_Cmb操作パターン <> "　　　　　　　　　　　　　　ファイル移動時のシステム内保管場所フォルダ一括変更" And G_Cmb操作パターン <> "　　　　　　　　　　　　　　スキャナーから取り込む。" And G_Cmb操作パターン <> "登録・削除　　　　　　　　　右ファイル(PC内)からファイルを新規登録" And G_Cmb操作パターン <> "　　　　　　　　　　　　　　右ファイル(PC内)から指定フォルダのファイル一括登録"

                Case Else

                    ' G_Time is the limit Timer1_Tick compares WK_TimeCount against before hiding
                    ' the help.
                    G_Time = 5000  'msec

                    ' The labels only receive text and position here and stay hidden; Timer1_Tick
                    ' shows label 1 once the count exceeds 100 and label 2 once it exceeds 500.
                    Call ポップアップヘルプ表示(1, "①アイコンを選択します。", ListView1, "左上", 0, 0)
                    Call ポップアップヘルプ表示(2, "②「B_決定」ボタンをクリックして変更登録します。", B_決定, "左下", 0, 0)

                    ' Highlights the button named in step 2; カラー_初期設定 undoes this on the next
                    ' call.
                    B_決定.BackColor = G_操作デフォルトカラー_BackColor
            End Select

            Exit Sub
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " 操作順表示処理", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try
    End Sub

    ''' <summary>
    ''' Gives all ten help labels a common look, empty text and hidden state, and restarts the timer
    ''' count.
    ''' </summary>
    Private Sub ヘルプ非表示()
        Try
            'ヘルプ設定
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

            ' Empty text matters: Timer1_Tick shows a label only when its Text compares greater
            ' than a single space, so cleared labels stay hidden until they are given new text.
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

            ' Restarting the count makes the next filled labels reveal again from the first delay.
            WK_TimeCount = 0
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " ヘルプ非表示", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Fills help label number L_ToolTipNo and places it beside L_Object_CTL; L_表示位置 is two
    ''' characters, the first picking the horizontal anchor (左, 右, 中) and the second the vertical
    ''' one (上, 下, 中).
    ''' </summary>
    Private Sub ポップアップヘルプ表示(ByVal L_ToolTipNo As Integer, ByVal L_ヘルプ内容 As String, ByVal L_Object_CTL As Object, ByVal L_表示位置 As String, ByVal L_調整_left As Long, ByVal L_調整_top As Long)
        Try
            Dim WK_Object_lblヘルプ As Object
            Select Case True
                Case L_ToolTipNo = 1 : WK_Object_lblヘルプ = lblヘルプ01
                Case L_ToolTipNo = 2 : WK_Object_lblヘルプ = lblヘルプ02
                Case L_ToolTipNo = 3 : WK_Object_lblヘルプ = lblヘルプ03
                Case L_ToolTipNo = 4 : WK_Object_lblヘルプ = lblヘルプ04
                Case L_ToolTipNo = 5 : WK_Object_lblヘルプ = lblヘルプ05
                Case L_ToolTipNo = 6 : WK_Object_lblヘルプ = lblヘルプ06
                Case L_ToolTipNo = 7 : WK_Object_lblヘルプ = lblヘルプ07
                Case L_ToolTipNo = 8 : WK_Object_lblヘルプ = lblヘルプ08
                Case L_ToolTipNo = 9 : WK_Object_lblヘルプ = lblヘルプ09
                Case L_ToolTipNo = 10 : WK_Object_lblヘルプ = lblヘルプ10
                ' Numbers outside 1 to 10 fall back to label 1.
                Case Else : WK_Object_lblヘルプ = lblヘルプ01
            End Select

            Dim WK_Left As Long
            Dim WK_Top As Long
            Dim WK_位置 As String

            Dim WK_ヘルプ As String
            ' The second character also chooses the text prefix: an arrow for a vertically centred
            ' label, a full-width space above or below, and a half-width space otherwise.
            WK_位置 = Mid(L_表示位置, 2, 1)
            If WK_位置 = "上" Then
                WK_ヘルプ = "　" & L_ヘルプ内容
            ElseIf WK_位置 = "下" Then
                WK_ヘルプ = "　" & L_ヘルプ内容
            ElseIf WK_位置 = "中" Then
                WK_ヘルプ = "←" & L_ヘルプ内容
            Else
                WK_ヘルプ = " " & L_ヘルプ内容
            End If


            ' The text is assigned before the position math below, which reads the label's Height.
            Call ヘルプ表示(WK_Object_lblヘルプ, WK_ヘルプ, WK_Left, WK_Top)

            WK_位置 = Mid(L_表示位置, 1, 1)
            If WK_位置 = "左" Then
                WK_Left = L_Object_CTL.Left + L_調整_left
            ElseIf WK_位置 = "右" Then
                WK_Left = L_Object_CTL.Left + L_Object_CTL.Width + L_調整_left
            ElseIf WK_位置 = "中" Then
                ' 中 puts the label's left edge at the control's centre; Width / 2 is a Double,
                ' rounded when stored in the Long.
                WK_Left = L_Object_CTL.Left + L_Object_CTL.Width / 2 + L_調整_left
            Else
                WK_Left = L_Object_CTL.Left + L_調整_left
            End If

            WK_位置 = Mid(L_表示位置, 2, 1)
            If WK_位置 = "上" Then
                ' 上 puts the label's bottom at the control's top: control Top 120 and label Height
                ' 24 with no adjustment give Top 96; an unrecognised character is handled the same
                ' way.
                WK_Top = L_Object_CTL.Top + L_調整_top - WK_Object_lblヘルプ.height
            ElseIf WK_位置 = "下" Then
                ' 下 puts the label just under the control: Top 400 and Height 30 give 430.
                WK_Top = L_Object_CTL.Top + L_Object_CTL.height + L_調整_top
            ElseIf WK_位置 = "中" Then
                WK_Top = L_Object_CTL.Top + ((L_Object_CTL.height / 2) - (WK_Object_lblヘルプ.height / 2)) + L_調整_top
            Else
                WK_Top = L_Object_CTL.Top + L_調整_top - WK_Object_lblヘルプ.height
            End If

            ' ヘルプ位置 applies these coordinates and then pulls the label back inside the form.
            Call ヘルプ位置(WK_Object_lblヘルプ, WK_ヘルプ, WK_Left, WK_Top)


            Exit Sub
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " ポップアップヘルプ表示", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub ヘルプ表示(ByVal L_Object_lblヘルプ As System.Windows.Forms.Label, ByVal L_ヘルプ As String, ByVal L_Left As Long, ByVal L_Top As Long)
        Try
            L_Object_lblヘルプ.Text = L_ヘルプ

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " ヘルプ表示", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Moves the label to L_Left, L_Top, then shifts it left and up so that it fits inside the
    ''' form, never letting Left or Top fall below 1.
    ''' </summary>
    Private Sub ヘルプ位置(ByVal L_Object_lblヘルプ As System.Windows.Forms.Label, ByVal L_ヘルプ As String, ByVal L_Left As Long, ByVal L_Top As Long)
        Try
            Dim WK_横ズレ As Long
            Dim WK_縦ズレ As Long
            Dim WK_まとも As Long
            WK_まとも = 15

            L_Object_lblヘルプ.Left = L_Left
            L_Object_lblヘルプ.Top = L_Top

            ' Without overflow the shift stays 1, so each label ends one pixel left of and above
            ' the computed point.
            WK_横ズレ = 1
            WK_縦ズレ = 1
            If Me.Width < L_Object_lblヘルプ.Left + L_Object_lblヘルプ.Width + 10 Then
                ' Overflow is detected with a 10-pixel margin but corrected by the overhang plus
                ' WK_まとも (15): form width 500, label Left 450 and Width 100 give 450 + 100 - 500 +
                ' 15 = 65, moving Left to 385.
                WK_横ズレ = L_Object_lblヘルプ.Left + L_Object_lblヘルプ.Width - Me.Width + WK_まとも
            End If
            If Me.Height < L_Object_lblヘルプ.Top + L_Object_lblヘルプ.Height + 10 Then
                WK_縦ズレ = L_Object_lblヘルプ.Top + L_Object_lblヘルプ.Height - Me.Height + WK_まとも
            End If

            ' If the shift would bring the edge to 0 or less, it is pinned at 1, so a label wider
            ' than the form still starts at the left edge.
            If L_Object_lblヘルプ.Left - WK_横ズレ <= 0 Then
                L_Object_lblヘルプ.Left = 1
            Else
                L_Object_lblヘルプ.Left = L_Object_lblヘルプ.Left - WK_横ズレ
            End If

            If L_Object_lblヘルプ.Top - WK_縦ズレ <= 0 Then
                L_Object_lblヘルプ.Top = 1
            Else
                L_Object_lblヘルプ.Top = L_Object_lblヘルプ.Top - WK_縦ズレ
            End If

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " ヘルプ位置", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Each tick advances WK_TimeCount by 100, hides the help once the count passes G_Time unless
    ''' Chk操作順連続表示 is checked, and otherwise reveals the labels in turn.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            WK_TimeCount += 100

            Const Cst_表示 As Boolean = True

            Select Case Cst_表示
                ' A checked box matches first, so time never hides the labels; when it is
                ' unchecked, passing G_Time calls ヘルプ非表示, which also clears the texts and resets
                ' the count, so nothing reappears until the help is rebuilt.
                Case Chk操作順連続表示.Checked
                Case WK_TimeCount > G_Time
                    Call ヘルプ非表示()
                Case Else
            End Select

            Select Case Cst_表示
                Case WK_TimeCount > G_Time
                ' Each block first matches the time-out case and does nothing, so no label appears
                ' after G_Time; otherwise label n appears once the count exceeds its delay (100
                ' for label 1, then 500, 1000 and on in steps of 500 up to 4500 for label 10) and
                ' its Text is not empty.
                Case lblヘルプ01.Text > " " And WK_TimeCount > 100 : lblヘルプ01.Visible = Cst_表示
                Case Else
            End Select

            Select Case Cst_表示
                Case WK_TimeCount > G_Time
                Case lblヘルプ02.Text > " " And WK_TimeCount > 500 : lblヘルプ02.Visible = Cst_表示
                Case Else
            End Select

            Select Case Cst_表示
                Case WK_TimeCount > G_Time
                Case lblヘルプ03.Text > " " And WK_TimeCount > 1000 : lblヘルプ03.Visible = Cst_表示
                Case Else
            End Select

            Select Case Cst_表示
                Case WK_TimeCount > G_Time
                Case lblヘルプ04.Text > " " And WK_TimeCount > 1500 : lblヘルプ04.Visible = Cst_表示
                Case Else
            End Select

            Select Case Cst_表示
                Case WK_TimeCount > G_Time
                Case lblヘルプ05.Text > " " And WK_TimeCount > 2000 : lblヘルプ05.Visible = Cst_表示
                Case Else
            End Select

            Select Case Cst_表示
                Case WK_TimeCount > G_Time
                Case lblヘルプ06.Text > " " And WK_TimeCount > 2500 : lblヘルプ06.Visible = Cst_表示
                Case Else
            End Select

            Select Case Cst_表示
                Case WK_TimeCount > G_Time
                Case lblヘルプ07.Text > " " And WK_TimeCount > 3000 : lblヘルプ07.Visible = Cst_表示
                Case Else
            End Select

            Select Case Cst_表示
                Case WK_TimeCount > G_Time
                Case lblヘルプ08.Text > " " And WK_TimeCount > 3500 : lblヘルプ08.Visible = Cst_表示
                Case Else
            End Select

            Select Case Cst_表示
                Case WK_TimeCount > G_Time
                Case lblヘルプ09.Text > " " And WK_TimeCount > 4000 : lblヘルプ09.Visible = Cst_表示
                Case Else
            End Select

            Select Case Cst_表示
                Case WK_TimeCount > G_Time
                Case lblヘルプ10.Text > " " And WK_TimeCount > 4500 : lblヘルプ10.Visible = Cst_表示
                Case Else
            End Select

            Exit Sub
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " Timer1_Tick", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub カラー_初期設定()
        Try
            ' Restores B_決定's default look before 操作順表示処理 may highlight it again.
            B_決定.BackColor = G_デフォルトボタンカラー_BackColor
            B_決定.UseVisualStyleBackColor = True
            Exit Sub
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " カラー_初期設定", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub Chk操作順連続表示_CheckedChanged(sender As Object, e As EventArgs) Handles Chk操作順連続表示.CheckedChanged
        Try
            ' Unchecking rebuilds the help with L_表示 = False, which only hides it; checking
            ' rebuilds it and shows it again from the first delay.
            If Chk操作順連続表示.Checked Then
                Call 操作順表示処理(True, "")
            Else
                Call 操作順表示処理(False, "")
            End If
            Exit Sub
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " Chk操作順連続表示_CheckedChanged", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
End Class
