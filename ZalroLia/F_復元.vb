' Restores the main database and photo data from one of seven weekday backup sets kept in the
' folder of a chosen backup file. The user first picks the backup file through
' OpenFileDialog1_Function, which writes its path into Txtバックアップファイル, and the settings are then
' read from that file. Each weekday button records its day in W_WeekDay, runs its guard checks and
' 復元データ_存在チェック, asks for confirmation, then calls 復元_処理 and the photo restore. 復元_処理 hands the
' weekday backup to DBコピー処理, which moves the current database aside under a dated name and copies
' the backup into its place.
Imports System.Data.OleDb
Public Class F_復元

    ''' <summary>
    ''' Weekday suffix of the backup set being restored, from "SUN" to "SAT". Each restore button
    ''' sets it before anything else, because 復元データ_存在チェック, 復元_処理 and GS_画像データ復元 all build their
    ''' paths from it. For "MON" the set is the file QUAVORO-ManagerDB.mdbMON and the folder
    ''' PHOTOMON in the folder taken from the chosen backup file.
    ''' </summary>
    Dim W_WeekDay As String
#Region "ボタン設定"
    ''' <summary>
    ''' 説明ボタン
    ''' </summary>
    Private Sub B_説明_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_説明.Click
        '説明ボタン起動
        MD_画面制御.GS_説明画面起動(Me, B_説明)
    End Sub

    ''' <summary>
    ''' 閉じるボタン
    ''' </summary>
    Private Sub B_閉じる_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_閉じる.Click
        Try

            ' Closing raises FormClosed, which runs GS_画面CLOSE and GS_接続状況_DELETE for this form.
            Me.Close()

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & "  B_閉じる_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub
    Private Sub B_バックアップファイル_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_バックアップファイル.Click

        Try
            ' The settings are read only when the dialog returns "開く", which needs a confirmed
            ' .mdb or .mde file. On cancel or a rejected file the text box keeps its earlier value
            ' and nothing is read.
            If OpenFileDialog1_Function(Me.Txtバックアップファイル, "環境DB_バックアップ用", "QUAVORO-ManagerV100RV.mdb") = "開く" Then
                '環境設定復元_READ
                GS_環境設定_復元READ(Me.Txtバックアップファイル.Text)
            End If
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " B_環境DB_バックアップ用TextBox_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try


    End Sub
    ''' <summary>
    ''' Shows OpenFileDialog1 and returns "開く" or "中止". Only on "開く" is the chosen path written into
    ''' L_Object_DATA. Its Text property is reached late-bound because the parameter is typed
    ''' Object.
    ''' </summary>
    Private Function OpenFileDialog1_Function(ByVal L_Object_DATA As Object, ByVal L_DATA_NAME As String, ByVal L_Filter As String) As String

        Try
            With OpenFileDialog1
                .CheckFileExists = True     '存在しないファイルの名前が指定された場合 警告を表示
                .RestoreDirectory = True    '閉じる前のフォルダに戻す
                .ReadOnlyChecked = True     '読み取り専用ファイルとして開く
                .ShowReadOnly = True        '読み取り専用チェックボックスを表示する
                ' The pattern after the bar is a plain file name with no wildcard, so the dialog
                ' lists only files with exactly that name. For example,
                ' 環境DB_バックアップ用|QUAVORO-ManagerV100RV.mdb shows only QUAVORO-ManagerV100RV.mdb.
                .Filter = L_DATA_NAME + "|" + L_Filter   'フィルタ設定
                .FilterIndex = 1            '最初のフィルタを選択した状態にする
                'デフォルトで表示されるファイル名
                .FileName = L_Filter

                'ダイアログを表示する
                If (.ShowDialog() = DialogResult.OK) Then

                    ' GetExtension returns the extension with its leading dot, so only names
                    ' ending in .mdb or .mde reach the "開く" branch.
                    If System.IO.Path.GetExtension(.FileName) = ".mdb" Or System.IO.Path.GetExtension(.FileName) = ".mde" Then

                        'テキストボックスの値を書き換える。
                        L_Object_DATA.Text = OpenFileDialog1.FileName

                        OpenFileDialog1_Function = "開く"

                    Else
                        ' A wrong extension shows a message and leaves at once, returning "中止".
                        OpenFileDialog1_Function = "中止"
                        MessageBox.Show("ファイルを指定してください", "エラー")
                        Exit Function

                    End If

                Else
                    ' A cancelled dialog returns "中止" without any message.
                    OpenFileDialog1_Function = "中止"

                End If
                OpenFileDialog1.Dispose()
            End With
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " OpenFileDialog1_Sub", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ' An exception also yields "中止", so the caller skips the settings read.
            OpenFileDialog1_Function = "中止"
        End Try
    End Function
    ''' <summary>
    ''' Restores the Sunday set. All seven weekday handlers run the same sequence and differ in the
    ''' day text box, the W_WeekDay value and the routine name in messages. Only the Thursday
    ''' handler adds one more step.
    ''' </summary>
    Private Sub B_復元_SUN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_復元_SUN.Click
        Dim W_FiLES As Object

        Try
            G_Form_Msg = Me
            W_WeekDay = "SUN"

            'ネットワーク接続チェック追加
            Select Case True

                Case GF_システム起動_チェック(TxtメインDBフォルダ.Text & "\QUAVORO-ManagerDB.mdb") = "ERR"
                    Exit Sub
                Case GF_ファイル_フォルダ_チェック(Txtバックアップファイル.Text, "データ") <> "有"
                    GS_ERRMSG("B_復元_SUN_Click", "バックアップファイルがありません。")
                    Exit Sub
                ' A text counts as blank when it sorts below a single space, and an empty string
                ' does.
                Case Txtバックアップファイル.Text < " "
                    GS_ERRMSG("B_復元_SUN_Click", "バックアップファイルがありません。")
                    Exit Sub
                ' The day text box must not be blank; its text is also what the confirmation and
                ' completion messages show.
                Case TxtSUN1.Text < " "
                    GS_ERRMSG("B_復元_SUN_Click", "復元するデータがありません。")
                    Exit Sub
            End Select
            '復元データ存在チェック
            If 復元データ_存在チェック() = "ERR" Then
                Exit Sub
            End If
            W_FiLES = TxtSUN1.Text & "のデータに戻します。" & vbCr & "実行後、元に戻すことが出来ないようになります。よろしいですか？"
            ' Button2, which is No, is the default, so pressing Enter does not start the
            ' overwrite.
            If MessageBox.Show(W_FiLES, " ", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
                ' The database is copied first, then the photos are restored; both use the
                ' W_WeekDay set above.
                Cursor.Current = Cursors.WaitCursor
                'DBコピー
                復元_処理()
                '画像データ復元
                GS_画像データ復元("PHOTO", W_WeekDay)

                Cursor.Current = Cursors.Default
                MessageBox.Show(TxtSUN1.Text & "のデータに復元をしました。")
                ' The form closes only after a Yes. After a No it stays open, so another day can
                ' be chosen.
                Me.Close()
            End If

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " B_復元_SUN_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Restores the Monday set through the same sequence as the Sunday handler.
    ''' </summary>
    Private Sub B_復元_MON_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_復元_MON.Click
        Dim W_FiLES As Object

        Try
            G_Form_Msg = Me
            ' With "MON", the checks and the copy look for QUAVORO-ManagerDB.mdbMON and PHOTOMON.
            W_WeekDay = "MON"

            'ネットワーク接続チェック追加
            Select Case True

                Case GF_システム起動_チェック(TxtメインDBフォルダ.Text & "\QUAVORO-ManagerDB.mdb") = "ERR"
                    Exit Sub
                Case GF_ファイル_フォルダ_チェック(Txtバックアップファイル.Text, "データ") <> "有"
                    GS_ERRMSG("B_復元_MON_Click", "バックアップファイルがありません。")
                    Exit Sub
                Case Txtバックアップファイル.Text < " "
                    GS_ERRMSG("B_復元_MON_Click", "バックアップファイルがありません。")
                    Exit Sub
                Case TxtMON1.Text < " "
                    GS_ERRMSG("B_復元_MON_Click", "復元するデータがありません。")
                    Exit Sub
            End Select
            '復元データ存在チェック
            If 復元データ_存在チェック() = "ERR" Then
                Exit Sub
            End If
            W_FiLES = TxtMON1.Text & "のデータに戻します。" & vbCr & "実行後、元に戻すことが出来ないようになります。よろしいですか？"
            If MessageBox.Show(W_FiLES, " ", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
                Cursor.Current = Cursors.WaitCursor

                'DBコピー
                復元_処理()
                '画像データ復元
                GS_画像データ復元("PHOTO", W_WeekDay)

                Cursor.Current = Cursors.Default
                MessageBox.Show(TxtMON1.Text & "のデータに復元をしました。")
                Me.Close()
            End If

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " B_復元_MON_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try


    End Sub

    ''' <summary>
    ''' Restores the Tuesday set through the same sequence as the Sunday handler.
    ''' </summary>
    Private Sub B_復元_TUE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_復元_TUE.Click
        Dim W_FiLES As Object

        Try
            G_Form_Msg = Me
            W_WeekDay = "TUE"

            'ネットワーク接続チェック追加
            Select Case True

                Case GF_システム起動_チェック(TxtメインDBフォルダ.Text & "\QUAVORO-ManagerDB.mdb") = "ERR"
                    Exit Sub
                Case GF_ファイル_フォルダ_チェック(Txtバックアップファイル.Text, "データ") <> "有"
                    GS_ERRMSG("B_復元_TUE_Click", "バックアップファイルがありません。")
                    Exit Sub
                Case Txtバックアップファイル.Text < " "
                    GS_ERRMSG("B_復元_TUE_Click", "バックアップファイルがありません。")
                    Exit Sub

                Case TxtTUE1.Text < " "
                    GS_ERRMSG("B_復元_TUE_Click", "復元するデータがありません。")
                    Exit Sub
            End Select
            '復元データ存在チェック
            If 復元データ_存在チェック() = "ERR" Then
                Exit Sub
            End If
            W_FiLES = TxtTUE1.Text & "のデータに戻します。" & vbCr & "実行後、元に戻すことが出来ないようになります。よろしいですか？"
            If MessageBox.Show(W_FiLES, " ", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
                Cursor.Current = Cursors.WaitCursor
                '復元処理
                復元_処理()
                '画像データ復元
                GS_画像データ復元("PHOTO", W_WeekDay)

                Cursor.Current = Cursors.Default
                MessageBox.Show(TxtTUE1.Text & "のデータに復元をしました。")
                Me.Close()
            End If

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " B_復元_TUE_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    ''' <summary>
    ''' Restores the Wednesday set through the same sequence as the Sunday handler.
    ''' </summary>
    Private Sub B_復元_WED_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_復元_WED.Click
        Dim W_FiLES As Object
        Try
            G_Form_Msg = Me
            W_WeekDay = "WED"

            'ネットワーク接続チェック追加
            Select Case True

                Case GF_システム起動_チェック(TxtメインDBフォルダ.Text & "\QUAVORO-ManagerDB.mdb") = "ERR"
                    Exit Sub
                Case GF_ファイル_フォルダ_チェック(Txtバックアップファイル.Text, "データ") <> "有"
                    GS_ERRMSG("B_復元_WED_Click", "バックアップファイルがありません。")
                    Exit Sub
                Case Txtバックアップファイル.Text < " "
                    GS_ERRMSG("B_復元_WED_Click", "バックアップファイルがありません。")
                    Exit Sub

                Case TxtWED1.Text < " "
                    GS_ERRMSG("B_復元_WED_Click", "復元するデータがありません。")
                    Exit Sub
            End Select
            '復元データ存在チェック
            If 復元データ_存在チェック() = "ERR" Then
                Exit Sub
            End If

            W_FiLES = TxtWED1.Text & "のデータに戻します。" & vbCr & "実行後、元に戻すことが出来ないようになります。よろしいですか？"
            If MessageBox.Show(W_FiLES, " ", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
                Cursor.Current = Cursors.WaitCursor
                '復元処理
                復元_処理()
                '画像データ復元
                GS_画像データ復元("PHOTO", W_WeekDay)

                Cursor.Current = Cursors.Default
                MessageBox.Show(TxtWED1.Text & "のデータに復元をしました。")
                Me.Close()
            End If
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " B_復元_WED_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Restores the Thursday set, the only weekday whose restore also writes the settings back from
    ''' the chosen backup file.
    ''' </summary>
    Private Sub B_復元_THU_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_復元_THU.Click
        Dim W_FiLES As Object

        Try
            G_Form_Msg = Me
            W_WeekDay = "THU"

            'ネットワーク接続チェック追加
            Select Case True

                Case GF_システム起動_チェック(TxtメインDBフォルダ.Text & "\QUAVORO-ManagerDB.mdb") = "ERR"
                    Exit Sub
                Case GF_ファイル_フォルダ_チェック(Txtバックアップファイル.Text, "データ") <> "有"
                    GS_ERRMSG("B_復元_THU_Click", "バックアップファイルがありません。")
                    Exit Sub
                Case Txtバックアップファイル.Text < " "
                    GS_ERRMSG("B_復元_THU_Click", "バックアップファイルがありません。")
                    Exit Sub
                Case TxtTHU1.Text < " "
                    GS_ERRMSG("B_復元_THU_Click", "復元するデータがありません。")
                    Exit Sub
            End Select

            '復元データ存在チェック
            If 復元データ_存在チェック() = "ERR" Then
                Exit Sub
            End If

            W_FiLES = TxtTHU1.Text & "のデータに戻します。" & vbCr & "実行後、元に戻すことが出来ないようになります。よろしいですか？"
            If MessageBox.Show(W_FiLES, " ", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
                ' After the copy and the photo restore, this handler also calls GS_環境設定_復元 with
                ' the chosen backup file path. The other six handlers end after the photo restore.
                Cursor.Current = Cursors.WaitCursor

                '復元処理
                復元_処理()
                '画像データ復元
                GS_画像データ復元("PHOTO", W_WeekDay)
                'DB設定データ復元
                GS_環境設定_復元(Txtバックアップファイル.Text)
                Cursor.Current = Cursors.Default
                MessageBox.Show(TxtTHU1.Text & "のデータに復元をしました。")
                Me.Close()
            End If
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " B_復元_THU_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    ''' <summary>
    ''' Restores the Friday set through the same sequence as the Sunday handler.
    ''' </summary>
    Private Sub B_復元_FRI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_復元_FRI.Click
        Dim W_FiLES As Object

        Try
            G_Form_Msg = Me
            W_WeekDay = "FRI"

            'ネットワーク接続チェック追加
            Select Case True

                Case GF_システム起動_チェック(TxtメインDBフォルダ.Text & "\QUAVORO-ManagerDB.mdb") = "ERR"
                    Exit Sub
                Case GF_ファイル_フォルダ_チェック(Txtバックアップファイル.Text, "データ") <> "有"
                    GS_ERRMSG("B_復元_FRI_Click", "バックアップファイルがありません。")
                    Exit Sub
                Case Txtバックアップファイル.Text < " "
                    GS_ERRMSG("B_復元_FRI_Click", "バックアップファイルがありません。")
                    Exit Sub
                Case TxtFRI1.Text < " "
                    GS_ERRMSG("B_復元_FRI_Click", "復元するデータがありません。")
                    Exit Sub
            End Select

            '復元データ存在チェック
            If 復元データ_存在チェック() = "ERR" Then
                Exit Sub
            End If
            W_FiLES = TxtFRI1.Text & "のデータに戻します。" & vbCr & "実行後、元に戻すことが出来ないようになります。よろしいですか？"
            If MessageBox.Show(W_FiLES, " ", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
                Cursor.Current = Cursors.WaitCursor

                '復元処理
                復元_処理()
                '画像データ復元
                GS_画像データ復元("PHOTO", W_WeekDay)
                Cursor.Current = Cursors.Default
                MessageBox.Show(TxtFRI1.Text & "のデータに復元をしました。")
                Me.Close()
            End If
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " B_復元_FRI_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    ''' <summary>
    ''' Restores the Saturday set through the same sequence as the Sunday handler.
    ''' </summary>
    Private Sub B_復元_SAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_復元_SAT.Click
        Dim W_FiLES As Object
        Try
            G_Form_Msg = Me
            W_WeekDay = "SAT"

            'ネットワーク接続チェック追加
            Select Case True

                Case GF_システム起動_チェック(TxtメインDBフォルダ.Text & "\QUAVORO-ManagerDB.mdb") = "ERR"
                    Exit Sub
                Case GF_ファイル_フォルダ_チェック(Txtバックアップファイル.Text, "データ") <> "有"
                    GS_ERRMSG("B_復元_SAT_Click", "バックアップファイルがありません。")
                    Exit Sub
                Case Txtバックアップファイル.Text < " "
                    GS_ERRMSG("B_復元_SAT_Click", "バックアップファイルがありません。")
                    Exit Sub

                Case TxtSAT1.Text < " "
                    GS_ERRMSG("B_復元_SAT_Click", "復元するデータがありません。")
                    Exit Sub
            End Select
            '復元データ存在チェック
            If 復元データ_存在チェック() = "ERR" Then
                Exit Sub
            End If

            W_FiLES = TxtSAT1.Text & "のデータに戻します。" & vbCr & "実行後、元に戻すことが出来ないようになります。よろしいですか？"
            If MessageBox.Show(W_FiLES, " ", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
                Cursor.Current = Cursors.WaitCursor

                '復元処理
                復元_処理()
                '画像データ復元
                GS_画像データ復元("PHOTO", W_WeekDay)
                Cursor.Current = Cursors.Default
                MessageBox.Show(TxtSAT1.Text & "のデータに復元をしました。")
                Me.Close()
            End If
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " B_復元_SAT_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub
    ''' <summary>
    ''' Returns "OK" or "ERR". Each failed check shows its own message and sets "ERR". The photo
    ''' folder is checked even after a database check has failed, so one click can show two
    ''' messages.
    ''' </summary>
    Private Function 復元データ_存在チェック() As String
        Dim W_PATH As String
        Try
            復元データ_存在チェック = "OK"
            ' With a blank main DB folder the weekday database file is not checked, but the photo
            ' folder check below still runs.
            If TxtメインDBフォルダ.Text < " " Then

                GS_ERRMSG("復元データ_存在チェック", "バックアップファイル（" & TxtメインDBフォルダ.Text & ")がありません。")
                復元データ_存在チェック = "ERR"
            Else
                ' With a backup file in folder F and W_WeekDay "WED", the file looked for is
                ' F\QUAVORO-ManagerDB.mdbWED.
                W_PATH = GF_フォルダ_抽出(Txtバックアップファイル.Text) & "\" & "QUAVORO-ManagerDB.mdb" & W_WeekDay
                If GF_ファイル_フォルダ_チェック(W_PATH, "データ") <> "有" Then
                    GS_ERRMSG("復元データ_存在チェック", "バックアップファイル（" & W_PATH & ")がありません。")
                    復元データ_存在チェック = "ERR"
                End If
            End If
            ' The photo set for the same example is the folder F\PHOTOWED. It is checked with an
            ' empty kind argument, while the file checks pass "データ".
            W_PATH = GF_フォルダ_抽出(Txtバックアップファイル.Text) & "\" & "PHOTO" & W_WeekDay
            If GF_ファイル_フォルダ_チェック(W_PATH, "") <> "有" Then

                GS_ERRMSG("復元データ_存在チェック", "バックアップフォルダ（" & W_PATH & ")がありません。")
                復元データ_存在チェック = "ERR"
            End If
        Catch ex As Exception
            復元データ_存在チェック = "ERR"
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " 復元データ_存在チェック", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Function
    ''' <summary>
    ''' Copies the weekday database backup over the main database. It reads W_WeekDay, so the
    ''' calling handler must set that field first.
    ''' </summary>
    Private Sub 復元_処理()

        Try
            Dim W_PASS As String

            W_PASS = GF_フォルダ_抽出(Txtバックアップファイル.Text) & "\" & "\QUAVORO-ManagerDB.mdb" & W_WeekDay
            ' With a blank main DB folder it returns without copying. The handlers have already
            ' rejected that case in 復元データ_存在チェック.
            If TxtメインDBフォルダ.Text < " " Then
                Exit Sub
            End If

            ' The backup is the source and the main database file is the target.
            DBコピー処理(W_PASS, TxtメインDBフォルダ.Text & "\QUAVORO-ManagerDB.mdb")

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " 復元_処理", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub
    ''' <summary>
    ''' Replaces L_DB_旧 with a copy of L_DB_新. An existing L_DB_旧 is first renamed by appending the
    ''' text of GF_日付_変換(Now) to its full path, so the current database is kept beside the restored
    ''' one. If no current file exists, the copy goes straight to the target.
    ''' </summary>
    Private Sub DBコピー処理(ByVal L_DB_新 As String, ByVal L_DB_旧 As String)

        Try

            '旧PATH
            If GF_ファイル_フォルダ_チェック(L_DB_旧, "データ") = "有" Then
                '旧ファイル名に日付を付加して退避
                Rename(L_DB_旧, L_DB_旧 & GF_日付_変換(Now))
            End If

            '新---> 旧 FILESコピー
            FileCopy(L_DB_新, L_DB_旧)

        Catch ex As Exception
            ' If Rename throws, FileCopy is never reached and the current database stays where it
            ' was. Errors are shown here and not rethrown, so 復元_処理 and the calling handler go on
            ' to the photo restore and the completion message.
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " DBコピー処理", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try

    End Sub

#End Region

    ''' <summary>
    ''' Runs after every close, whether from the close button or after a finished restore.
    ''' </summary>
    Private Sub F_復元_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        GS_画面CLOSE(Me)
        GS_接続状況_DELETE("ALL")
    End Sub

    Private Sub F_復元_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub
    Private Sub F_復元_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Try
            ' The text boxes are handed to the shared F_復元_ variables before the settings are
            ' read.
            F_復元_Txtバックアップフォルダ = Txtバックアップフォルダ
            F_復元_Txtバックアップファイル = Txtバックアップファイル
            F_復元_TxtSUN1 = TxtSUN1
            F_復元_TxtMON1 = TxtMON1
            F_復元_TxtTUE1 = TxtTUE1
            F_復元_TxtWED1 = TxtWED1
            F_復元_TxtTHU1 = TxtTHU1
            F_復元_TxtFRI1 = TxtFRI1
            F_復元_TxtSAT1 = TxtSAT1

            '環境設定読込み
            GF_TK_環境設定_READ_復元()
            ' G_メインDBフォルダ is copied only after GF_TK_環境設定_READ_復元 has run. Every handler builds
            ' its QUAVORO-ManagerDB.mdb path from this box.
            TxtメインDBフォルダ.Text = G_メインDBフォルダ

            Cursor.Current = Cursors.Default

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " F_復元_Load", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub F_復元_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize

        Try
            ' Returns early below a height of 200; at any height nothing else is done.
            If Me.Height < 200 Then
                Exit Sub
            End If
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " F_復元_Resize", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
End Class
