''' <summary>
''' Version screen of the main menu (バージョン情報).
''' </summary>
Public Class F_AboutBox

    ''' <summary>
    ''' ProductName and ProductVersion come from the assembly's product attributes.
    ''' </summary>
    Private Sub F_AboutBox_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        L_バージョン.Text = Application.ProductName & vbCrLf & "Version " & Application.ProductVersion
    End Sub

    Private Sub B_閉じる_Click(ByVal sender As Object, ByVal e As EventArgs) Handles B_閉じる.Click
        Close()
    End Sub

    ''' <summary>
    ''' GS_画面CLOSE has only empty cases, so this call changes nothing.
    ''' </summary>
    Private Sub F_AboutBox_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        Call GS_画面CLOSE(Me)
    End Sub
End Class
