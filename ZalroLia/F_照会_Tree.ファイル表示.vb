Partial Public Class F_照会_Tree
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on mouse release in the folder list. It refills ListBox1 using the current
    ''' registered/unregistered filter, then updates Cmb特殊フォルダ from the list. Any exception resets
    ''' the cursor and shows this method's name in the caption.
    ''' </summary>
    Private Sub lstDirList_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lstDirList.MouseUp
        ' Integer division turns WinForms MouseButtons flags into small codes: Left (&H100000)
        ' gives 1, Right (&H200000) gives 2 and Middle (&H400000) gives 4.
        Dim Button As Short = eventArgs.Button \ &H100000 '1048576
        ' Modifier keys are scaled the same way: Shift (&H10000) gives 1, Control (&H20000) gives
        ' 2 and Alt (&H40000) gives 4. Combined keys give the sum, e.g. Shift+Control gives 3.
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000 '65536
        Try
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            登録ファイル表示処理()
            System.Windows.Forms.Cursor.Current = Cursors.Default
            ' This runs only after the list has been refilled, so it sees the folder now shown.
            GS_特殊フォルダ_Text設定(Cmb特殊フォルダ, lstDirList)
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " lstDirList_MouseUp", _
                                MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Finally

        End Try
    End Sub
    ''' <summary>
    ''' Lists the dotted entries of the folder currently shown, through 画像データ抽出, which reports its
    ''' own errors.
    ''' </summary>
    Private Sub ファイル表示()
        Try
            画像データ抽出(lstDirList.Path)
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " ファイル表示", _
                                MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Finally

        End Try
    End Sub
    Private Sub 画像データ抽出(ByVal L_フォルダ As String)
        Try
            Dim fn As String
            ' Dir with FileAttribute.Directory returns subfolders as well as plain files. Each
            ' later Dir() call with no argument continues this same enumeration and returns ""
            ' once it is exhausted.
            fn = Dir(L_フォルダ & "\", FileAttribute.Directory)

            Dim KK, KK1 As String
            ' The list is cleared first so entries from a previously shown folder never remain.
            ListBox1.Items.Clear()
            Do Until fn = ""
                KK = Microsoft.VisualBasic.Right(fn, 4)
                KK1 = UCase(KK)
                Select Case True
                    Case fn = "." '自階層を表すフォルダ名
                    Case fn = ".." '一つ上の階層を表すフォルダ名
                    ' Only names that contain a dot are listed. A file with no extension is left
                    ' out, while a folder whose name contains a dot is included, e.g. "scan.pdf"
                    ' and "v1.2" are added but "README" is not.
                    Case InStr(1, fn, ".") > 0
                        ListBox1.Items.Add(fn)
                End Select
                fn = Dir()
            Loop
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " 画像データ抽出", _
                                MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Finally

        End Try
    End Sub
    ''' <summary>
    ''' Accepts a dropped file list and only shows the first path in a message box; nothing is added
    ''' to ListBox1.
    ''' </summary>
    Private Sub ListBox1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ListBox1.DragDrop
        Dim filename As Object
        ' FileDrop data is a string array of full paths, so index 0 is the first of possibly
        ' several dropped files.
        filename = e.Data.GetData(DataFormats.FileDrop)
        MsgBox(filename(0))
    End Sub
    Private Sub ListBox1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ListBox1.DragEnter
        ' Copy is offered only for file drops. Other data keeps the default None effect, so
        ' DragDrop is not raised for it.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        End If
    End Sub
    ''' <summary>
    ''' Loads the picked file into the detail fields: it builds the full path, fills the description
    ''' and data type, and clears the tree selection.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        Dim W_msg As Object
        Try
            ' Under the text comparison used here, an empty or missing selection sorts before a
            ' space, so the handler quits when the list is cleared or nothing is selected.
            If ListBox1.SelectedItem < " " Then
                Exit Sub
            End If

            ' When the scanner-import box is ticked, a Yes clears the whole entry form. Either
            ' answer then carries on to load the file.
            If Chkスキャナー取り込み区分.Checked = True Then
                W_msg = "スキャナー取り込み画像編集時は、新規入力画面になりますがよろしいですか？"
                If MessageBox.Show(W_msg, " ", MessageBoxButtons.YesNo, MessageBoxIcon.Question _
                      , MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    GS_クリアー処理()
                End If
            End If

            ' In edit mode the user may switch back to new entry. A No keeps the current data,
            ' while the fields below are still overwritten.
            If Lbl_AddCheng.Text = "変更入力" Then
                W_msg = "新規入力画面に変えますか？"
                If MessageBox.Show(W_msg, " ", MessageBoxButtons.YesNo, MessageBoxIcon.Question _
                      , MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    GS_クリアー処理_ListBox()
                End If
            End If

            ' Nothing on screen is changed when the connection check reports ERR.
            If GF_接続状況_CHK(0, "") = "ERR" Then
                Exit Sub
            End If
            ' Example: folder "C:\Docs" and item "a.pdf" give "C:\Docs\a.pdf"; every field below
            ' is derived from this text.
            Txt保管場所.Text = (lstDirList.Path + "\") & ListBox1.SelectedItem


            ' The description is taken from the stored path through GF_データセット_抽出 and then
            ' GF_データ名_抽出.
            Txt説明.Text = GF_データ名_抽出(GF_データセット_抽出(Txt保管場所.Text))
            ファイル内容(Txt保管場所.Text)
            GS_TP_拡張子_READ(Txt保管場所.Text)
            ' G_拡張子_データ種類 is read only after GS_TP_拡張子_READ has run on the new path.
            Cmbデータ種類.Text = G_拡張子_データ種類
            If Chk入力.Text = "入力" Then
            End If
            ' Clearing the tree selection works with the checks in 分類毎登録解除処理 and 分類変更処理, which
            ' refuse to act while no node is selected or a file description is shown.
            TreeView1.SelectedNode = Nothing

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " ListBox1_SelectedIndexChanged", _
                                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally

        End Try

    End Sub
    ''' <summary>
    ''' Returns "有" when the folder's drive is of a known type and ready. It returns "無" otherwise,
    ''' including when an error occurs.
    ''' </summary>
    Private Function ドライブ検索(ByVal L_フォルダ As String) As String
        Try
            ドライブ検索 = "無"
            Select Case True
                Case GF_フォルダ_ファイル_チェック(L_フォルダ) = "ERR"
                Case Mid(L_フォルダ, 1, 1) = "\"
                Case Else
                    Dim Drvpath As String
                    Dim fs As Object
                    Dim d As Object
                    Dim dv As String
                    ' The first three characters are the drive root, e.g. "D:\Data\Scan" gives
                    ' "D:\".
                    Drvpath = Mid(L_フォルダ, 1, 3)
                    ' Uses a late-bound FileSystemObject. GetDrive fails for a drive letter that
                    ' does not exist; that lands in the Catch and yields "無".
                    fs = CreateObject("Scripting.FileSystemObject")
                    d = fs.GetDrive(Drvpath)

                    ' Scripting DriveType codes 1 to 5 (removable, fixed, network, CD-ROM, RAM
                    ' disk) count as present. Code 0, unknown, leaves "無".
                    Select Case d.DriveType
                        Case 0 : dv = "不明"
                        Case 1 : dv = "リムーバブル ディスク" : ドライブ検索 = "有"
                        Case 2 : dv = "ハード ディスク" : ドライブ検索 = "有"
                        Case 3 : dv = "ネットワーク ドライブ" : ドライブ検索 = "有"
                        Case 4 : dv = "CD-ROM" : ドライブ検索 = "有"
                        Case 5 : dv = "RAM ディスク" : ドライブ検索 = "有"

                    End Select

                    ' Even a known drive type is reported as "無" when the drive is not ready, e.g.
                    ' an empty CD-ROM drive.
                    If d.IsReady Then
                    Else
                        ドライブ検索 = "無"
                    End If


            End Select
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " ドライブ検索", _
                                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ドライブ検索 = "無"
        Finally

        End Try
    End Function
    ''' <summary>
    ''' Starts a fresh text search: it resets the form, marks the search mode, then reloads and
    ''' fully expands the tree.
    ''' </summary>
    Private Sub B_先頭から検索_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_先頭から検索.Click

        Try
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            GS_クリアー処理()
            GS_クリアー処理_RESET()
            ' The mode is recorded before the empty-text check, so it stays "先頭から検索" even when the
            ' search is refused. 分類毎登録解除処理 proceeds only when this value is "検索無し".
            G_文字検索 = "先頭から検索"
            ' Empty text, or text starting with a character below a space, counts as no search
            ' word.
            If Txt文字検索.Text < " " Then
                GS_ERRMSG("B_文字検索_Click", "検索文字を入力して下さい。")
                System.Windows.Forms.Cursor.Current = Cursors.Default
                Exit Sub
            End If
            文字検索_更新()
            GS_TreeView1_Load()
            TreeView1.ExpandAll()

            System.Windows.Forms.Cursor.Current = Cursors.Default
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_先頭から検索_Click", _
                                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally

        End Try
    End Sub
    Private Sub Chk入力_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk入力.CheckedChanged
        Try
            フォームサイズ_設定()
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " Chk入力_CheckedChanged", _
                                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally

        End Try
    End Sub
    Private Sub Chk登録ファイル_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk登録ファイル.CheckedChanged
        Try
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            登録ファイル表示処理()
            System.Windows.Forms.Cursor.Current = Cursors.Default
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " Chk登録ファイル_CheckedChanged", _
                                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally

        End Try
    End Sub
    Private Sub 登録ファイル表示処理()
        Dim W_msg As String
        Try
            ' A ticked box means registered files are hidden, and the caption is set to match the
            ' chosen mode.
            If Chk登録ファイル.Checked = True Then
                Chk登録ファイル.Text = "登録ﾌｧｲﾙ非表示"
                登録したファイルを非表示()
                Exit Sub
            Else
                Chk登録ファイル.Text = "登録ﾌｧｲﾙ表示"
                登録したファイルを表示()
            End If
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " 登録ファイル表示処理", _
                                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally

        End Try
    End Sub
    ''' <summary>
    ''' Lists the folder's dotted entries as 画像データ抽出 does, but leaves out each one that already has
    ''' a row for this folder in the data management table.
    ''' </summary>
    Private Sub 登録したファイルを非表示()
        Dim fn As String
        Try
            Dim W_照会 As New cls照会(999999)
            Dim intCount As Integer
            Dim Count_Flg As Boolean
            Dim 検索文字 As String
            Dim ListTABLE As New DataTable
            Dim KK, KK1 As String
            fn = Dir(lstDirList.Path + "\", FileAttribute.Directory)
            ListBox1.Items.Clear()
            Do Until fn = ""
                KK = Microsoft.VisualBasic.Right(fn, 4)
                KK1 = UCase(KK)
                Select Case True
                    Case fn = "." '自階層を表すフォルダ名
                    Case fn = ".." '一つ上の階層を表すフォルダ名
                    Case InStr(1, fn, ".") > 0
                        検索文字 = " where 保管フォルダ = """ & lstDirList.Path & """ AND mid(保管場所, Len(保管フォルダ) + 2, len(保管場所) - Len(保管フォルダ) - 1)= """ & fn & """"
                        Count_Flg = W_照会.getListT_データ管理_説明検索(ListTABLE, 検索文字)
                        intCount = 0
                        If Count_Flg = True Then
                            ' The loop just counts up to ListTABLE.Rows.Count. When the query
                            ' reports False the count stays 0, so the file is shown as
                            ' unregistered.
                            Do While intCount < ListTABLE.Rows.Count
                                intCount = intCount + 1
                            Loop
                        End If
                        If intCount = 0 Then
                            ListBox1.Items.Add(fn)
                        End If
                End Select

                fn = Dir()
            Loop

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " 登録したファイルを非表示", _
                                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Lists every dotted entry in the folder, registered or not, using the same rules as 画像データ抽出.
    ''' </summary>
    Private Sub 登録したファイルを表示()
        Try
            Dim W_照会 As New cls照会(999999)
            Dim fn As String
            Dim KK, KK1 As String
            Dim ListTABLE As New DataTable
            fn = Dir(lstDirList.Path + "\", FileAttribute.Directory)
            ListBox1.Items.Clear()
            Do Until fn = ""
                KK = Microsoft.VisualBasic.Right(fn, 4)
                KK1 = UCase(KK)
                Select Case True
                    Case fn = "." '自階層を表すフォルダ名
                    Case fn = ".." '一つ上の階層を表すフォルダ名
                    Case InStr(1, fn, ".") > 0
                        ListBox1.Items.Add(fn)
                End Select

                fn = Dir()
            Loop
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " 登録したファイルを表示", _
                                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' VB And does not short-circuit, so both counts are always fetched. The limit applies only
    ''' when the first count is 0 and the scanner import count exceeds 22.
    ''' </summary>
    Private Sub B_スキャナー_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_スキャナー.Click
        Try
            If GF_利用者情報_購入数() = 0 And GF_T_データ管理_スキャナー取込件数() > 22 Then
                GS_ERRMSG("B_スキャナー_Click", "フリーウェアで利用する場合は、スキャナー取込件数は20件までです。")
                Exit Sub
            End If
            スキャナー処理()
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_スキャナー_Click", _
                                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally

        End Try
    End Sub
    ''' <summary>
    ''' Opens the scan screen after the connection check, clearing the form and hiding help first.
    ''' </summary>
    Private Sub スキャナー処理()
        Try
            If GF_接続状況_CHK(0, "") = "ERR" Then
                Exit Sub
            End If
            GS_クリアー処理()
            GS_クリアー処理_RESET()
            ヘルプ非表示()
            GS_画面OPEN(Me, "fm_Scan")
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " スキャナー処理", _
                                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
        End Try
    End Sub

    Private Sub B_閉じる_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_閉じる.Click
        Try
            Me.Close()
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_閉じる_Click", _
                                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
        End Try
    End Sub

    Private Sub B_画像編集_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_画像編集.Click
        Try

            ' Refuses to open a second fm_Edit while one is already open.
            If GF_画面状況_チェック_２重起動("fm_Edit") = "ERR" Then
                Exit Sub
            End If
            ' This form treats G_SelectedImageIndex equal to G_Idx_Err + 1 as the marker for a
            ' location with no data.
            If G_SelectedImageIndex = G_Idx_Err + 1 Then
                GS_ERRMSG("B_画像編集_Click", "保管場所にデータがありません。")
                Exit Sub
            End If

            ' These globals are set before GS_画面OPEN, so they are already in place when fm_Edit is
            ' opened.
            G_画像編集 = "START"
            GS_画像パラメータ_SET1()
            ' A zero image handle means nothing is loaded in ImageKit1, so the editor is flagged
            ' to start from an empty image.
            If ImageKit1.ImageHandle = 0 Then
                G_空画像表示 = "空画像表示"
            Else
                G_空画像表示 = ""
            End If
            G_fm_Edit_処理 = "Tree"
            ヘルプ非表示()
            GS_画面OPEN(Me, "fm_Edit")

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_画像編集_Click", _
                                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
        End Try

    End Sub
    ''' <summary>
    ''' Saves the folder currently shown so the next start can reopen it. The StreamWriter
    ''' overwrites the file, leaving only that one line.
    ''' </summary>
    Private Sub F_照会_Tree_ini_Write()
        Dim strStream As System.IO.StreamWriter
        Try
            strStream = New System.IO.StreamWriter(Application.StartupPath & "\F_照会_Tree.ini")
            strStream.WriteLine(lstDirList.Path)
            strStream.Close()
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " F_照会_Tree_ini_Write", _
                                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Restores the last folder from the ini file. It falls back to the startup drive when the file
    ''' is absent or empty, and to C: when the saved path is unusable.
    ''' </summary>
    Private Sub F_照会_Tree_ini_Read()
        Dim strStream As System.IO.StreamReader
        Dim XSETsub_data As String
        Dim W_Path As String
        Try
            ' Example: StartupPath "D:\App" gives drive "D:". This is set before the file is
            ' checked, so a default is always in place.
            Drive1.Drive = Mid(Application.StartupPath, 1, 1) & ":"
            lstDirList.Path = Drive1.Drive

            W_Path = Application.StartupPath & "\F_照会_Tree.ini"
            If GF_ファイル_チェック7(W_Path) = "ERR" Then
            Else
                strStream = New System.IO.StreamReader(Application.StartupPath & "\F_照会_Tree.ini")
                ' Only the first line is used. For an empty file ReadLine returns Nothing, which
                ' compares equal to "" here.
                XSETsub_data = strStream.ReadLine()

                If XSETsub_data = "" Then
                Else
                    Select Case True
                        ' Drive availability is tested first, so a saved folder on a removed disk
                        ' goes to C: without the folder itself being checked.
                        Case ドライブ検索(XSETsub_data) = "無"
                            Drive1.Drive = "C:"
                            lstDirList.Path = "C:"

                        Case GF_フォルダ_チェック(XSETsub_data) = "OK"
                            ' The drive control is set before the list path, using the saved
                            ' path's drive letter, e.g. "E:\Scan" gives "E:".
                            Drive1.Drive = Mid(XSETsub_data, 1, 1) & ":"
                            lstDirList.Path = XSETsub_data

                        Case Else
                            Drive1.Drive = "C:"
                            lstDirList.Path = "C:"

                    End Select

                End If

                strStream.Close()
                Console.ReadLine()

            End If
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " F_照会_Tree_ini_Read", _
                                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Adds the top-level category node for pending scanner imports once. Later calls do nothing
    ''' while a node with the same key exists.
    ''' </summary>
    Private Sub TreeView1_スキャナー取り込み未処理分_分類NODE追加()
        Dim newNODE As TreeNode
        Dim L_分類名 As String
        Dim L_分類ID As String
        Dim F_idx As Integer
        Try
            L_分類名 = " スキャナー取り込み未処理分"
            L_分類ID = GF_分類ID_Node設定(L_分類名)
            F_idx = 45
            ' Find with False searches only the root nodes, by the Name key assigned below.
            If TreeView1.Nodes.Find(L_分類ID, False).Length = 0 Then
                GS_分類名_Get(L_分類名)
                newNODE = New TreeNode()
                newNODE.Text = L_分類名
                newNODE.Name = L_分類ID
                newNODE.Tag = "0" '   for treeview disp Check
                newNODE.ImageIndex = F_idx              'Itemｲﾝﾃﾞｯｸｽのｲﾒｰｼﾞ
                newNODE.SelectedImageIndex = F_idx + 1  'Itemｲﾝﾃﾞｯｸｽのｲﾒｰｼﾞ
                TreeView1.Nodes.Add(newNODE)
            End If
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " TreeView1_スキャナー取り込み未処理分_分類NODE追加", _
                                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Bulk registration needs a live connection before the folder checks run.
    ''' </summary>
    Private Sub B_フォルダ選択一括登録_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_フォルダ選択一括登録.Click
        Try
            If GF_接続状況_CHK(0, "") = "ERR" Then
                Exit Sub
            End If
            フォルダ選択一括登録処理()
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_フォルダ選択一括登録_Click", _
                                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally

        End Try
    End Sub
    ''' <summary>
    ''' Validates the folder choice, then clears the form, hides help and opens the bulk
    ''' registration screen.
    ''' </summary>
    Private Sub フォルダ選択一括登録処理()
        Try

            ' The selected entry must equal what vbRight returns for the current path and the
            ' entry's length. This ties the highlighted entry to the folder the list has opened.
            If lstDirList.SelectedItem <> vbRight(lstDirList.Path, Len(lstDirList.SelectedItem)) Then
                GS_ERRMSG("B_フォルダ選択一括登録_Click", "取り込み元フォルダが正しく選択されていません。ダブルクリックで選択して下さい。")
                Exit Sub
            End If
            ' A drive root such as "C:\" (second character ":" and length 3), or "/", is refused,
            ' so only a subfolder can be registered in bulk.
            If (Mid(lstDirList.Path, 2, 1) = ":" And Len(lstDirList.Path) = 3) Or lstDirList.Path = "/" Then
                GS_ERRMSG("B_フォルダ選択一括登録_Click", "ドライブ直下は選択出来ません。ドライブ下位のフォルダから選択して下さい。")
                Exit Sub
            End If
            GS_クリアー処理()
            GS_クリアー処理_RESET()
            ヘルプ非表示()
            GS_画面OPEN(Me, "F_フォルダ一括登録")
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " フォルダ選択一括登録処理", _
                                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
        End Try
    End Sub
End Class
