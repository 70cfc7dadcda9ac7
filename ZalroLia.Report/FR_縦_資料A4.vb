''' <summary>
''' Shows a portrait A4 report in ReportViewer1, filled from a typed dataset table loaded through a
''' table adapter. On load it queries rows using the global G_P_ filter values and the literal "縦".
''' It then sets up the screen controls, renders the report and applies the paper setting, all
''' through shared GS_ helpers. Resize, zoom, close and the 説明 button each hand their work to a
''' matching GS_ helper. The G_P_ globals must be set before this form is opened, because Load reads
''' them once.
''' </summary>
Public Class FR_縦_資料A4

#Region " 閉じる処理 "

    '-----------------------------------------------------------------------------------------------------------------------
    ' 機能      : 画面を閉じる
    ' 返り値    : なし
    ' 機能説明  : 
    ' 備考      : 
    '-----------------------------------------------------------------------------------------------------------------------
    Private Sub FR_縦_資料A4_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) _
                                    Handles Me.FormClosed
        ' Handles FormClosed, which fires after the form has finished closing, whether that came
        ' from B_閉じる or from the window's own close box.
        GS_画面CLOSE(Me)
    End Sub

#End Region

#Region " 画面閉じる処理(確認) "

    '-----------------------------------------------------------------------------------------------------------------------
    ' 機能      : 画面を閉じる(確認)
    ' 返り     : なし
    ' 機能説明  : 
    ' 備考      : 
    '-----------------------------------------------------------------------------------------------------------------------
    Private Sub FR_縦_資料A4_FormClosing( _
                ByVal sender As Object, _
                ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub

#End Region

#Region " 画面ロード "

    '-----------------------------------------------------------------------------------------------------------------------
    ' 機能      : 画面ロード
    ' 返り値    : なし
    ' 機能説明  : 
    ' 備考      : 
    '-----------------------------------------------------------------------------------------------------------------------
    Private Sub FR_縦_資料A4_Load(sender As Object, e As System.EventArgs) Handles Me.Load

        ' The wait cursor is set first so it stays up through the query and the render. The catch
        ' restores it with GS_Cursors_Default, while the success path ends with
        ' GS_Cursors_Default_Laod instead.
        Try
            'マウスポインタ砂時計
            Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

            '専用クエリ作成①は編集可能
            Q_データ管理_印刷データTableAdapter.FillBy(Me.DataSet_印刷用.Q_データ管理_印刷データ _
                                                                 , G_P_Txt説明 _
                                                                 , "縦" _
                                                                 , G_P_分類ID01 _
                                                                 , G_P_分類ID02 _
                                                                 , G_P_分類ID03 _
                                                                 , G_P_分類ID04 _
                                                                 , G_P_分類ID05 _
                                                                 , G_P_グループ01 _
                                                                 , G_P_グループ02 _
                                                                 , G_P_グループ03 _
                                                                 , G_P_グループ04 _
                                                                 , G_P_グループ05 _
                                                                 , G_P_グループ)


            '画面設定
            GS_レポート画面設定(Me, ReportViewer1, B_閉じる, B_説明, Zoom_ComboBox, "縦", G_P_Txt説明)

            'レポート表示
            Me.ReportViewer1.RefreshReport()

            ''用紙設定
            GS_用紙サイズ設定(ReportViewer1, "A4", "縦")

            'マウスポインタ矢印
            GS_Cursors_Default_Laod()


        Catch ex As Exception

            'マウスポインタ矢印
            GS_Cursors_Default()

            ' The caption joins the form name and the handler name, so a message shows where the
            ' failure came from. The form stays open with whatever has loaded so far.
            MessageBox.Show(ex.Message, Me.Name & " FR_縦_資料A4_Load", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try

    End Sub

#End Region

#Region " リサイズ "

    '-----------------------------------------------------------------------------------------------------------------------
    ' 機能      : 画面リサイズ
    ' 返り値    : なし
    ' 機能説明  : 
    ' 備考      : 
    '-----------------------------------------------------------------------------------------------------------------------
    Private Sub FR_縦_資料A4_Resize(sender As Object, e As System.EventArgs) Handles MyBase.Resize

        ' Resize can fire many times while the user drags the border. Each failure gets its own
        ' message box, and nothing is rethrown.
        Try

            ' Passes the same viewer and two buttons that GS_レポート画面設定 received at load, so layout
            ' changes after resizing act on the same controls.
            GS_レポート画面設定_Resize(Me, ReportViewer1, B_閉じる, B_説明)

        Catch ex As Exception
            'マウスポインタ矢印
            GS_Cursors_Default()

            ' The caption names this handler so resize errors can be told apart from load errors.
            MessageBox.Show(ex.Message, Me.Name & " FR_縦_資料A4_Resize", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try
    End Sub

#End Region

#Region " 閉じるボタン "

    '-----------------------------------------------------------------------------------------------------------------------
    ' 機能      : 閉じるボタン押下
    ' 返り値    : なし
    ' 機能説明  : 
    ' 備考      : 
    '-----------------------------------------------------------------------------------------------------------------------
    Private Sub B_閉じる_Click(sender As Object, e As System.EventArgs) Handles B_閉じる.Click

        ' Close can raise errors from the closing and closed handlers, since FormClosing and then
        ' FormClosed run inside this call.
        Try
            ' Triggers FormClosing and then FormClosed, so GS_画面CLOSE runs by way of the
            ' FormClosed handler rather than here.
            Me.Close()

        Catch ex As Exception
            'マウスポインタ矢印
            GS_Cursors_Default()

            MessageBox.Show(ex.Message, Me.Name & "  B_閉じる_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

#End Region

    Private Sub FR_縦_資料A4_Shown(sender As Object, e As EventArgs) Handles Me.Shown
    End Sub

#Region " 説明ボタン "

    '-----------------------------------------------------------------------------------------------------------------------
    ' 機能      : 説明ボタン押下
    ' 返り値    : なし
    ' 機能説明  : 
    ' 備考      : 
    '-----------------------------------------------------------------------------------------------------------------------
    Private Sub B_説明_Click(sender As Object, e As System.EventArgs) Handles B_説明.Click

        ' Passes the form and the button, so the helper has the calling screen and the control
        ' that was pressed. This handler has no Try, so any exception from the helper is not
        ' caught here.
        GS_説明画面起動(Me, B_説明)

    End Sub

#End Region

#Region " ズーム設定 "

    '-----------------------------------------------------------------------------------------------------------------------
    ' 機能      : ズーム設定
    ' 返り値    : なし
    ' 機能説明  : 
    ' 備考      : 
    '-----------------------------------------------------------------------------------------------------------------------
    Private Sub Zoom_ComboBox_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles Zoom_ComboBox.SelectedIndexChanged

        ' SelectedIndexChanged also fires when the selection is set from code, for example if
        ' GS_レポート画面設定 picks an initial item at load.
        Try

            ' Applies the zoom chosen in Zoom_ComboBox to ReportViewer1. The combo was passed to
            ' the screen setup at load, so both helpers work on the same control.
            GS_レポート_Zoom(Me, Zoom_ComboBox, ReportViewer1)

        Catch ex As Exception
            'マウスポインタ矢印
            GS_Cursors_Default()

            ' On failure the report keeps its earlier zoom, and the cursor is reset in case it was
            ' left as the wait cursor.
            MessageBox.Show(ex.Message, Me.Name & " Zoom_ComboBox_SelectedIndexChanged", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

#End Region

End Class
