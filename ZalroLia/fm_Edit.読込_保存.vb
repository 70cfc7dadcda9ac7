Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports System.IO


Partial Public Class fm_Edit
    Inherits System.Windows.Forms.Form

    Public WithEvents Chk角度ポイント As System.Windows.Forms.CheckBox
    Public WithEvents Label1 As System.Windows.Forms.Label

#Region "定数、変数宣言"

#End Region

#Region "フームクロースイベント"
    ''' <summary>
    ''' Runs after the form has closed, whichever branch of fm_Edit_FormClosing let it close, and
    ''' passes the form to GS_画面CLOSE.
    ''' </summary>
    Private Sub fm_Edit_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        'フォームの消去
        GS_画面CLOSE(Me)
    End Sub

    ''' <summary>
    ''' Asks what to do with the edit before the form closes. Setting e.Cancel to True keeps the
    ''' form open with both images still loaded. Every branch that lets the close go ahead first
    ''' frees ImageKit1 and ImageKit2 and hides the edit toolbar.
    ''' </summary>
    Private Sub fm_Edit_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim DR As DialogResult
        Dim W_行끝 As Integer

        Try
            ' fm_Edit_Load resets W_キャンセル to "OFF", so this abort-only question appears only after
            ' something sets it to "ON". In that mode the edited image is never copied back.
            If W_キャンセル = "ON" Then
                ' The default button is No, so pressing Enter keeps the form open.
                DR = MessageBox.Show("編集を中止します。よろしいですか？", "画像", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                Select Case DR
                    ' 「はい」が選択された時の処理
                    Case DialogResult.Yes
                        e.Cancel = False
                        Call ImageKit_FreeMemory()
                        Call GS_ツールバーセット7_Edit(ImageKit1, "非表示")
                        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                        ' 「いいえ」が選択された時の処理
                    Case DialogResult.No
                        e.Cancel = True
                        Exit Sub
                    Case Else
                        e.Cancel = True
                        Exit Sub
                End Select
                ' Leaves before the write-back question below, so an aborted edit is never
                ' reflected or saved.
                Exit Sub
            End If
            ' Yes copies the edit back and saves it. No closes without saving. Cancel, or
            ' dismissing the dialog, keeps the form open.
            DR = MessageBox.Show("編集した画像を反映します。よろしいですか？", "画像", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
            Select Case DR
                ' 「はい」が選択された時の処理
                Case DialogResult.Yes
                    System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
                    ' Copies the edited ImageKit1 image into G_Form_ImageKit, the reverse of the
                    ' copy made in fm_Edit_Load.
                    Call GS_画像コピー_メイン(ImageKit1, G_Form_ImageKit) '表示変換した画像データを更新
                    ' Ends the scanner session opened by Scan.Initialize in fm_Edit_Load. The
                    ' return value is stored but not checked, and this happens only on the Yes
                    ' path.
                    W_行끝 = ImageKit1.Scan.Terminate()
                    Call Paint_ini_Write()
                    G_Form_画像編集_CheckBox.Checked = True
                    ' GS_画像パラメータ_SET1 runs only when G_fm_Edit_処理 is exactly "Tree".
                    If G_fm_Edit_処理 = "Tree" Then
                        Call GS_画像パラメータ_SET1()
                    End If
                    Call GS_画像保存処理()
                    G_Form_画像削除_CheckBox.Checked = False
                    ' The storage-location text is built from the PHOTO folder, a backslash,
                    ' G_データ管理ID_入力 converted by GF_数字_String変換 with 6 as its second argument, and
                    ' the ".png" extension.
                    G_Form_Txt保管場所.text = GF_PHOTOフォルダ() + "\" + GF_数字_String変換(G_データ管理ID_入力, 6) + ".png"
                    ' The images are released only after the copy and save steps above, because
                    ' those steps still read ImageKit1.
                    Call ImageKit_FreeMemory()
                    Call GS_ツールバーセット7_Edit(ImageKit1, "非表示")
                    System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                    ' 「いいえ」が選択された時の処理
                Case DialogResult.No
                    Call ImageKit_FreeMemory()
                    Call GS_ツールバーセット7_Edit(ImageKit1, "非表示")
                Case Else
                    ' Cancel keeps the form open, and the images stay loaded for further editing.
                    e.Cancel = True
            End Select
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " fm_Edit_FormClosing", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    ''' <summary>
    ''' Releases the image memory of both ImageKit controls. A handle of 0 means no image is held,
    ''' so that control is skipped. Errors are shown in a message box here rather than being raised
    ''' to the closing handler.
    ''' </summary>
    Private Sub ImageKit_FreeMemory()
        Try
            If ImageKit1.ImageHandle <> 0 Then
                ImageKit1.FreeMemory(0)
            End If
            If ImageKit2.ImageHandle <> 0 Then
                ImageKit2.FreeMemory(0)
            End If
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " ImageKit_FreeMemory", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
#End Region

#Region "フームロードイベント"

    ''' <summary>
    ''' Publishes the controls through module-level variables, opens the scanner session, chooses
    ''' the starting image and resets the edit state. The order matters: GS_画像コピー_Disp7 copies
    ''' whatever ImageKit1 holds at that point into ImageKit2.
    ''' </summary>
    Private Sub fm_Edit_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Try

            ' These module-level references let code outside the form reach its image and control
            ' objects while it is open.
            fm_Edit_ImageKit1 = ImageKit1
            fm_Edit_ImageKit2 = ImageKit2
            fm_Edit_Option1_0 = Option1_0
            fm_Edit__Scroll_Color_0 = _Scroll_Color_0
            fm_Edit__Scroll_Color_4 = _Scroll_Color_4
            fm_Edit_角度 = 角度

            ' Opens the scanner interface against this form's window handle. It is paired with
            ' Scan.Terminate on the Yes path of fm_Edit_FormClosing.
            ImageKit1.Scan.Initialize(Me.Handle.ToInt32, 1, 0, "ImageKit7 Sample", "Lorrotra", "ImageKit", "ImageKit7")


            'デフォルト値の設定
            ImageKit1.ImageHandle = 0
            ' Millimetres become the unit later used by the Check4 and Check5 handlers. Scale mode
            ' becomes the display mode used when loading and showing images.
            Coordinate = IMAGEKIT7Lib.UnitConstants.ikmm
            ShowMode = IMAGEKIT7Lib.DispModeConstants.ikScale
            Option1_0.Checked = True

            ImageKit1.BorderVisible = True
            ImageKit1.Appearance = IMAGEKIT7Lib.AppearanceConstants.ikLowered
            ImageKit1.PanWindow.CloseBox = True
            ImageKit1.PanWindow.Caption = "Pan Windows"
            ImageKit1.ScrollBar = True
            ' Select Case True takes the first case that is true, so the blank-image flag wins
            ' even when G_FileName is set. With no file name, ImageKit1 is only rescaled.
            ' Otherwise the image is copied in from G_Form_ImageKit.
            Select Case True
                Case G_空画像表示 = "空画像表示"
                    Call 空画像_表示()
                    Call GS_拡大縮小_RTN7(ImageKit1, ShowMode)
                Case G_FileName = ""
                    Call GS_拡大縮小_RTN7(ImageKit1, ShowMode)
                Case Else
                    Call GS_画像コピー_メイン(G_Form_ImageKit, ImageKit1) '表示変換した画像データを更新
                    Call GS_画像コピー_START7(ImageKit1, G_Form_ImageKit)
            End Select
            Call Paint_ini_Read()
            W_キャンセル = "OFF"
            SW_First_Edit = "OFF"
            ' The four G_W_Rect values are cleared to 0 on every load, so values from an earlier
            ' session do not carry over.
            G_W_RectLeft = 0
            G_W_RectTop = 0
            G_W_RectRight = 0
            G_W_RectBottom = 0
            ' Copies the starting image chosen above from ImageKit1 into ImageKit2.
            Call GS_画像コピー_Disp7(ImageKit1, ImageKit2)
            Call RESET_RTN()
            Call スキャナー抽出()
            GS_Cursors_Default_Laod()
            Call Chk角度ポイント_設定()
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " fm_Edit_Load", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Runs once the form has first been displayed, after fm_Edit_Load has finished, and shows the
    ''' operation help.
    ''' </summary>
    Private Sub fm_Edit_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Try
            操作順表示処理(True, "")
        Catch ex As Exception
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " fm_Edit_Shown", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

#End Region


    ''' <summary>
    ''' Creates a blank 3264 by 2448, 24-bit image filled with white (255, 255, 255) in ImageKit1
    ''' and displays it in the current ShowMode.
    ''' </summary>
    Private Sub 空画像_表示()
        Try
            'Assume we initialize Image in memory and is white in color with 24 bit of depth
            ImageKit1.ImageHandle = ImageKit1.CreateImage(3264, 2448, 24, 255, 255, 255)
            ' A handle of 0 means the image could not be created.
            If ImageKit1.ImageHandle = 0 Then
                Beep()
                Call GS_ERRMSG("空画像_表示", "空画像の作成に失敗しました。")
            End If
            Dim X = CStr(1)
            ImageKit1.Display(ShowMode)
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " 空画像_表示", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Loads the file named in G_更新後画像 into ImageKit1 and returns "OK" or "ERR". The previous image
    ''' is released first, so a failed load does not leave the old picture in place.
    ''' </summary>
    Private Function 画像読み込み処理() As String

        Try

            '読込み処理
            If ImageKit1.ImageHandle <> 0 Then
                ImageKit1.FreeMemory(0)
                ImageKit1.ImageHandle = 0
            End If
            Label_FileName.Text = G_更新後画像
            ' An empty name, or a failed GF_ファイル_チェック7 check, returns "ERR" before anything is
            ' loaded.
            If Label_FileName.Text = "" Then
                画像読み込み処理 = "ERR"
                Exit Function
            End If
            If GF_ファイル_チェック7(Label_FileName.Text) = "ERR" Then
                画像読み込み処理 = "ERR"
                Exit Function
            End If
            画像読み込み処理 = "OK"
            ' The result is set to "OK" just before loading. A False GetImageType or an exception
            ' later overwrites it with "ERR".
            ImageKit1.File.FileName = Label_FileName.Text
            ImageKit1.File.LoadFile(IMAGEKIT7Lib.LoadFileConstants.ikLoad)
            ' GetImageType is read as a Boolean, and False is treated as a read error.
            Dim bRet As Boolean = ImageKit1.GetImageType
            If bRet = False Then
                GS_ERRMSG("画像読み込み処理", "画像ファイル読み込みエラー")
                画像読み込み処理 = "ERR"
                Exit Function
            End If
            ImageKit1.ScrollBar = True
            ImageKit1.Display(ShowMode)

            ' Shows the size of the loaded file's image in Label_PhotoSize.
            Call GS_画像_サイズ(Label_FileName.Text, Label_PhotoSize)
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " 画像読み込み処理", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            画像読み込み処理 = "ERR"
        End Try
    End Function
    ''' <summary>
    ''' Does nothing when ImageKit1 holds no image. Otherwise it calls GS_画像ファイル保存7 with G_更新後画像,
    ''' then saves through ImageKit1.File using SaveType -1 cast to SaveFileConstants.
    ''' </summary>
    Private Sub 画像保存処理()
        Try
            If ImageKit1.ImageHandle = 0 Then Exit Sub
            SaveType = -1
            If ImageKit1.ImageHandle <> 0 Then
            End If
            Call GS_画像ファイル保存7(G_更新後画像, ImageKit1)

            ImageKit1.File.SaveFile(CType(SaveType, IMAGEKIT7Lib.SaveFileConstants), ImageKit1.ImageHandle)
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " 画像保存処理", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub
    ''' <summary>
    ''' Scans from the device named in Combo1, transferring into memory without compression and with
    ''' the device UI set to close. The scanned image itself is taken over in ImageKit1_AfterScan,
    ''' which receives its handle.
    ''' </summary>
    Private Sub B_スキャナー取込_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles B_スキャナー取込.Click

        Dim X_Status(2) As Long
        Dim Ret As Boolean

        Try
            If Combo1.Text = "" Then Call GS_ERRMSG("B_スキャナー取込_Click", "スキャナーを選択して下さい。") : Exit Sub
            ' Clears the settings left from an earlier scan before the new ones are set.
            ImageKit1.Scan.ClearProperty()
            ImageKit1.Scan.DsName = VB.Trim(Combo1.Text)
            ImageKit1.Scan.TransferMode = IMAGEKIT7Lib.ScanTransferConstants.ikScanMemory
            ImageKit1.Scan.Compression = IMAGEKIT7Lib.ScanCompressionConstants.ikScanNoCompress
            ImageKit1.Scan.UiMode = IMAGEKIT7Lib.ScanUIModeConstants.ikScanUICLOSE
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            Ret = ImageKit1.Scan.ExecVariant(X_Status(0))
            ' A False result returns silently, without any of the messages below.
            If Ret = False Then
                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                Exit Sub
            End If
            ' A ScanCount of 0 means nothing was taken in. An ErrorStatus of 0 is reported as the
            ' user stopping the import. Any other value is reported as a failure, with the code
            ' shown in parentheses.
            If ImageKit1.Scan.ScanCount = 0 Then
                Beep()
                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                If ImageKit1.ErrorStatus = 0 Then
                    Call GS_ERRMSG("B_スキャナー取込_Click", "画像の取込を中止しました。(" & ImageKit1.ErrorStatus & ")")
                Else
                    Call GS_ERRMSG("B_スキャナー取込_Click", "画像の取込に失敗しました。(" & ImageKit1.ErrorStatus & ")")
                End If
                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                Call GS_拡大縮小_RTN_基本サイズ(ImageKit1)
            Else
                ' On success, ImageKit1 is copied into ImageKit2, the same step fm_Edit_Load
                ' performs.
                Call GS_画像コピー_Disp7(ImageKit1, ImageKit2)
            End If
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_スキャナー取込_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub B_ファイル読込_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles B_ファイル読込.Click

        Try
            If GF_画面状況_チェック_２重起動("fm_File") = "ERR" Then Exit Sub
            Call ヘルプ非表示()
            Call GS_画面OPEN(Me, "fm_File")
        Catch ex As Exception
            GS_Cursors_Default()

            MessageBox.Show(ex.Message, Me.Name & " B_ファイル読込_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Takes over a scanned image. The previous image is freed first, then ImageKit1 adopts
    ''' e.dibHandle, is rotated and is shown scaled.
    ''' </summary>
    Private Sub ImageKit1_AfterScan(ByVal sender As Object, ByVal e As AxIMAGEKIT7Lib._IImageKitEvents_AfterScanEvent) Handles ImageKit1.AfterScan
        Dim W_行끝 As Integer
        Try
            If ImageKit1.ImageHandle <> 0 Then ImageKit1.FreeMemory(0)
            ImageKit1.ImageHandle = e.dibHandle
            W_行끝 = ImageKit1.Effect.Rotation(9000, False, False, True, &HFF, &HFF, &HFF, False)
            ' A result of 0 from Rotation leaves without redisplaying the image.
            If W_行끝 = 0 Then Exit Sub
            ImageKit1.Display(IMAGEKIT7Lib.DispModeConstants.ikScale)

        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " ImageKit1_AfterScan", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Sets Scan.DsName to the first entry of the comma-separated DsNameList. For example, "A,B"
    ''' makes InStr return 2, so the name becomes "A".
    ''' </summary>
    Private Sub スキャナー_自動選択()
        Dim W_DevName As String
        Dim currentList As New VB6.FixedLengthString(1024)

        Dim i As Short

        Dim W_Wink As String
        Dim W_ScanList As Object
        Try
            W_ScanList = ImageKit1.Scan.List
            If W_ScanList = False Then Exit Sub
            If Len(currentList.Value) = 0 Then Exit Sub
            currentList.Value = ImageKit1.Scan.DsNameList

            i = InStr(currentList.Value, ",")

            ' InStr returns 0 when there is no comma and 1 when the list starts with one. Both
            ' cases give an empty device name.
            If i <= 1 Then
                W_DevName = ""
            Else
                W_DevName = VB.Left(currentList.Value, i - 1)
                currentList.Value = Mid(currentList.Value, i + 1)
            End If

            W_Wink = W_DevName

            ImageKit1.Scan.DsName = VB.Trim(W_Wink)

        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " スキャナー_自動選択", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' When checked, Grad and ToolTip take the unit held in Coordinate (millimetres since
    ''' fm_Edit_Load). When unchecked, Grad is set to ikNone.
    ''' </summary>
    Private Sub Check4_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Check4.CheckStateChanged
        Try
            If (Check4.CheckState = System.Windows.Forms.CheckState.Checked) Then
                ImageKit1.Grad = Coordinate
                ImageKit1.ToolTip = Coordinate
            Else
                ImageKit1.Grad = IMAGEKIT7Lib.UnitConstants.ikNone
            End If

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " Check4_CheckStateChanged", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' The grid spacing is read from Text3 with CDbl before the grid is turned on. Text that is not
    ''' a number raises an error, which the Catch block shows.
    ''' </summary>
    Private Sub Check5_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Check5.CheckStateChanged
        Try
            If (Check5.CheckState = System.Windows.Forms.CheckState.Checked) Then
                ImageKit1.GridSpace = CDbl(Text3.Text)
                ImageKit1.Grid = Coordinate
            Else
                ImageKit1.Grid = IMAGEKIT7Lib.UnitConstants.ikNone
            End If

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " Check5_CheckStateChanged", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Any change switches to actual-size display and selects Option1_2. It then positions the pan
    ''' window and passes the check state to PanWindow.Show as 0 (unchecked), 1 (checked) or 2
    ''' (indeterminate).
    ''' </summary>
    Private Sub Check6_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Chkパンウインドウ.CheckStateChanged
        Try
            Option1_2.Checked = True
            ShowMode = IMAGEKIT7Lib.DispModeConstants.ikActualSize
            ImageKit1.ScrollBar = True
            ImageKit1.Display(ShowMode)
            Call PanWindow_SET()
            ImageKit1.PanWindow.Show(CUInt(Chkパンウインドウ.CheckState))

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " Check6_CheckStateChanged", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Places the pan window near the form's bottom-right corner. The form edges are converted to
    ''' twips and divided by 15. At 96 DPI, Top 100 and Height 600 give (1500 + 9000) / 15 = 700,
    ''' minus the pan window size and 30.
    ''' </summary>
    Private Sub PanWindow_SET()
        Try
            ImageKit1.PanWindow.Top = (VB6.PixelsToTwipsY(Top) + VB6.PixelsToTwipsY(Height)) / 15 - ImageKit1.PanWindow.Size - 30
            ImageKit1.PanWindow.Left = (VB6.PixelsToTwipsX(Left) + VB6.PixelsToTwipsX(Width)) / 15 - ImageKit1.PanWindow.Size - 15

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " PanWindow_SET", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Hides the edit toolbar and sets G_画像編集 to "END". Closing is done by B_終了_MouseUp, which
    ''' handles the same button.
    ''' </summary>
    Private Sub B_保存_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles B_保存.Click

        Try

            Call GS_ツールバーセット7_Edit(ImageKit1, "非表示")
            G_画像編集 = "END"

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_保存_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Closing here runs fm_Edit_FormClosing, where the user decides whether the edit is written
    ''' back. The converted button, shift and coordinate values are not used.
    ''' </summary>
    Private Sub B_終了_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles B_保存.MouseUp

        Try
            Dim Button As Short = eventArgs.Button \ &H100000
            Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
            Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
            Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
            Call Me.Close()
        Catch ex As Exception

            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_終了_MouseUp", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

End Class
