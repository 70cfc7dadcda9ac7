' A Windows Forms screen that keeps a seven-slot weekly rotation of database backups in a chosen
' folder, with the date and time of each slot's last backup shown in one text box per weekday. On
' load it hands its text boxes to shared variables and calls a settings read. The execute button
' compacts the databases, copies the main DB into today's slot, stamps today's box and saves all
' seven boxes through clsTK_環境設定. It then backs up image data into a PHOTO folder for the same
' weekday and copies the environment DB. Each weekday's delete button clears that slot's box,
' image folder and copied file, then saves the dates again.
Option Explicit On

Public Class F_バックアップ
    ''' <summary>
    ''' Three-letter weekday code, SUN through SAT. バックアップ_処理 sets it, and DBコピー処理 and the image
    ''' backup in B_実行_Click read it, so バックアップ_処理 has to run first in each backup.
    ''' </summary>
    Private W_WeekDay As String

    ''' <summary>
    ''' Runs the shared screen-close routine and calls the connection-status delete with "ALL" once
    ''' the form has closed, on every path that closes it, including the Close calls after a backup
    ''' and from the close button.
    ''' </summary>
    Private Sub F_バックアップ_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MD_画面制御.GS_画面CLOSE(Me)
        GS_接続状況_DELETE("ALL")
        Cursor.Current = Cursors.WaitCursor
    End Sub

    Private Sub F_バックアップ_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try


        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " F_バックアップ_FormClosing", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub F_バックアップ_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            ' The controls are handed to shared variables before the settings read below is
            ' called, so anything that read does through those variables lands on this form's
            ' boxes.
            F_バックアップ_Txtバックアップフォルダ = Txtバックアップフォルダ
            F_バックアップ_TxtメインDB = TxtメインDB
            F_バックアップ_TxtSUN1 = TxtSUN1
            F_バックアップ_TxtMON1 = TxtMON1
            F_バックアップ_TxtTUE1 = TxtTUE1
            F_バックアップ_TxtWED1 = TxtWED1
            F_バックアップ_TxtTHU1 = TxtTHU1
            F_バックアップ_TxtFRI1 = TxtFRI1
            F_バックアップ_TxtSAT1 = TxtSAT1

            MD_変数宣言.GF_TK_環境設定_READ_バックアップ()

            Cursor.Current = Cursors.Default
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " F_バックアップ_Load", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes one weekday's database copy. The path is built exactly as DBコピー処理 builds its target:
    ''' folder, "\", the result of GF_データセット_抽出 on the main DB path, then the weekday code. This
    ''' keeps the deleted file the same one the backup wrote.
    ''' </summary>
    Private Sub ファイル_削除処理(ByVal L_WeekDay As String)
        Try


            Dim W_DB As String

            W_DB = Txtバックアップフォルダ.Text & "\" & MD_基本.GF_データセット_抽出(TxtメインDB.Text) & L_WeekDay

            MD_基本.GS_バックアップファイル_削除(W_DB)

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " ファイル_削除処理", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Returns "OK" only when the day's copy succeeded, or was skipped because no main DB path is
    ''' set, and today's box was stamped. It returns "ERR" if the copy failed or an exception was
    ''' shown, and in that case the date box is left unchanged.
    ''' </summary>
    Private Function バックアップ_処理() As String
        Try
            Dim W_DB_新 As String
            Dim W_DB_旧 As String

            バックアップ_処理 = "ERR"

            ' Weekday with Sunday as the first day returns 1 to 7, so subtracting 1 gives 0 for
            ' Sunday. A Wednesday, for example, gives 4, then 3, which selects "WED".
            Select Case Weekday(Today, FirstDayOfWeek.Sunday) - 1
                Case 0
                    W_WeekDay = "SUN"
                Case 1
                    W_WeekDay = "MON"
                Case 2
                    W_WeekDay = "TUE"
                Case 3
                    W_WeekDay = "WED"
                Case 4
                    W_WeekDay = "THU"
                Case 5
                    W_WeekDay = "FRI"
                Case 6
                    W_WeekDay = "SAT"
            End Select

            ' This is the base path only. DBコピー処理 appends the weekday code to it. For example,
            ' with folder D:\BK and an extraction result of main.mdb, Monday's copy goes to
            ' D:\BK\main.mdbMON.
            W_DB_新 = Txtバックアップフォルダ.Text & "\" & MD_基本.GF_データセット_抽出(TxtメインDB.Text)

            ' An empty main DB path skips the copy and goes straight to stamping today's box.
            Select Case TxtメインDB.Text
                Case ""
                Case Else
                    'コピーが出来なかった時は、日付を記入しない
                    If DBコピー処理(TxtメインDB.Text, W_DB_新) <> "OK" Then Exit Function
            End Select

            ' Writing Now into today's box is what TK_環境設定_UpdateDB later saves. The box must be
            ' stamped before that save runs in B_実行_Click.
            Select Case W_WeekDay

                Case "SUN"
                    TxtSUN1.Text = Now

                Case "MON"
                    TxtMON1.Text = Now

                Case "TUE"
                    TxtTUE1.Text = Now

                Case "WED"
                    TxtWED1.Text = Now

                Case "THU"
                    TxtTHU1.Text = Now

                Case "FRI"
                    TxtFRI1.Text = Now

                Case "SAT"
                    TxtSAT1.Text = Now
            End Select

            バックアップ_処理 = "OK"

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " バックアップ_処理", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function
    ''' <summary>
    ''' The first argument is the file that gets copied, and the second is the base target path to
    ''' which the weekday code is appended, despite the names. Returns "OK" after the copy, or "ERR"
    ''' if an exception was raised and shown.
    ''' </summary>
    Private Function DBコピー処理(ByVal L_DB_新 As String, ByVal L_DB_旧 As String) As String
        Try
            DBコピー処理 = "ERR"


            Dim W_Database As String = ""
            Dim W_曜日 As String

            Select Case W_WeekDay

                Case "SUN"
                    W_Database = L_DB_旧 & "SUN"
                    W_曜日 = "SUN"

                Case "MON"
                    W_Database = L_DB_旧 & "MON"
                    W_曜日 = "MON"

                Case "TUE"
                    W_Database = L_DB_旧 & "TUE"
                    W_曜日 = "TUE"

                Case "WED"
                    W_Database = L_DB_旧 & "WED"
                    W_曜日 = "WED"

                Case "THU"
                    W_Database = L_DB_旧 & "THU"
                    W_曜日 = "THU"

                Case "FRI"
                    W_Database = L_DB_旧 & "FRI"
                    W_曜日 = "FRI"

                Case "SAT"
                    W_Database = L_DB_旧 & "SAT"
                    W_曜日 = "SAT"

            End Select

            ' Any file already at today's slot is removed before the copy, so the slot holds only
            ' the newest copy.
            If MD_基本.GF_ファイル_フォルダ_チェック(W_Database, "データ") = "有" Then
                Kill(W_Database)
            End If

            FileCopy(L_DB_新, W_Database)

            DBコピー処理 = "OK"

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " DBコピー処理", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function

    Private Sub B_閉じる_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_閉じる.Click
        Try
            Call Me.Close()

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & "  B_閉じる_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    Private Sub B_説明_Click(sender As Object, e As EventArgs) Handles B_説明.Click
        Call MD_画面制御.GS_説明画面起動(Me, B_説明)
    End Sub

    ''' <summary>
    ''' The order matters. Both checks run before any work is done. Compaction runs before the copy,
    ''' so the copy takes the compacted main DB. バックアップ_処理 sets W_WeekDay and today's box, and the
    ''' steps after it depend on both.
    ''' </summary>
    Private Sub B_実行_Click(sender As Object, e As EventArgs) Handles B_実行.Click
        Try
            Dim W_BACKUP As String
            Dim W_WORKDB As String
            Dim W_環境DB_バックアップ用 As String

            ' The backup folder must already exist; this screen does not create it.
            If GF_ファイル_フォルダ_チェック(Txtバックアップフォルダ.Text, "フォルダ") = "有" Then
            Else
                Call GS_ERRMSG("B_実行_Click", "バックアップ先がありません。バックアップ先(ハードディスク、LAN、MOなど)が間違っていないか確認してください。")
                Exit Sub
            End If

            ' Without an environment backup path the later copy steps have no source, so the whole
            ' run is refused up front.
            If G_環境DB_バックアップ用 = "" Then
                Call GS_ERRMSG("B_実行_Click", "環境DBのバックアップ用が設定されていません。")
                Exit Sub
            End If

            Cursor.Current = Cursors.WaitCursor

            W_WORKDB = G_WORKDB
            W_環境DB_バックアップ用 = G_環境DB_バックアップ用
            ' A fixed file name in the backup folder with no weekday suffix, unlike the main DB
            ' copies.
            W_BACKUP = Txtバックアップフォルダ.Text & "\QUAVORO-ManagerV100RV.mdb"

            '---------------------------------
            ' 最適化処理
            '---------------------------------
            Call MD_テーブルリンク.GS_最適化処理(Application.StartupPath & "\QUAVORO-ManagerWK.mdb")

            '最適化処理 : メインDBも行う
            Call MD_テーブルリンク.GS_最適化処理(TxtメインDB.Text)

            '---------------------------------
            ' データ処理
            '---------------------------------

            If バックアップ_処理() <> "OK" Then
                ' A failed day copy ends the run before the dates are saved and before the image
                ' and environment steps, so the stored dates never show a backup that did not
                ' happen.
                Cursor.Current = Cursors.Default
                Exit Sub
            End If

            ' Saves all seven boxes, including the time just stamped. The "OK" or "ERR" result is
            ' not checked here.
            Call TK_環境設定_UpdateDB()

            '画像データバックアップ
            Call GS_画像データバックアップ("PHOTO" & W_WeekDay)

            ' The environment settings are copied into the environment backup path first, and that
            ' path is then the source for the copy to W_BACKUP.
            Call GS_環境設定_複写(W_環境DB_バックアップ用)

            Call GS_DBコピー処理(W_環境DB_バックアップ用, W_BACKUP)

            Cursor.Current = Cursors.Default
            MessageBox.Show("バックアップが完了しました。")
            Call Me.Close()

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " B_実行_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Converts each weekday box to a date on clsTK_環境設定 and writes them through
    ''' updateTK_環境設定_Date. An empty box becomes Date.MinValue. Text that cannot convert to a date
    ''' raises an exception, which is shown, and nothing is saved. Returns "ERR" only when the
    ''' update call returns False.
    ''' </summary>
    Private Function TK_環境設定_UpdateDB() As String
        Try
            '<<< クラスの変数を設定
            Dim clsTK_環境設定 As New clsTK_環境設定(9999999)
            Dim データテーブル As New DataTable

            TK_環境設定_UpdateDB = "OK"

            '<<< データの設定文
            If TxtSUN1.Text = "" Or TxtSUN1.Text Is DBNull.Value Then
                clsTK_環境設定.pdteSUN1 = Date.MinValue
            Else
                clsTK_環境設定.pdteSUN1 = TxtSUN1.Text
            End If
            If TxtMON1.Text = "" Or TxtMON1.Text Is DBNull.Value Then
                clsTK_環境設定.pdteMON1 = Date.MinValue
            Else
                clsTK_環境設定.pdteMON1 = TxtMON1.Text
            End If
            If TxtTUE1.Text = "" Or TxtTUE1.Text Is DBNull.Value Then
                clsTK_環境設定.pdteTUE1 = Date.MinValue
            Else
                clsTK_環境設定.pdteTUE1 = TxtTUE1.Text
            End If
            If TxtWED1.Text = "" Or TxtWED1.Text Is DBNull.Value Then
                clsTK_環境設定.pdteWED1 = Date.MinValue
            Else
                clsTK_環境設定.pdteWED1 = TxtWED1.Text
            End If
            If TxtTHU1.Text = "" Or TxtTHU1.Text Is DBNull.Value Then
                clsTK_環境設定.pdteTHU1 = Date.MinValue
            Else
                clsTK_環境設定.pdteTHU1 = TxtTHU1.Text
            End If
            If TxtFRI1.Text = "" Or TxtFRI1.Text Is DBNull.Value Then
                clsTK_環境設定.pdteFRI1 = Date.MinValue
            Else
                clsTK_環境設定.pdteFRI1 = TxtFRI1.Text
            End If
            If TxtSAT1.Text = "" Or TxtSAT1.Text Is DBNull.Value Then
                clsTK_環境設定.pdteSAT1 = Date.MinValue
            Else
                clsTK_環境設定.pdteSAT1 = TxtSAT1.Text
            End If

            If clsTK_環境設定.updateTK_環境設定_Date() Then
            Else
                TK_環境設定_UpdateDB = "ERR"
            End If

        Catch ex As Exception
            Call MD_変数宣言.GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " TK_環境設定_UPADATE", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function
    ''' <summary>
    ''' Confirmation defaults to No. On Yes, the box is cleared before TK_環境設定_UpdateDB, so Sunday
    ''' is saved as Date.MinValue. The image folder and database copy for that slot are then
    ''' removed. The other six handlers follow the same steps with their own code.
    ''' </summary>
    Private Sub B_削除_SUN_Click(sender As Object, e As EventArgs) Handles B_削除_SUN.Click
        Try
            Dim W_Msg As Object

            W_Msg = TxtSUN1.Text & "のデータを削除します。よろしいですか?"

            ' Button2 is No, so pressing Enter on the prompt keeps the backup.
            If MessageBox.Show(W_Msg, " ", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                Cursor.Current = Cursors.WaitCursor

                ' Clearing first is what makes the later save store an empty slot.
                TxtSUN1.Text = ""

                '画像バックアップデータフォルダ削除
                Call GS_画像バックアップデータフォルダ_削除("PHOTOSUN")

                '削除処理
                Call ファイル_削除処理("SUN")


                ' Saves all seven dates, not only Sunday's, from whatever the boxes hold now.
                Call TK_環境設定_UpdateDB()

                Cursor.Current = Cursors.Default
            Else
            End If

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " B_削除_SUN_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub B_削除_MON_Click(sender As Object, e As EventArgs) Handles B_削除_MON.Click
        Try
            Dim W_Msg As Object

            W_Msg = TxtMON1.Text & "のデータを削除します。よろしいですか?"

            If MessageBox.Show(W_Msg, " ", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                Cursor.Current = Cursors.WaitCursor

                ' Cleared before the save so Monday is stored as Date.MinValue.
                TxtMON1.Text = ""

                '画像バックアップデータフォルダ削除
                Call GS_画像バックアップデータフォルダ_削除("PHOTOMON")

                '削除処理
                Call ファイル_削除処理("MON")

                Call TK_環境設定_UpdateDB()

                Cursor.Current = Cursors.Default

            Else
            End If

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " B_削除_MON_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub B_削除_TUE_Click(sender As Object, e As EventArgs) Handles B_削除_TUE.Click
        Try
            Dim W_Msg As Object

            W_Msg = TxtTUE1.Text & "のデータを削除します。よろしいですか?"

            If MessageBox.Show(W_Msg, " ", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                Cursor.Current = Cursors.WaitCursor

                ' Cleared before the save so Tuesday is stored as Date.MinValue.
                TxtTUE1.Text = ""

                '画像バックアップデータフォルダ削除
                Call GS_画像バックアップデータフォルダ_削除("PHOTOTUE")

                '削除処理
                Call ファイル_削除処理("TUE")

                Call TK_環境設定_UpdateDB()

                Cursor.Current = Cursors.Default
            Else
            End If

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " B_削除_TUE_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub B_削除_WED_Click(sender As Object, e As EventArgs) Handles B_削除_WED.Click
        Try
            Dim W_Msg As Object

            W_Msg = TxtWED1.Text & "のデータを削除します。よろしいですか?"

            If MessageBox.Show(W_Msg, " ", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                Cursor.Current = Cursors.WaitCursor

                ' Cleared before the save so Wednesday is stored as Date.MinValue.
                TxtWED1.Text = ""

                '画像バックアップデータフォルダ削除
                Call GS_画像バックアップデータフォルダ_削除("PHOTOWED")

                '削除処理
                Call ファイル_削除処理("WED")

                Call TK_環境設定_UpdateDB()

                Cursor.Current = Cursors.Default
            Else
            End If

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " B_削除_WED_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub B_削除_THU_Click(sender As Object, e As EventArgs) Handles B_削除_THU.Click
        Try
            Dim W_Msg As Object

            W_Msg = TxtTHU1.Text & "のデータを削除します。よろしいですか?"

            If MessageBox.Show(W_Msg, " ", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                Cursor.Current = Cursors.WaitCursor

                ' Cleared before the save so Thursday is stored as Date.MinValue.
                TxtTHU1.Text = ""

                '画像バックアップデータフォルダ削除
                Call GS_画像バックアップデータフォルダ_削除("PHOTOTHU")

                '削除処理
                Call ファイル_削除処理("THU")

                Call TK_環境設定_UpdateDB()

                Cursor.Current = Cursors.Default
            Else
            End If

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " B_削除_THU_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub B_削除_FRI_Click(sender As Object, e As EventArgs) Handles B_削除_FRI.Click
        Try
            Dim W_Msg As Object

            W_Msg = TxtFRI1.Text & "のデータを削除します。よろしいですか?"

            If MessageBox.Show(W_Msg, " ", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                Cursor.Current = Cursors.WaitCursor

                ' Cleared before the save so Friday is stored as Date.MinValue.
                TxtFRI1.Text = ""

                '画像バックアップデータフォルダ削除
                Call GS_画像バックアップデータフォルダ_削除("PHOTOFRI")

                '削除処理
                Call ファイル_削除処理("FRI")

                Call TK_環境設定_UpdateDB()

                Cursor.Current = Cursors.Default
            Else
            End If

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " B_削除_FRI_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub B_削除_SAT_Click(sender As Object, e As EventArgs) Handles B_削除_SAT.Click
        Try
            Dim W_Msg As Object

            W_Msg = TxtSAT1.Text & "のデータを削除します。よろしいですか?"

            If MessageBox.Show(W_Msg, " ", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                Cursor.Current = Cursors.WaitCursor

                ' Cleared before the save so Saturday is stored as Date.MinValue.
                TxtSAT1.Text = ""

                '画像バックアップデータフォルダ削除
                Call GS_画像バックアップデータフォルダ_削除("PHOTOSAT")

                '削除処理
                Call ファイル_削除処理("SAT")

                Call TK_環境設定_UpdateDB()

                Cursor.Current = Cursors.Default
            Else
            End If

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " B_削除_SAT_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    Private Sub F_バックアップ_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        Try

            ' Returns early when the form is under 200 pixels high.
            If Me.Height < 200 Then Exit Sub

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " F_バックアップ_Resize", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
End Class
