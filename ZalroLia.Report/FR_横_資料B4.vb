''' <summary>
''' Landscape B4 preview. The embedded report R_横_資料B4.rdlc reads its rows through the report data
''' source named "DataSet1", which is bound to the Q_データ管理_印刷データ table.
''' </summary>
Public Class FR_横_資料B4
    '******************************************************************************
    '関数名 : 画面クローズ
    '機能   : 
    '引数   : sender As System.Object, e　As System.Windows.Forms.FormClosedEventArgs
    '返り値 : 無し
    '機能説明: 
    '******************************************************************************
    Private Sub FR_横_資料B4_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ' This runs on every close path, including the close button, the title-bar X and owner
        ' shutdown.
        MD_画面制御.GS_画面CLOSE(Me)

    End Sub
    '******************************************************************************
    '関数名 : 画面クローズイベント　FormClosing
    '機能   : 
    '引数   : sender As Object, e As System.Windows.Forms.FormClosingEventArgs
    '返り値 : 無し
    '機能説明: 
    '******************************************************************************
    Private Sub FR_横_資料B4_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing


    End Sub

    '******************************************************************************
    '関数名 : 画面ロード時処理
    '機能   : 
    '引数   : sender As System.Object, e As System.EventArgs
    '返り値 : 無し
    '機能説明: 
    '******************************************************************************
    Private Sub FR_横_資料B4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            'ローディング開始
            Cursor.Current = Cursors.WaitCursor

            ' The global filter values are read only here, at load, so they must be set before the
            ' form opens. ClearBeforeFill is True, so earlier rows are dropped first.
            Me.Q_データ管理_印刷データTableAdapter.FillBy(Me.DataSet_印刷用.Q_データ管理_印刷データ,
                                                         G_P_Txt説明, "横",
                                                         G_P_分類ID01, G_P_分類ID02, G_P_分類ID03, G_P_分類ID04, G_P_分類ID05,
                                                         G_P_グループ01, G_P_グループ02, G_P_グループ03, G_P_グループ04, G_P_グループ05,
                                                         G_P_グループ)

            '画面設定
            GS_レポート画面設定(Me, Me.ReportViewer1, Me.B_閉じる, Me.B_説明, Me.Zoom_ComboBox, "横", G_P_Txt説明)

            ' This must follow the fill, or the report renders without the loaded rows.
            Me.ReportViewer1.RefreshReport()

            '用紙サイズ設定
            GS_用紙サイズ設定(Me.ReportViewer1, "B4", "横")

            'ローディング終了
            Call GS_Cursors_Default_Laod()

        Catch ex As Exception

            ' Any failure in the fill or setup ends up here. The message is shown and the form
            ' still opens, possibly with an empty report.
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " FR_横_資料B4_Load", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try

    End Sub

    '******************************************************************************
    '関数名 : 画面リサイズ
    '機能   : 
    '引数   : sender As Object, e As System.EventArgs
    '返り値 : 無し
    '機能説明: 
    '******************************************************************************
    Private Sub FR_横_資料B4_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize

        Try

            ' Only the viewer and the two buttons are passed to the layout helper.
            GS_レポート画面設定_Resize(Me, Me.ReportViewer1, Me.B_閉じる, Me.B_説明)

        Catch ex As Exception

            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " FR_横_資料B4_Resize", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try

    End Sub
    '******************************************************************************
    '関数名 : 閉じるボタンクリック
    '機能   : 
    '引数   : sender As System.Object, e As System.EventArgs
    '返り値 : 無し
    '機能説明: 
    '******************************************************************************
    Private Sub B_閉じる_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_閉じる.Click

        Try

            ' Close raises FormClosing and then FormClosed, which performs the shared close
            ' handling.
            Me.Close()

        Catch ex As Exception

            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & "  B_閉じる_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try

    End Sub

    '******************************************************************************
    '関数名 : 画面表示処理　終了イベント
    '機能   : 
    '引数   : sender As Object, e As System.EventArgs
    '返り値 : 無し
    '機能説明: 
    '******************************************************************************
    Private Sub FR_横_資料B4_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

    End Sub
    '******************************************************************************
    '関数名 : 説明ボタンクリック
    '機能   : 
    '引数   : sender As System.Object, e As System.EventArgs
    '返り値 : 無し
    '機能説明: 
    '******************************************************************************
    Private Sub B_説明_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_説明.Click

        GS_説明画面起動(Me, Me.B_説明)

    End Sub
    '******************************************************************************
    '関数名 : Zoom 選択
    '機能   : 
    '引数   : sender As Object, e As System.EventArgs
    '返り値 : 無し
    '機能説明: 
    '******************************************************************************
    Private Sub Zoom_ComboBox_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles Zoom_ComboBox.SelectedIndexChanged

        ' The list holds fit-to-width, whole page and fixed percentages from 200% down to 25%.
        Try

            '選択情報ZOOM
            Call GS_レポート_Zoom(Me, Me.Zoom_ComboBox, Me.ReportViewer1)

        Catch ex As Exception

            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " Zoom_ComboBox_SelectedIndexChanged", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try
    End Sub

End Class
