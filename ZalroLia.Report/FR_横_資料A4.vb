''' <summary>
''' Shows a landscape A4 report in ReportViewer1, fed by the Q_データ管理_印刷データ query. On Load it first
''' calls MD_レポート.GS_日数削除 with that query name and today's date, then fills DataSet_印刷用 using the
''' global G_P_ filter values. After that it sets up the viewer and controls, refreshes the report
''' and sets the paper to A4 landscape. Resize, zoom, explanation and close actions are handed to
''' shared GS_ helpers, which receive this form and its controls. Most handlers catch errors, reset
''' the cursor and show a message titled with the form and handler name.
''' </summary>
Public Class FR_横_資料A4

    '   レポート　用紙A4　横　印刷　サブ画面

    '  ************************************************************************
    '  *                           FR_横_資料A4                               *
    '  ************************************************************************

    Private Sub FR_横_資料A4_FormClosed(ByVal sender As Object, _
                                        ByVal e As System.Windows.Forms.FormClosedEventArgs) _
                                        Handles MyBase.FormClosed
        ' Runs after the form has closed and has no Try, so an error from GS_画面CLOSE is not caught
        ' here.
        GS_画面CLOSE(Me)
    End Sub

    ''' <summary>
    ''' Empty, so closing is never cancelled.
    ''' </summary>
    Private Sub FR_横_資料A4_FormClosing(ByVal sender As Object, _
                                         ByVal e As System.Windows.Forms.FormClosingEventArgs) _
                                         Handles MyBase.FormClosing
    End Sub

    Private Sub FR_横_資料A4_Load(ByVal sender As System.Object, _
                                  ByVal e As System.EventArgs) _
                                  Handles MyBase.Load
        Try
            ' On success the cursor is reset by GS_Cursors_Default_Laod at the end; on failure
            ' GS_Cursors_Default resets it in the Catch.
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            ' Called before FillBy, so it runs before the data is read.
            MD_レポート.GS_日数削除("Q_データ管理_印刷データ", DateTime.Today)

            ' The filters are the module-level G_P_ values plus the fixed "横". That is five 分類ID,
            ' five グループ and one G_P_グループ, and their order must match the adapter's query
            ' parameters.
            Q_データ管理_印刷データTableAdapter.FillBy( Me.DataSet_印刷用.Q_データ管理_印刷データ       _
                                                      , G_P_Txt説明                                 _
                                                      , "横"                                         _
                                                      , G_P_分類ID01, G_P_分類ID02                  _
                                                      , G_P_分類ID03, G_P_分類ID04, G_P_分類ID05    _
                                                      , G_P_グループ01, G_P_グループ02              _
                                                      , G_P_グループ03, G_P_グループ04, G_P_グループ05 _
                                                      , G_P_グループ   )

            ' Comes after the fill and before RefreshReport, so the viewer renders the data
            ' already loaded.
            GS_レポート画面設定(Me, ReportViewer1, B_閉じる, B_説明, Zoom_ComboBox, "横", G_P_Txt説明)
            ReportViewer1.RefreshReport()

            '----- 用紙条件設定

            GS_用紙サイズ設定(ReportViewer1, "A4", "横")
            GS_Cursors_Default_Laod()
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " FR_横_資料A4_Load", _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub FR_横_資料A4_Resize(ByVal sender As Object, _
                                    ByVal e As System.EventArgs) Handles MyBase.Resize
        '------------------------------------------------------------------------
        '   画面のサイズを変更した時の処理
        '------------------------------------------------------------------------
        Try
            ' Only the viewer and the two buttons are passed; the zoom combo is left as it is.
            GS_レポート画面設定_Resize(Me, ReportViewer1, B_閉じる, B_説明)

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " FR_横_資料A4_Resize", _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub B_閉じる_Click(ByVal sender As System.Object, _
                               ByVal e As System.EventArgs) Handles B_閉じる.Click
        '------------------------------------------------------------------------
        '   [閉じる]ボタンを押されたとき
        '------------------------------------------------------------------------
        Try
            ' Close raises FormClosing and then FormClosed, which calls GS_画面CLOSE.
            Me.Close()
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + "  B_閉じる_Click", _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub FR_横_資料A4_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

    End Sub

    Private Sub B_説明_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_説明.Click
        ' Has no Try, unlike the other handlers, so an error from GS_説明画面起動 goes unhandled here.
        GS_説明画面起動(Me, B_説明)
    End Sub

    Private Sub Zoom_ComboBox_SelectedIndexChanged(ByVal sender As System.Object, _
                                                   ByVal e As System.EventArgs) _
                                                   Handles Zoom_ComboBox.SelectedIndexChanged
        '------------------------------------------------------------------------
        '   Zoom倍率変更された時
        '------------------------------------------------------------------------
        Try
            ' SelectedIndexChanged also fires when the index is set from code, not only when the
            ' user picks a zoom.
            GS_レポート_Zoom(Me, Zoom_ComboBox, ReportViewer1)
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " Zoom_ComboBox_SelectedIndexChanged", _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Exclamation)
        End Try
    End Sub

End Class
