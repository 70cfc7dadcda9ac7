''' <summary>
''' Start-up screen that the main menu shows briefly while it loads.
''' </summary>
Public Class F_Splash
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Name = "F_Splash"
        Text = Application.ProductName
        FormBorderStyle = FormBorderStyle.None
        StartPosition = FormStartPosition.CenterScreen
        ClientSize = New Size(400, 120)
        Controls.Add(New Label With {.Text = Application.ProductName & "  Ver " & Application.ProductVersion, .Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter})
    End Sub
End Class
