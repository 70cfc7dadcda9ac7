Partial Public Class fm_Scan
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Places Cmb分類名05 in G_Object_分類_選択用 before F_分類選択 opens, so that form holds a reference to
    ''' this combo box. The help popups are hidden first.
    ''' </summary>
    Private Sub B_分類05選択_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_分類05選択.Click
        Try
            G_Object_分類_選択用 = Cmb分類名05
            ヘルプ非表示()
            GS_画面OPEN(Me, "F_分類選択")
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " B_分類05選択_Click", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same pattern for the data type: Cmbデータ種類 is handed over through
    ''' G_Object_データ種類_選択用, then F_データ種類選択 is opened.
    ''' </summary>
    Private Sub B_データ種類選択_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_データ種類選択.Click
        Try
            G_Object_データ種類_選択用 = Cmbデータ種類
            ヘルプ非表示()
            GS_画面OPEN(Me, "F_データ種類選択")
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " B_データ種類選択_Click", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

#Region "画面サイズ表示位置を変更"
    ''' <summary>
    ''' Every resize redoes the layout and then redraws the help popups. They are placed against
    ''' controls that the layout step may just have moved, so the layout must come first.
    ''' </summary>
    Private Sub fm_Scan_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        Try
            フォームサイズ_設定()
            操作順表示処理(True, "")
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " fm_Scan_Resize", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    ''' <summary>
    ''' Chooses between two layouts. The list and image sit side by side when the form is wider than
    ''' the list, image, size text box and Panel1 combined plus 40; otherwise the image goes below
    ''' the list. The controls on the right are then positioned relative to ImageKit1.
    ''' </summary>
    Private Sub フォームサイズ_設定()
        Try
            ' Example: widths of 300, 400, 100 and 200 give a threshold of 1040. A 1200-wide form
            ' takes this branch, and ImageKit1 becomes 1200 - 300 - 200 - 60 - 100 = 540 wide.
            ' ImageKit1's own width feeds the test, so a resize can change the result.
            If Me.Width > (ListView1.Width + ImageKit1.Width + 画像サイズTextBox.Width + Panel1.Width + 40) Then
                ListView1.Height = Me.Height - 80
                ImageKit1.Left = ListView1.Left + ListView1.Width + 10
                ImageKit1.Top = ListView1.Top
                ImageKit1.Width = Me.Width - ListView1.Width - Panel1.Width - 60 - 画像サイズTextBox.Width
                ImageKit1.Height = ListView1.Height
            Else
                ' In the stacked layout, the list is as tall as Panel2, and ImageKit1 fills the
                ' remaining height below it with the same left edge.
                ListView1.Height = Panel2.Height
                ImageKit1.Left = ListView1.Left
                ImageKit1.Top = ListView1.Top + ListView1.Height + 10
                ImageKit1.Width = Me.Width - Panel1.Width - 60 - 画像サイズTextBox.Width
                ImageKit1.Height = Me.Height - ListView1.Height - 80
            End If

            'ImageKitの右上にピンポイント画像矩形表示
            Chk虫眼鏡.Left = ImageKit1.Left + ImageKit1.Width + 10
            ' Chk虫眼鏡 is the anchor for the right-hand column; the text box, label and buttons
            ' below all take its Left.
            Chk虫眼鏡.Top = ImageKit1.Top
            '虫眼鏡画像サイズテキスト
            画像サイズTextBox.Left = Chk虫眼鏡.Left
            画像サイズTextBox.Top = Chk虫眼鏡.Top + Chk虫眼鏡.Height + 10
            ' lbl取込件数 sits 10 below 画像サイズTextBox, so the text box must be positioned first.
            lbl取込件数.Left = Chk虫眼鏡.Left
            lbl取込件数.Top = 画像サイズTextBox.Top + 画像サイズTextBox.Height + 10
            ''全削除
            B_登録解除_全件.Left = Chk虫眼鏡.Left
            ' The buttons stack upward from ImageKit1's bottom edge with a gap of 5. Each Top is
            ' computed from the button below it, so these lines must run in this order.
            B_登録解除_全件.Top = ImageKit1.Top + ImageKit1.Height - B_登録解除_全件.Height
            '登録解除
            B_登録解除.Left = Chk虫眼鏡.Left
            B_登録解除.Top = B_登録解除_全件.Top - B_登録解除.Height - 5
            '画像表示
            B_画像表示.Left = Chk虫眼鏡.Left
            B_画像表示.Top = B_登録解除.Top - B_画像表示.Height - 5
            '画像編集
            B_画像編集.Left = Chk虫眼鏡.Left
            B_画像編集.Top = B_画像表示.Top - B_画像編集.Height - 5

            'cmb分類名01～05
            Panel2.Left = 画像サイズTextBox.Left + 画像サイズTextBox.Width + 10
            ' Panel1 sits 10 below Panel2 and shares its left edge, so Panel2 has to be moved
            ' first.
            Panel1.Top = Panel2.Top + Panel2.Height + 10
            Panel1.Left = Panel2.Left


        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " フォームサイズ_設定", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
#End Region

#Region "前回の分類01 ボタンクリック"
    ''' <summary>
    ''' After confirmation, copies the previously registered 分類名01 into Cmb分類名01. Nothing changes
    ''' unless the user chooses Yes.
    ''' </summary>
    Private Sub B_分類名01複写_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_分類名01複写.Click
        Dim L_Msg As Object
        Dim ans As DialogResult
        Try
            ' Every copy button checks G_複写_Cmbデータ種類_NEW rather than its own field to decide
            ' whether earlier registration data exists.
            If G_複写_Cmbデータ種類_NEW = "" Then
                GS_ERRMSG("B_分類名01複写_Click", "前回登録した情報がありません。複写出来ません。複写する情報を更新複写して下さい。")
                Exit Sub
            End If
            L_Msg = "前回の分類名01を複写してもよろしいですか？"
            ' No is the default button, so pressing Enter leaves the field untouched.
            ans = MessageBox.Show(L_Msg, " ", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If ans = DialogResult.Yes Then
                Cmb分類名01.Text = G_複写_Cmb分類名01_NEW
            End If
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " B_分類名01複写_Click", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
#End Region

#Region "前回の分類02 ボタンクリック"
    ''' <summary>
    ''' Works like B_分類名01複写_Click, using G_複写_Cmb分類名02_NEW and Cmb分類名02.
    ''' </summary>
    Private Sub B_分類名02複写_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_分類名02複写.Click
        Dim L_Msg As Object
        Dim ans As DialogResult
        Try
            If G_複写_Cmbデータ種類_NEW = "" Then
                GS_ERRMSG("B_分類名02複写_Click", "前回登録した情報がありません。複写出来ません。複写する情報を更新複写して下さい。")
                Exit Sub
            End If
            L_Msg = "前回の分類名02を複写してもよろしいですか？"
            ans = MessageBox.Show(L_Msg, " ", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If ans = DialogResult.Yes Then
                Cmb分類名02.Text = G_複写_Cmb分類名02_NEW
            End If
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " B_分類名02複写_Click", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
#End Region

#Region "前回の分類03 ボタンクリック"
    ''' <summary>
    ''' Works like B_分類名01複写_Click, using G_複写_Cmb分類名03_NEW and Cmb分類名03.
    ''' </summary>
    Private Sub B_分類名03複写_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_分類名03複写.Click
        Dim L_Msg As Object
        Dim ans As DialogResult
        Try
            If G_複写_Cmbデータ種類_NEW = "" Then
                GS_ERRMSG("B_分類名03複写_Click", "前回登録した情報がありません。複写出来ません。複写する情報を更新複写して下さい。")
                Exit Sub
            End If
            L_Msg = "前回の分類名03を複写してもよろしいですか？"
            ans = MessageBox.Show(L_Msg, " ", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If ans = DialogResult.Yes Then
                Cmb分類名03.Text = G_複写_Cmb分類名03_NEW
            End If
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " B_分類名03複写_Click", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
#End Region

#Region "前回の分類04 ボタンクリック"
    ''' <summary>
    ''' Works like B_分類名01複写_Click, using G_複写_Cmb分類名04_NEW and Cmb分類名04.
    ''' </summary>
    Private Sub B_分類名04複写_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_分類名04複写.Click
        Dim L_Msg As Object
        Dim ans As DialogResult
        Try
            If G_複写_Cmbデータ種類_NEW = "" Then
                GS_ERRMSG("B_分類名04複写_Click", "前回登録した情報がありません。複写出来ません。複写する情報を更新複写して下さい。")
                Exit Sub
            End If
            L_Msg = "前回の分類名04を複写してもよろしいですか？"
            ans = MessageBox.Show(L_Msg, " ", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If ans = DialogResult.Yes Then
                Cmb分類名04.Text = G_複写_Cmb分類名04_NEW
            End If
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " B_分類名04複写_Click", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
#End Region

#Region "前回の分類05 ボタンクリック"
    ''' <summary>
    ''' Works like B_分類名01複写_Click, for Cmb分類名05. The guard only checks the data type, so an empty
    ''' G_複写_Cmb分類名05_NEW still passes and clears the field on Yes.
    ''' </summary>
    Private Sub B_分類名05複写_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_分類名05複写.Click
        Dim L_Msg As Object
        Dim ans As DialogResult
        Try
            If G_複写_Cmbデータ種類_NEW = "" Then
                GS_ERRMSG("B_分類名05複写_Click", "前回登録した情報がありません。複写出来ません。複写する情報を更新複写して下さい。")
                Exit Sub
            End If
            L_Msg = "前回の分類名05を複写してもよろしいですか？"
            ans = MessageBox.Show(L_Msg, " ", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If ans = DialogResult.Yes Then
                Cmb分類名05.Text = G_複写_Cmb分類名05_NEW
            End If
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " B_分類名05複写_Click", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
#End Region

#Region "前回のデータ種類 ボタンクリック"
    ''' <summary>
    ''' Here the guard and the copied value are the same variable, so a non-empty data type is
    ''' always written on Yes.
    ''' </summary>
    Private Sub B_データ種類複写_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_データ種類複写.Click
        Dim L_Msg As Object
        Dim ans As DialogResult
        Try
            If G_複写_Cmbデータ種類_NEW = "" Then
                GS_ERRMSG("B_データ種類複写_Click", "前回登録した情報がありません。複写出来ません。複写する情報を更新複写して下さい。")
                Exit Sub
            End If
            L_Msg = "前回のデータ種類を複写してもよろしいですか？"
            ans = MessageBox.Show(L_Msg, " ", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If ans = DialogResult.Yes Then
                Cmbデータ種類.Text = G_複写_Cmbデータ種類_NEW
            End If
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " B_データ種類複写_Click", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
#End Region

#Region "前回の説明 ボタンクリック"
    ''' <summary>
    ''' Copies G_複写_Txt説明_NEW into Txt説明 after confirmation. It uses the same data-type guard as the
    ''' other copy buttons.
    ''' </summary>
    Private Sub B_Txt説明複写_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Txt説明複写.Click
        Dim L_Msg As Object
        Dim ans As DialogResult
        Try
            If G_複写_Cmbデータ種類_NEW = "" Then
                GS_ERRMSG("B_Txt説明複写_Click", "前回登録した情報がありません。複写出来ません。複写する情報を更新複写して下さい。")
                Exit Sub
            End If
            L_Msg = "前回の説明を複写してもよろしいですか？"
            ans = MessageBox.Show(L_Msg, " ", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If ans = DialogResult.Yes Then
                Txt説明.Text = G_複写_Txt説明_NEW
            End If
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + "  B_Txt説明複写_Click", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
#End Region

#Region "前回の備考 ボタンクリック"
    ''' <summary>
    ''' Copies G_複写_Txt備考_NEW into Txt備考 after confirmation. It uses the same data-type guard, so an
    ''' empty remark can overwrite the current text.
    ''' </summary>
    Private Sub B_Txt備考複写_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Txt備考複写.Click

        Dim L_Msg As Object
        Dim ans As DialogResult
        Try
            If G_複写_Cmbデータ種類_NEW = "" Then
                GS_ERRMSG("B_Txt備考複写_Click", "前回登録した情報がありません。複写出来ません。複写する情報を更新複写して下さい。")
                Exit Sub
            End If
            L_Msg = "前回の備考を複写してもよろしいですか？"
            ans = MessageBox.Show(L_Msg, " ", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If ans = DialogResult.Yes Then
                Txt備考.Text = G_複写_Txt備考_NEW
            End If
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " B_Txt備考複写_Click", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
#End Region

#Region "操作順を連続表示"
    ''' <summary>
    ''' Checking the box shows the operation help again. Unchecking it calls 操作順表示処理 with False,
    ''' which only resets the colours and hides the help.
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
            MessageBox.Show(ex.Message, Me.Name + " Chk操作順連続表示_CheckedChanged", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
#End Region

#Region "操作順表示処理"
    ''' <summary>
    ''' Resets the colours and hides all help labels. Step-by-step help is then shown only when L_表示
    ''' is True and G_Cmb操作パターン matches one of two exact strings. L_処理 is not read here.
    ''' </summary>
    Private Sub 操作順表示処理(ByVal L_表示 As Boolean, ByVal L_処理 As String)
        Dim L_Str As String
        Try
            カラー_初期設定()
            ヘルプ非表示()
            ' Cases are tested in order, so False stops at the first case, and no help is shown
            ' even for a matching pattern.
            Select Case True
                Case L_表示 = False

                ' The comparison is exact, including the leading full-width spaces. A pattern text
                ' that differs only in spacing shows no help.
                Case G_Cmb操作パターン = "　　　　　　　　　　　　　　スキャナーから取り込む。" Or G_Cmb操作パターン = "　　　　　　　　　　　　　　楽譜のスキャナーからの取り込み・編集・印刷"
                    ' G_Time is set to 9000 before the six numbered popups are shown against their
                    ' controls.
                    G_Time = 9000

                    ポップアップヘルプ表示(1, "①「スキャナー取込」ボタンをクリックしてスキャナー機器の取込画面を起動してスキャナーから画像を取り込みます。", B_スキャナー取込, "左上", Panel2.Left, Panel2.Top)
                    ポップアップヘルプ表示(2, "②複数の画像を取り込んだ場合、データ一覧から一行目のデータをクリックします。", ListView1, "左上", 0, 0)
                    ' Help item 3 is built from five lines joined with vbCr, so it appears as a
                    ' multi-line popup.
                    L_Str = "③「分類名01」～「分類名05」「データ種類」「説明」「追番」「備考」「保管場所」を入力" & vbCr
                    L_Str = L_Str & "　・「分類名01」～「分類名05」ボタン、「データ種類」ボタンクリックで選択画面を起動して入力できます。" & vbCr
                    L_Str = L_Str & "　・「分類名01」～「備考」欄の後ボタンで前回入力した内容が項目ごとに複写できます。" & vbCr
                    L_Str = L_Str & "　・「ﾃﾞｰﾀ種類まで複写」ボタンで前回入力した分類名01～データ種類内容が複写できます。" & vbCr
                    L_Str = L_Str & "　・「説明まで複写」ボタンで前回入力した分類名01～説明内容が複写できます。"
                    ポップアップヘルプ表示(3, L_Str, Cmb分類名01, "左上", Panel1.Left, Panel1.Top)
                    L_Str = "④取り込んだ画像の余白・明るさ・コントラスト修正が必要な場合、" & vbCr
                    L_Str = L_Str & "　　「画像編集」ボタンをクリック"
                    ポップアップヘルプ表示(4, L_Str, B_画像編集, "左下", 0, 0)
                    ポップアップヘルプ表示(5, "⑤「変更登録」ボタンをクリック", B_登録, "左上", Panel1.Left, Panel1.Top)
                    ポップアップヘルプ表示(6, "⑥複数の画像を取り込んだ場合、データ一覧から目的のデータをクリックして 3～5の操作を繰り返して行います。", ListView1, "左上", 0, 0)


                    ' After the popups, the controls used in the steps get G_操作デフォルトカラー_BackColor,
                    ' and B_分類01選択 takes the focus. カラー_初期設定 ran earlier, so these colours are
                    ' applied on top of that reset.
                    B_分類01選択.BackColor = G_操作デフォルトカラー_BackColor
                    B_分類02選択.BackColor = G_操作デフォルトカラー_BackColor
                    B_分類03選択.BackColor = G_操作デフォルトカラー_BackColor
                    B_分類04選択.BackColor = G_操作デフォルトカラー_BackColor
                    B_分類05選択.BackColor = G_操作デフォルトカラー_BackColor
                    B_分類01選択.Focus()
                    Cmb分類名01.BackColor = G_操作デフォルトカラー_BackColor
                    Cmb分類名02.BackColor = G_操作デフォルトカラー_BackColor
                    Cmb分類名03.BackColor = G_操作デフォルトカラー_BackColor
                    Cmb分類名04.BackColor = G_操作デフォルトカラー_BackColor
                    Cmb分類名05.BackColor = G_操作デフォルトカラー_BackColor
                    B_分類名01複写.BackColor = G_操作デフォルトカラー_BackColor
                    B_分類名02複写.BackColor = G_操作デフォルトカラー_BackColor
                    B_分類名03複写.BackColor = G_操作デフォルトカラー_BackColor
                    B_分類名04複写.BackColor = G_操作デフォルトカラー_BackColor
                    B_分類名05複写.BackColor = G_操作デフォルトカラー_BackColor
                    B_データ種類選択.BackColor = G_操作デフォルトカラー_BackColor
                    Cmbデータ種類.BackColor = G_操作デフォルトカラー_BackColor
                    B_データ種類複写.BackColor = G_操作デフォルトカラー_BackColor
                    B_画像編集.BackColor = G_操作デフォルトカラー_BackColor
                    Txt説明.BackColor = G_操作デフォルトカラー_BackColor
                    B_Txt説明複写.BackColor = G_操作デフォルトカラー_BackColor
                    Txt追番.BackColor = G_操作デフォルトカラー_BackColor
                    Txt備考.BackColor = G_操作デフォルトカラー_BackColor
                    B_Txt備考複写.BackColor = G_操作デフォルトカラー_BackColor
                    Txt保管場所.BackColor = G_操作デフォルトカラー_BackColor
                    B_複写.BackColor = G_操作デフォルトカラー_BackColor
                    B_説明複写.BackColor = G_操作デフォルトカラー_BackColor
                    B_登録.BackColor = G_操作デフォルトカラー_BackColor
                    B_スキャナー取込.BackColor = G_操作デフォルトカラー_BackColor
                    B_複写.BackColor = G_操作デフォルトカラー_BackColor
                    B_説明複写.BackColor = G_操作デフォルトカラー_BackColor
            End Select
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " 操作順表示処理", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
#End Region

#Region "ヘルプ非表示"
    ''' <summary>
    ''' Returns all ten help labels to a hidden, empty state using the shared help colours, and
    ''' restarts WK_TimeCount at 0. The selection buttons, the resize path and 操作順表示処理 call this
    ''' before doing anything else.
    ''' </summary>
    Private Sub ヘルプ非表示()
        Try
            ' Brings the labels to the front, so they are not covered by other controls when they
            ' are shown again.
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
            ' The labels take G_操作ヘルプ_BorderStyle here, but the Fixed3D assignments further down
            ' replace it, so they always end with a Fixed3D border.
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
            ' The labels stay hidden with empty text until the help routine fills and shows them
            ' again.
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
            ' WK_TimeCount restarts at 0 on every hide, including the hide performed at the start
            ' of each help redraw.
            WK_TimeCount = 0
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " ヘルプ非表示", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
#End Region

End Class
