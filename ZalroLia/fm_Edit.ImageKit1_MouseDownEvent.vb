' Places two marker labels on the image with successive clicks and shows the angle between them in
' 角度. The first click places the start marker, the second places the end marker and computes the
' angle, and a third click starts over. Clicks do nothing unless Chk角度ポイント is checked and enabled.
Option Explicit On
Partial Public Class fm_Edit
    Inherits System.Windows.Forms.Form

    Private Sub ImageKit1_MouseDownEvent(sender As Object, e As AxIMAGEKIT7Lib._IImageKitEvents_MouseDownEvent) Handles ImageKit1.MouseDownEvent
        Try
            Dim x_set As Integer
            Dim y_set As Integer

            x_set = e.x
            y_set = e.y

            ' Select Case True runs only the first case whose condition holds, so the checkbox
            ' tests come before any marker logic.
            Select Case True
                Case Chk角度ポイント.Checked = False
                    Exit Sub

                Case Chk角度ポイント.Enabled = False
                    Exit Sub

                Case (Llbl_Start.Visible = False) And (Llbl_End.Visible = False)
                    Llbl_Start.Visible = True
                    ' Turns the click point into form coordinates and centres the label on it; for
                    ' example, x=40, ImageKit1.Left=100 and width 10 give Left=135.
                    Llbl_Start.Left = x_set + ImageKit1.Left - Llbl_Start.Width / 2
                    Llbl_Start.Top = y_set + ImageKit1.Top - Llbl_Start.Height / 2
                    角度.Text = 0

                Case (Llbl_Start.Visible = True) And (Llbl_End.Visible = True)
                    Llbl_Start.Visible = True
                    Llbl_End.Visible = False
                    Llbl_Start.Left = x_set + ImageKit1.Left - Llbl_Start.Width / 2
                    Llbl_Start.Top = y_set + ImageKit1.Top - Llbl_Start.Height / 2
                    角度.Text = 0

                Case (Llbl_Start.Visible = True) And (Llbl_End.Visible = False)
                    Llbl_End.Visible = True
                    Llbl_End.Left = x_set + ImageKit1.Left - Llbl_End.Width / 2
                    Llbl_End.Top = y_set + ImageKit1.Top - Llbl_End.Height / 2
                    ' Equal points would give 0/0, so they are shown as 0. Equal Lefts with
                    ' different Tops divide by zero, which gives Infinity, so the angle comes out
                    ' as ±90.
                    If (Llbl_End.Top = Llbl_Start.Top) And (Llbl_End.Left = Llbl_Start.Left) Then
                        角度.Text = 0
                    Else
                        角度.Text = GF_四捨五入(180 * Math.Atan((Llbl_End.Top - Llbl_Start.Top) / (Llbl_End.Left - Llbl_Start.Left)) / 3.14159265358979, 2)
                    End If
            End Select

        Catch ex As Exception
            ' Resets the cursor and reports the error instead of letting it escape the event.
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " ImageKit1_MouseDownEvent", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

End Class
