''' <summary>
''' Shows a start-up error form whose buttons either close it or open a Word manual stored in the
''' application's start-up folder. Loading only resets the mouse cursor, and closing by any route
''' reaches the FormClosed handler, which passes the form to GS_画面CLOSE. Each handler catches its
''' own exceptions and shows them in a message box titled with the form name and the handler name.
''' </summary>
Public Class FX_初回起動エラー

#Region "フォーム終了処理"
    Private Sub FX_初回起動エラー_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Runs after the form has closed, whether closed by the button or otherwise.
        GS_画面CLOSE(Me)
    End Sub
    Private Sub FX_初回起動エラー_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub

#End Region

#Region "初期表示処理"
    Private Sub FX_初回起動エラー_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

        Catch ex As Exception
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " FX_初回起動エラー_Load", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
#End Region

    Private Sub B_閉じる_Click(sender As System.Object, e As System.EventArgs) Handles B_閉じる.Click
        Try
            ' Close raises FormClosing and then FormClosed, so the shared close routine runs from
            ' there.
            Me.Close()
        Catch ex As Exception
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " B_閉じる_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub B_環境設定起動_Click(sender As System.Object, e As System.EventArgs) Handles B_環境設定起動.Click
        Try
            ' Process.Start opens the file with the application the shell associates with it. A
            ' missing file or a missing association throws, and the error is shown below.
            System.Diagnostics.Process.Start(System.Windows.Forms.Application.StartupPath & "\QUAVORO-Manager環境設定マニュアル.doc")

        Catch ex As Exception
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " B_環境設定起動_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
End Class
