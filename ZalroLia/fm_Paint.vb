' Hosts an ImageKit control, ImageKit1, where a picture is edited. The picture can come from
' G_Form_ImageKit, from a new blank image, from a dropped file, or from the scanner picked in
' Combo1. Load sets up the scanner session and fills the scanner list, then restores the saved
' scanner name. ShowMode is shared by the option buttons, the zoom handlers and Check6, and every
' redisplay uses it. ImageKit2 holds a copy that the undo button restores. On close, the user
' either writes the image back to G_Form_ImageKit and saves the scanner name to fm_Paint.ini, or
' drops the changes; either way the scan session ends and both images are freed.
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Public Class fm_Paint
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Holds the save type that 画像保存処理 passes to File.SaveFile; it is set to -1 just before each
	''' save.
	''' </summary>
	Public SaveType As Short
	Public DxfSave As Boolean

	''' <summary>
	''' Unit for the ruler (Grad) and the grid in Check4, Check5 and Text3. Load sets it to ikmm.
	''' </summary>
	Dim Coordinate As IMAGEKIT7Lib.UnitConstants
	''' <summary>
	''' Display mode for most Display calls. Load and Option1_0 set ikScale; Option1_2, Check6 and
	''' the zoom handlers set ikActualSize.
	''' </summary>
	Dim ShowMode As IMAGEKIT7Lib.DispModeConstants
    Private CurrentDir As String
    ''' <summary>
    ''' Starts as Nothing, so the first Move event only sets it to "OFF". Only later moves reshow
    ''' the toolbar.
    ''' </summary>
    Private SW_First As String
	''' <summary>
	''' Scanner name read from the first line of fm_Paint.ini by Paint_ini_Read.
	''' </summary>
	Dim W_DsName As String
    ''' <summary>
    ''' "ON" only after B_中止 is pressed, which makes FormClosing discard the image without asking.
    ''' Load sets it to "OFF".
    ''' </summary>
    Dim W_キャンセル As String
	
	Private Sub fm_Paint_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Passes this form to GS_画面CLOSE after the close has gone through, that is, after
        ' FormClosing did not cancel.
        Call MD_画面制御.GS_画面CLOSE(Me)
    End Sub
	
	''' <summary>
	''' Close has three paths. The cancel flag drops the image silently. Yes copies the image back
	''' and records the result. No drops the image. Cancel keeps the form open. The Yes and No
	''' paths, like the flag path, end the scan session and free both images before the form goes.
	''' </summary>
	Private Sub fm_Paint_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		Dim progress As Integer
        Dim Cp_Result As System.Windows.Forms.DialogResult
	    Try
	
            ' B_中止 sets this flag. Leaving Cancel False lets the close finish with no prompt, and
            ' the edited image is never copied back.
            If W_キャンセル = "ON" Then
                eventArgs.Cancel = False
                progress = ImageKit1.Scan.Terminate()
                Call ImageKit_FreeMemory()
                Call MD_画像処理.GS_ツールバーセット7(ImageKit1, "非表示")
                Exit Sub
            End If

	        Cp_Result = System.Windows.Forms.MessageBox.Show("編集した画像を反映します。よろしいですか？", "画像", System.Windows.Forms.MessageBoxButtons.YesNoCancel, System.Windows.Forms.MessageBoxIcon.Question, System.Windows.Forms.MessageBoxDefaultButton.Button1)
	
            Select Case True
                Case Cp_Result = System.Windows.Forms.DialogResult.Yes
                    System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
                    ' Copies ImageKit1 into G_Form_ImageKit. This runs before FreeMemory, so the
                    ' copy is made while the image still exists.
                    Call MD_画像処理.GS_画像コピー_メイン(ImageKit1, G_Form_ImageKit)
                    progress = ImageKit1.Scan.Terminate()
                    ' Saves the current scanner name only when the user accepts; No and Cancel
                    ' leave fm_Paint.ini as it was.
                    Call Paint_ini_Write()
                    G_Form_画像編集_CheckBox.Checked = True
                    G_Form_画像削除_CheckBox.Checked = False
                    ' The stored path is the PHOTO folder, then the value of G_データ管理ID_入力 passed
                    ' through GF_数字_String変換 with width 6, then ".png".
                    G_Form_Txt保管場所.text = GF_PHOTOフォルダ() + "\" + GF_数字_String変換(G_データ管理ID_入力, 6) + ".png"
                    Call ImageKit_FreeMemory()
                    Call MD_画像処理.GS_ツールバーセット7(ImageKit1, "非表示")
                    System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                Case Cp_Result = System.Windows.Forms.DialogResult.No
                    progress = ImageKit1.Scan.Terminate()
                    Call ImageKit_FreeMemory()
                    Call MD_画像処理.GS_ツールバーセット7(ImageKit1, "非表示")
                ' Cancel (or any other result) reshows the toolbar and stops the close. The scan
                ' session is not terminated here, so scanning still works afterwards.
                Case Else
                    Call MD_画像処理.GS_ツールバーセット7(ImageKit1, "表示")
                    eventArgs.Cancel = True
            End Select
	
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
	        Exit Sub
	
	    Catch ex As Exception
            Call MD_変数宣言.GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Me.Name + " fm_Paint_FormClosing", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
	    End Try
    End Sub
	
	''' <summary>
	''' Frees the working image and the undo copy. The handle checks skip a control that holds no
	''' image. Both close paths call this only after any copy back is done.
	''' </summary>
	Private Sub ImageKit_FreeMemory()
        Try
	        If Not ImageKit1.ImageHandle = 0 Then ImageKit1.FreeMemory(0)
	        If Not ImageKit2.ImageHandle = 0 Then ImageKit2.FreeMemory(0)
	    Catch ex As Exception
            Call MD_変数宣言.GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Me.Name + " ImageKit_FreeMemory", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
	    End Try
    End Sub
	
	Private Sub fm_Paint_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim progress As Boolean
        Try
            ' Puts this form's control into the shared fm_Paint_ImageKit1 variable, so code
            ' outside this form can reach ImageKit1.
            fm_Paint_ImageKit1 = ImageKit1

            ' Opens the scanner session against this window's handle. The session stays open until
            ' FormClosing calls Scan.Terminate.
            progress = ImageKit1.Scan.Initialize(Me.Handle.ToInt32, 1, 0, "ImageKit7 Sample", "Takus", "ImageKit", "ImageKit7")

            ImageKit1.ImageHandle = 0

            Coordinate = IMAGEKIT7Lib.UnitConstants.ikmm
            ShowMode = IMAGEKIT7Lib.DispModeConstants.ikScale
            Option1_0.Checked = True
            ImageKit1.BorderVisible = True
            ImageKit1.Appearance = IMAGEKIT7Lib.AppearanceConstants.ikLowered
            ImageKit1.PanWindow.CloseBox = True
            ImageKit1.PanWindow.Caption = "Pan Windows"
            ' The first true case wins. The blank-image flag is checked before an empty
            ' G_FileName, and the copy from G_Form_ImageKit runs only when neither holds.
            Select Case True
                Case MD_画像処理.G_空画像表示 = "空画像表示"
                    Call MD_画像処理.GS_ツールバーセット7(ImageKit1, "表示")
                    Call 空画像_表示()
                    Call MD_画像処理.GS_拡大縮小_RTN7(ImageKit1, ShowMode)

                Case MD_画像処理.G_FileName = ""
                    Call MD_画像処理.GS_ツールバーセット7(ImageKit1, "表示")
                    Call MD_画像処理.GS_拡大縮小_RTN7(ImageKit1, ShowMode)

                Case Else
                    Call MD_画像処理.GS_画像コピー_メイン(G_Form_ImageKit, ImageKit1)
                    Call MD_画像処理.GS_ツールバーセット7(ImageKit1, "表示")
                    Call MD_画像処理.GS_画像コピー_START7(ImageKit1, G_Form_ImageKit)
            End Select

            ' スキャナー抽出 must run before Paint_ini_Read. The saved scanner name is only put into
            ' Combo1.Text when it equals an item already in the list or the name the listing put
            ' there, so with the order reversed the box would always end up blank.
            Call スキャナー抽出()
            Call Paint_ini_Read()
            W_キャンセル = "OFF"
            Call GS_Cursors_Default_Laod()
        Catch ex As Exception
            Call MD_変数宣言.GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Me.Name + " fm_Paint_Load", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try
    End Sub
	
	''' <summary>
	''' Creates a 3264 x 2448, 24-bit image with the 255, 255, 255 values and shows it in the
	''' current ShowMode. If creation returns handle 0, an error message is shown and Display is
	''' still called.
	''' </summary>
	Private Sub 空画像_表示()
	    Try
	        ImageKit1.ImageHandle = ImageKit1.CreateImage(3264, 2448, 24, 255, 255, 255)
	        If ImageKit1.ImageHandle = 0 Then
                Beep()
                Call MD_基本.GS_ERRMSG("空画像_表示", "空画像の作成に失敗しました。")
	        End If
	        Dim DispMode As String = 1
	        ImageKit1.Display(ShowMode)
	    Catch ex As Exception
            Call MD_変数宣言.GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Me.Name + " 空画像_表示", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
	    End Try
    End Sub
	
	''' <summary>
	''' Returns "ERR" when G_更新後画像 is blank, when the file check fails, when the file cannot be loaded
	''' as an image, or on an exception. The current image is freed first, so after "ERR" the control
	''' holds no image.
	''' </summary>
	Private Function 画像読み込み処理() As String
        Dim result As Boolean
        Try
            If Not ImageKit1.ImageHandle = 0 Then
                ImageKit1.FreeMemory(0)
                ImageKit1.ImageHandle = 0
            End If

            ' The path comes from G_更新後画像 and is also shown to the user in Label_FileName.
            Me.Label_FileName.Text = MD_画像処理.G_更新後画像
            If Me.Label_FileName.Text = "" Then
                Return "ERR"
            End If
            If MD_基本.GF_ファイル_チェック7(Me.Label_FileName.Text) = "ERR" Then
                Return "ERR"
            End If
            画像読み込み処理 = "OK"
            ImageKit1.File.FileName = Me.Label_FileName.Text
            ImageKit1.File.LoadFile(IMAGEKIT7Lib.LoadFileConstants.ikLoad)
            ' GetImageType is read as a Boolean, so any nonzero type counts as a loaded image.
            result = ImageKit1.GetImageType
            If Not result Then
                Call MD_基本.GS_ERRMSG("画像読み込み処理", "画像ファイル読み込みエラー")
                Return "ERR"
            End If

            ImageKit1.ScrollBar = True
            ImageKit1.Display(ShowMode)
            ' Shows the file's size in Label_PhotoSize, using the same path that was loaded.
            Call MD_画像処理.GS_画像_サイズ(Me.Label_FileName.Text, Label_PhotoSize)

        Catch ex As Exception
            Call MD_変数宣言.GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Me.Name + " 画像読み込み処理", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
            画像読み込み処理 = "ERR"
        End Try
    End Function
	
	''' <summary>
	''' Does nothing when no image is loaded. Otherwise it first calls GS_画像ファイル保存7 with G_更新後画像,
	''' then File.SaveFile with SaveType -1 on the current handle.
	''' </summary>
	Private Sub 画像保存処理()
        Try

            If ImageKit1.ImageHandle = 0 Then
                Exit Sub
            End If

            SaveType = -1
            If Not ImageKit1.ImageHandle = 0 Then
            End If
            Call MD_画像処理.GS_画像ファイル保存7(G_更新後画像, ImageKit1)
            ImageKit1.File.SaveFile(SaveType, ImageKit1.ImageHandle)

        Catch ex As Exception
            Call MD_変数宣言.GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Me.Name + " 画像保存処理", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try
    End Sub
	
	''' <summary>
	''' Starts a scan with the scanner named in Combo1. This handler only checks whether the scan
	''' ran; the image itself arrives through ImageKit1_AfterScan.
	''' </summary>
	Private Sub B_スキャナー取込_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles B_スキャナー取込.Click
        Dim result As Boolean
        Try
            Dim Handle() As Long
            ReDim Handle(2)
            If Combo1.Text = "" Then
                Call MD_基本.GS_ERRMSG("B_スキャナー取込_Click", "スキャナーを選択して下さい。")
                Exit Sub
            End If
            ' Clears the properties set by the previous scan before the new ones are set. The
            ' device name is trimmed, so stray spaces in the combo text do not change which device
            ' is picked.
            ImageKit1.Scan.ClearProperty()
            ImageKit1.Scan.DsName = Trim(Combo1.Text)
            ImageKit1.Scan.TransferMode = IMAGEKIT7Lib.ScanTransferConstants.ikScanMemory
            ImageKit1.Scan.Compression = IMAGEKIT7Lib.ScanCompressionConstants.ikScanNoCompress
            ImageKit1.Scan.UiMode = IMAGEKIT7Lib.ScanUIModeConstants.ikScanUICLOSE

            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

            result = ImageKit1.Scan.ExecVariant(Handle(0))
            ' A False result returns with no message; only the cursor is restored.
            If Not result Then
                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                Exit Sub
            End If
            ' ScanCount 0 means no page came in. ErrorStatus 0 gets the "stopped" message and any
            ' other value gets the "failed" message; both show the status number, then the view is
            ' reset to base size.
            If ImageKit1.Scan.ScanCount = 0 Then

                Beep()
                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                If ImageKit1.ErrorStatus = 0 Then
                    Call MD_基本.GS_ERRMSG("B_スキャナー取込_Click", "画像の取込を中止しました。(" + CStr(ImageKit1.ErrorStatus) + ")")
                Else
                    Call MD_基本.GS_ERRMSG("B_スキャナー取込_Click", "画像の取込に失敗しました。(" + CStr(ImageKit1.ErrorStatus) + ")")
                End If

                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                Call MD_画像処理.GS_拡大縮小_RTN_基本サイズ(ImageKit1)
                Exit Sub
            End If
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

            Exit Sub

        Catch ex As Exception
            Call MD_変数宣言.GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Me.Name + " B_スキャナー取込_Click", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try
    End Sub
	
	''' <summary>
	''' Refuses to open fm_File a second time through GF_画面状況_チェック_２重起動. Otherwise it hides the
	''' toolbar and opens fm_File with this form as owner.
	''' </summary>
	Private Sub B_ファイル読込_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles B_ファイル読込.Click
        Try
            If GF_画面状況_チェック_２重起動("fm_File") = "ERR" Then
                Exit Sub
            End If


            Call MD_画像処理.GS_ツールバーセット7(Me.ImageKit1, "非表示")
            Call MD_画面制御.GS_画面OPEN(Me, "fm_File")

        Catch ex As Exception
            Call MD_変数宣言.GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Me.Name + " B_ファイル読込_Click", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try
    End Sub
	
	''' <summary>
	''' Runs once for each scanned page. The previous image is freed before its handle is replaced
	''' by the scanned dib handle, so it is not left orphaned.
	''' </summary>
	Private Sub ImageKit1_AfterScan(ByVal sender As System.Object, ByVal e As AxIMAGEKIT7Lib._IImageKitEvents_AfterScanEvent) Handles ImageKit1.AfterScan
        Dim result2 As Integer
        Try
            If Not ImageKit1.ImageHandle = 0 Then ImageKit1.FreeMemory(0)
            ImageKit1.ImageHandle = e.dibHandle
            ' Rotation is called with 9000. A return of 0 leaves the image without a redisplay.
            result2 = (ImageKit1.Effect.Rotation(9000, False, False, True))
            If result2 = 0 Then
                Exit Sub
            End If
            ' This display always uses ikScale, not ShowMode, so a scanned page first shows scaled
            ' whatever option is selected.
            ImageKit1.Display(IMAGEKIT7Lib.DispModeConstants.ikScale)
        Catch ex As Exception
            Call MD_変数宣言.GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Me.Name + " ImageKit1_AfterScan", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try
    End Sub
	
	''' <summary>
	''' Points Scan.DsName at the first name in the comma-separated DsNameList. For "A,B," the
	''' device becomes "A". A list with no comma, or one that starts with a comma, sets it to "".
	''' </summary>
	Private Sub スキャナー_自動選択()
        Dim DeviceName As String
        Dim DeviceNameList As VB6.FixedLengthString
        Dim Pos As Short
        Dim DeviceName2 As String

	    Try
            DeviceNameList = New VB6.FixedLengthString(1024)

            Dim result As Object
            result = ImageKit1.Scan.List()
            If result = False Then
                Exit Sub
	        End If
	
            If VB.Len(DeviceNameList.Value) = 0 Then
                Exit Sub
	        End If
	
            DeviceNameList.Value = ImageKit1.Scan.DsNameList
            Pos = InStr(DeviceNameList.Value, ",")
            If Pos <= 1 Then
                DeviceName = ""
            Else
                DeviceName = VB.Left(DeviceNameList.Value, Pos - 1)
                DeviceNameList.Value = VB.Mid(DeviceNameList.Value, Pos + 1)
            End If
            DeviceName2 = DeviceName

            ImageKit1.Scan.DsName = Trim(DeviceName2) 'デバイスの切替

        Catch ex As Exception
            Call MD_変数宣言.GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Me.Name + " スキャナー_自動選択", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try
    End Sub
	
	''' <summary>
	''' CheckState 1 is Checked. Checked shows the ruler and tooltip in Coordinate units, and
	''' unchecked resets only Grad to ikNone.
	''' </summary>
	Private Sub Check4_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Check4.CheckStateChanged
        Try
            If Check4.CheckState = 1 Then
                ImageKit1.Grad = Coordinate
                ImageKit1.ToolTip = Coordinate
            Else
                ImageKit1.Grad = IMAGEKIT7Lib.UnitConstants.ikNone
            End If
        Catch ex As Exception
            Call MD_変数宣言.GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Me.Name + " Check4_CheckStateChanged", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try
    End Sub
	
	Private Sub Check5_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Check5.CheckStateChanged
        Try
            If Check5.CheckState = 1 Then
                ' Text3.Text is assigned straight to the numeric GridSpace. Text3_KeyUp replaces
                ' an empty box with "1" so that this conversion has a value.
                ImageKit1.GridSpace = Text3.Text
                ImageKit1.Grid = Coordinate
            Else
                ImageKit1.Grid = IMAGEKIT7Lib.UnitConstants.ikNone
            End If
        Catch ex As Exception
            Call MD_変数宣言.GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Me.Name + " Check5_CheckStateChanged", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try
    End Sub
	
	''' <summary>
	''' Whichever way the box changes, the view first switches to actual size with scroll bars.
	''' Checking Option1_2 also fires its handler, which displays a second time. The pan window is
	''' then placed and shown or hidden to match the checkbox.
	''' </summary>
	Private Sub Check6_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Check6.CheckStateChanged
        Try
            Me.Option1_2.Checked = True
            ShowMode = IMAGEKIT7Lib.DispModeConstants.ikActualSize
            ImageKit1.ScrollBar = True
            ImageKit1.Display(ShowMode)

            Call PanWindow_SET()
            ImageKit1.PanWindow.Show(CBool(Check6.CheckState))

        Catch ex As Exception
            Call MD_変数宣言.GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Me.Name + " Check6_CheckStateChanged", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try
    End Sub
	''' <summary>
	''' Places the pan window near the form's bottom-right corner. Pixels become twips, and dividing
	''' by 15 gives pixels again at 96 DPI. Example: Top 100 and Height 600 give 1500 + 9000 = 10500
	''' twips, and 10500 / 15 = 700. The window's Top is then 700 - Size - 30; Left works the same
	''' way with a 15 offset.
	''' </summary>
	Private Sub PanWindow_SET()
        Try
            ImageKit1.PanWindow.Top = (VB6.PixelsToTwipsY(Me.Top) + VB6.PixelsToTwipsY(Me.Height)) / 15 - CDbl(ImageKit1.PanWindow.Size) - 30
            ImageKit1.PanWindow.Left = (VB6.PixelsToTwipsX(Me.Left) + VB6.PixelsToTwipsX(Me.Width)) / 15 - CDbl(ImageKit1.PanWindow.Size) - 15
        Catch ex As Exception
            Call MD_変数宣言.GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Me.Name + " PanWindow_SET", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try
    End Sub
	
	Private Sub B_画像加工_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles B_画像加工.Click
        Try
            If GF_画面状況_チェック_２重起動("fm_Paint_Edit") = "ERR" Then
                Exit Sub
            End If

            ' Edit.Modify runs before the toolbar is hidden and fm_Paint_Edit opens. The image is
            ' copied into fm_Photo_Edit_ImageKit1 only after the open.
            ImageKit1.Edit.Modify()
            Call MD_画像処理.GS_ツールバーセット7(ImageKit1, "非表示")

            Call MD_画面制御.GS_画面OPEN(Me, "fm_Paint_Edit")
            Call MD_画像処理.GS_画像コピー7(ImageKit1, fm_Photo_Edit_ImageKit1, 0)
            fm_Photo_Edit_ImageKit1.Display(1)

        Catch ex As Exception
            Call MD_変数宣言.GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Me.Name + " B_画像加工_Click", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try
    End Sub
	
	''' <summary>
	''' Only hides the toolbar. The close itself happens in B_終了_MouseUp, which runs FormClosing and
	''' its Yes/No/Cancel prompt.
	''' </summary>
	Private Sub B_終了_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles B_終了.Click
        Try
            Call MD_画像処理.GS_ツールバーセット7(ImageKit1, "非表示")
        Catch ex As Exception
            Call MD_変数宣言.GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Me.Name + " B_終了_Click", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try
    End Sub
	
	Private Sub B_終了_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles B_終了.MouseUp
        Try
            Dim Button As Short = eventArgs.Button \ &H100000
            Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
            Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
            Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)

            ' Closing here leaves W_キャンセル "OFF", so FormClosing asks whether to apply the edits.
            Me.Close()
        Catch ex As Exception
            Call MD_変数宣言.GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Me.Name + " B_終了_MouseUp", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try
    End Sub
	
	Private Sub B_中止_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles B_中止.Click
        Try
            ' The flag must be set before Close, because FormClosing reads it to skip the prompt.
            W_キャンセル = "ON"
            Me.Close()
        Catch ex As Exception
            Call MD_変数宣言.GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Me.Name + " B_中止_Click", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try
    End Sub
	
	Private Sub B_戻す_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles B_戻す.Click
        Try
            ' ImageKit2 is filled by the GS_画像コピー_Effect7 calls in the KeyUp and MouseUp handlers.
            ' Copying it back and redisplaying restores that copy.
            Call MD_画像処理.GS_画像コピー_Disp7(ImageKit2, ImageKit1)
            ImageKit1.Display(ShowMode)
        Catch ex As Exception
            Call MD_変数宣言.GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Me.Name + " B_戻す_Click", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try
    End Sub
	
	Private Sub fm_Paint_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize
        Try
            Call fm_Paint_Resize_処理()
        Catch ex As Exception
            Call MD_変数宣言.GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Me.Name + " fm_Paint_Resize", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try
    End Sub
	
	''' <summary>
	''' Fits ImageKit1 to the form, leaving 700 twips below and 400 twips to the right. Example at
	''' 96 DPI: Height 600 px and Top 50 px give 9000 - 750 - 700 = 7550 twips, or about 503 px.
	''' </summary>
	Private Sub fm_Paint_Resize_処理()
        Try
            ImageKit1.Height = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(Me.Height) - VB6.PixelsToTwipsY(ImageKit1.Top) - CDbl(700))
            ImageKit1.Width = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Me.Width) - VB6.PixelsToTwipsX(ImageKit1.Left) - CDbl(400))

        Catch ex As Exception
            Call MD_変数宣言.GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Me.Name + " fm_Paint_Resize_処理", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try
    End Sub
	
	''' <summary>
	''' Loads a dropped file into ImageKit1, using the page number the event reports. The old image
	''' is freed and its handle zeroed first, so after a failed load no image is held.
	''' </summary>
	Private Sub ImageKit1_GetDragDropFileName(ByVal sender As Object, ByVal e As AxIMAGEKIT7Lib._IImageKitEvents_GetDragDropFileNameEvent) Handles ImageKit1.GetDragDropFileName
        Dim result As Boolean
        Try
            If Not ImageKit1.ImageHandle = 0 Then
                ImageKit1.FreeMemory(0)
                ImageKit1.ImageHandle = 0
            End If
            ImageKit1.File.FileName = e.fileName
            ImageKit1.File.LoadPage = e.page
            ImageKit1.File.LoadFile(IMAGEKIT7Lib.LoadFileConstants.ikLoad)
            result = ImageKit1.GetImageType
            If Not result Then
                Call MD_基本.GS_ERRMSG("ImageKit1_GetDragDropFileName", "画像ファイル読込エラー")
                Exit Sub
            End If
            ImageKit1.Display(ShowMode)
        Catch ex As Exception
            Call MD_変数宣言.GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Me.Name + " ImageKit1_GetDragDropFileName", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub ImageKit1_KeyUpEvent(ByVal sender As System.Object, ByVal e As AxIMAGEKIT7Lib._IImageKitEvents_KeyUpEvent) Handles ImageKit1.KeyUpEvent
        Try
            ' Refreshes ImageKit2 with "KeyUp" after each key release on the image. B_戻す restores
            ' from this copy.
            Call MD_画像処理.GS_画像コピー_Effect7(ImageKit1, ImageKit2, "KeyUp")
        Catch ex As Exception
            Call MD_変数宣言.GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Me.Name + " ImageKit1_KeyUpEvent", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub ImageKit1_MouseUpEvent(ByVal sender As System.Object, ByVal e As AxIMAGEKIT7Lib._IImageKitEvents_MouseUpEvent) Handles ImageKit1.MouseUpEvent
        Try
            ' When the edit action is zoom, the view switches to actual size and Option1_2 is
            ' checked to match, before ImageKit2 is refreshed.
            If ImageKit1.Edit.Action = IMAGEKIT7Lib.SelEditFuncConstants.ikZoom Then
                Option1_2.Checked = True
                ShowMode = IMAGEKIT7Lib.DispModeConstants.ikActualSize
                ImageKit1.Display(ShowMode)
            End If

            Call MD_画像処理.GS_画像コピー_Effect7(ImageKit1, ImageKit2, "MouseUp")
        Catch ex As Exception
            Call MD_変数宣言.GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Me.Name + " ImageKit1_MouseUpEvent", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub ImageKit1_SelEditFunc(ByVal sender As System.Object, ByVal e As AxIMAGEKIT7Lib._IImageKitEvents_SelEditFuncEvent) Handles ImageKit1.SelEditFunc
        Try

            ' Choosing the zoom function switches to actual size right away, as the MouseUp
            ' handler does.
            If e.selFunction = IMAGEKIT7Lib.SelEditFuncConstants.ikZoom Then
                Option1_2.Checked = True
                ShowMode = IMAGEKIT7Lib.DispModeConstants.ikActualSize
                ImageKit1.Display(ShowMode)
            End If
        Catch ex As Exception
            Call MD_変数宣言.GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Me.Name + " ImageKit1_SelEditFunc", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub ImageKit1_Progress(ByVal sender As System.Object, ByVal e As AxIMAGEKIT7Lib._IImageKitEvents_ProgressEvent) Handles ImageKit1.Progress
        Try

        Catch ex As Exception
            Call MD_変数宣言.GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Me.Name + " ImageKit1_Progress", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' CheckedChanged also fires for the button being unchecked, so only the newly checked button
    ''' acts. Index is 0 when Option1_0 is checked and 2 when Option1_2 is; 0 maps to ikScale and 2
    ''' to ikActualSize. Load's Option1_0.Checked = True comes through here and displays in ikScale.
    ''' </summary>
    Private Sub Option1_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option1_0.CheckedChanged
        Dim Index As Integer
        Dim Value As Boolean
        Try
            If eventSender.Checked Then

                Index = 0
                Value = True
                If Value = Option1_0.Checked Then
                    Index = 0
                Else
                    If Value = Option1_2.Checked Then
                        Index = 2
                    End If
                End If


                If Index = 0 Then
                    ShowMode = IMAGEKIT7Lib.DispModeConstants.ikScale
                End If

                If Index = 1 Then
                    ShowMode = IMAGEKIT7Lib.DispModeConstants.ikStretch
                End If

                If Index = 2 Then
                    ShowMode = IMAGEKIT7Lib.DispModeConstants.ikActualSize
                End If
                ImageKit1.Display(ShowMode)
            End If
        Catch ex As Exception
            Call MD_変数宣言.GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Me.Name + " Option1_0_CheckedChanged", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors Option1_0_CheckedChanged: it works out Index from whichever button is now checked,
    ''' then sets ShowMode and redisplays.
    ''' </summary>
    Private Sub Option1_2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option1_2.CheckedChanged
        Dim Index As Integer
        Try
            If eventSender.Checked Then

                Dim Value As Boolean = True
                If Value = Option1_0.Checked Then
                    Index = 0
                Else
                    If Value = Option1_2.Checked Then
                        Index = 2
                    End If
                End If


                If Index = 0 Then
                    ShowMode = IMAGEKIT7Lib.DispModeConstants.ikScale
                End If


                If Index = 1 Then
                    ShowMode = IMAGEKIT7Lib.DispModeConstants.ikStretch
                End If


                If Index = 2 Then
                    ShowMode = IMAGEKIT7Lib.DispModeConstants.ikActualSize
                End If
                ImageKit1.Display(ShowMode)
            End If
        Catch ex As Exception
            Call MD_変数宣言.GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Me.Name + " Option1_2_CheckedChanged", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub Text3_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Text3.KeyUp
        Dim KeyCode As Short
        Dim Shift As Short
        Try
            KeyCode = eventArgs.KeyCode
            Shift = eventArgs.KeyData \ &H10000
            ' An empty box is reset to "1" before GridSpace is assigned. The grid is then
            ' reapplied or turned off to match Check5.
            If Text3.Text = "" Then
                Text3.Text = "1"
            End If
            If Check5.CheckState = 1 Then
                ImageKit1.GridSpace = Text3.Text
                ImageKit1.Grid = Coordinate
            Else
                ImageKit1.Grid = IMAGEKIT7Lib.UnitConstants.ikNone
            End If
        Catch ex As Exception
            Call MD_変数宣言.GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Me.Name + " Text3_KeyUp", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub B_スキャナー選択_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_スキャナー選択.Click
        Try
            Call スキャナー抽出()
        Catch ex As Exception
            Call MD_変数宣言.GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Me.Name + " B_スキャナー選択_Click", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Splits DsNameList at commas. The text before the first comma goes into Combo1.Text and
    ''' DsName, and each later comma-terminated name becomes a list item. Example: "A,B,C," sets "A"
    ''' as the text and adds items "B" and "C". If List fails or returns nothing, the combo is left
    ''' unchanged.
    ''' </summary>
    Private Sub スキャナー抽出()
        Dim DeviceName As String
        Dim DeviceNameList As String
        Dim DeviceName2 As String
        Dim Pos As Short
        Dim i As Short
        Dim result As Boolean

        Try
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            result = ImageKit1.Scan.List()
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

            DeviceNameList = ImageKit1.Scan.DsNameList
            If Not result Or Len(DeviceNameList) = 0 Then
                Exit Sub
            End If

            Combo1.Items.Clear()

            Pos = InStr(DeviceNameList, ",")
            ' A leading comma leaves DeviceName "" and the list unchanged. The loop then stops at
            ' once, so no items are added.
            If Pos <= 1 Then
                DeviceName = ""
            Else
                DeviceName = VB.Left(DeviceNameList, Pos - 1)
                DeviceNameList = Mid(DeviceNameList, Pos + 1)
            End If

            i = 0
            Do While True
                Pos = InStr(DeviceNameList, ",")
                ' The loop stops at the first name not followed by a comma, or at an empty
                ' segment.
                If Pos <= 1 Then
                    Exit Do
                End If
                DeviceName2 = VB.Left(DeviceNameList, Pos - 1)
                DeviceNameList = Mid(DeviceNameList, Pos + 1)

                VB6.SetItemString(Combo1, i, DeviceName2)
                i = i + 1
            Loop

            Combo1.Text = DeviceName

            ' Points the scanner at whatever the combo now shows, trimmed, so scanning and the
            ' combo stay in step.
            ImageKit1.Scan.DsName = Trim(Combo1.Text)

        Catch ex As Exception
            Call MD_変数宣言.GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Me.Name + " スキャナー抽出", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub fm_Paint_Move(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Move
        Try
            If SW_First <> "OFF" Then
                SW_First = "OFF"
            Else
                Call MD_画像処理.GS_ツールバーセット7(ImageKit1, "表示")
            End If
        Catch ex As Exception
            Call MD_変数宣言.GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Me.Name + " fm_Paint_Move", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Overwrites fm_Paint.ini in the startup folder with one line, the current Combo1 text.
    ''' Paint_ini_Read reads that line back.
    ''' </summary>
    Private Sub Paint_ini_Write()
        Dim objWriter As System.IO.StreamWriter
        Try
            objWriter = New System.IO.StreamWriter(System.Windows.Forms.Application.StartupPath & "\fm_Paint.ini")

            objWriter.WriteLine(Me.Combo1.Text)
            objWriter.Close()

        Catch ex As Exception
            Call MD_変数宣言.GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Me.Name + " Paint_ini_Write", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Reads only the first line of the file. An empty file makes ReadLine return Nothing, which VB
    ''' compares as equal to "". Setting i to Count ends the loop early: on an empty stored name, an
    ''' empty item, or an exact match. A stored name equal to the listing's Combo1.Text is kept;
    ''' if nothing else matches, Combo1.Text stays blank.
    ''' </summary>
    Private Sub Paint_ini_Read()
        Dim objReader As System.IO.StreamReader
        Dim Paint_ini As String
        Dim i As Integer
        Try
            ' A missing or failing ini file blanks the combo text and skips the read.
            If MD_基本.GF_ファイル_チェック7(System.Windows.Forms.Application.StartupPath & "\fm_Paint.ini") = "ERR" Then
                Combo1.Text = ""
                Exit Sub
            End If

            objReader = New System.IO.StreamReader(System.Windows.Forms.Application.StartupPath & "\fm_Paint.ini")
            Paint_ini = objReader.ReadLine
            W_DsName = Paint_ini

            If W_DsName <> Combo1.Text Then Combo1.Text = ""
            For i = 0 To Combo1.Items.Count - 1 Step +1
                Select Case True
                    Case W_DsName = ""
                        i = Combo1.Items.Count
                    Case Combo1.Items.Item(i) = ""
                        i = Combo1.Items.Count
                    Case Combo1.Items.Item(i) = W_DsName
                        Combo1.Text = W_DsName
                        i = Combo1.Items.Count
                    Case Else

                End Select
            Next

            objReader.Close()
            System.Console.ReadLine()

        Catch ex As Exception
            Call MD_変数宣言.GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(ex.Message, Me.Name + " Paint_ini_Read", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub fm_Paint_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Shows the toolbar once the form is first displayed.
        Call MD_画像処理.GS_ツールバーセット7(ImageKit1, "表示")
    End Sub

    Private Sub B_説明_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_説明.Click
        ' Passes this form and the B_説明 button to GS_説明画面起動.
        Call MD_画面制御.GS_説明画面起動(Me, B_説明)
    End Sub


End Class
