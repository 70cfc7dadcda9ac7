Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Data.OleDb
Imports System.IO
Imports System.Windows.Forms
Imports System.Data.SqlClient
Partial Public Class F_照会_Tree
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Applies the global colour palette group by group. Tree, search and maintenance controls take
    ''' the default colours; folder and file controls take the file colours; audio and score
    ''' controls take the performance colours, with separate colours for their labels;
    ''' classification and detail fields take the detail-input colours. Buttons take the default
    ''' button back colour.
    ''' </summary>
    Private Sub カラー_初期設定()
        Try

            Cmb第一分類名.BackColor = G_デフォルトボタンカラー_BackColor
            Cmb特殊フォルダ.BackColor = G_デフォルトボタンカラー_BackColor
            保管場所表示.BackColor = G_デフォルトボタンカラー_BackColor
            階層表示.BackColor = G_デフォルトボタンカラー_BackColor
            'フォー
            Chk入力.ForeColor = G_デフォルトカラー_ForeColor
            階層表示.ForeColor = G_デフォルトカラー_ForeColor
            保管場所表示.ForeColor = G_デフォルトカラー_ForeColor
            B_最新表示.ForeColor = G_デフォルトカラー_ForeColor
            B_既定から起動.ForeColor = G_デフォルトカラー_ForeColor
            B_既定以外から起動.ForeColor = G_デフォルトカラー_ForeColor
            Txt文字検索.ForeColor = G_デフォルトカラー_ForeColor
            B_文字検索.ForeColor = G_デフォルトカラー_ForeColor
            B_先頭から検索.ForeColor = G_デフォルトカラー_ForeColor
            B_クリアー.ForeColor = G_デフォルトカラー_ForeColor
            B_分類毎登録解除.ForeColor = G_デフォルトカラー_ForeColor
            B_分類変更.ForeColor = G_デフォルトカラー_ForeColor
            B_保管場所フォルダ変更.ForeColor = G_デフォルトカラー_ForeColor
            B_スキャナー.ForeColor = G_デフォルトカラー_ForeColor
            B_保管場所Err.ForeColor = G_デフォルトカラー_ForeColor
            B_画像編集.ForeColor = G_デフォルトカラー_ForeColor
            B_画像表示.ForeColor = G_デフォルトカラー_ForeColor
            B_Web印刷.ForeColor = G_デフォルトカラー_ForeColor
            B_Web印刷設定.ForeColor = G_デフォルトカラー_ForeColor
            B_印刷A4.ForeColor = G_デフォルトカラー_ForeColor
            B_印刷A3.ForeColor = G_デフォルトカラー_ForeColor
            B_印刷B4.ForeColor = G_デフォルトカラー_ForeColor
            B_印刷B5.ForeColor = G_デフォルトカラー_ForeColor
            'フォー
            TreeView1.ForeColor = G_デフォルトカラー_ForeColor
            ' TreeView1 and the search text box take the default back colour rather than the
            ' button back colour.
            TreeView1.BackColor = G_デフォルトカラー_BackColor
            Txt文字検索.BackColor = G_デフォルトカラー_BackColor
            'ボタン
            Chk入力.BackColor = G_デフォルトボタンカラー_BackColor
            B_最新表示.BackColor = G_デフォルトボタンカラー_BackColor
            B_既定から起動.BackColor = G_デフォルトボタンカラー_BackColor
            B_既定以外から起動.BackColor = G_デフォルトボタンカラー_BackColor
            B_文字検索.BackColor = G_デフォルトボタンカラー_BackColor
            B_先頭から検索.BackColor = G_デフォルトボタンカラー_BackColor
            B_クリアー.BackColor = G_デフォルトボタンカラー_BackColor
            B_分類毎登録解除.BackColor = G_デフォルトボタンカラー_BackColor
            B_分類変更.BackColor = G_デフォルトボタンカラー_BackColor
            B_保管場所フォルダ変更.BackColor = G_デフォルトボタンカラー_BackColor
            B_スキャナー.BackColor = G_デフォルトボタンカラー_BackColor
            B_保管場所Err.BackColor = G_デフォルトボタンカラー_BackColor
            B_画像編集.BackColor = G_デフォルトボタンカラー_BackColor
            B_画像表示.BackColor = G_デフォルトボタンカラー_BackColor
            B_Web印刷.BackColor = G_デフォルトボタンカラー_BackColor
            B_Web印刷設定.BackColor = G_デフォルトボタンカラー_BackColor
            B_印刷A4.BackColor = G_デフォルトボタンカラー_BackColor
            B_印刷A3.BackColor = G_デフォルトボタンカラー_BackColor
            B_印刷B4.BackColor = G_デフォルトボタンカラー_BackColor
            B_印刷B5.BackColor = G_デフォルトボタンカラー_BackColor
            'フォー
            B_既定から起動_フォルダ.ForeColor = G_ファイルカラー_ForeColor
            B_既定以外から起動_フォルダ.ForeColor = G_ファイルカラー_ForeColor
            B_フォルダ選択一括登録.ForeColor = G_ファイルカラー_ForeColor
            B_エクスプローラ起動.ForeColor = G_ファイルカラー_ForeColor
            Chk登録ファイル.ForeColor = G_ファイルカラー_ForeColor
            Drive1.ForeColor = G_ファイルカラー_ForeColor
            lstDirList.ForeColor = G_ファイルカラー_ForeColor
            ListBox1.ForeColor = G_ファイルカラー_ForeColor
            '↓フォー　ボタン
            B_既定から起動_フォルダ.BackColor = G_デフォルトボタンカラー_BackColor
            B_既定以外から起動_フォルダ.BackColor = G_デフォルトボタンカラー_BackColor
            B_フォルダ選択一括登録.BackColor = G_デフォルトボタンカラー_BackColor
            B_エクスプローラ起動.BackColor = G_デフォルトボタンカラー_BackColor
            Chk登録ファイル.BackColor = G_デフォルトボタンカラー_BackColor
            Drive1.BackColor = G_デフォルトボタンカラー_BackColor
            lstDirList.BackColor = G_デフォルトボタンカラー_BackColor
            ListBox1.BackColor = G_デフォルトボタンカラー_BackColor
            'フォー
            B_選択_音源.ForeColor = G_演奏カラー_ForeColor
            Txt音源.ForeColor = G_演奏カラー_ForeColor
            B_選択_楽譜1.ForeColor = G_演奏カラー_ForeColor
            Txt楽譜1.ForeColor = G_演奏カラー_ForeColor
            B_選択_楽譜2.ForeColor = G_演奏カラー_ForeColor
            Txt楽譜2.ForeColor = G_演奏カラー_ForeColor
            B_音源楽譜_クリアー.ForeColor = G_演奏カラー_ForeColor
            B_登録処理.ForeColor = G_演奏カラー_ForeColor
            B_Play.ForeColor = G_演奏カラー_ForeColor
            B_音源_楽譜の再生.ForeColor = G_演奏カラー_ForeColor
            lbl音源.ForeColor = G_演奏カラー_lbl_ForeColor
            lbl楽譜1.ForeColor = G_演奏カラー_lbl_ForeColor
            lbl楽譜2.ForeColor = G_演奏カラー_lbl_ForeColor
            'フォー
            lbl音源.BackColor = G_演奏カラー_lbl_BackColor
            lbl楽譜1.BackColor = G_演奏カラー_lbl_BackColor
            lbl楽譜2.BackColor = G_演奏カラー_lbl_BackColor
            'ボタン
            B_選択_音源.BackColor = G_デフォルトボタンカラー_BackColor
            B_選択_楽譜1.BackColor = G_デフォルトボタンカラー_BackColor
            B_選択_楽譜2.BackColor = G_デフォルトボタンカラー_BackColor
            B_音源楽譜_クリアー.BackColor = G_デフォルトボタンカラー_BackColor
            B_登録処理.BackColor = G_デフォルトボタンカラー_BackColor
            B_Play.BackColor = G_デフォルトボタンカラー_BackColor
            B_音源_楽譜の再生.BackColor = G_デフォルトボタンカラー_BackColor
            'フォー
            B_分類01選択.ForeColor = G_詳細入力カラー_ForeColor
            B_分類02選択.ForeColor = G_詳細入力カラー_ForeColor
            B_分類03選択.ForeColor = G_詳細入力カラー_ForeColor
            B_分類04選択.ForeColor = G_詳細入力カラー_ForeColor
            B_分類05選択.ForeColor = G_詳細入力カラー_ForeColor
            B_データ種類選択.ForeColor = G_詳細入力カラー_ForeColor
            B_分類名01複写.ForeColor = G_詳細入力カラー_ForeColor
            B_分類名02複写.ForeColor = G_詳細入力カラー_ForeColor
            B_分類名03複写.ForeColor = G_詳細入力カラー_ForeColor
            B_分類名04複写.ForeColor = G_詳細入力カラー_ForeColor
            B_分類名05複写.ForeColor = G_詳細入力カラー_ForeColor
            B_データ種類複写.ForeColor = G_詳細入力カラー_ForeColor
            B_Txt説明複写.ForeColor = G_詳細入力カラー_ForeColor
            B_Txt備考複写.ForeColor = G_詳細入力カラー_ForeColor
            B_複写.ForeColor = G_詳細入力カラー_ForeColor
            B_説明複写.ForeColor = G_詳細入力カラー_ForeColor
            B_登録解除.ForeColor = G_詳細入力カラー_ForeColor
            B_クリアー内容.ForeColor = G_詳細入力カラー_ForeColor
            B_登録.ForeColor = G_詳細入力カラー_ForeColor
            B_保管場所.ForeColor = G_詳細入力カラー_ForeColor
            'ボタン
            B_分類01選択.BackColor = G_デフォルトボタンカラー_BackColor
            B_分類02選択.BackColor = G_デフォルトボタンカラー_BackColor
            B_分類03選択.BackColor = G_デフォルトボタンカラー_BackColor
            B_分類04選択.BackColor = G_デフォルトボタンカラー_BackColor
            B_分類05選択.BackColor = G_デフォルトボタンカラー_BackColor
            B_データ種類選択.BackColor = G_デフォルトボタンカラー_BackColor
            B_分類名01複写.BackColor = G_デフォルトボタンカラー_BackColor
            B_分類名02複写.BackColor = G_デフォルトボタンカラー_BackColor
            B_分類名03複写.BackColor = G_デフォルトボタンカラー_BackColor
            B_分類名04複写.BackColor = G_デフォルトボタンカラー_BackColor
            B_分類名05複写.BackColor = G_デフォルトボタンカラー_BackColor
            B_データ種類複写.BackColor = G_デフォルトボタンカラー_BackColor
            B_Txt説明複写.BackColor = G_デフォルトボタンカラー_BackColor
            B_Txt備考複写.BackColor = G_デフォルトボタンカラー_BackColor
            B_複写.BackColor = G_デフォルトボタンカラー_BackColor
            B_説明複写.BackColor = G_デフォルトボタンカラー_BackColor
            B_登録解除.BackColor = G_デフォルトボタンカラー_BackColor
            B_クリアー内容.BackColor = G_デフォルトボタンカラー_BackColor
            B_登録.BackColor = G_デフォルトボタンカラー_BackColor
            B_保管場所.BackColor = G_デフォルトボタンカラー_BackColor
            'フォー
            Cmb分類名01.ForeColor = G_詳細入力カラー_ForeColor
            Cmb分類名02.ForeColor = G_詳細入力カラー_ForeColor
            Cmb分類名03.ForeColor = G_詳細入力カラー_ForeColor
            Cmb分類名04.ForeColor = G_詳細入力カラー_ForeColor
            Cmb分類名05.ForeColor = G_詳細入力カラー_ForeColor
            Cmbデータ種類.ForeColor = G_詳細入力カラー_ForeColor
            Txt説明.ForeColor = G_詳細入力カラー_ForeColor
            Txt追番.ForeColor = G_詳細入力カラー_ForeColor
            Txt備考.ForeColor = G_詳細入力カラー_ForeColor
            lbl説明.ForeColor = G_詳細入力カラー_lbl_ForeColor
            lbl追番.ForeColor = G_詳細入力カラー_lbl_ForeColor
            lbl備考.ForeColor = G_詳細入力カラー_lbl_ForeColor
            lbl保管場所.ForeColor = G_詳細入力カラー_lbl_ForeColor
            Txt保管場所.ForeColor = G_詳細入力カラー_ForeColor
            'フォー
            Cmb分類名01.BackColor = G_詳細入力カラー_BackColor
            Cmb分類名02.BackColor = G_詳細入力カラー_BackColor
            Cmb分類名03.BackColor = G_詳細入力カラー_BackColor
            Cmb分類名04.BackColor = G_詳細入力カラー_BackColor
            Cmb分類名05.BackColor = G_詳細入力カラー_BackColor
            Cmbデータ種類.BackColor = G_詳細入力カラー_BackColor
            Txt説明.BackColor = G_詳細入力カラー_BackColor
            Txt追番.BackColor = G_詳細入力カラー_BackColor
            Txt備考.BackColor = G_詳細入力カラー_BackColor
            lbl説明.BackColor = G_詳細入力カラー_lbl_BackColor
            lbl追番.BackColor = G_詳細入力カラー_lbl_BackColor
            lbl備考.BackColor = G_詳細入力カラー_lbl_BackColor
            lbl保管場所.BackColor = G_詳細入力カラー_lbl_BackColor
            Txt保管場所.BackColor = G_詳細入力カラー_BackColor
            'Fornt_Color---------------------------------------------------------------------------------------------GE
            Chk入力.UseVisualStyleBackColor = True

            ' In WinForms, assigning a button's BackColor turns UseVisualStyleBackColor off. These
            ' settings therefore take effect only because they come after all the BackColor
            ' assignments above, so keep them last.
            B_最新表示.UseVisualStyleBackColor = True
            B_既定から起動.UseVisualStyleBackColor = True
            B_既定以外から起動.UseVisualStyleBackColor = True
            B_文字検索.UseVisualStyleBackColor = True
            B_先頭から検索.UseVisualStyleBackColor = True
            B_クリアー.UseVisualStyleBackColor = True
            B_分類毎登録解除.UseVisualStyleBackColor = True
            B_分類変更.UseVisualStyleBackColor = True
            B_保管場所フォルダ変更.UseVisualStyleBackColor = True
            B_スキャナー.UseVisualStyleBackColor = True
            B_保管場所Err.UseVisualStyleBackColor = True
            B_画像編集.UseVisualStyleBackColor = True
            B_画像表示.UseVisualStyleBackColor = True
            B_Web印刷.UseVisualStyleBackColor = True
            B_Web印刷設定.UseVisualStyleBackColor = True
            B_印刷A4.UseVisualStyleBackColor = True
            B_印刷A3.UseVisualStyleBackColor = True
            B_印刷B4.UseVisualStyleBackColor = True
            B_印刷B5.UseVisualStyleBackColor = True
            B_既定から起動_フォルダ.UseVisualStyleBackColor = True
            B_既定以外から起動_フォルダ.UseVisualStyleBackColor = True
            B_フォルダ選択一括登録.UseVisualStyleBackColor = True
            B_エクスプローラ起動.UseVisualStyleBackColor = True
            Chk登録ファイル.UseVisualStyleBackColor = True
            B_選択_音源.UseVisualStyleBackColor = True
            B_選択_楽譜1.UseVisualStyleBackColor = True
            B_選択_楽譜2.UseVisualStyleBackColor = True
            B_音源楽譜_クリアー.UseVisualStyleBackColor = True
            B_登録処理.UseVisualStyleBackColor = True
            B_Play.UseVisualStyleBackColor = True
            B_音源_楽譜の再生.UseVisualStyleBackColor = True
            B_分類01選択.UseVisualStyleBackColor = True
            B_分類02選択.UseVisualStyleBackColor = True
            B_分類03選択.UseVisualStyleBackColor = True
            B_分類04選択.UseVisualStyleBackColor = True
            B_分類05選択.UseVisualStyleBackColor = True
            B_データ種類選択.UseVisualStyleBackColor = True
            B_分類名01複写.UseVisualStyleBackColor = True
            B_分類名02複写.UseVisualStyleBackColor = True
            B_分類名03複写.UseVisualStyleBackColor = True
            B_分類名04複写.UseVisualStyleBackColor = True
            B_分類名05複写.UseVisualStyleBackColor = True
            B_データ種類複写.UseVisualStyleBackColor = True
            B_Txt説明複写.UseVisualStyleBackColor = True
            B_Txt備考複写.UseVisualStyleBackColor = True
            B_複写.UseVisualStyleBackColor = True
            B_説明複写.UseVisualStyleBackColor = True
            B_登録解除.UseVisualStyleBackColor = True
            B_クリアー内容.UseVisualStyleBackColor = True
            B_登録.UseVisualStyleBackColor = True
            B_保管場所.UseVisualStyleBackColor = True

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " カラー_初期設定", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    Private Sub Chk操作順連続表示_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Chk操作順連続表示.CheckedChanged
        Try
            ' As on the player form, checking restarts the operation-order help, and unchecking
            ' passes False, which only clears it.
            If Chk操作順連続表示.Checked = True Then

                操作順表示処理(True, "")
            Else

                操作順表示処理(False, "")
            End If

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " Chk操作順連続表示_CheckedChanged", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub B_説明_Click(sender As System.Object, e As System.EventArgs) Handles B_説明.Click
        Try
            ' Opens the tree-specific explanation screen, passing the global G_操作 together with
            ' the B_説明 button.
            GS_説明画面起動_Tree(Me, G_操作, Me.B_説明)
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_説明_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub B_全説明_Click(sender As System.Object, e As System.EventArgs) Handles B_全説明.Click

        ' The general explanation screen is also tied to B_説明.
        GS_説明画面起動(Me, Me.B_説明)

    End Sub

    Private Sub B_エクスプローラ起動_Click(sender As System.Object, e As System.EventArgs) Handles B_エクスプローラ起動.Click
        Try
            Call エクスプローラ起動()
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_エクスプローラ起動_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    Private Sub エクスプローラ起動()
        Try
            ' A path that is empty, or starts with a space or a lower character, compares below "
            ' " and is rejected with a message before anything is launched.
            If lstDirList.Path < " " Then
                GS_ERRMSG("B_エクスプローラ_Click", "フォルダが選択されていません。")
                Exit Sub
            End If
            ' Process.Start on a folder path lets the Windows shell open that folder.
            Process.Start(lstDirList.Path)

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " エクスプローラ起動", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub B_ネットワークフォルダ_Click(sender As System.Object, e As System.EventArgs) Handles B_ネットワークフォルダ.Click
        Try
            ' Shows the folder picker, whose choice is applied to F_照会_Tree_lstDirList.
            FolderBrowserDialog_Sub(W_フォルダ)
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_ネットワークフォルダ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Lets the user pick a folder under the Desktop root, starting at the Data folder under the
    ''' application's startup directory. A confirmed choice becomes F_照会_Tree_lstDirList.Path;
    ''' cancelling leaves the list unchanged.
    ''' </summary>
    Private Sub FolderBrowserDialog_Sub(L_フォルダ As String)
        Try
            Dim cfbd As FolderBrowserDialog
            ' When the connection check returns "ERR", the dialog is never shown.
            If GF_接続状況_CHK(0, "") = "ERR" Then Exit Sub
            'FolderBrowserDialogクラスのインスタンスを作成
            cfbd = New FolderBrowserDialog
            'ダイアログのタイトル
            cfbd.Description = "フォルダを指定してください。"
            'ルートフォルダ
            cfbd.RootFolder = Environment.SpecialFolder.Desktop
            '初期選択するフォルダを指定
            cfbd.SelectedPath = Application.StartupPath & "\Data"
            'シェルダイアログに新しくフォルダを作成するボタンを表示
            cfbd.ShowNewFolderButton = True

            ' Only OK applies the selection.
            If cfbd.ShowDialog(Me) = DialogResult.OK Then
                L_フォルダ = cfbd.SelectedPath
                F_照会_Tree_lstDirList.Path = cfbd.SelectedPath
            End If
        Catch ex As Exception
            System.Windows.Forms.Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " FolderBrowserDialog_Sub", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub Cmb分類名01_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Cmb分類名01.KeyPress
        ' Every classification combo box and detail text box hands its key presses, with the
        ' sender, to KeyPress_SUB, so key handling lives in one place.
        KeyPress_SUB(sender, e)
    End Sub

    Private Sub Cmb分類名02_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Cmb分類名02.KeyPress
        KeyPress_SUB(sender, e)
    End Sub
    Private Sub Cmb分類名03_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Cmb分類名03.KeyPress
        KeyPress_SUB(sender, e)
    End Sub

    Private Sub Cmb分類名04_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Cmb分類名04.KeyPress
        KeyPress_SUB(sender, e)
    End Sub
    Private Sub Cmb分類名05_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Cmb分類名05.KeyPress
        KeyPress_SUB(sender, e)
    End Sub

    Private Sub Cmbデータ種類_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Cmbデータ種類.KeyPress
        KeyPress_SUB(sender, e)
    End Sub

    Private Sub Txt説明_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Txt説明.KeyPress
        KeyPress_SUB(sender, e)
    End Sub

    Private Sub Txt追番_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Txt追番.KeyPress
        KeyPress_SUB(sender, e)
    End Sub

    Private Sub Txt備考_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Txt備考.KeyPress
        KeyPress_SUB(sender, e)
    End Sub

    Private Sub コード譜入力()
        Try
            Dim G_L_カウンター As Integer
            ' Both checks must pass before anything else runs: a storage location must be shown,
            ' and the serial number text must be exactly "2", which the message calls the first
            ' score page.
            If Txt保管場所.Text = "" Then
                GS_ERRMSG("コード譜入力", "音源・楽譜をペア登録した音源または楽譜のデータを選択して下さい。")
                Exit Sub
            End If

            If Txt追番.Text <> "2" Then
                GS_ERRMSG("コード譜入力", "楽譜の１ページを選択して下さい。")
                Exit Sub
            End If

            ' The result of MD_Tree楽譜.GF_Play_Display decides the outcome: 0 stops here, 1 and 2
            ' take identical paths to F_コード譜入力, and any other value does nothing.
            Select Case MD_Tree楽譜.GF_Play_Display()
                Case 0
                    Exit Sub
                Case 1
                    ' The player is closed before the connection check, so playback stops even
                    ' when the check then aborts.
                    AxWindowsMediaPlayer1.close()
                    If GF_接続状況_CHK(0, "") = "ERR" Then
                        Exit Sub

                    End If

                    ヘルプ非表示()

                    ' Help popups are cleared before GS_画面OPEN opens the next screen.
                    GS_画面OPEN(Me, "F_コード譜入力")
                Case 2
                    AxWindowsMediaPlayer1.close()
                    If GF_接続状況_CHK(0, "") = "ERR" Then
                        Exit Sub
                    End If

                    ヘルプ非表示()

                    GS_画面OPEN(Me, "F_コード譜入力")
            End Select

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " コード譜入力", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    Private Sub lbl音源_DoubleClick(sender As Object, e As System.EventArgs) Handles lbl音源.DoubleClick
        Try
            ' Continues only when FA_メインメニュー.Label_コンピュータ１ equals the single fixed computer name
            ' in the case below; on any other machine the double-click is ignored.
            Select Case FA_メインメニュー.Label_コンピュータ１
                Case "DEVHOST7-PC"
                Case Else
                    Exit Sub
            End Select
            コード譜表示()
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " lbl楽譜2_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same precondition checks and GF_Play_Display branching as コード譜入力, but opens
    ''' F_コード譜表示 instead.
    ''' </summary>
    Private Sub コード譜表示()
        Try

            Dim G_L_カウンター As Integer
            If Txt保管場所.Text = "" Then
                GS_ERRMSG("コード譜入力", "音源・楽譜をペア登録した音源または楽譜のデータを選択して下さい。")
                Exit Sub
            End If

            If (Txt追番.Text <> "2") Then
                GS_ERRMSG("コード譜表示", "楽譜の１ページを選択して下さい。")
                Exit Sub
            End If

            ' 0 stops here; 1 and 2 close the player, check the connection, clear the help and
            ' open F_コード譜表示; other values do nothing.
            Select Case MD_Tree楽譜.GF_Play_Display()
                Case 0
                    Exit Sub
                Case 1
                    ' As in コード譜入力, playback stops before the connection check, whatever its
                    ' result.
                    AxWindowsMediaPlayer1.close()
                    If GF_接続状況_CHK(0, "") = "ERR" Then
                        Exit Sub

                    End If

                    ヘルプ非表示()

                    GS_画面OPEN(Me, "F_コード譜表示")
                Case 2
                    AxWindowsMediaPlayer1.close()
                    If GF_接続状況_CHK(0, "") = "ERR" Then
                        Exit Sub
                    End If

                    ヘルプ非表示()

                    GS_画面OPEN(Me, "F_コード譜表示")
            End Select

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " コード譜表示", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

End Class
