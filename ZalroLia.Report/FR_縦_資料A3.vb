''' <summary>
''' Loads print rows into the dataset, filtered by the shared G_P_ values and a fixed "縦" argument.
''' It then passes the viewer, its buttons and the zoom combo to shared helper routines for layout,
''' refresh and page setup with "A3" and "縦". Resize and zoom changes call the same helper module
''' again on this viewer. Each Try handler resets the cursor on failure and shows the message in a
''' dialog titled with the form and handler name.
''' </summary>
Public Class FR_縦_資料A3
    Private Sub FR_縦_資料A3_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed

        ' Runs on FormClosed rather than FormClosing, so the shared close routine only runs once
        ' the close can no longer be cancelled.
        Call MD_画面制御.GS_画面CLOSE(Me)

    End Sub

    Private Sub FR_縦_資料A3_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing

    End Sub

    Private Sub FR_縦_資料A3_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try
            Windows.Forms.Cursor.Current = Cursors.WaitCursor
            ' The fill must come before RefreshReport below so the viewer renders the loaded rows;
            ' the G_P_ globals must already be set when the form opens, or the filter uses
            ' whatever values they still hold.
            Me.Q_データ管理_印刷データTableAdapter.FillBy(Me.DataSet_印刷用.Q_データ管理_印刷データ, G_P_Txt説明, "縦", G_P_分類ID01, G_P_分類ID02, G_P_分類ID03, G_P_分類ID04, G_P_分類ID05, G_P_グループ01, G_P_グループ02, G_P_グループ03, G_P_グループ04, G_P_グループ05, G_P_グループ)

            Call MD_画面制御.GS_レポート画面設定(Me, Me.ReportViewer1, Me.B_閉じる, Me.B_説明, Zoom_ComboBox, "縦", G_P_Txt説明)
            Me.ReportViewer1.RefreshReport()
            Call MD_レポート.GS_用紙サイズ設定(Me.ReportViewer1, "A3", "縦")

            'カーソル戻し------------------------------
            Call MD_変数宣言.GS_Cursors_Default_Laod()
            '------------------------------------------
        Catch ex As Exception
            'カーソル戻し------------------------------
            Call MD_変数宣言.GS_Cursors_Default()
            '------------------------------------------
            Windows.Forms.MessageBox.Show(ex.Message, Me.Name & " FR_縦_資料A3_Load", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    Private Sub FR_縦_資料A3_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize

        Try
            ' Lays out the viewer and both buttons again on every size change.
            Call MD_画面制御.GS_レポート画面設定_Resize(Me, Me.ReportViewer1, Me.B_閉じる, Me.B_説明)
        Catch ex As Exception
            'カーソル戻し------------------------------
            Call MD_変数宣言.GS_Cursors_Default()
            '------------------------------------------
            MessageBox.Show(ex.Message, Me.Name & " FR_縦_資料A3_Resize", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    Private Sub B_閉じる_Click(sender As Object, e As EventArgs) Handles B_閉じる.Click

        Try
            ' Close raises FormClosing and then FormClosed, where the shared close routine runs.
            Me.Close()
        Catch ex As Exception
            'カーソル戻し------------------------------
            Call MD_変数宣言.GS_Cursors_Default()
            '------------------------------------------
            MessageBox.Show(ex.Message, Me.Name & "  B_閉じる_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    Private Sub FR_縦_資料A3_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
    End Sub

    Private Sub B_説明_Click(sender As Object, e As EventArgs) Handles B_説明.Click

        ' Has no Try, so an exception from this call is not caught here.
        Call MD_画面制御.GS_説明画面起動(Me, Me.B_説明)

    End Sub

    Private Sub Zoom_ComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Zoom_ComboBox.SelectedIndexChanged

        Try
            Call MD_画面制御.GS_レポート_Zoom(Me, Me.Zoom_ComboBox, Me.ReportViewer1)
        Catch ex As Exception
            'カーソル戻し------------------------------
            Call MD_変数宣言.GS_Cursors_Default()
            '------------------------------------------
            MessageBox.Show(ex.Message, Me.Name & " Zoom_ComboBox_SelectedIndexChanged", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

End Class
