''' <summary>
''' Licence agreement shown at the first start (インストール日付 not yet set). It is the viewer
''' form with its button turned into 同意する, which records the installation date (GF_試用設定).
''' </summary>
Public Class FZ_使用許諾契約書
    Inherits FZ_使用許諾契約書_表示

    Public Sub New()
        Name = "FZ_使用許諾契約書"
        B_閉じる.Text = "同意する"
    End Sub

    Private Sub B_同意_Click(ByVal sender As Object, ByVal e As EventArgs) Handles B_閉じる.Click
        Call GF_試用設定()
    End Sub
End Class
