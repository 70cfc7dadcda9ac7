''' <summary>
''' Shows the Word help document for the screen named in G_Help_Name inside a WebBrowser control,
''' copying the blank template 空説明.doc into place when that document does not exist yet. Form load
''' and the open button both go through 説明入力_Load, which chooses the document path. The open button
''' first launches a document through the shell, then reloads the embedded view. Each handler
''' catches exceptions, resets the cursor and reports the message in a box titled with the form and
''' handler name.
''' </summary>
Public Class FZ_説明入力
    Private Sub B_説明を開く_Click(sender As System.Object, e As System.EventArgs) Handles B_説明を開く.Click
        Try
            ' The path here is always \Word\<G_Help_Name>.doc, without the FR and 物件情報 mappings
            ' that 説明入力_Load applies.
            Dim str_Word_フルパス As String = Application.StartupPath + "\Word\" + G_Help_Name + ".doc"
            ' Starting a document path opens it in the application associated with .doc files.
            System.Diagnostics.Process.Start(str_Word_フルパス)
            説明入力_Load()

        Catch ex As System.Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " B_説明を開く_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub FZ_説明入力_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            説明入力_Load()
            GS_Cursors_Default_Laod()

        Catch ex As System.Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " FZ_説明入力_Load", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub 説明入力_Load()
        Try
        Dim bln_f_フォルダーの有無 As Boolean = True
        Dim str_Word_フルパス As String



        ' Because the flag is True, each branch is taken exactly when its comparison is True, so
        ' any G_Help_Name starting with "FR" shares FR_レポート.doc.
        If bln_f_フォルダーの有無 = (Mid(G_Help_Name, 1, 2) = "FR") Then
            str_Word_フルパス = Application.StartupPath + "\Word\FR_レポート.doc"

        ElseIf bln_f_フォルダーの有無 = (G_Help_ボタン = "B_説明_物件情報" And G_Help_Name = "F_広告情報_賃貸居住") Then
            str_Word_フルパス = Application.StartupPath + "\Word\F_広告情報_賃貸居住_物件情報.doc"


        Else
            str_Word_フルパス = Application.StartupPath + "\Word\" + G_Help_Name + ".doc"

        End If


        ' Copying the template when the check reports "無" means Navigate is given an existing
        ' file.
        If GF_ファイル_フォルダ_チェック(str_Word_フルパス, "データ") = "無" Then

            FileCopy(Application.StartupPath + "\空説明.doc", str_Word_フルパス)
        End If

        WebBrowser.Navigate(str_Word_フルパス)

        Catch ex As System.Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " 説明入力_Load", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub


    Private Sub B_閉じる_Click(sender As System.Object, e As System.EventArgs) Handles B_閉じる.Click
        Try
            Me.Close()

        Catch ex As System.Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " B_閉じる_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    Private Sub FZ_説明入力_Resize(sender As System.Object, e As System.EventArgs) Handles Me.Resize
        Try
            ' Below 200 pixels the splitter is left alone; otherwise every resize fixes the top
            ' panel at 45.
            If Me.Height < 200 Then Exit Sub
            SplitContainer1.SplitterDistance = 45

        Catch ex As System.Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " FZ_説明入力_Resize", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub
End Class
