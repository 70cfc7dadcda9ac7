''' <summary>
''' Version screen of the main menu (バージョン情報).
''' </summary>
Public Class F_AboutBox
    Inherits System.Windows.Forms.Form

    Private WithEvents B_閉じる As New Button With {.Text = "閉じる", .Dock = DockStyle.Bottom}

    Public Sub New()
        Name = "F_AboutBox"
        Text = "バージョン情報"
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        MaximizeBox = False
        MinimizeBox = False
        ClientSize = New Size(360, 140)
        Controls.Add(New Label With {.Text = Application.ProductName & vbCrLf & "Version " & Application.ProductVersion, .Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter})
        Controls.Add(B_閉じる)
        CancelButton = B_閉じる
    End Sub

    Private Sub B_閉じる_Click(ByVal sender As Object, ByVal e As EventArgs) Handles B_閉じる.Click
        Close()
    End Sub

    Private Sub F_AboutBox_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        Call GS_画面CLOSE(Me)
    End Sub
End Class
