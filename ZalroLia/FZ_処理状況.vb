' A progress window whose Load handler publishes its progress bar, label, stop button and timer
' through shared variables so other code can drive them, and sets the bar to a 0 to 100 range
' starting at 0. Its stop button asks for confirmation and, on Yes, sets the shared G_中止 to "Yes";
' the form itself halts nothing.
Option Strict On
Option Explicit On

Public Class FZ_処理状況

    Private Sub FZ_処理状況_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Call GS_画面CLOSE(Me)
    End Sub

    Private Sub FZ_処理状況_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    Private Sub FZ_処理状況_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Cursor.Current = Cursors.Default

            ' The shared references are only set once Load runs, so they are unset before the form
            ' loads.
            FZ_処理状況_ProgressBar1 = ProgressBar1
            FZ_処理状況_Label1 = Label1
            FZ_処理状況_B_中止 = B_中止

            FZ_処理状況_Timer1 = Timer1

            ProgressBar1.Minimum = 0
            ProgressBar1.Maximum = 100
            ProgressBar1.Value = 0

            ' Interval is in milliseconds, so 1000000 is about 16.7 minutes between ticks.
            Timer1.Interval = 1000000

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Name & " FZ_処理状況_Load", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    Private Sub B_中止_Click(sender As Object, e As EventArgs) Handles B_中止.Click
        Try
            Dim メッセージ2 As Object = "処理を中止してよろしいですか？"
            ' Button2 makes No the default, so pressing Enter declines the stop.
            If (MessageBox.Show(CStr(メッセージ2), "処理中止",
                            MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No) Then
                Exit Sub
            End If
            G_中止 = "Yes"

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Name & " B_中止_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
End Class
