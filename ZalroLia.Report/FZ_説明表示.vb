''' <summary>
''' Shows a help PDF inside the form's WebBrowser control. On load it builds a file path under the
''' PDF folder beside the executable from the globals G_Help_Name and G_Help_ボタン, then navigates to
''' that path. The other handlers close the form, reset the splitter on resize, open this form's own
''' help screen, and open the link label's text through the shell. When any handler fails, it resets
''' the cursor and shows the exception message with the handler's name in the caption.
''' </summary>
Public Class FZ_説明表示
    Private Sub FZ_説明表示_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim FL_パス As String

    
        Try
            ' Every help name starting with "FR" shares one report PDF. The property-info button
            ' on F_広告情報_賃貸居住 gets its own file. Any other help name maps directly to "<name>.pdf".
            If True = (Mid(G_Help_Name, 1, 2) = "FR") Then
                FL_パス = Application.StartupPath + "\PDF\FR_レポート.pdf"
            ElseIf True = (G_Help_ボタン = "B_説明_物件情報" And G_Help_Name = "F_広告情報_賃貸居住") Then
                FL_パス = Application.StartupPath + "\PDF\F_広告情報_賃貸居住_物件情報.pdf"
            Else
                FL_パス = Application.StartupPath + "\PDF\" + G_Help_Name + ".pdf"
            End If
            WebBrowser.Navigate(FL_パス)
            Call GS_Cursors_Default_Laod()
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " FZ_説明表示_Load", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try


    End Sub

    Private Sub B_閉じる_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_閉じる.Click
        Try
            Me.Close()
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " B_閉じる_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    '******************************************************
    '機能説明:サイズ変更
    '引数  　:なし
    '戻り値　:なし
    '******************************************************
    Private Sub FZ_説明表示_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Try
            Resize_処理()
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " FZ_説明表示_Resize", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub


    '******************************************************
    '機能説明:サイズ変更
    '引数  　:なし
    '戻り値　:なし
    '******************************************************
    Private Sub Resize_処理()
        Try
            ' Below a height of 200 the splitter is left where it is.
            If (Me.Height < 200) Then
                Exit Sub
            End If

            ' The split is set to a fixed 65 on every qualifying resize, so a position the user
            ' dragged to is overwritten.
            SplitContainer1.SplitterDistance = 65
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " Resize_処理", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub B_説明_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_説明.Click
        GS_画面OPEN(Me, "FZ_説明表示_Help")
    End Sub

    Private Sub LinkLabel_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel.LinkClicked
        Try
            LinkLabel.LinkVisited = True
            ' Process.Start hands the text to the shell, so a URL opens in the program associated
            ' with it.
            System.Diagnostics.Process.Start(LinkLabel.Text)
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " LinkLabel_LinkClicked", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

End Class
