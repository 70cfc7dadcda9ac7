' The form loads print data into DataSet_印刷用 through a table adapter, then hands the ReportViewer,
' its buttons and the zoom combo box to shared GS_ routines. In Load, the steps run in a fixed
' order: fill, screen setup, RefreshReport, then the "B4" and "縦" page setting. Resize, zoom and
' explanation events pass the same controls to other shared routines. FormClosed hands the form to
' GS_画面CLOSE. Each Try handler resets the cursor on error and shows the message with the form and
' handler name.
Option Explicit On
Option Strict On

Imports Microsoft.Reporting.WinForms

Public Class FR_縦_資料B4

    '*******************************************************************************
    '******   終了
    '*******************************************************************************
    Private Sub FR_縦_資料B4_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ' FormClosed fires on every close path, whether from B_閉じる or the window frame, so
        ' GS_画面CLOSE runs once per closed form.
        Call GS_画面CLOSE(Me)
    End Sub
    '*******************************************************************************
    '******   終了時
    '*******************************************************************************
    Private Sub FR_縦_資料B4_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing


    End Sub

    '********************************************************************************
    '   開始
    '********************************************************************************
    Private Sub FR_縦_資料B4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            ' The wait cursor is set before the fill. On success GS_Cursors_Default_Laod resets it
            ' at the end; on any exception GS_Cursors_Default resets it in the Catch.
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

            '***** データの取得
            Me.Q_データ管理_印刷データTableAdapter.FillBy(Me.DataSet_印刷用.Q_データ管理_印刷データ, G_P_Txt説明, "縦", G_P_分類ID01, G_P_分類ID02, G_P_分類ID03, G_P_分類ID04, G_P_分類ID05,
                                                          G_P_グループ01, G_P_グループ02, G_P_グループ03, G_P_グループ04, G_P_グループ05, G_P_グループ)

            ' This runs after FillBy, so the setup sees the filled table. It receives the same "縦"
            ' and G_P_Txt説明 values that filtered the data.
            Call GS_レポート画面設定(Me, Me.ReportViewer1, Me.B_閉じる, Me.B_説明, Me.Zoom_ComboBox, "縦", G_P_Txt説明)

            '***** フォームの更新
            Me.ReportViewer1.RefreshReport()

            '***** プレビュー表示時に用紙サイズを設置  
            Call GS_用紙サイズ設定(Me.ReportViewer1, "B4", "縦")

            ' This reset is reached only when every step above succeeded.
            Call GS_Cursors_Default_Laod()

        Catch ex As Exception
            Call GS_Cursors_Default()
            ' The caption joins Me.Name with the handler name, so the message shows which form and
            ' event failed.
            MessageBox.Show(ex.Message, Me.Name & " FR_縦_資料B4_Load", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    '*******************************************************************************
    '*******   画面サイズ変更
    '*******************************************************************************
    Private Sub FR_縦_資料B4_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

        Try

            ' The resize routine gets only the viewer and the two buttons, not Zoom_ComboBox.
            Call GS_レポート画面設定_Resize(Me, Me.ReportViewer1, Me.B_閉じる, Me.B_説明)

        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " FR_縦_資料B4_Resize", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    '********************************************************************************
    '   終了ボタン
    '********************************************************************************
    Private Sub B_閉じる_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_閉じる.Click

        Try

            ' Close raises FormClosing and then FormClosed, so GS_画面CLOSE is reached from here as
            ' well.
            Me.Close()

        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & "  B_閉じる_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub
    '********************************************************************************
    '   　 画面表示完了
    '********************************************************************************
    Private Sub FR_縦_資料B4_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

    End Sub
    '********************************************************************************
    '   　説明
    '********************************************************************************
    Private Sub B_説明_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_説明.Click

        ' The shared routine receives the form and the button that was clicked.
        Call GS_説明画面起動(Me, B_説明)

    End Sub

    '********************************************************************************
    '   　ズーム変更
    '********************************************************************************
    Private Sub Zoom_ComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Zoom_ComboBox.SelectedIndexChanged

        Try

            ' SelectedIndexChanged fires on any change of index, including one set in code, so
            ' each change reapplies the zoom to ReportViewer1.
            Call GS_レポート_Zoom(Me, Me.Zoom_ComboBox, Me.ReportViewer1)

        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " Zoom_ComboBox_SelectedIndexChanged", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
End Class
