''' <summary>
''' Loads print rows into a data set, filtered by globally held G_P_ parameters and the literal "横",
''' then shows them in a ReportViewer set to B5 "横" paper. Shared GS_ routines handle layout, zoom,
''' the explanation screen, cursor reset and closing, so the G_P_ values must be set before the form
''' opens. Each handler except the explanation button catches exceptions, resets the cursor and
''' shows the message.
''' </summary>
Public Class FR_横_資料B5


    Private Sub FR_横_資料B5_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call GS_画面CLOSE(Me)
    End Sub


    Private Sub FR_横_資料B5_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub


    Private Sub FR_横_資料B5_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Try
            ' The wait cursor is reset by GS_Cursors_Default_Laod on success, or by
            ' GS_Cursors_Default in the catch.
            Me.Cursor = Cursors.WaitCursor()   ''マウスカーソルを砂時計にする
            '*** 指定 テキスト ********************************************
            Q_データ管理_印刷データTableAdapter.FillBy(Me.DataSet_印刷用.Q_データ管理_印刷データ, G_P_Txt説明, "横", G_P_分類ID01, G_P_分類ID02, G_P_分類ID03, G_P_分類ID04, G_P_分類ID05, G_P_グループ01, G_P_グループ02, G_P_グループ03, G_P_グループ04, G_P_グループ05, G_P_グループ)

            ' The data set is filled before the viewer is set up and refreshed, so the report
            ' renders with the filtered rows.
            Call GS_レポート画面設定(Me, ReportViewer1, B_閉じる, B_説明, Zoom_ComboBox, "横", G_P_Txt説明)
            ''*** 表示 *******************************************************
            Me.ReportViewer1.RefreshReport()

            ' Paper size is applied only after RefreshReport.
            Call GS_用紙サイズ設定(ReportViewer1, "B5", "横")

            Call GS_Cursors_Default_Laod()
        Catch ex As Exception
            Call GS_Cursors_Default()
            ' The caption joins the form's Name with the handler name to show which step failed.
            MessageBox.Show(ex.Message, Name & " FR_横_資料B5_Load", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub


    Private Sub FR_横_資料B5_Resize(sender As Object, e As System.EventArgs) Handles Me.Resize
        Try
            ' Layout is recalculated for the viewer and both buttons on every resize.
            Call GS_レポート画面設定_Resize(Me, ReportViewer1, B_閉じる, B_説明)
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Name & " FR_横_資料B5_Resize", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub


    Private Sub B_閉じる_Click(sender As System.Object, e As System.EventArgs) Handles B_閉じる.Click
        Try
            Me.Close()
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Name & "  B_閉じる_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub


    Private Sub FR_横_資料B5_Shown(sender As Object, e As System.EventArgs) Handles MyBase.Shown

    End Sub


    Private Sub B_説明_Click(sender As System.Object, e As System.EventArgs) Handles B_説明.Click
        ''*** 説明画面起動 *********************************
        Call GS_説明画面起動(Me, B_説明)
    End Sub


    Private Sub Zoom_ComboBox_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles Zoom_ComboBox.SelectedIndexChanged
        Try

            ' Each new zoom selection goes to the shared zoom routine along with the viewer.
            Call GS_レポート_Zoom(Me, Zoom_ComboBox, ReportViewer1)
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Name & " Zoom_ComboBox_SelectedIndexChanged", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

End Class
