''' <summary>
''' Start-up screen that the main menu shows briefly while it loads.
''' </summary>
Public Class F_Splash

    Private Sub F_Splash_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Text = Application.ProductName
        L_バージョン.Text = Application.ProductName & "  Ver " & Application.ProductVersion
    End Sub
End Class
