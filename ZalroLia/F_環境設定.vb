''' <summary>
''' 画面uF_環境設定：環境設定処理を行う
''' </summary>
Public Class F_環境設定
    ''' <summary>
    ''' Holds "ON" or "OFF". It is set to "OFF" on load and set to "ON" when the cancel button is
    ''' pressed. It stays "ON" only if the discard is confirmed. FormClosing reads it to skip
    ''' saving, and FormClosed reads it to skip reopening F_照会_Tree.
    ''' </summary>
    Dim W_キャンセル As String

    '
    ' FORM END
    '
    Private Sub F_環境設定_FormClosed(ByVal sender As System.Object, _
    ByVal e As System.Windows.Forms.FormClosedEventArgs) _
    Handles MyBase.FormClosed
        ' Runs after FormClosing has saved the settings and reloaded them, so T_データ管理_保管場所更新 sees
        ' the new main DB folder. It still runs on cancel, but then it uses the folder that was
        ' already stored. The parent form is reopened only when the close was not a cancel.
        Try
            'データ管理保管場所更新
            T_データ管理_保管場所更新()

            ' フォームをアクティブＯＦＦ
            Call MD_画面制御.GS_画面CLOSE(Me)

            If W_キャンセル = "ON" Then
                Exit Sub
            End If

            '親フォームを起動
            Call MD_画面制御.GS_画面OPEN(Me, "F_照会_Tree")
        Catch ex As Exception
            '例外が発生した時の処理
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " F_環境設定_FormClosed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    '　フォームロード
    Private Sub F_環境設定_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The cancel flag is reset before the controls are filled, so a new load always starts in
        ' normal save-on-close mode.
        Try
            W_キャンセル = "OFF"

            ' 環境設定テーブル　環境設定・表示
            Call TK_環境設定_READ()

            Cursor.Current = Cursors.Default
        Catch ex As Exception
            '例外が発生した時の処理
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " F_環境設定_Load", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    ''' <summary>
    ''' 環境設定テーブル　環境設定・表示
    ''' </summary>
    Private Sub TK_環境設定_READ()
        ' Reloads the stored settings through GF_TK_環境設定_READ and copies the resulting
        ' module-level values into the four controls. Any unsaved edits on screen are overwritten.
        ' The Load handler and the reset button share this method.
        Try
            ' データセット（環境設定）作成
            Call MD_変数宣言.GF_TK_環境設定_READ()
            ' データ画面セット
            バックアップフォルダTextBox.Text = MD_変数宣言.G_バックアップフォルダ
            メインDBフォルダTextBox.Text = MD_変数宣言.G_メインDBフォルダ
            サーバー機利用CheckBox.Checked = MD_変数宣言.G_サーバー機利用
            Cmb処理種類.Text = MD_変数宣言.G_設定01


        Catch ex As Exception
            '例外が発生した時の処理
            MD_変数宣言.GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " TK_環境設定_READ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' 環境設定テーブル　環境設定・更新
    ''' </summary>
    Private Function TK_環境設定_UPADATE() As String
        ' Returns "OK" or "ERR". FormClosing cancels the close on "ERR". B_設定_Click calls this
        ' method but does not check the result.
        Dim W_RTN As String
        Try
            ' クラスインスタンス作成
            Dim clsTK_環境設定_OBJ As New clsTK_環境設定(9999999)

            'データテーブル定義（環境設定）
            Dim objTable As New DataTable

            ' The result is set to "OK" only after the object and table are created. From here on,
            ' only failed validation or a False return from the update changes it to "ERR".
            W_RTN = "OK"
            ' 入力チェック
            If 入力チェック() = "ERR" Then
                W_RTN = "ERR"
                ' Failed validation jumps past the writes, so nothing is stored. Each bad field
                ' has already been coloured and reported by 入力チェック.
                GoTo err1
            End If

            ' 環境設定テーブル　環境設定
            clsTK_環境設定_OBJ.pstrバックアップフォルダ = バックアップフォルダTextBox.Text
            ' Copies the current control values into the update object exactly as typed. The
            ' folder paths are not checked for existence here.
            clsTK_環境設定_OBJ.pstrメインDBフォルダ = メインDBフォルダTextBox.Text
            clsTK_環境設定_OBJ.pblnサーバー機利用 = サーバー機利用CheckBox.Checked
            clsTK_環境設定_OBJ.pstr設定01 = Cmb処理種類.Text

            '' クラス（環境設定テーブル）更新
            If clsTK_環境設定_OBJ.updateTK_環境設定_設定() = True Then
            Else
                ' A False return from updateTK_環境設定_設定 is the only failure signal apart from an
                ' exception.
                W_RTN = "ERR"
            End If

        Catch ex As Exception
            '例外が発生した時の処理
            MD_変数宣言.GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " TK_環境設定_UPADATE", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
err1:
        Return W_RTN
    End Function

    ''' <summary>
    ''' Both folder buttons share FolderBrowserDialog_Sub and pass the text box that should receive
    ''' the chosen path.
    ''' </summary>
    Private Sub B_バックアップフォルダTextBox_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B_バックアップフォルダTextBox.Click
        Try
            ' フォルダ選択

            Call FolderBrowserDialog_Sub(Me.バックアップフォルダTextBox)

        Catch ex As Exception
            '例外が発生した時の処理
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " B_バックアップフォルダTextBox_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub B_メインDBフォルダTextBox_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B_メインDBフォルダTextBox.Click
        Try
            ' フォルダ選択

            Call FolderBrowserDialog_Sub(Me.メインDBフォルダTextBox)

        Catch ex As Exception
            '例外が発生した時の処理
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " B_メインDBフォルダTextBox_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub


    ''' <summary>
    ''' Fills the given control's Text only when the chosen file ends in ".mdb" or ".mde".
    ''' Path.GetExtension comparison is case-sensitive, so ".MDB" falls into the error branch and
    ''' the method exits there.
    ''' </summary>
    Private Sub OpenFileDialog1_Sub(ByVal L_Object_DATA As Object, ByVal L_DATA_NAME As String, ByVal L_Filter As String)
        Try

            With Me.OpenFileDialog1

                .CheckFileExists = True
                .RestoreDirectory = True
                .ReadOnlyChecked = True
                .ShowReadOnly = True
                ' The filter is built as one "name|pattern" pair from the two arguments.
                .Filter = L_DATA_NAME & "|" & L_Filter
                .FilterIndex = 2

                'ダイアログを表示する
                If .ShowDialog() = DialogResult.OK Then
                    If System.IO.Path.GetExtension(.FileName) = ".mdb" Or System.IO.Path.GetExtension(.FileName) = ".mde" Then

                        L_Object_DATA.Text = Me.OpenFileDialog1.FileName
                    Else
                        MessageBox.Show("ファイルを指定してください", "エラー")
                        Exit Sub

                    End If
                End If

                ' Dispose is skipped when the extension check exits early.
                Me.OpenFileDialog1.Dispose()
            End With
        Catch ex As Exception
            '例外が発生した時の処理
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " OpenFileDialog1_Sub", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' L_Object_DATA is typed Object, so the ".text" assignment below is late-bound. Any control
    ''' with a Text property works. If the dialog is cancelled, the text stays unchanged.
    ''' </summary>
    Private Sub FolderBrowserDialog_Sub(ByVal L_Object_DATA As Object)
        Try

            ' The dialog opens at the Data folder under the executable's folder, and the tree is
            ' rooted at the desktop.
            With New FolderBrowserDialog
                'ダイアログの説明を指定
                .Description = "フォルダを指定してください。"

                'ルートフォルダを指定する
                .RootFolder = System.Environment.SpecialFolder.Desktop
                'デフォルトのフォルダを指定する
                .SelectedPath = System.Windows.Forms.Application.StartupPath & "\Data"

                'ユーザーが新しいフォルダを作成できるようにする
                .ShowNewFolderButton = True

                'ダイアログを表示する
                If .ShowDialog(Me) = DialogResult.OK Then

                    L_Object_DATA.text = .SelectedPath

                End If
            End With
        Catch ex As Exception
            '例外が発生した時の処理
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " FolderBrowserDialog_Sub", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' 画面：キャンセル・ボタン押された処理
    ''' </summary>
    Private Sub B_キャンセル_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_キャンセル.Click
        Try
            ' The flag is raised before the confirmation is shown. This way the Close call in the
            ' Yes branch already sees "ON" in FormClosing and FormClosed, so nothing is saved and
            ' the parent form is not reopened.
            W_キャンセル = "ON"

            ' Button2 (No) is the default, so pressing Enter does not discard edits.
            Dim dlgres As DialogResult = MessageBox.Show("入力内容を破棄します。よろしいですか", _
                       "破棄", _
                       MessageBoxButtons.YesNo, _
                       MessageBoxIcon.Question, _
                       MessageBoxDefaultButton.Button2)

            Select Case dlgres
                Case DialogResult.Yes
                    Me.Close()

                Case DialogResult.No
                    ' Answering No restores normal mode, so a later close still saves.
                    W_キャンセル = "OFF"

            End Select

        Catch ex As Exception
            '例外が発生した時の処理
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " B_キャンセル_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' 画面：閉じる・ボタン押された処理
    ''' </summary>
    Private Sub B_閉じる_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_閉じる.Click
        Try
            ' Closing this way saves the settings, because FormClosing runs with the flag "OFF".
            ' Failed validation keeps the form open.
            Me.Close()
        Catch ex As Exception
            '例外が発生した時の処理
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " B_閉じる_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub B_説明_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_説明.Click
        Call MD_画面制御.GS_説明画面起動(Me, B_説明)
    End Sub

    Private Sub KeyPress_SUB(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Try
            ' The Enter key (character 13) moves focus to the next tab-stop control, wrapping at
            ' the end. Marking the event handled stops the character from reaching the text box.
            If e.KeyChar = Chr(13) Then
                Me.SelectNextControl(CType(sender, Control), True, True, True, True)
                e.Handled = True
            End If
        Catch ex As Exception
            '例外が発生した時の処理
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " KeyPress_SUB", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Both folder text boxes route their key presses through KeyPress_SUB.
    ''' </summary>
    Private Sub バックアップフォルダTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles バックアップフォルダTextBox.KeyPress
        Call KeyPress_SUB(sender, e)
    End Sub

    Private Sub メインDBフォルダTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles メインDBフォルダTextBox.KeyPress
        Call KeyPress_SUB(sender, e)
    End Sub

    Private Sub F_環境設定_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' A confirmed cancel lets the close proceed without any save.
            If W_キャンセル = "ON" Then
                e.Cancel = False
                Exit Sub
            End If
            Cursor.Current = Cursors.Default
            ' 環境設定テーブル　環境設定・更新
            If TK_環境設定_UPADATE() = "ERR" Then
                ' Setting e.Cancel keeps the form open so that the highlighted fields can be
                ' corrected.
                e.Cancel = True
                Exit Sub
            End If
            '設定フォルダ変更処理
            Call 設定_RTN()

            ' データセット（環境設定）作成
            Call MD_変数宣言.GF_TK_環境設定_READ()

        Catch ex As Exception
            '例外が発生した時の処理
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " F_環境設定_FormClosing", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Checks all three fields, so several errors can be reported in one pass. Each control is
    ''' first reset to white and then turned orange if it fails. The processing type must be exactly
    ''' "一般" or "楽器演奏". An exception also yields "ERR".
    ''' </summary>
    Private Function 入力チェック() As String
        Try
            入力チェック = "OK"

            バックアップフォルダTextBox.BackColor = Color.White
            ' バックアップフォルダのチェック
            If バックアップフォルダTextBox.Text = "" Then
                入力チェック = "ERR"
                バックアップフォルダTextBox.BackColor = Color.Orange
                MD_基本.GS_ERRMSG("入力チェック", "バックアップフォルダが入力されていません。")
            End If

            メインDBフォルダTextBox.BackColor = Color.White
            ' メインDBフォルダのチェック
            If メインDBフォルダTextBox.Text = "" Then
                入力チェック = "ERR"
                メインDBフォルダTextBox.BackColor = Color.Orange
                MD_基本.GS_ERRMSG("入力チェック", "メインDBフォルダが入力されていません。")
            End If
            ' The processing-type combo box is reset to white before its check.
            Cmb処理種類.BackColor = Color.White
            ' 処理種類のチェック
            If Cmb処理種類.Text = "" Then
                入力チェック = "ERR"
                Cmb処理種類.BackColor = Color.Orange
                MD_基本.GS_ERRMSG("入力チェック", "処理種類が入力されていません。")
            Else
                ' The two accepted values are listed as empty Case branches, and any other
                ' non-empty text is rejected.
                Select Case Cmb処理種類.Text
                    Case "一般"
                    Case "楽器演奏"
                    Case Else
                        入力チェック = "ERR"
                        Cmb処理種類.BackColor = Color.Orange
                        MD_基本.GS_ERRMSG("入力チェック", "処理種類が違っています。")
                End Select
            End If

        Catch ex As Exception
            '例外が発生した時の処理
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " 入力チェック", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            入力チェック = "ERR"
        End Try
    End Function

    '
    ' 設定
    '
    Private Sub B_設定_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_設定.Click
        Try
            Dim W_RTN As String
            Cursor.Current = Cursors.WaitCursor

            ' The module-level G_Form_Msg is pointed at this form before any processing starts.
            G_Form_Msg = Me


            ' 入力チェック
            If 入力チェック() = "ERR" Then
                ' The method returns with the wait cursor still set.
                Exit Sub
            End If
            ' 環境設定テーブル　環境設定・更新
            Call TK_環境設定_UPADATE()

            Cursor.Current = Cursors.Default

            W_RTN = "OFF"
            ' The value was just set to "OFF", so this block always runs.
            If W_RTN = "OFF" Then

                Cursor.Current = Cursors.WaitCursor
                'フォルダ変更処理
                Call 設定_RTN()

                ' The completion message appears before the settings are reread and the form is
                ' closed.
                MessageBox.Show("設定が完了しました。")
                ' データセット（環境設定）作成
                Call MD_変数宣言.GF_TK_環境設定_READ()

                Cursor.Current = Cursors.Default
                'フォームを閉じる
                Me.Close()

                ' Me.Close above triggers FormClosing with the flag "OFF". That repeats the
                ' validation, the update, 設定_RTN and the reread once more.
                Exit Sub

            End If

        Catch ex As Exception
            '例外が発生した時の処理
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " B_設定_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' 設定フォルダ変更処理
    ''' </summary>
    Private Sub 設定_RTN()
        ' Calls GF_RefreshLinks four times, each time paired with the .mdb in the startup folder.
        ' The first two files are in the startup folder. The last two are in the main DB folder as
        ' currently typed in the text box, not the stored value.
        Try

            ' 設定フォルダ変更処理
            Call GF_RefreshLinks(Application.StartupPath & "\QUAVORO-ManagerSET.mde", Application.StartupPath & "\QUAVORO-Manager.mdb")
            ' The work database is in the startup folder, so its path does not change with the
            ' main DB folder setting.
            Call GF_RefreshLinks(Application.StartupPath & "\QUAVORO-ManagerWK.mdb", Application.StartupPath & "\QUAVORO-Manager.mdb")
            ' The path is built from the text box, so an unsaved edit here takes effect
            ' immediately.
            Call GF_RefreshLinks(メインDBフォルダTextBox.Text & "\QUAVORO-ManagerDB.mdb", Application.StartupPath & "\QUAVORO-Manager.mdb")
            Call GF_RefreshLinks(メインDBフォルダTextBox.Text & "\QUAVORO-ManagerMA.mdb", Application.StartupPath & "\QUAVORO-Manager.mdb")

        Catch ex As Exception
            '例外が発生した時の処理
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " 設定_RTN", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub F_環境設定_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Try

            If Me.Height < 200 Then Exit Sub
        Catch ex As Exception
            '例外が発生した時の処理
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " F_環境設定_Resize", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    ''' <summary>
    ''' Answering Yes reloads the stored settings into the controls and discards on-screen edits. No
    ''' is the default button, and answering No leaves the controls unchanged.
    ''' </summary>
    Private Sub B_初期に戻す_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_初期に戻す.Click
        Try
            Dim dlgres As DialogResult = MessageBox.Show("初期状態に戻します。よろしいですか", _
                   "初期設定", _
                   MessageBoxButtons.YesNo, _
                   MessageBoxIcon.Question, _
                   MessageBoxDefaultButton.Button2)

            Select Case dlgres
                Case DialogResult.Yes

                    Call TK_環境設定_READ()


                Case DialogResult.No

            End Select
        Catch ex As Exception
            '例外が発生した時の処理
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " B_初期に戻す_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Rewrites the storage path of each scanner-imported record so that it points under the
    ''' current main DB folder. The part from the last "Data_Photo\" onward is kept.
    ''' </summary>
    Private Sub T_データ管理_保管場所更新()
        ' W_位置 is declared outside the Try and the row loop, so its value carries over between
        ' rows.
        Dim W_位置 As Integer
        Try
            Dim wt As Integer
            Dim W_SINR As String
            Dim W_SINT As Integer
            Dim W_保管フォルダ As String
            Dim W_保管場所 As String
            Dim clsT_データ管理_OBJ As clsT_データ管理

            ' クラスインスタンス作成
            clsT_データ管理_OBJ = New clsT_データ管理(999999)

            'データテーブル定義
            Dim objTable As New DataTable
            ' レコードデータテーブル出力：指定項目　メインテーブル
            If clsT_データ管理_OBJ.getListデータ管理(objTable, "スキャナー取り込み区分 = true", "") = True Then

                ' Each row returned by the filter "スキャナー取り込み区分 = true" is processed independently.
                For wt = 0 To objTable.Rows.Count - 1

                    Dim clsT_データ管理_1_OBJ As New clsT_データ管理(999999)
                    '
                    '   T_データ管理更新
                    '
                    '   保管場所（QUAVORO-ManagerWK.mdb）：２００６年１２月０２日　１２時３８分２２秒
                    '   Data_Photo\200612021238221602\00000022.jpg
                    W_SINR = ""
                    ' Scans backwards one character at a time for the 11-character "Data_Photo\",
                    ' so the rightmost occurrence wins. For example, in
                    ' "C:\Old\Data_Photo\X\1.jpg" (length 25) the scan starts at 14 and stops at
                    ' 8.
                    For W_SINT = Len(objTable.Rows(wt).Item("保管場所")) - 11 To 1 Step -1
                        If Mid(objTable.Rows(wt).Item("保管場所"), W_SINT, 11) = "Data_Photo\" Then
                            W_位置 = W_SINT
                            Exit For
                        End If
                    Next
                    ' Continuing the example: Mid from 8 for 25-8+1=18 characters gives
                    ' "Data_Photo\X\1.jpg". With a main DB folder of "D:\DB", the new path is
                    ' "D:\DB\Data_Photo\X\1.jpg".
                    W_保管場所 = G_メインDBフォルダ & "\" & Mid(objTable.Rows(wt).Item("保管場所"), W_位置, Len(objTable.Rows(wt).Item("保管場所")) - W_位置 + 1)
                    W_保管フォルダ = GF_PHOTOフォルダ()
                    ' Rows whose path already matches are not written, so repeated closes do not
                    ' rewrite unchanged records.
                    If objTable.Rows(wt).Item("保管場所") = W_保管場所 Then
                        '更新しない
                    Else
                        ' クラス（データ保管場所）更新

                        Dim clsT_データ管理_2_OBJ As New clsT_データ管理(objTable.Rows(wt).Item("データ管理ID"))
                        ' The record is loaded by its データ管理ID and receives both the rebuilt path
                        ' and the folder from GF_PHOTOフォルダ.
                        clsT_データ管理_2_OBJ.pstr保管場所 = W_保管場所
                        clsT_データ管理_2_OBJ.pstr保管フォルダ = W_保管フォルダ
                        ' The result of updateデータ管理_保管場所 does not change the flow. Both outcomes
                        ' continue with the next row.
                        If clsT_データ管理_2_OBJ.updateデータ管理_保管場所() = True Then
                            '更新しない
                        End If
                    End If

                Next
            End If

        Catch ex As Exception
            '例外が発生した時の処理
            GS_Cursors_Default()
            ' The message title is the method name only, without Me.Name.
            MessageBox.Show(ex.Message, "T_データ管理_保管場所更新", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

End Class
