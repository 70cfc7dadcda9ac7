' Lets the user pick one picture from a folder, either from a list of image files with a preview
' in ImageKit1 or from the ImageKitThumb1 thumbnail grid, and on confirmation copies the preview
' into the two global ImageKit targets. Load restores the last folder from fm_File.ini beside the
' executable and fills the list. Every pick goes through 画像READ, which loads the file into
' ImageKit1 and puts its full path in ファイルTextBox. FormClosing then acts as the commit point: the
' text box must be non-empty unless the cancel flag is set. ImageKit1's memory is freed before
' each new load and when the form closes.
Imports AxIMAGEKIT7Lib
Imports AxIMAGEKIT7THUMBLib

''' <summary>
''' Image picker dialog. The user browses a drive and folder, picks a picture from the list or the
''' thumbnails, and on confirmation the picture is copied to the edit screen's ImageKit1 and ImageKit2
''' and the storage path is set.
''' </summary>
Public Class fm_File
	Inherits System.Windows.Forms.Form

	Dim W_ファイル種類 As String
	''' <summary>
	''' Full path of the last thumbnail pick, read by 画像読み込み処理; 画像READ declares a local of the same
	''' name, which hides this field inside that function.
	''' </summary>
	Dim W_FileName As String

	''' <summary>
	''' Kept as the strings "NO" and "YES": Load sets all three to "NO", and a successful list pick
	''' or thumbnail pick sets the matching flag to "YES".
	''' </summary>
	Dim SW_Select_File As String
	Dim SW_Select_Photo As String
	Dim SW_Select_Photo2 As String

	Dim W_画像カウント As Integer
	Dim W_画像NO As Integer

	Dim W_Re_Paint As String
	Dim W_Re_Disp As String

	Dim W_件数 As Integer
	Dim Ret As Integer

	''' <summary>
	''' "ON" only after the cancel button is pressed; FormClosing then closes without prompting, and
	''' Load resets it to "OFF".
	''' </summary>
	Dim W_キャンセル As String


	''' <summary>
	''' Setting Cancel on the thumbnail control stops a thumbnail load that is still running in the
	''' grid.
	''' </summary>
	Private Sub B_読込中止_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles B_読込中止.Click
		Try
			'events occurs while loading is aborted
			Me.ImageKitThumb1.Cancel = True
		Catch ExceptionErr As Exception
			GS_Cursors_Default()
			MessageBox.Show(ExceptionErr.Message, Me.Name + " B_読込中止_Click", MessageBoxButtons.OK, MessageBoxIcon.Warning)
		End Try
	End Sub

	''' <summary>
	''' Points the directory list at the new drive's root and clears the text box, list, thumbnails
	''' and preview so no picture from the old drive stays selectable; the list is not refilled
	''' until a folder is clicked.
	''' </summary>
	Private Sub Drive1_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Drive1.SelectedIndexChanged
		Try

			Me.ファイルTextBox.Text = ""
			Me.lstDirList.Path = Me.Drive1.Drive

			Me.ListBox1.Items.Clear()
			Me.ImageKitThumb1.Clear()
			ImageKit_FreeMemory()
			Me.ImageKit1.Display(IMAGEKIT7Lib.DispModeConstants.ikClear)

		Catch ExceptionErr As Exception
			GS_Cursors_Default()
			MessageBox.Show(ExceptionErr.Message, Me.Name + " Drive1_SelectedIndexChanged", MessageBoxButtons.OK, MessageBoxIcon.Warning)
		End Try
	End Sub
	Private Sub fm_File_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		GS_画面CLOSE(Me)
	End Sub

	Private Sub fm_File_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		Try
			Dim Wf_DialogResult As System.Windows.Forms.DialogResult

			' Cancel path: B_キャンセル has already saved the folder, so only the preview memory is
			' released before the form closes.
			If W_キャンセル = "ON" Then
				e.Cancel = False
				ImageKit_FreeMemory()
				Exit Sub
			End If

			' An empty text box means nothing is loaded, because 画像READ clears it on a failed load
			' and drive, folder and mode changes clear it. Closing is then blocked, including from
			' the window's close box.
			If Me.ファイルTextBox.Text = "" Then
				e.Cancel = True
				GS_ERRMSG("fm_File_FormClosing", "画像を選択して下さい。")
				Exit Sub
			End If

			Wf_DialogResult = MessageBox.Show("表示している画像を反映します。よろしいですか？", _
			"画像", MessageBoxButtons.YesNoCancel, _
			MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)

			Select Case Wf_DialogResult
				Case Is = DialogResult.Yes
					' はいが選択された場合
					If Trim(Me.ImageKitThumb1.ThumbnailFile) <> "" Then
						Me.ImageKitThumb1.UpdateThumbnailFile()
					End If
					File_ini_Write()

					' G_更新後画像 is tested after the folder is saved; this exit leaves e.Cancel
					' unset, so the form closes without copying.
					If G_更新後画像 = "" Then
						GS_ERRMSG("fm_File_FormClosing", "画像を選択して下さい。")
						Exit Sub
					End If

					' The same ImageKit1 image goes to both targets, then DoEvents lets them
					' repaint before the form flags and storage path are set.
					GS_画像コピー_メイン(Me.ImageKit1, fm_Edit_ImageKit1)
					GS_画像コピー_メイン(Me.ImageKit1, fm_Edit_ImageKit2)

					System.Windows.Forms.Application.DoEvents()

					G_Form_画像編集_CheckBox.Checked = True
					G_Form_画像削除_CheckBox.Checked = False
					' Storage path is the photo folder, a backslash, G_データ管理ID_入力 passed through
					' GF_数字_String変換 with 6, and ".png".
					G_Form_Txt保管場所.text = GF_PHOTOフォルダ() + "\" + GF_数字_String変換(G_データ管理ID_入力, 6) + ".png"

					ImageKit_FreeMemory()


				Case Is = DialogResult.No
					'いいえが選択された場合
					ImageKit_FreeMemory()

				' Cancel in the prompt, or closing the prompt, keeps this form open with its
				' current selection.
				Case Else
					'キャンセルが選択された場合
					e.Cancel = True
					Exit Sub

			End Select
		Catch ExceptionErr As Exception
			GS_Cursors_Default()
			MessageBox.Show(ExceptionErr.Message, Me.Name + " fm_File_FormClosing", MessageBoxButtons.OK, MessageBoxIcon.Warning)
		End Try
	End Sub

	''' <summary>
	''' Frees ImageKit1 only when it holds an image; unlike the load paths, the handle is not reset
	''' to 0 here.
	''' </summary>
	Private Sub ImageKit_FreeMemory()
		'メモリの解放
		Try
			If ImageKit1.ImageHandle <> 0 Then
				ImageKit1.FreeMemory(0)
			End If

		Catch ExceptionErr As Exception
			GS_Cursors_Default()
			MessageBox.Show(ExceptionErr.Message, Me.Name + " ImageKit_FreeMemory", MessageBoxButtons.OK, MessageBoxIcon.Warning)
		End Try
	End Sub

	''' <summary>
	''' Checking Option1_File fires its CheckedChanged handler with the directory list's default
	''' path. File_ini_Read then moves to the saved folder, and ファイル表示 lists that folder.
	''' </summary>
	Private Sub fm_File_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Load
		Try
			W_キャンセル = "OFF"
			System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
			Me.取り込み画像フォルダ.Text = Me.lstDirList.Path
			Me.ImageKitThumb1.FilePath = Me.取り込み画像フォルダ.Text
			System.Windows.Forms.Cursor.Current = Cursors.Default

			Me.Option1_File.Checked = True
			SW_Select_File = "NO"
			SW_Select_Photo = "NO"
			SW_Select_Photo2 = "NO"

			File_ini_Read()

			ファイル表示()
			' ファイル表示 does not clear the text box, so it is cleared here to force an explicit pick
			' before closing.
			Me.ファイルTextBox.Text = ""

			GS_Cursors_Default_Laod()

		Catch ExceptionErr As Exception
			GS_Cursors_Default()
			MessageBox.Show(ExceptionErr.Message, Me.Name + " fm_File_Load", MessageBoxButtons.OK, MessageBoxIcon.Warning)
		End Try
	End Sub

	''' <summary>
	''' An empty or DBNull name means no thumbnail was picked. Otherwise the path is stored for
	''' 画像読み込み処理, and 画像READ builds the same path itself for the preview.
	''' </summary>
	Private Sub ImageKitThumb1_SelectFile(ByVal sender As Object, ByVal e As AxIMAGEKIT7THUMBLib._IImageKitThumbEvents_SelectFileEvent) Handles ImageKitThumb1.SelectFile
		Try
			'IMAGEKITボタンが押された時発生イベント
			'events occurs while a image is selected
			If IsDBNull(Me.ImageKitThumb1.FileName()) Or Me.ImageKitThumb1.FileName() = "" Then
			Else
				W_FileName = Me.取り込み画像フォルダ.Text + "\" + Me.ImageKitThumb1.FileName
				画像READ(Me.ImageKitThumb1.FileName)
				SW_Select_Photo = "YES"

			End If

		Catch ExceptionErr As Exception
			GS_Cursors_Default()
			MessageBox.Show(ExceptionErr.Message, Me.Name + " ImageKitThumb1_SelectFile", MessageBoxButtons.OK, MessageBoxIcon.Warning)
		End Try
	End Sub

	Private Sub fm_File_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
		Try
			' Any value other than "OFF" skips exactly one layout pass and then rearms it. With
			' "OFF", controls stretch to the form edge less fixed margins of 35 and 2.
			If G_fm_File_SW = "OFF" Then
				Me.ImageKitThumb1.Height = Me.Height - Me.ImageKitThumb1.Top - 35
				Me.ImageKitThumb1.Width = Me.Width - Me.ImageKitThumb1.Left - 2

				Me.lstDirList.Height = Me.Height - Me.lstDirList.Top - 35
				Me.ListBox1.Height = Me.Height - Me.ListBox1.Top - 35

				' Thumbnail grid scales from a 538×417 reference. A width of 1076 gives ImageSize
				' 192 and ColCount 10, and a height of 834 gives RowCount 8. The Double results
				' are rounded to whole numbers on assignment.
				Me.ImageKitThumb1.ImageSize = Me.ImageKitThumb1.Width / 538 * 96
				Me.ImageKitThumb1.ColCount = Me.ImageKitThumb1.Width / 538 * 5
				Me.ImageKitThumb1.RowCount = Me.ImageKitThumb1.Height / 417 * 4

				' Preview sits to the right of ListBox1 at the same top and height, filling the
				' rest of the form width.
				Me.ImageKit1.Top = Me.ListBox1.Top
				Me.ImageKit1.Left = Me.ListBox1.Left + Me.ListBox1.Width + 4
				Me.ImageKit1.Height = Me.ListBox1.Height
				Me.ImageKit1.Width = Me.Width - Me.ListBox1.Left - Me.ListBox1.Width - 30
			Else
				G_fm_File_SW = "OFF"
			End If
		Catch ExceptionErr As Exception
			GS_Cursors_Default()
			MessageBox.Show(ExceptionErr.Message, Me.Name + " fm_File_Resize", MessageBoxButtons.OK, MessageBoxIcon.Warning)
		End Try
	End Sub


	''' <summary>
	''' Loads the path held in the W_FileName field into ImageKit1 through 画像読み込み処理.
	''' </summary>
	Private Sub Image_Select()
		Try
			画像読み込み処理(Me.ImageKit1)

		Catch ExceptionErr As Exception
			GS_Cursors_Default()
			MessageBox.Show(ExceptionErr.Message, Me.Name + " Image_Select", MessageBoxButtons.OK, MessageBoxIcon.Warning)
		End Try


	End Sub

	Private Sub 画像読み込み処理(ByRef L_object_ImageKit_IN As Object)
		Dim W_sw As Boolean
		Try

			' The old image is freed and its handle zeroed before loading, so repeated picks do
			' not keep earlier images in memory.
			If L_object_ImageKit_IN.ImageHandle <> 0 Then
				L_object_ImageKit_IN.FreeMemory(0)
				L_object_ImageKit_IN.ImageHandle = 0
			End If

			L_object_ImageKit_IN.File.FileName = W_FileName
			L_object_ImageKit_IN.File.LoadFile(IMAGEKIT7Lib.LoadFileConstants.ikLoad)

			' GetImageType returning false means the file did not load as a picture. The routine
			' stops before display and resize.
			W_sw = L_object_ImageKit_IN.GetImageType()
			If W_sw = False Then
				GS_ERRMSG("画像読み込み処理", "画像ファイル読み込みエラー")
				Exit Sub
			End If
			L_object_ImageKit_IN.ScrollBar = True

			' G_ShowMode is set globally to 1 and used as the display mode after clearing the
			' control.
			G_ShowMode = 1
			L_object_ImageKit_IN.Display(IMAGEKIT7Lib.DispModeConstants.ikClear)

			L_object_ImageKit_IN.Display(G_ShowMode)

			' DoEvents lets the display paint before 拡大縮小_RTN resizes. The resize always acts on
			' Me.ImageKit1, not on the parameter.
			System.Windows.Forms.Application.DoEvents()

			拡大縮小_RTN()

		Catch ExceptionErr As Exception
			GS_Cursors_Default()
			MessageBox.Show(ExceptionErr.Message, Me.Name + " 画像読み込み処理", MessageBoxButtons.OK, MessageBoxIcon.Warning)
		End Try
	End Sub

	''' <summary>
	''' Resizes ImageKit1 to G_新規画像_横 by G_新規画像_縦 with the third argument True. It exits without a
	''' message if no image is loaded, either size is 0, the type is unknown, or Resize returns 0.
	''' </summary>
	Private Sub 拡大縮小_RTN()
		Try

			If Me.ImageKit1.ImageHandle = 0 Then
				Exit Sub
			End If

			If G_新規画像_縦 = 0 Then
				Exit Sub
			End If
			If G_新規画像_横 = 0 Then
				Exit Sub
			End If

			Ret = Me.ImageKit1.GetImageType
			If Ret = 0 Then
				Exit Sub
			End If

			Ret = Me.ImageKit1.Effect.Resize(G_新規画像_横, G_新規画像_縦, True)
			If Ret = 0 Then
				Exit Sub
			End If

		Catch ExceptionErr As Exception
			GS_Cursors_Default()
			MessageBox.Show(ExceptionErr.Message, Me.Name + " 拡大縮小_RTN", MessageBoxButtons.OK, MessageBoxIcon.Warning)
		End Try
	End Sub


	Private Sub lstDirList_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstDirList.MouseDown

	End Sub

	''' <summary>
	''' Each mouse release in the directory list clears the selection and relists the folder now
	''' shown there.
	''' </summary>
	Private Sub lstDirList_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lstDirList.MouseUp
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000

		Try
			Me.ファイルTextBox.Text = ""

			ファイル表示()
		Catch ExceptionErr As Exception
			GS_Cursors_Default()
			MessageBox.Show(ExceptionErr.Message, Me.Name + " lstDirList_MouseUp", MessageBoxButtons.OK, MessageBoxIcon.Warning)
		End Try
	End Sub

	''' <summary>
	''' The folder label is synced first because list mode and thumbnail mode both read their folder
	''' from it.
	''' </summary>
	Private Sub ファイル表示()

		Try
			Me.取り込み画像フォルダ.Text = Me.lstDirList.Path

			If Me.Option1_File.Checked = True Then
				画像データ抽出(Me.lstDirList.Path)
			Else
				Me.ImageKitThumb1.FilePath = Me.取り込み画像フォルダ.Text
				Me.ImageKitThumb1.GetFiles()
				Me.ImageKitThumb1.Display()
			End If
		Catch ExceptionErr As Exception
			GS_Cursors_Default()
			MessageBox.Show(ExceptionErr.Message, Me.Name + " ファイル表示", MessageBoxButtons.OK, MessageBoxIcon.Warning)
		End Try

	End Sub

	''' <summary>
	''' Switching modes raises CheckedChanged on both option buttons, one unchecking and one
	''' checking. That is why each handler frees the preview and handles both branches.
	''' </summary>
	Private Sub Option1_Photo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Option1_Photo.CheckedChanged
		Try
			If Me.ImageKit1.ImageHandle <> 0 Then
				Me.ImageKit1.FreeMemory(0)
				Me.ImageKit1.ImageHandle = 0
			End If

			If sender.Checked = True Then
				Me.ImageKitThumb1.Visible = True
				Me.ListBox1.Visible = False
				Me.ImageKit1.Visible = False
				Me.ImageKitThumb1.BackColor = Color.White
				Me.ImageKitThumb1.FilePath = Me.取り込み画像フォルダ.Text
				Me.ImageKitThumb1.GetFiles()
				Me.ImageKitThumb1.Display()
				Me.ListBox1.Visible = False
				Me.ImageKit1.Visible = False
				Me.ImageKitThumb1.BackColor = Color.White

				Me.ファイルTextBox.Text = ""

			Else
				Me.ImageKitThumb1.Visible = False
				Me.ListBox1.Visible = True
				Me.ImageKit1.Visible = True

				Me.ファイルTextBox.Text = ""
			End If

		Catch ExceptionErr As Exception
			GS_Cursors_Default()
			MessageBox.Show(ExceptionErr.Message, Me.Name + " Option1_Photo_CheckedChanged", MessageBoxButtons.OK, MessageBoxIcon.Warning)
		End Try
	End Sub

	''' <summary>
	''' Entering list mode relists the current folder, since the list may be stale from before
	''' thumbnail mode.
	''' </summary>
	Private Sub Option1_File_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Option1_File.CheckedChanged
		Try
			If Me.ImageKit1.ImageHandle <> 0 Then
				Me.ImageKit1.FreeMemory(0)
				Me.ImageKit1.ImageHandle = 0
			End If

			If sender.Checked = True Then
				Me.ImageKitThumb1.Visible = False
				Me.ListBox1.Visible = True
				Me.ImageKit1.Visible = True
				画像データ抽出(Me.lstDirList.Path)

			Else
				Me.ImageKitThumb1.Visible = True
				Me.ListBox1.Visible = False
				Me.ImageKit1.Visible = False
			End If
		Catch ExceptionErr As Exception
			GS_Cursors_Default()
			MessageBox.Show(ExceptionErr.Message, Me.Name + " Option1_File_CheckedChanged", MessageBoxButtons.OK, MessageBoxIcon.Warning)
		End Try
	End Sub

	''' <summary>
	''' Dir with the Directory attribute returns files and folders. Each name is kept when its last
	''' four characters, uppercased, match one of the seven extensions. For example, "IMG_01.Jpg"
	''' gives ".JPG" and is listed, while "a.jpeg" gives "JPEG" and is not. Dir() with no argument
	''' continues the same enumeration.
	''' </summary>
	Private Sub 画像データ抽出(ByVal L_フォルダ As String)
		Dim File_Name As String
		Dim EXT_Name As String
		Dim EXT_Name2 As String

		Try
			File_Name = Dir(L_フォルダ + "\", FileAttribute.Directory)
			Me.ListBox1.Items.Clear()

			Do While File_Name <> ""
				EXT_Name = Microsoft.VisualBasic.Right(File_Name, 4)
				EXT_Name2 = UCase(EXT_Name)

				Select Case True
					Case File_Name = "." : ' 何もしない
					Case File_Name = ".." : ' 何もしない
					Case UCase(EXT_Name2) = ".JPG" Or UCase(EXT_Name2) = ".BMP" Or _
							UCase(EXT_Name2) = ".GIF" Or UCase(EXT_Name2) = ".TIF" Or _
							UCase(EXT_Name2) = ".PNG" Or UCase(EXT_Name2) = ".FPX" Or _
							UCase(EXT_Name2) = ".PCX"
						Me.ListBox1.Items.Add(File_Name)

					Case Else : ' 何もしない
				End Select

				File_Name = Dir()
			Loop
		Catch ExceptionErr As Exception
			GS_Cursors_Default()
			MessageBox.Show(ExceptionErr.Message, Me.Name + " 画像データ抽出", MessageBoxButtons.OK, MessageBoxIcon.Warning)
		End Try
	End Sub

	Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
		Try
			' The item is compared as a string. A name passes when it sorts after a single space,
			' and an empty selection does not.
			If Me.ListBox1.SelectedItem > " " Then
				画像READ(Me.ListBox1.SelectedItem)
			End If

		Catch ExceptionErr As Exception
			GS_Cursors_Default()
			MessageBox.Show(ExceptionErr.Message, Me.Name + " ListBox1_SelectedIndexChanged", MessageBoxButtons.OK, MessageBoxIcon.Warning)
		End Try
	End Sub

	''' <summary>
	''' Returns "ERR" only when an exception is caught; a file that does not load as an image clears
	''' the text box and returns "OK".
	''' </summary>
	Private Function 画像READ(ByVal L_DATA_IN As String) As String
		Dim L_RET As String

		Dim W_FileName As String
		Dim W_Len As Integer
		Dim W_EXT As String
		Dim W_sw As Boolean
		Try

			If Me.ImageKit1.ImageHandle <> 0 Then
				Me.ImageKit1.FreeMemory(0)
				Me.ImageKit1.ImageHandle = 0
			End If


			' Path comes from the folder label, not from the directory list, so both must agree;
			' ファイル表示 keeps them in step.
			W_FileName = 取り込み画像フォルダ.Text + "\" + L_DATA_IN

			ファイルTextBox.Text = W_FileName
			W_Len = Len(W_FileName)
			W_EXT = Microsoft.VisualBasic.Right(W_FileName, 12)

			L_RET = "OK"
			Me.ImageKit1.File.FileName = W_FileName
			Me.ImageKit1.File.LoadFile(IMAGEKIT7Lib.LoadFileConstants.ikLoad)

			W_sw = Me.ImageKit1.GetImageType()
			If W_sw = False Then
				GS_ERRMSG("画像READ", "画像ファイル読込エラー")
				ファイルTextBox.Text = ""
				GoTo Exit_Sub
			End If

			' The preview is shown scaled to the control, without the resize applied by 拡大縮小_RTN.
			SW_Select_File = "YES"
			Me.ImageKit1.ScrollBar = True
			Me.ImageKit1.Display(IMAGEKIT7Lib.DispModeConstants.ikScale)

		Catch ExceptionErr As Exception
			GS_Cursors_Default()
			MessageBox.Show(ExceptionErr.Message, Me.Name + " 画像READ", MessageBoxButtons.OK, MessageBoxIcon.Warning)
			L_RET = "ERR"
		End Try

Exit_Sub:
		画像READ = L_RET

	End Function

	''' <summary>
	''' Confirmation lives entirely in FormClosing; this only starts the close.
	''' </summary>
	Private Sub B_決定_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_決定.Click
		Try
			Me.Close()

		Catch ExceptionErr As Exception
			GS_Cursors_Default()
			MessageBox.Show(ExceptionErr.Message, Me.Name + " B_決定_Click", MessageBoxButtons.OK, MessageBoxIcon.Warning)
		End Try
	End Sub

	Private Sub B_キャンセル_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_キャンセル.Click
		Try
			' The flag must be set before Close so FormClosing skips the prompt; the folder is
			' saved so the next opening starts there.
			W_キャンセル = "ON"

			File_ini_Write()

			System.Windows.Forms.Application.DoEvents()
			Me.Close()


		Catch ExceptionErr As Exception
			GS_Cursors_Default()
			MessageBox.Show(ExceptionErr.Message, Me.Name + " B_キャンセル_Click", MessageBoxButtons.OK, MessageBoxIcon.Warning)
		End Try
	End Sub

	''' <summary>
	''' Overwrites fm_File.ini in the startup folder with one line, the current directory path,
	''' which File_ini_Read reads back.
	''' </summary>
	Private Sub File_ini_Write()
		Try
			Dim fp As New System.IO.StreamWriter(System.Windows.Forms.Application.StartupPath + "\fm_File.ini")

			fp.WriteLine(lstDirList.Path)

			fp.Close()
		Catch ExceptionErr As Exception
			GS_Cursors_Default()
			MessageBox.Show(ExceptionErr.Message, Me.Name + " File_ini_Write", MessageBoxButtons.OK, MessageBoxIcon.Warning)
		End Try

	End Sub

	Private Sub File_ini_Read()
		Try

			Dim fp As System.IO.StreamReader
			Dim line As String

			' Defaults to the drive letter of the startup folder, which is kept when the ini file
			' is missing or its first line is empty.
			Me.Drive1.Drive = Mid(System.Windows.Forms.Application.StartupPath, 1, 1) + ":"
			Me.lstDirList.Path = Me.Drive1.Drive

			If GF_ファイル_チェック7(System.Windows.Forms.Application.StartupPath + "\fm_File.ini") = "ERR" Then
				Exit Sub
			End If

			fp = New System.IO.StreamReader(System.Windows.Forms.Application.StartupPath + "\fm_File.ini")
			line = fp.ReadLine()

			' A saved "D:\Photos" that passes both checks gives drive "D:" and folder "D:\Photos".
			' An unusable drive or a missing folder falls back to "C:".
			If line <> "" Then
				Select Case True
					Case ドライブ検索(line) = "無"
						Me.Drive1.Drive = "C:"
						Me.lstDirList.Path = "C:"
					Case GF_フォルダ_チェック(line) = "OK"
						Me.Drive1.Drive = Mid(line, 1, 1) + ":"
						Me.lstDirList.Path = line
					Case Else
						Me.Drive1.Drive = "C:"
						Me.lstDirList.Path = "C:"
				End Select
			End If


			fp.Close()
			Console.ReadLine()

		Catch ExceptionErr As Exception
			GS_Cursors_Default()
			MessageBox.Show(ExceptionErr.Message, Me.Name + " File_ini_Read", MessageBoxButtons.OK, MessageBoxIcon.Warning)
		End Try

	End Sub

	Private Function ドライブ検索(ByVal L_フォルダ As String) As String
		'   GetDriveメソッドは指定されたドライブに関するDriveオブジェクトを返す
		'引数
		'   空白で" "　　　：Scripting.FileSystemObjectのsyntax test用
		'   " "　　　　　　：ドライブ指定はDriveStringにて行う
		'   DRIVESTRING　　：文字列式　ドライブ、ネットワーク共有、CD-ROM デバイス、RAM ディスクのディレクトリ  2～5 バイトの長さの名前を含む"文字列式"
		'                     物理ネットワークディレクトリ	\\コンピュータ名\共有名\
		'                    ローカルパス	D:\MyDocuments\Letters
		'                    サブフォルダ  	D:\MyDocuments\Letters\May
		'
		'                    DriveString には "文字列式"を入れなければならない
		'TypeREMARKS
		'   Driveオブジェクトのプロパティを表示するのに用いることができる
		'   　TypeName(oFS.GetDrive(" ") )
		'   　または
		'   　TypeName(oFS.GetDrive(" C:"))で、"Drive"と表示される
		'   GetDriveメソッドを呼び出した後、Driveオブジェクトのプロパティを見るのにGetDrive objメソッドの呼び出しを用いることができる
		'   Setコマンドを用いることにより、　　oDr = oFS.GetDrive(ドライブ名)
		'   上記の戻り値　　oDr.... のようにしてそのオブジェクトのプロパティ、メソッドを用いることができる.

		Dim fso_v    As Object
		' Returns "有" only for drive types 1 to 5 that also report IsReady. It returns "無" when
		' the path check fails, for type 0 or an unlisted type, for a drive that is not ready, or
		' on error.
		Dim oDr      As Object
		Dim oDr_S    As String
		Dim Drv_Type As String
		'ドライブ検索

		Try
			ドライブ検索 = "無"
			Select Case True
				Case GF_フォルダ_ファイル_チェック(L_フォルダ) = "ERR" ' 対象がない場合
				Case Else
					' The first three characters, such as "D:\", name the drive passed to
					' GetDrive.
					oDr_S = Mid(L_フォルダ, 1, 3)
					fso_v = CreateObject("Scripting.FileSystemObject")
					oDr = fso_v.GetDrive(oDr_S)

					' ドライブの種類を取得する
					Select Case oDr.DriveType
						Case 0
							Drv_Type = "不明"
						Case 1
							Drv_Type = "リムーバブル ディスク"
							ドライブ検索 = "有"

						Case 2
							Drv_Type = "ハード ディスク"
							ドライブ検索 = "有"

						Case 3
							Drv_Type = "ネットワーク ドライブ"
							ドライブ検索 = "有"

						Case 4
							Drv_Type = "CD-ROM"
							ドライブ検索 = "有"

						Case 5
							Drv_Type = "RAM ディスク"
							ドライブ検索 = "有"
					End Select

					' ドライブの準備ができているかどうか
					If oDr.IsReady Then
					Else
						ドライブ検索 = "無"
					End If
			End Select
		Catch ExceptionErr As Exception
			GS_Cursors_Default()
			MessageBox.Show(ExceptionErr.Message, Me.Name + " ドライブ検索", MessageBoxButtons.OK, MessageBoxIcon.Warning)
			ドライブ検索 = "無"

		End Try

	End Function

	''' <summary>
	''' Opens the explanation screen for this form through GS_説明画面起動.
	''' </summary>
	Private Sub B_説明_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_説明.Click
		GS_説明画面起動(Me, B_説明)

	End Sub
End Class
