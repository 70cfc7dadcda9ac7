''' <summary>
''' Shows a PDF help page inside the form: on load, the WebBrowser control is pointed at FZ_説明表示.pdf
''' in the PDF folder under the application's startup path, and the cursor is reset. The close
''' button closes the form. On resize, the splitter is kept at 45 pixels unless the form is under
''' 200 pixels tall. Each handler catches its own exceptions, resets the cursor and shows a warning
''' naming the form and handler.
''' </summary>
Public Class FZ_説明表示_Help

    Private Sub FZ_説明表示_Help_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim L_Path As String

            L_Path = Application.StartupPath + "\PDF\FZ_説明表示.pdf"
            WebBrowser.Navigate(L_Path)
            Call GS_Cursors_Default_Laod()
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " FZ_説明表示_Help_Load", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End Try
    End Sub

    Private Sub B_閉じる_Click(sender As Object, e As EventArgs) Handles B_閉じる.Click
        Try
            Me.Close()
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " B_閉じる_Click", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End Try
    End Sub

    Private Sub FZ_説明表示_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        Try
            If Me.Height < 200 Then Exit Sub
            SplitContainer1.SplitterDistance = 45
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " FZ_説明表示_Resize", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End Try
    End Sub
End Class
