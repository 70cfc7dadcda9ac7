' A simple window whose button closes it; on any close it passes itself to GS_画面CLOSE, and loading
' only resets the cursor.
Option Strict On
Option Explicit On

Public Class FZ_使用許諾契約書_表示

    Private Sub FZ_使用許諾契約書_表示_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' This runs after the close has finished, by the button or any other route, so each close
        ' reaches GS_画面CLOSE.
        Call GS_画面CLOSE(Me)
    End Sub

    Private Sub FZ_使用許諾契約書_表示_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    Private Sub FZ_使用許諾契約書_表示_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Cursor.Current = Cursors.Default
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Name & " FZ_使用許諾契約書_表示_Load", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub B_閉じる_Click(sender As Object, e As EventArgs) Handles B_閉じる.Click
        Try
            Close()
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Name & " B_閉じる_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
End Class
