Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic
Imports System.Windows.Forms
Imports System.Xml.XPath

Partial Public Class F_照会_Tree
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Every copy button in this part uses the same guard: an empty G_複写_Cmbデータ種類_NEW counts as no
    ''' previous registration, even when the field being copied is not the data type, so no saved
    ''' value can be copied until that one is set. The question defaults to No (Button2), and only a
    ''' Yes overwrites the control; answering No leaves the current text untouched.
    ''' </summary>
    Private Sub B_分類名01複写_Click(sender As System.Object, e As System.EventArgs) Handles B_分類名01複写.Click
        Try
            If G_複写_Cmbデータ種類_NEW = "" Then
                ' The error is shown and the handler exits on the same line, so nothing below runs
                ' when the guard fires.
                GS_ERRMSG("B_分類名01複写_Click", "前回登録した情報がありません。複写出来ません。複写する情報を更新複写して下さい。") : Exit Sub
            End If

            Dim MSG As Object = "前回の分類名01を複写してもよろしいですか？"
            If MessageBox.Show(MSG, " ", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then

                Me.Cmb分類名01.Text = G_複写_Cmb分類名01_NEW

            End If

        Catch ex As Exception
            GS_Cursors_Default()


            Call MessageBox.Show(ex.Message, Me.Name & " B_分類名01複写_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as 分類名01, restoring category 02 from G_複写_Cmb分類名02_NEW.
    ''' </summary>
    Private Sub B_分類名02複写_Click(sender As System.Object, e As System.EventArgs) Handles B_分類名02複写.Click
        Try
            If G_複写_Cmbデータ種類_NEW = "" Then
                GS_ERRMSG("B_分類名02複写_Click", "前回登録した情報がありません。複写出来ません。複写する情報を更新複写して下さい。") : Exit Sub
            End If

            Dim MSG As Object = "前回の分類名02を複写してもよろしいですか？"
            If MessageBox.Show(MSG, " ", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then

                Me.Cmb分類名02.Text = G_複写_Cmb分類名02_NEW

            End If

        Catch ex As Exception
            GS_Cursors_Default()


            Call MessageBox.Show(ex.Message, Me.Name & " B_分類名02複写_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern, restoring category 03 from G_複写_Cmb分類名03_NEW.
    ''' </summary>
    Private Sub B_分類名03複写_Click(sender As System.Object, e As System.EventArgs) Handles B_分類名03複写.Click
        Try

            If G_複写_Cmbデータ種類_NEW = "" Then
                GS_ERRMSG("B_分類名03複写_Click", "前回登録した情報がありません。複写出来ません。複写する情報を更新複写して下さい。") : Exit Sub
            End If

            Dim MSG As Object = "前回の分類名03を複写してもよろしいですか？"
            If MessageBox.Show(MSG, " ", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then

                Me.Cmb分類名03.Text = G_複写_Cmb分類名03_NEW

            End If

        Catch ex As Exception
            GS_Cursors_Default()


            Call MessageBox.Show(ex.Message, Me.Name & " B_分類名03複写_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern, restoring category 04 from G_複写_Cmb分類名04_NEW.
    ''' </summary>
    Private Sub B_分類名04複写_Click(sender As System.Object, e As System.EventArgs) Handles B_分類名04複写.Click
        Try

            If G_複写_Cmbデータ種類_NEW = "" Then
                GS_ERRMSG("B_分類名04複写_Click", "前回登録した情報がありません。複写出来ません。複写する情報を更新複写して下さい。") : Exit Sub
            End If


            Dim MSG As Object = "前回の分類名04を複写してもよろしいですか？"
            If MessageBox.Show(MSG, " ", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
                Me.Cmb分類名04.Text = G_複写_Cmb分類名04_NEW

            End If

        Catch ex As Exception
            GS_Cursors_Default()


            Call MessageBox.Show(ex.Message, Me.Name & " B_分類名04複写_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub


    ''' <summary>
    ''' Same pattern, restoring category 05 from G_複写_Cmb分類名05_NEW.
    ''' </summary>
    Private Sub B_分類名05複写_Click(sender As System.Object, e As System.EventArgs) Handles B_分類名05複写.Click
        Try

            If G_複写_Cmbデータ種類_NEW = "" Then
                GS_ERRMSG("B_分類名05複写_Click", "前回登録した情報がありません。複写出来ません。複写する情報を更新複写して下さい。") : Exit Sub
            End If


            Dim MSG As Object = "前回の分類名05を複写してもよろしいですか？"
            If MessageBox.Show(MSG, " ", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then

                Me.Cmb分類名05.Text = G_複写_Cmb分類名05_NEW

            End If
        Catch ex As Exception
            GS_Cursors_Default()


            Call MessageBox.Show(ex.Message, Me.Name & " B_分類名05複写_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Restores the data type from G_複写_Cmbデータ種類_NEW, the same global that serves as every copy
    ''' button's guard.
    ''' </summary>
    Private Sub B_データ種類複写_Click(sender As System.Object, e As System.EventArgs) Handles B_データ種類複写.Click
        Try

            If G_複写_Cmbデータ種類_NEW = "" Then
                GS_ERRMSG("B_データ種類複写_Click", "前回登録した情報がありません。複写出来ません。複写する情報を更新複写して下さい。") : Exit Sub
            End If

            Dim MSG As Object = "前回のデータ種類を複写してもよろしいですか？"
            If MessageBox.Show(MSG, " ", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
                Me.Cmbデータ種類.Text = G_複写_Cmbデータ種類_NEW

            End If

        Catch ex As Exception
            GS_Cursors_Default()

            Call MessageBox.Show(ex.Message, Me.Name & " B_データ種類複写_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Restores the description from G_複写_Txt説明_NEW; the guard still tests the data-type value, not
    ''' the description.
    ''' </summary>
    Private Sub B_Txt説明複写_Click(sender As System.Object, e As System.EventArgs) Handles B_Txt説明複写.Click
        Try

            If G_複写_Cmbデータ種類_NEW = "" Then
                GS_ERRMSG("B_Txt説明複写_Click", "前回登録した情報がありません。複写出来ません。複写する情報を更新複写して下さい。") : Exit Sub
            End If

            Dim MSG As Object = "前回の説明を複写してもよろしいですか？"
            If MessageBox.Show(MSG, " ", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
                Me.Txt説明.Text = G_複写_Txt説明_NEW
            End If

        Catch ex As Exception
            GS_Cursors_Default()

            Call MessageBox.Show(ex.Message, Me.Name & "  B_Txt説明複写_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    ''' <summary>
    ''' Restores the notes from G_複写_Txt備考_NEW, again guarded only by the data-type value.
    ''' </summary>
    Private Sub B_Txt備考複写_Click(sender As System.Object, e As System.EventArgs) Handles B_Txt備考複写.Click
        Try
            If G_複写_Cmbデータ種類_NEW = "" Then
                GS_ERRMSG("B_Txt備考複写_Click", "前回登録した情報がありません。複写出来ません。複写する情報を更新複写して下さい。") : Exit Sub
            End If

            Dim MSG As Object = "前回の備考を複写してもよろしいですか？"
            If MessageBox.Show(MSG, " ", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
                Me.Txt備考.Text = G_複写_Txt備考_NEW

            End If

        Catch ex As Exception
            GS_Cursors_Default()


            Call MessageBox.Show(ex.Message, Me.Name & " B_Txt備考複写_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub


    ''' <summary>
    ''' Playback itself happens in 音源_楽譜_再生; this handler only adds the shared error reporting.
    ''' </summary>
    Private Sub B_音源_楽譜の再生_Click(sender As System.Object, e As System.EventArgs) Handles B_音源_楽譜の再生.Click
        Try
            Call 音源_楽譜_再生()

        Catch ex As Exception
            GS_Cursors_Default()

            Call MessageBox.Show(ex.Message, Me.Name & " B_音源_楽譜の再生_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub


    ''' <summary>
    ''' Fills the operation-pattern combo. The prompt text is shown first and also added as the
    ''' first item so it stays selectable. It is followed by groups in which a group's first item
    ''' starts with a label padded by full-width spaces and each further item starts with full-width
    ''' spaces only, so the descriptions line up in one column.
    ''' </summary>
    Private Sub 操作パターン_設定()
        Try
            Dim イメージ頭 As String = "目的の操作を選択して下さい。"
            Dim イメージ内 As String = "操作順と項目が水色表示され、後の操作ボタンで説明が表示されます。"
            Dim イメージ頭と内 As String = イメージ頭 & イメージ内
            Me.Cmb操作パターン.Text = イメージ頭と内

            ' Clearing before adding keeps repeated calls from duplicating the entries.
            Me.Cmb操作パターン.Items.Clear()

            Me.Cmb操作パターン.Items.Add(イメージ頭と内)

            ' The exact item strings matter: the selected text is copied verbatim into the shared
            ' G_Cmb操作パターン before 操作順表示処理 is called, so rewording or re-padding an item changes
            ' that shared value.
            Me.Cmb操作パターン.Items.Add("ツリー表示　　　　　　　　　表示と入力画面を切り替え")
            Me.Cmb操作パターン.Items.Add("　　　　　　　　　　　　　　左ツリーをファイル説明から文字で検索")
            Me.Cmb操作パターン.Items.Add("　　　　　　　　　　　　　　左ツリーを展開して表示")
            Me.Cmb操作パターン.Items.Add("　　　　　　　　　　　　　　左ツリーにファイルを表示")
            Me.Cmb操作パターン.Items.Add("　　　　　　　　　　　　　　左ツリーを最新表示")
            Me.Cmb操作パターン.Items.Add("　　　　　　　　　　　　　　ファイル移動・削除で生じた保管場所エラーを左ツリーに表示")

            Me.Cmb操作パターン.Items.Add("ツリーから選択して起動　　　左ツリーからファイルを起動してプレビュー")
            Me.Cmb操作パターン.Items.Add("　　　　　　　　　　　　　　左ツリーから既定アプリケーションで起動")
            Me.Cmb操作パターン.Items.Add("　　　　　　　　　　　　　　左ツリーからファイルを既定以外アプリケーションで起動")
            Me.Cmb操作パターン.Items.Add("PC内を表示して選択して起動　右ファイル(PC内)から起動してプレビュー")
            Me.Cmb操作パターン.Items.Add("　　　　　　　　　　　　　　右ファイル(PC内)から既定アプリケーションで起動")
            Me.Cmb操作パターン.Items.Add("　　　　　　　　　　　　　　右ファイル(PC内)からファイルを既定以外のアプリケーションで起動")
            Me.Cmb操作パターン.Items.Add("　　　　　　　　　　　　　　右ファイル(PC内)からフォルダを選択してエクスプローラを起動")
            Me.Cmb操作パターン.Items.Add("登録・削除　　　　　　　　　右ファイル(PC内)からファイルを新規登録")
            Me.Cmb操作パターン.Items.Add("　　　　　　　　　　　　　　ファイルを選択してファイルを新規登録")
            Me.Cmb操作パターン.Items.Add("　　　　　　　　　　　　　　左ツリーからファイルを変更登録")
            Me.Cmb操作パターン.Items.Add("　　　　　　　　　　　　　　左ツリーのファイルを登録解除")
            Me.Cmb操作パターン.Items.Add("　　　　　　　　　　　　　　右ファイル(PC内)から指定フォルダのファイル一括登録")
            Me.Cmb操作パターン.Items.Add("ツリー一括変更　　　　　　　左ツリーを分類単位で一括登録解除")
            Me.Cmb操作パターン.Items.Add("　　　　　　　　　　　　　　左ツリーの分類を一括変更")
            Me.Cmb操作パターン.Items.Add("　　　　　　　　　　　　　　ファイル移動時のシステム内保管場所フォルダ一括変更")

            ' A new group begins wherever an item carries a label instead of leading full-width
            ' spaces; the sound-source and score pair group has two items and the image group
            ' four.
            Me.Cmb操作パターン.Items.Add("音源楽譜ファイル登録・再生　左ツリーへ音源、楽譜ファイルをペア登録")
            Me.Cmb操作パターン.Items.Add("　　　　　　　　　　　　　　左ツリーの音源、楽譜ペアファイルを一緒に再生・表示")


            Me.Cmb操作パターン.Items.Add("画像処理　　　　　　　　　　左ツリーの画像を実寸表示")
            Me.Cmb操作パターン.Items.Add("　　　　　　　　　　　　　　左ツリーから画像ファイルを印刷")
            Me.Cmb操作パターン.Items.Add("　　　　　　　　　　　　　　左ツリーの画像を編集")
            Me.Cmb操作パターン.Items.Add("　　　　　　　　　　　　　　スキャナーから取り込む。")


            Me.Cmb操作パターン.Items.Add("分類マスター関連　　　　　　分類マスターを新規登録")
            Me.Cmb操作パターン.Items.Add("　　　　　　　　　　　　　　分類マスターを変更登録")
            Me.Cmb操作パターン.Items.Add("　　　　　　　　　　　　　　分類マスターを削除")

            Me.Cmb操作パターン.Items.Add("データ種類マスター関連　　　データ種類マスターを新規登録")
            Me.Cmb操作パターン.Items.Add("　　　　　　　　　　　　　　データ種類マスターを変更登録")
            Me.Cmb操作パターン.Items.Add("　　　　　　　　　　　　　　データ種類マスターを削除")

            Me.Cmb操作パターン.Items.Add("各種ファイルの登録　　　　　音源ファイル(MP3,WMA)の登録")
            Me.Cmb操作パターン.Items.Add("　　　　　　　　　　　　　　お気に入りの登録")
            Me.Cmb操作パターン.Items.Add("　　　　　　　　　　　　　　RealPlayerからダウンロードしたYoutubeビデオファイルの登録")
            Me.Cmb操作パターン.Items.Add("　　　　　　　　　　　　　　楽譜のスキャナーからの取り込み・編集・印刷")


        Catch ex As Exception
            GS_Cursors_Default()

            Call MessageBox.Show(ex.Message, Me.Name & " 操作パターン_設定", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' The global is set first, so it already holds the new selection when 操作順表示処理(True, "") runs.
    ''' </summary>
    Private Sub Cmb操作パターン_SelectedValueChanged(sender As System.Object, e As System.EventArgs) Handles Cmb操作パターン.SelectedValueChanged
        Try
            G_Cmb操作パターン = Me.Cmb操作パターン.Text
            Call 操作順表示処理(True, "")

        Catch ex As Exception
            GS_Cursors_Default()
            Call MessageBox.Show(ex.Message, Me.Name & " Cmb操作パターン_SelectedValueChanged", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    Private Sub B_保管場所フォルダ変更_Click(sender As System.Object, e As System.EventArgs) Handles B_保管場所フォルダ変更.Click
        Try
            ' The button only delegates; the connection check and screen switch are in
            ' 保管場所フォルダ変更処理.
            Call 保管場所フォルダ変更処理()
        Catch ex As Exception
            GS_Cursors_Default()
            Call MessageBox.Show(ex.Message, Me.Name & " B_保管場所フォルダ変更", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the bulk storage-folder change screen only when the connection check returns exactly
    ''' "OK", which is stricter than the first score-label handler, where only "ERR" stops. Before
    ''' opening, the form is cleared and reset and help is hidden, in the same order as the
    ''' code-score screen path. When the check does not return "OK", nothing happens and no message
    ''' is shown here.
    ''' </summary>
    Private Sub 保管場所フォルダ変更処理()
        Try
            If GF_接続状況_CHK(0, "") = "OK" Then

                Call GS_クリアー処理()
                GS_クリアー処理_RESET()

                Call ヘルプ非表示()
                Call GS_画面OPEN(Me, "F_保管場所_フォルダ一括変更")

            End If

        Catch ex As Exception
            ' As in every routine here, the error is reported after the cursor is reset and is not
            ' rethrown, so a caller such as the button handler never sees it.
            GS_Cursors_Default()
            Call MessageBox.Show(ex.Message, Me.Name & " 保管場所フォルダ変更処理", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub


End Class
