' Shows a report in ReportViewer1 for the "縦" layout on B5 paper, using data read into DataSet_印刷用
' by a table adapter query. Loading fills the data first, then sets up the screen controls,
' renders the report and applies the paper size. Resize, the zoom combo box and the 説明 button each
' pass their controls to shared GS_ routines. Each handler wrapped in Try reports failures the
' same way: it restores the cursor and shows the message with the form name and handler name in
' the title.
Imports Microsoft.Reporting.WinForms

Public Class FR_縦_資料B5

    ''==========================================================
    ''FR_縦_資料B5_FormClosed()  Close処理
    ''==========================================================
    Private Sub FR_縦_資料B5_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Closing through B_閉じる or the window frame both end here, so GS_画面CLOSE runs once per
        ' close.
        MD_画面制御.GS_画面CLOSE(Me)
    End Sub

    ''==========================================================
    ''FR_縦_資料B5_FormClosing  Close処理
    ''==========================================================
    Private Sub FR_縦_資料B5_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    ''==========================================================
    ''FR_縦_資料B5_Load Form_Loadイベント()  
    ''==========================================================
    Private Sub FR_縦_資料B5_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Cursor.Current = Cursors.WaitCursor                     'マウスカーソルを砂時計にする
            ' The filter arguments are G_P_ values read only at load time, so they must already
            ' hold the wanted criteria before the form opens; "縦" is passed as a fixed literal.
            Me.Q_データ管理_印刷データTableAdapter.FillBy(Me.DataSet_印刷用.Q_データ管理_印刷データ, G_P_Txt説明, "縦", G_P_分類ID01, G_P_分類ID02, G_P_分類ID03, G_P_分類ID04, G_P_分類ID05, G_P_グループ01, G_P_グループ02, G_P_グループ03, G_P_グループ04, G_P_グループ05, G_P_グループ)
            ' Screen setup gets the same "縦" literal and G_P_Txt説明 as the query, keeping the
            ' layout in step with the data.
            Call GS_レポート画面設定(Me, ReportViewer1, B_閉じる, B_説明, Zoom_ComboBox, "縦", G_P_Txt説明)

            Me.ReportViewer1.RefreshReport()
            ' The paper size is set after RefreshReport, with "縦" again matching the query and
            ' screen setup.
            Call GS_用紙サイズ設定(ReportViewer1, "B5", "縦")

            ' The success path calls GS_Cursors_Default_Laod, while the failure paths call
            ' GS_Cursors_Default.
            Call GS_Cursors_Default_Laod()
        Catch ex As Exception
            ' The cursor is restored before the message box opens so the wait cursor set at the
            ' start does not stay while the message is shown.
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " FR_縦_資料B5_Load", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
    ''==========================================================
    ''FR_縦_資料B5_Resize()  画面Resize処理
    ''FR_縦_資料B5.FormのResizeイべント()に組み込む
    ''==========================================================
    Private Sub FR_縦_資料B5_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        Try
            Call GS_レポート画面設定_Resize(Me, ReportViewer1, B_閉じる, B_説明)

        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " FR_縦_資料B5_Resize", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    ''==========================================================
    ''B_閉じる_Click     閉じるボタン
    ''==========================================================
    Private Sub B_閉じる_Click(sender As Object, e As EventArgs) Handles B_閉じる.Click
        Try
            ' Close raises FormClosing, which does nothing here, then FormClosed, which runs the
            ' shared close routine.
            Me.Close()                          '閉じる
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & "  B_閉じる_Click", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    ''==========================================================
    ''FR_縦_資料B5_Shown() 
    ''==========================================================
    Private Sub FR_縦_資料B5_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

    End Sub

    ''==========================================================
    ''B_説明_Click()     :説明ボタン
    ''==========================================================
    Private Sub B_説明_Click(sender As Object, e As EventArgs) Handles B_説明.Click
        ' Unlike the other handlers, this call has no Try block, so an exception from it is not
        ' caught here.
        Call GS_説明画面起動(Me, B_説明)
    End Sub
    ''==========================================================
    ''Zoom_ComboBox_SelectedIndexChanged() :ZOOM倍率選択
    ''==========================================================
    Private Sub Zoom_ComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Zoom_ComboBox.SelectedIndexChanged
        Try
            ' The form, the combo box and the viewer are all passed in, so the zoom change is
            ' worked out inside GS_レポート_Zoom.
            Call GS_レポート_Zoom(Me, Zoom_ComboBox, ReportViewer1)

        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " Zoom_ComboBox_SelectedIndexChanged", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
End Class
