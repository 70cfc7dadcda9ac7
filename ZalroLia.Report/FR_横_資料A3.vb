' A report window that, on load, fills a print dataset through a table adapter filtered by shared
' global print settings, lays out the viewer and buttons, renders the report and sets the paper to
' "A3" with the "横" orientation. Resize, zoom, close and description actions go to shared GS_
' helpers. Most handlers catch errors, reset the cursor and show a warning titled with the form
' and handler name.
Option Strict Off
Option Explicit On
Public Class FR_横_資料A3

    Private Sub FR_横_資料A3_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Call GS_画面CLOSE(Me)
    End Sub
    Private Sub FR_横_資料A3_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
    End Sub
    Private Sub FR_横_資料A3_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Cursor.Current = Cursors.WaitCursor

            ' The fill must come before RefreshReport so the report renders these rows. CDec
            ' throws if a G_P_分類ID value cannot convert, which falls into the Catch below.
            Q_データ管理_印刷データTableAdapter.FillBy(Me.DataSet_印刷用.Q_データ管理_印刷データ, G_P_Txt説明, "横", CDec(G_P_分類ID01), CDec(G_P_分類ID02), CDec(G_P_分類ID03), CDec(G_P_分類ID04), CDec(G_P_分類ID05), _
            G_P_グループ01, G_P_グループ02, G_P_グループ03, G_P_グループ04, G_P_グループ05, G_P_グループ)

            Call GS_レポート画面設定(Me, ReportViewer1, B_閉じる, B_説明, Zoom_ComboBox, "横", G_P_Txt説明)

            ReportViewer1.RefreshReport()

            ' Paper size is applied after the refresh, with the same "横" value passed to the
            ' layout call above.
            Call GS_用紙サイズ設定(ReportViewer1, "A3", "横")
            ' The cursor is restored here only on success; the Catch restores it itself.
            Call GS_Cursors_Default_Laod()

        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Name & " FR_横_資料A3_Load", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub FR_横_資料A3_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        Try

            Call GS_レポート画面設定_Resize(Me, ReportViewer1, B_閉じる, B_説明)

        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " FR_横_資料A3_Resize", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Sub

    Private Sub B_閉じる_Click(sender As Object, e As EventArgs) Handles B_閉じる.Click
        Try

            Me.Close()

        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & "  B_閉じる_Click", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub FR_横_資料A3_Shown(sender As Object, e As EventArgs) Handles Me.Shown
    End Sub

    Private Sub B_説明_Click(sender As Object, e As EventArgs) Handles B_説明.Click
        ' No Try here, so an exception from this call is not caught in this handler.
        Call GS_説明画面起動(Me, B_説明)
    End Sub

    Private Sub Zoom_ComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Zoom_ComboBox.SelectedIndexChanged
        Try

            Call GS_レポート_Zoom(Me, Zoom_ComboBox, ReportViewer1)

        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " Zoom_ComboBox_SelectedIndexChanged", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

End Class
