' Lays out the tree lookup form for text-search use, runs substring searches that rebuild the
' tree, and handles registering, deregistering and clearing entries, choosing a storage file, and
' drive and folder helpers. A search clears the detail inputs through GS_クリアー処理 and
' GS_クリアー処理_RESET, sets the shared mode string G_文字検索, stores the search text through clsTW_文字検索,
' and only then reloads the tree with GS_TreeView1_Load. The layout routine reads the global
' G_Movie, and the icon lookups scan the global G_W_ arrays. Each handler catches its own
' exceptions, restores the default cursor and shows a warning titled with the form and method
' name.
Imports System.Web
Imports System.Data.SqlClient
Imports Microsoft


Partial Public Class F_照会_Tree
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Hides the folder-browsing and editing controls, then positions everything else from the
    ''' hidden B_分類毎登録解除 button. That button is invisible but its Top still anchors the top row, so
    ''' moving it in the designer moves the whole layout.
    ''' </summary>
    Private Sub フォームサイズ_設定_表示()
        Try
            Cmb特殊フォルダ.Visible = False
            B_画像編集.Visible = False
            B_分類変更.Visible = False
            B_保管場所フォルダ変更.Visible = False
            B_分類毎登録解除.Visible = False
            B_既定以外から起動_フォルダ.Visible = False
            lstDirList.Visible = False
            ListBox1.Visible = False
            Drive1.Visible = False '②ドライブ
            B_ネットワークフォルダ.Visible = False
            B_既定から起動_フォルダ.Visible = False
            Chk登録ファイル.Visible = False
            B_フォルダ選択一括登録.Visible = False
            B_エクスプローラ起動.Visible = False
            Label_フォルダ.Visible = False

            Panel_詳細入力.Visible = False '一旦消しておく
            Panel_演奏.Visible = False '一旦消しておく
            Panel_ファイル.Visible = False '一旦消しておく

            B_スキャナー.Visible = False

            B_保管場所Err.Visible = False
            Label_PC内.Visible = False


            ' This placement is temporary; it is overwritten further down, where the combo is
            ' aligned with TreeView1 and given the tree's width.
            Cmb第一分類名.Visible = True
            Cmb第一分類名.Top = B_分類毎登録解除.Top
            Cmb第一分類名.Left = B_分類毎登録解除.Left

            ' The combo takes the width left after the checkbox, the two help buttons and the
            ' margins, and each following control is chained to the right of the previous one.
            ' Example: form 1000, combo Left 100, checkbox 120, buttons 60 each gives
            ' 1000-100-25-120-5-60-2-60 = 628.
            Cmb操作パターン.Width = Me.Width - Cmb操作パターン.Left - 25 - Chk操作順連続表示.Width - 5 - B_説明.Width - 2 - B_全説明.Width
            Chk操作順連続表示.Left = Cmb操作パターン.Left + Cmb操作パターン.Width + 5
            B_説明.Left = Chk操作順連続表示.Left + Chk操作順連続表示.Width + 5
            B_全説明.Left = B_説明.Left + B_説明.Width + 2

            ' The search row uses the same scheme: the text box absorbs the spare width, the
            ' buttons are chained with 1 px gaps, and 18 px is reserved at the right.
            Txt文字検索.Width = Me.Width - Txt文字検索.Left - B_文字検索.Width - 1 - B_先頭から検索.Width - 1 - B_クリアー.Width - 1 - B_閉じる.Width - 18
            B_文字検索.Left = Txt文字検索.Left + Txt文字検索.Width + 1
            B_先頭から検索.Left = B_文字検索.Left + B_文字検索.Width + 1
            B_クリアー.Left = B_先頭から検索.Left + B_先頭から検索.Width + 1
            B_閉じる.Left = B_クリアー.Left + B_クリアー.Width + 1


            ' The tree gets 30% of the form and the viewer 70%, less margins. Example: width 1000
            ' gives a tree of 285 and a browser of 685. The fractional results are rounded when
            ' assigned to the Integer size properties.
            TreeView1.Width = Me.Width * 0.3 - 15
            WebBrowser.Width = Me.Width * 0.7 - 15 - 15

            WebBrowser.Left = TreeView1.Left + TreeView1.Width + 7.5

            ' The tree starts directly below the top button row and leaves 50 px at the bottom of
            ' the form.
            TreeView1.Top = B_分類毎登録解除.Top + B_分類毎登録解除.Height
            TreeView1.Height = Me.Height - TreeView1.Top - 50


            WebBrowser.Top = TreeView1.Top

            WebBrowser.Height = TreeView1.Height

            ' The media player, picture box and ImageKit all share the browser's rectangle
            ' exactly. Which of them the user sees is decided by visibility set elsewhere, not by
            ' position.
            AxWindowsMediaPlayer1.Top = WebBrowser.Top
            AxWindowsMediaPlayer1.Left = WebBrowser.Left
            AxWindowsMediaPlayer1.Width = WebBrowser.Width
            AxWindowsMediaPlayer1.Height = WebBrowser.Height

            PictureBox1.Top = WebBrowser.Top
            PictureBox1.Left = WebBrowser.Left
            PictureBox1.Width = WebBrowser.Width
            PictureBox1.Height = WebBrowser.Height

            ImageKit1.Top = WebBrowser.Top
            ImageKit1.Left = WebBrowser.Left
            ImageKit1.Width = WebBrowser.Width
            ImageKit1.Height = WebBrowser.Height


            ' The image toolbar is right-aligned to ImageKit's right edge and built leftward with
            ' 2 px gaps, in the order edit, display, magnifier, A3, B4, B5, A4. Each Left
            ' therefore depends on the one set just before it.
            B_画像編集.Left = ImageKit1.Left + ImageKit1.Width - B_画像編集.Width
            B_画像表示.Left = B_画像編集.Left - B_画像表示.Width - 2
            Chk虫眼鏡.Left = B_画像表示.Left - Chk虫眼鏡.Width - 2
            B_印刷A3.Left = Chk虫眼鏡.Left - B_印刷A3.Width - 2
            B_印刷B4.Left = B_印刷A3.Left - B_印刷B4.Width - 2
            B_印刷B5.Left = B_印刷B4.Left - B_印刷B5.Width - 2
            B_印刷A4.Left = B_印刷B5.Left - B_印刷A4.Width - 2

            B_画像編集.Top = B_分類毎登録解除.Top
            B_画像表示.Top = B_画像編集.Top
            Chk虫眼鏡.Top = B_画像編集.Top
            B_印刷A4.Top = B_画像編集.Top
            B_印刷B5.Top = B_画像編集.Top
            B_印刷B4.Top = B_画像編集.Top
            B_印刷A3.Top = B_画像編集.Top
            B_Web印刷設定.Top = B_画像編集.Top
            B_Web印刷.Top = B_画像編集.Top

            ' The two Web print buttons reuse the horizontal slots of B_画像表示 and B_画像編集, so they
            ' overlap those buttons on the same row.
            B_Web印刷設定.Left = B_画像表示.Left
            B_Web印刷.Left = B_画像編集.Left

            Cmb第一分類名.Visible = True
            Cmb第一分類名.Top = B_分類毎登録解除.Top
            Cmb第一分類名.Left = TreeView1.Left
            Cmb第一分類名.Width = TreeView1.Width


            ' When G_Movie is False, the play panel and its inputs are sized but stay hidden. The
            ' tree is shortened to make room for a single play button beneath it. Otherwise the
            ' tree gets the full height and the play button is hidden.
            If G_Movie = False Then
                Panel_演奏.Visible = False
                Panel_演奏.Width = TreeView1.Width
                Panel_演奏.Left = TreeView1.Left
                Txt音源.Width = Panel_演奏.Width - B_選択_音源.Width - 10
                Txt楽譜1.Width = Txt音源.Width
                Txt楽譜2.Width = Txt音源.Width
                Label_音源_楽譜.Width = Panel_演奏.Width - 5

                ' The tree gives up the play button's height plus 5 px. The button is then placed
                ' 3 px below the tree and right-aligned with it.
                TreeView1.Height = Me.Height - TreeView1.Top - 50 - B_音源_楽譜の再生.Height - 5
                Panel_演奏.Top = TreeView1.Top + TreeView1.Height + 5
                B_選択_音源.Visible = False
                B_選択_楽譜1.Visible = False
                B_選択_楽譜2.Visible = False
                B_音源楽譜_クリアー.Visible = False
                B_登録処理.Visible = False
                Txt音源.Visible = False
                Txt楽譜1.Visible = False
                Txt楽譜2.Visible = False
                Label_音源_楽譜.Visible = False

                lbl音源.Visible = False
                lbl楽譜1.Visible = False
                lbl楽譜2.Visible = False

                B_音源_楽譜の再生.Visible = True
                B_音源_楽譜の再生.Left = TreeView1.Left + TreeView1.Width - B_音源_楽譜の再生.Width
                B_音源_楽譜の再生.Top = TreeView1.Top + TreeView1.Height + 3
            Else
                Panel_演奏.Visible = False '自動演奏 One Click
                TreeView1.Height = Me.Height - TreeView1.Top - 50
                B_音源_楽譜の再生.Visible = False
            End If


        Catch ex As Exception
            ' The cursor is restored before the message box, because a handler may have set the
            ' wait cursor before it failed.
            Call MD_変数宣言.GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " " & "フォームサイズ_設定_表示", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub


    ''' <summary>
    ''' Runs a "contains" search: it resets the entry fields, validates the input, stores the search
    ''' text, then rebuilds and expands the tree.
    ''' </summary>
    Private Sub B_文字検索_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_文字検索.Click
        Try

            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            Call MD_TreeAdd_クリアー処理.GS_クリアー処理()
            Call MD_TreeAdd_クリアー処理.GS_クリアー処理_RESET()
            ' The mode is set before the empty-input check, so a rejected search still leaves
            ' G_文字検索 as "含む文字検索" without reloading the tree.
            G_文字検索 = "含む文字検索"

            ' An empty box is rejected, because "" sorts before " ".
            If Txt文字検索.Text < " " Then
                Call MD_基本.GS_ERRMSG("B_文字検索_Click", "検索文字を入力して下さい。")
                System.Windows.Forms.Cursor.Current = Cursors.Default
                Exit Sub
            End If

            ' The search text must be stored before GS_TreeView1_Load runs, because the tree is
            ' rebuilt only after this write.
            Call 文字検索_更新()

            Call GS_TreeView1_Load()

            ' The tree is fully expanded so that matching nodes are visible without manual
            ' expansion.
            TreeView1.ExpandAll()
            System.Windows.Forms.Cursor.Current = Cursors.Default
        Catch ex As Exception
            Call MD_変数宣言.GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " " & "B_文字検索_Click", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub


    ''' <summary>
    ''' Writes the search text through clsTW_文字検索, which is constructed with 1. Its error caption
    ''' reuses the B_文字検索_Click name.
    ''' </summary>
    Private Sub 文字検索_更新()
        Try
            Dim cls文字検索 As New clsTW_文字検索(1)
            cls文字検索.pstr検索文字 = Txt文字検索.Text
            If cls文字検索.update文字検索() = True Then
            End If

        Catch ex As Exception
            Call MD_変数宣言.GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " " & "B_文字検索_Click", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub


    ''' <summary>
    ''' Empties the search box, resets the inputs, switches the mode to "検索無し" and reloads the tree.
    ''' Unlike the search handler, it does not change the cursor.
    ''' </summary>
    Private Sub B_クリアー_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_クリアー.Click
        Try
            Txt文字検索.Text = ""
            Call MD_TreeAdd_クリアー処理.GS_クリアー処理()
            Call MD_TreeAdd_クリアー処理.GS_クリアー処理_RESET()
            G_文字検索 = "検索無し"
            Call GS_TreeView1_Load()


        Catch ex As Exception
            Call MD_変数宣言.GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " " & "B_クリアー_Click", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub


    ''' <summary>
    ''' Deletes the selected tree entry, then refills the first-category combo so its list matches
    ''' the data after deletion.
    ''' </summary>
    Private Sub B_登録解除_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_登録解除.Click
        Try
            Call MD_Tree削除.GS_Tree_削除処理()
            Call MD_コンボボックス.GS_第一分類名_コンボボックス(F_照会_Tree_Cmb第一分類名)

        Catch ex As Exception
            Call MD_変数宣言.GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " " & "B_登録解除_Click", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub


    ''' <summary>
    ''' Scans indices 1 to CNT-1 for the entry equal to the icon folder, a backslash and the given
    ''' name, and returns the last matching index. Index 0 is never checked, so the function's
    ''' default result of 0 means "not found".
    ''' </summary>
    Private Function アイコンファイル_検索(ByVal L_アイコンファイル_Text As String) As Integer
        Try
            For i = 1 To G_W_アイコンファイル_CNT - 1
                If G_W_アイコンファイル(i) = G_アイコンフォルダ & "\" & L_アイコンファイル_Text Then
                    アイコンファイル_検索 = i
                End If
            Next

        Catch ex As Exception
            Call MD_変数宣言.GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " " & "アイコンファイル_検索", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Function

    ''' <summary>
    ''' Same scan over the data-type icon list, but it starts at 0. A match at index 0, no match and
    ''' an error therefore all return 0.
    ''' </summary>
    Private Function アイコンファイル_データ種類_検索(ByVal L_アイコンファイル_Text As String) As Integer
        Try
            For i = 0 To G_W_データ種類_アイコンファイル_CNT - 1
                If G_W_データ種類_アイコンファイル(i) = G_アイコンフォルダ & "\" & L_アイコンファイル_Text Then
                    アイコンファイル_データ種類_検索 = i
                End If
            Next

        Catch ex As Exception
            アイコンファイル_データ種類_検索 = 0
            Call MD_変数宣言.GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " " & "アイコンファイル_データ種類_検索", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Function


    ''' <summary>
    ''' Runs the registration routine with "更新", then refreshes the first-category combo so newly
    ''' added categories appear.
    ''' </summary>
    Private Sub B_登録_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_登録.Click
        Try
            Call MD_Tree登録処理.GF_登録処理("更新")
            Call MD_コンボボックス.GS_第一分類名_コンボボックス(F_照会_Tree_Cmb第一分類名)
        Catch ex As Exception
            Call MD_変数宣言.GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " " & "B_登録_Click", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub B_クリアー内容_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_クリアー内容.Click
        Try
            Call MD_TreeAdd_クリアー処理.GS_クリアー処理()
            Call MD_TreeAdd_クリアー処理.GS_クリアー処理_RESET()

        Catch ex As Exception
            Call MD_変数宣言.GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " " & "B_クリアー内容_Click", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub


    ''' <summary>
    ''' Double-clicking the location box copies the full path into the description box.
    ''' </summary>
    Private Sub Txt保管場所_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt保管場所.DoubleClick
        Try
            Txt説明.Text = Txt保管場所.Text
        Catch ex As Exception
            Call MD_変数宣言.GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " " & "Txt保管場所_DoubleClick", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub


    ''' <summary>
    ''' Lets the user pick a file as the storage location. In change mode it first asks for
    ''' confirmation, with No as the default button.
    ''' </summary>
    Private Sub B_保管場所_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_保管場所.Click
        Try
            Dim msg As Object
            If Lbl_AddCheng.Text = "変更入力" Then
                msg = "変更入力になりますがよろしいですか？"
                If MessageBox.Show(msg, " ", MessageBoxButtons.YesNo,
                       MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then Exit Sub
            End If

            ' A String is never DBNull, so this test does not fire and the dialog always starts in
            ' the folder taken from the current path text.
            If IsDBNull(Txt保管場所.Text) Then
            Else
                dlgOpen.InitialDirectory = GF_フォルダ_抽出(Txt保管場所.Text)
            End If

            ' The first filter entry, all files, is what the dialog shows by default.
            dlgOpen.Filter = "全てのファイル（*.*）|*.*|ｱｸｾｽ（*.mdb,*.mde）|*.mdb;*.mde|ﾜｰﾄﾞ（*.doc）|*.doc|ｴｸｾﾙ（*.xls）|*.xls|ｱｸﾛﾊﾞｯﾄ（*.pdf）|*.pdf|ﾃｷｽﾄ（*.txt）|*.txt|ﾌﾟﾛｸﾞﾗﾑ（*.exe）|*.exe|ﾊﾟﾜｰﾎﾟｲﾝﾄ（*.ppt）|*.ppt"

            If dlgOpen.ShowDialog() = DialogResult.Cancel Then
                Exit Sub
            End If

            Txt保管場所.Text = dlgOpen.FileName
            ' The description is derived from the chosen file name. GS_TP_拡張子_READ sets
            ' G_拡張子_データ種類 from the extension, and the data-type combo is then filled from that
            ' global.
            Txt説明.Text = GF_データ名_抽出(GF_データセット_抽出(dlgOpen.FileName))
            Call MD_基本.GS_TP_拡張子_READ(dlgOpen.FileName)
            Cmbデータ種類.Text = G_拡張子_データ種類

        Catch ex As Exception
            Call MD_変数宣言.GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " " & "B_保管場所_Click", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub


    ''' <summary>
    ''' Fills dp (passed ByRef) with details of the drive containing Drv. The FileSystemObject is
    ''' created late-bound from its COM class ID and cast to the Scripting type.
    ''' </summary>
    Private Sub GetDriveInfo(ByVal Drv As String, ByRef dp As DriveParam)
        Try
            Dim FSG As System.Guid = New System.Guid("0D43FE01-F093-11CF-8940-00A0C9054228")
            Dim FSO As Scripting.FileSystemObject = System.Activator.CreateInstance(System.Type.GetTypeFromCLSID(FSG))
            Dim Drive As Scripting.Drive

            dp.Exist = FSO.DriveExists(Drv)
            If dp.Exist = True Then
                Drive = FSO.GetDrive(FSO.GetDriveName(Drv))

                dp.Path = Drive.Path
                dp.Letter = Drive.DriveLetter
                dp.TypeNo = Drive.DriveType
                dp.TypeName = DTypeName(Drive.DriveType)
                dp.Ready = Drive.IsReady
                ' File system, serial, volume name and sizes are read only for a ready drive. For
                ' a drive that is not ready, those fields keep whatever values dp already held.
                If dp.Ready = True Then
                    dp.FileSystem = Drive.FileSystem
                    ' The serial number is stored as a hexadecimal string.
                    dp.SerialHex = Hex(Drive.SerialNumber)
                    dp.VolumeName = Drive.VolumeName
                    dp.TotalSize = Drive.TotalSize
                    dp.FreeSpace = Drive.FreeSpace
                End If
            End If

        Catch ex As Exception
            Call MD_変数宣言.GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " " & "GetDriveInfo", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    ''' <summary>
    ''' Adds one child node under N for each non-hidden immediate subfolder of PA, with Tag 0 and
    ''' folder images 4 and 5. Only one level is added. If GetDirectories throws, for example on a
    ''' folder it cannot read, the error is shown and nodes added so far remain.
    ''' </summary>
    Private Sub AddNodes(ByVal PA As String, ByRef N As TreeNode)
        Try
            Dim S() As String
            Dim I As Integer
            Dim TN As TreeNode
            Dim SC As Integer
            Dim DI As IO.DirectoryInfo

            S = IO.Directory.GetDirectories(PA)
            '♪フォルダ数  SC
            SC = 0
            For I = 0 To S.Length - 1
                DI = New IO.DirectoryInfo(S(I))
                If (DI.Attributes And IO.FileAttributes.Hidden) = 0 Then
                    TN = New TreeNode(DI.Name)
                    TN.Tag = 0
                    TN.ImageIndex = 4
                    TN.SelectedImageIndex = 5
                    N.Nodes.Add(TN)
                    SC += 1
                End If
            Next

        Catch ex As Exception
            Call MD_変数宣言.GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " " & "AddNodes", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    ''' <summary>
    ''' Collects the characters before the first backslash and replaces every occurrence of them in
    ''' PA with the first character plus ":". Example: "Cdrive\x" gives "C:\x". A path with no
    ''' backslash returns just the first letter and ":", and any error returns "".
    ''' </summary>
    Private Function PrpPath(ByVal PA As String) As String
        Try
            Dim PF As String
            Dim PB As String
            Dim I As Integer
            Dim U As String

            PB = ""
            PF = Me.vbLeft(PA, 1)
            For I = 1 To Len(PA)
                U = Mid(PA, I, 1)
                If U = "\" Then
                    PrpPath = Replace(PA, PB, PF & ":")
                    Exit Function
                End If
                PB = PB & U
            Next

            PrpPath = PF & ":"
        Catch
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Maps an FSO drive type to a short label. Any unmatched value returns "".
    ''' </summary>
    Private Function DTypeName(ByVal DT As Integer) As String
        Try
            DTypeName = ""
            Select Case DT
                Case FsoDriveTypes.DrvUnknown : DTypeName = "Unknown"
                Case FsoDriveTypes.DrvRemovable : DTypeName = "Removal"
                Case FsoDriveTypes.DrvFixed : DTypeName = "HD"
                Case FsoDriveTypes.DrvRemote : DTypeName = "Network"
                Case FsoDriveTypes.DrvCDRom : DTypeName = "CD/DVD"
                Case FsoDriveTypes.DrvRamDisk : DTypeName = "Ram"
            End Select
        Catch ex As Exception
            DTypeName = ""
        End Try
        Exit Function

    End Function

    ''' <summary>
    ''' Wraps Strings.Left because, inside a Form, a bare Left refers to the control's Left
    ''' property. On an exception it returns "".
    ''' </summary>
    Friend Function vbLeft(ByVal S As String, ByVal n As Integer) As String
        Try
            vbLeft = Strings.Left(S, n)
        Catch ex As Exception
            vbLeft = ""
            Call MD_変数宣言.GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " " & "vbLeft", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Function

    ''' <summary>
    ''' Wraps Strings.Right for the same reason; inside the form, Right would not resolve to the
    ''' string function.
    ''' </summary>
    Friend Function vbRight(ByVal S As String, ByVal n As Integer) As String
        Try
            vbRight = Strings.Right(S, n)
        Catch ex As Exception
            vbRight = ""
            Call MD_変数宣言.GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " " & "vbRight", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Function


    ''' <summary>
    ''' Has no Handles clause, so it runs only if it is wired up elsewhere, and sender must be a
    ''' ListView. The path is built from the drive text and the focused item, inserting a backslash
    ''' only when the drive text lacks one.
    ''' </summary>
    Private Sub ListBox1_ItemActivate(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim cls登録 As New clsT_データ管理(999999)
            Dim DT保管場所 As New DataTable
            Dim LV As System.Windows.Forms.ListView

            LV = CType(sender, ListView)

            If vbRight(Drive1.Text, 1) = "\" Then
                Txt保管場所.Text = Drive1.Text & LV.FocusedItem.Text
            Else
                Txt保管場所.Text = Drive1.Text & "\" & LV.FocusedItem.Text
            End If
            ' If the path is already registered, the user is told and the fields are cleared. Each
            ' checked "keep" box (data type, remarks, category 1) preserves its field in both
            ' branches.
            If cls登録.getデータ管理_保管場所チェック(DT保管場所, 999999, Txt保管場所.Text) = True Then
                Call MD_基本.GS_ERRMSG("ListBox1_ItemActivate", "既に登録されています。")
                If Chkデータ種類.Checked = True Then
                Else
                    Cmbデータ種類.Text = ""
                End If
                If Chk備考.Checked = True Then
                Else
                    Txt備考.Text = ""
                End If
                If Chk分類01.Checked = True Then
                Else
                    Cmb分類名01.Text = ""
                End If
                ' An ID of 0 is shown as "0" and marks the form as having no existing record.
                Txtデータ管理ID.Text = 0
                Txt説明.Text = ""
                Txt保管場所.Text = ""
            Else
                If Chkデータ種類.Checked = True Then
                Else
                    Cmbデータ種類.Text = ""
                End If
                If Chk備考.Checked = True Then
                Else
                    Txt備考.Text = ""
                End If
                If Chk分類01.Checked = True Then
                Else
                    Cmb分類名01.Text = ""
                End If
                Txtデータ管理ID.Text = 0
                Txt説明.Text = GF_データ名_抽出(LV.FocusedItem.Text)
                Txt保管場所.Text = Drive1.Text & "\" & LV.FocusedItem.Text
                ' For an unregistered file, the data-type and category combos are reloaded, and
                ' the label and button are switched to new-entry mode (blue label, "新規登録").
                Call MD_コンボボックス.GS_データ種類_コンボボックス(Cmbデータ種類)
                Call MD_コンボボックス.GS_分類名_コンボボックス(Cmb分類名01, Cmb分類名02, Cmb分類名03, Cmb分類名04, Cmb分類名05)
                Lbl_AddCheng.Text = "新規入力"
                Lbl_AddCheng.BackColor = Color.Blue
                B_登録.Text = "新規登録"
            End If

        Catch ex As Exception
            Call MD_変数宣言.GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " " & "ListBox1_ItemActivate", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Sub


    ''' <summary>
    ''' Opens the selected file with its default program, then clears the entry fields.
    ''' </summary>
    Private Sub B_既定から起動_フォルダ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_既定から起動_フォルダ.Click
        Try
            Dim str As String
            ' The path is built before the selection check, but it is used only once the check and
            ' the connection test pass.
            str = lstDirList.Path & "\" & ListBox1.SelectedItem
            If ListBox1.SelectedItem < " " Then

                Call MD_基本.GS_ERRMSG("B_既定から起動_フォルダ_Click", "ファイルが選択されていません。")
                Exit Sub
            End If

            ' Aborts silently when the connection check returns "ERR".
            If MD_接続状況.GF_接続状況_CHK(0, "") = "ERR" Then Exit Sub

            System.Diagnostics.Process.Start(str)
            Call MD_TreeAdd_クリアー処理.GS_クリアー処理()
            Call MD_TreeAdd_クリアー処理.GS_クリアー処理_RESET()


        Catch ex As Exception
            Call MD_変数宣言.GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " " & "B_既定から起動_フォルダ_Click", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub


    Private Sub Drive1_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Drive1.SelectedIndexChanged
        Try

            ' Points the folder list at the newly selected drive. The file list is cleared because
            ' its items belonged to the previous folder.
            lstDirList.Path = Drive1.Drive
            '②ドライブ #フォルダ①、デバイス②、ファイル①の関連付け。 
            ListBox1.Items.Clear() 'フォルダ移動後リストをクリアする。

        Catch ex As Exception
            Call MD_変数宣言.GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " " & "Drive1_SelectedIndexChanged", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Sub


End Class
