' Shows an image in the ImageKit1 control, lets the user adjust how it is displayed, and registers
' it with typed-in metadata as a new data-management record. On Load, the scanner interface is
' initialised. The image is then loaded from the file named in G_画像ファイル or copied from
' G_Form_ImageKit, the combo boxes are filled and a sequence number is assigned. Registering runs
' 入力チェック, asks for confirmation, and takes a new ID from GF_データ管理_MaxID. It then saves the image
' as a PNG named after that ID and inserts the record through clsT_データ管理. ShowMode and Coordinate
' are shared by every display handler, and W_画像保存エラー links 画像保存処理 to B_登録_Click. W_登録 decides
' whether closing asks before the image is discarded.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

Public Class fm_Scan_Disp
    Inherits System.Windows.Forms.Form
    Public SaveType As Short
    Public DxfSave As Boolean
    ''' <summary>
    ''' Unit used for the Grad, ToolTip and Grid settings; Load sets it to millimetres and nothing
    ''' here changes it afterwards.
    ''' </summary>
    Private Coordinate As IMAGEKIT7Lib.UnitConstants
    ''' <summary>
    ''' Display mode passed to each ImageKit1.Display call. The radio-button handlers, the zoom
    ''' handler and Check6 change it, so a newly loaded image keeps the mode that was last chosen.
    ''' </summary>
    Private ShowMode As IMAGEKIT7Lib.DispModeConstants
    Private CurrentDir As String
    ''' <summary>
    ''' ID returned by GF_データ管理_MaxID during registration. It becomes the record key, the default
    ''' explanation prefix and the PNG file name.
    ''' </summary>
    Private W_Txtデータ管理ID_Text As Integer
    ''' <summary>
    ''' "OFF" from Load until a registration completes, then "ON". FormClosing asks for confirmation
    ''' only while it is "OFF", so it stays Nothing, and closing asks nothing, if Load throws before
    ''' assigning it.
    ''' </summary>
    Private W_登録 As String
    ''' <summary>
    ''' 画像保存処理 sets this to True when writing the image file fails or throws.
    ''' </summary>
    Private W_画像保存エラー As Boolean


    Private Sub Check4_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Check4.CheckStateChanged
        Try

            ' Any state other than 1 (unchecked or indeterminate) turns the Grad display off.
            If Check4.CheckState = 1 Then
                ImageKit1.Grad = Coordinate
                ImageKit1.ToolTip = Coordinate
            Else
                ImageKit1.Grad = IMAGEKIT7Lib.UnitConstants.ikNone
            End If

        Catch ex As Exception


            GS_Cursors_Default()

            MessageBox.Show(ex.Message, Me.Name & " Check4_CheckStateChanged", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        Finally


        End Try
    End Sub
    Private Sub Check5_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Check5.CheckStateChanged
        Try

            If Check5.CheckState = 1 Then
                ' CDbl throws on non-numeric grid text; the Catch below reports it, and Grid keeps
                ' its previous setting.
                ImageKit1.GridSpace = CDbl(Text3.Text)
                ImageKit1.Grid = Coordinate
            Else
                ImageKit1.Grid = IMAGEKIT7Lib.UnitConstants.ikNone
            End If

        Catch ex As Exception


            GS_Cursors_Default()

            MessageBox.Show(ex.Message, Me.Name & " Check5_CheckStateChanged", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        Finally


        End Try
    End Sub
    Private Sub Check6_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Check6.CheckStateChanged
        Try

            ' Checking Option1_2 also raises Option1_2_CheckedChanged, which sets the same mode.
            ' The explicit assignment and Display below still run if that handler returned early.
            Option1_2.Checked = True
            ShowMode = IMAGEKIT7Lib.DispModeConstants.ikActualSize
            ImageKit1.ScrollBar = True
            ImageKit1.Display(ShowMode)

            PanWindow_SET()
            ' The check state is passed as a Short, so unchecking passes 0 and checking passes 1
            ' to PanWindow.Show.
            ImageKit1.PanWindow.Show(CShort(Check6.CheckState))
        Catch ex As Exception


            GS_Cursors_Default()

            MessageBox.Show(ex.Message, Me.Name & " Check6_CheckStateChanged", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        Finally


        End Try
    End Sub

    Private Sub PanWindow_SET()
        Try
            ' Docks the pan window at the form's bottom-right corner, 15 units in from each edge,
            ' using PanWindow.Size for both width and height. Example: Top 100, Height 600, Size
            ' 200 gives Top = 100 + 600 - 200 - 15 = 485.
            ImageKit1.PanWindow.Top = Me.Top + Me.Height - ImageKit1.PanWindow.Size - 15
            ImageKit1.PanWindow.Left = Me.Left + Me.Width - ImageKit1.PanWindow.Size - 15
        Catch ex As Exception


            GS_Cursors_Default()

            MessageBox.Show(ex.Message, Me.Name & " PanWindow_SET", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        Finally


        End Try
    End Sub

    ''' <summary>
    ''' Loads the file named in G_画像ファイル into ImageKit1. Returns "ERR" when the file check fails, the
    ''' file cannot be loaded as an image, or an exception occurs.
    ''' </summary>
    Private Function 画像読み込み処理() As String
        Dim retBool As Boolean
        Dim rStr As String

        Try

            '⑥读视图片
            If ImageKit1.ImageHandle Then
                ' Frees the old image and zeroes the handle before loading. If the new load fails,
                ' no handle to the freed image is left behind.
                ImageKit1.FreeMemory(IMAGEKIT7Lib.AllPagesConstants.ikCurrentPage)
                ImageKit1.ImageHandle = 0
            End If
            Label_FileName.Text = G_画像ファイル
            ' Label_FileName is set first, so it shows the requested name even when the file check
            ' fails.
            If GF_ファイル_チェック7(Label_FileName.Text) = "ERR" Then
                画像読み込み処理 = "ERR"
                Exit Try
            Else
                画像読み込み処理 = "OK"
            End If
            With ImageKit1.File
                .FileName = Label_FileName.Text
                .LoadFile(IMAGEKIT7Lib.LoadFileConstants.ikLoad)
            End With
            ' Failure is judged by GetImageType after LoadFile, not by a return value from
            ' LoadFile.
            retBool = ImageKit1.GetImageType()
            If retBool = False Then
                GS_ERRMSG("画像読み込み処理", "画像ファイル読み込みエラー")
                画像読み込み処理 = "ERR"
                Exit Try
            End If
            ' Scroll bars are enabled so an image larger than the control can still be reached in
            ' actual-size mode.
            ImageKit1.ScrollBar = True
            ImageKit1.Display(ShowMode)

        Catch ex As Exception


            GS_Cursors_Default()

            MessageBox.Show(ex.Message, Me.Name & " 画像読み込み処理", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            画像読み込み処理 = "ERR"
        Finally


        End Try
    End Function

    Private Sub B_終了_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles B_終了.Click
        Try

            Me.Close()

        Catch ex As Exception


            GS_Cursors_Default()

            MessageBox.Show(ex.Message, Me.Name & " B_終了_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        Finally


        End Try
    End Sub

    Private Sub fm_Scan_Disp_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim wvYesNo As Object
        Dim wvMsg As Object
        Dim wvMsgStyle As Object

        Try
            ' W_登録 is "ON" only after B_登録_Click has inserted the record. That click then closes
            ' the form without this prompt.
            If W_登録 = "OFF" Then
                wvMsg = "取り込んだ画像を破棄してもよろしいですか？"
                ' Makes "No" the default button, so pressing Enter keeps the form open and the
                ' image kept.
                wvMsgStyle = vbYesNo + vbDefaultButton2
                wvYesNo = MsgBox(wvMsg, wvMsgStyle)

                If wvYesNo = vbYes Then
                    e.Cancel = False
                Else
                    e.Cancel = True
                End If
            End If

        Catch ex As Exception


            GS_Cursors_Default()

            MessageBox.Show(ex.Message, Me.Name & " fm_Scan_Disp_FormClosing", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        Finally


        End Try
    End Sub

    Private Sub fm_Scan_Disp_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim RetBool7M As Boolean

        Try

            ' Registers the form's window handle with the scanner interface; FormClosed calls
            ' Scan.Terminate to end it. The returned flag is not checked.
            RetBool7M = ImageKit1.Scan.Initialize(Me.Handle.ToInt32, 1, 0, _
                                                  "ImageKit7 Sample", "Lorrotra", _
                                                  "ImageKit", "ImageKit7")

            ImageKit1.ImageHandle = 0
            Coordinate = IMAGEKIT7Lib.UnitConstants.ikmm
            ShowMode = IMAGEKIT7Lib.DispModeConstants.ikScale
            Option1_0.Checked = True
            ImageKit1.BorderVisible = True

            ImageKit1.Appearance = IMAGEKIT7Lib.AppearanceConstants.ikLowered
            ImageKit1.PanWindow.CloseBox = True

            ImageKit1.PanWindow.Caption = "Pan Windows"
            'No.89 ImageKit V7ActivateX Ver.7.11への移行に伴う変更
            If G_画像ファイル > " " Then
                画像読み込み処理()
            Else
                GS_画像コピー_メイン(G_Form_ImageKit, ImageKit1)
            End If
            GS_データ種類_コンボボックス(Cmpデータ種類)
            GS_分類名_コンボボックス(Cmb分類名01, Cmb分類名02, Cmb分類名03, Cmb分類名04, Cmb分類名05)

            クリアー処理()

            ' G_画面追番 is global, so each time this form opens, the number continues from the last
            ' one.
            G_画面追番 = G_画面追番 + 1
            Txt追番.Text = G_画面追番
            W_登録 = "OFF"


            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

        Catch ex As Exception


            GS_Cursors_Default()

            MessageBox.Show(ex.Message, Me.Name & " fm_Scan_Disp_Load", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        Finally


        End Try
    End Sub

    Private Sub fm_Scan_Disp_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
        Try

        Catch ex As Exception


            GS_Cursors_Default()

            MessageBox.Show(ex.Message, Me.Name & " fm_Scan_Disp_Resize", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        Finally


        End Try
    End Sub

    Private Sub fm_Scan_Disp_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dim ICloseVal As Short

        Try

            ' Scanning is terminated before the image memory is freed; each step runs once per
            ' form instance.
            ICloseVal = ImageKit1.Scan.Terminate()
            ImageKit_FreeMemory()

        Catch ex As Exception


            GS_Cursors_Default()

            MessageBox.Show(ex.Message, Me.Name & " fm_Scan_Disp_FormClosed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        Finally


        End Try
    End Sub
    Private Sub ImageKit_FreeMemory()
        Try


            If ImageKit1.ImageHandle Then
                ImageKit1.FreeMemory(IMAGEKIT7Lib.AllPagesConstants.ikCurrentPage)
            End If

        Catch ex As Exception


            GS_Cursors_Default()

            MessageBox.Show(ex.Message, Me.Name & " ImageKit_FreeMemory", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        Finally


        End Try
    End Sub
    Private Sub ImageKit1_GetDragDropFileName(ByVal sender As Object, ByVal e As AxIMAGEKIT7Lib._IImageKitEvents_GetDragDropFileNameEvent) Handles ImageKit1.GetDragDropFileName
        Dim RetBool As Boolean

        Try


            ' Same free-then-load sequence as 画像読み込み処理, but it reads the dropped page e.page. It
            ' does not update Label_FileName or the scroll-bar setting.
            If ImageKit1.ImageHandle Then
                ImageKit1.FreeMemory(IMAGEKIT7Lib.AllPagesConstants.ikCurrentPage)
                ImageKit1.ImageHandle = 0
            End If

            With ImageKit1.File
                .FileName = e.fileName
                .LoadPage = e.page
                .LoadFile(IMAGEKIT7Lib.LoadFileConstants.ikLoad)
            End With

            RetBool = ImageKit1.GetImageType()

            If RetBool = False Then
                GS_ERRMSG("ImageKit1_GetDragDropFileName", "画像ファイル読み込みエラー")
                Exit Try
            End If

            ImageKit1.Display(ShowMode)

        Catch ex As Exception


            GS_Cursors_Default()

            MessageBox.Show(ex.Message, Me.Name & " ImageKit1_GetDragDropFileName", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        Finally


        End Try
    End Sub

    Private Sub ImageKit1_SelEditFunc(ByVal eventSender As System.Object, ByVal eventArgs As AxIMAGEKIT7Lib._IImageKitEvents_SelEditFuncEvent) Handles ImageKit1.SelEditFunc
        Try


            ' Choosing the zoom tool moves the display to actual size and checks the matching
            ' radio button, so the buttons match the mode.
            If eventArgs.selFunction = IMAGEKIT7Lib.SelEditFuncConstants.ikZoom Then
                'No.49 'Zoom機能で表示のラジオボタンクリックからZoom機能で表示中にでOption1のIndex0 を設定に変更対応
                Option1_2.Checked = True
                ShowMode = IMAGEKIT7Lib.DispModeConstants.ikActualSize
                ImageKit1.Display(ShowMode)
            End If

        Catch ex As Exception


            GS_Cursors_Default()

            MessageBox.Show(ex.Message, Me.Name & " ImageKit1_SelEditFunc", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        Finally


        End Try
    End Sub

    Private Sub ImageKit1_Progress(ByVal sender As System.Object, ByVal e As AxIMAGEKIT7Lib._IImageKitEvents_ProgressEvent) Handles ImageKit1.Progress
        Try

        Catch ex As Exception


            GS_Cursors_Default()

            MessageBox.Show(ex.Message, Me.Name & " ImageKit1_Progress", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        Finally


        End Try
    End Sub

    Private Sub Option1_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option1_0.CheckedChanged
        Dim Index As Integer
        Try


            ' eventSender is typed Object, and Option Strict Off lets Checked be read late-bound.
            ' Only the button that has just become checked goes on to set the mode.
            If eventSender.Checked Then
                Index = 0
                ' Select Case True takes the first checked button. Only Option1_0 and Option1_2
                ' are tested, so Index is 0 or 2 here.
                Select Case True
                    Case Option1_0.Checked ' Scale
                        Index = 0 ' Scale
                    Case Option1_2.Checked ' ActualSize
                        Index = 2 ' ActualSize
                End Select

                If Index = 0 Then ShowMode = IMAGEKIT7Lib.DispModeConstants.ikScale
                If Index = 1 Then ShowMode = IMAGEKIT7Lib.DispModeConstants.ikStretch
                If Index = 2 Then ShowMode = IMAGEKIT7Lib.DispModeConstants.ikActualSize
                ImageKit1.Display(ShowMode)

            End If

        Catch ex As Exception

            GS_Cursors_Default()

            MessageBox.Show(ex.Message, Me.Name & " Option1_0_CheckedChanged", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        Finally


        End Try
    End Sub

    Private Sub Option1_2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option1_2.CheckedChanged
        Dim Index As Integer
        Try

            ' Same logic as Option1_0_CheckedChanged. Here Index has no explicit reset and starts
            ' at 0 from its declaration.
            If eventSender.Checked Then
                Select Case True
                    Case Option1_0.Checked ' Scale
                        Index = 0 ' Scale
                    Case Option1_2.Checked ' ActualSize
                        Index = 2 ' ActualSize
                End Select

                If Index = 0 Then ShowMode = IMAGEKIT7Lib.DispModeConstants.ikScale
                If Index = 1 Then ShowMode = IMAGEKIT7Lib.DispModeConstants.ikStretch
                If Index = 2 Then ShowMode = IMAGEKIT7Lib.DispModeConstants.ikActualSize
                ImageKit1.Display(ShowMode)

            End If

        Catch ex As Exception


            GS_Cursors_Default()

            MessageBox.Show(ex.Message, Me.Name & " Option1_2_CheckedChanged", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        Finally


        End Try
    End Sub

    Private Sub Text3_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Text3.KeyUp
        Dim KeyCode As Short
        Dim ShiftKey As Short
        Try


            KeyCode = eventArgs.KeyCode
            ' KeyData carries the modifier flags in bits above 16, so integer division by &H10000
            ' moves them into the low bits.
            ShiftKey = eventArgs.KeyData \ &H10000

            ' An emptied box is reset to 1 before CDbl runs, so clearing the field gives a grid
            ' spacing of 1 instead of an exception.
            If Text3.Text = "" Then
                Text3.Text = 1
            End If

            'No.49 グリッドの表示チェックボックスをオンにしないとグリッドの幅に表示されるミス修正
            If Check5.CheckState = 1 Then
                ImageKit1.GridSpace = CDbl(Text3.Text)
                ImageKit1.Grid = Coordinate
            Else
                ImageKit1.Grid = IMAGEKIT7Lib.UnitConstants.ikNone
            End If


        Catch ex As Exception


            GS_Cursors_Default()

            MessageBox.Show(ex.Message, Me.Name & " Text3_KeyUp", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        Finally


        End Try
    End Sub

    Private Sub B_説明_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_説明.Click
        GS_説明画面起動(Me, B_説明)
    End Sub


    Private Sub B_クリアー内容_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_クリアー内容.Click
        Try

            クリアー処理()

        Catch ex As Exception


            GS_Cursors_Default()

            MessageBox.Show(ex.Message, Me.Name & " B_クリアー内容_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        Finally


        End Try
    End Sub

    Private Sub クリアー処理()

        Try

            ' Each field whose Chk box is checked keeps its value between registrations. 説明 and
            ' 保管場所 are always cleared.
            Txtデータ管理ID.Text = 0
            'データ種類
            If Chkデータ種類.Checked = True Then
            Else : Cmpデータ種類.Text = ""
            End If
            '説明項目(説明は必須項目の為、チェックは無し)
            Txt説明.Text = ""
            '備考
            If Chk備考.Checked = True Then
            Else : Txt備考.Text = ""
            End If
            '保管場所
            Txt保管場所.Text = ""
            '分類名01/02/03/04/05
            If Chk分類01.Checked = True Then
            Else : Cmb分類名01.Text = ""
            End If
            If Chk分類02.Checked = True Then
            Else : Cmb分類名02.Text = ""
            End If
            If Chk分類03.Checked = True Then
            Else : Cmb分類名03.Text = ""
            End If
            If Chk分類04.Checked = True Then
            Else : Cmb分類名04.Text = ""
            End If
            If Chk分類05.Checked = True Then
            Else : Cmb分類名05.Text = ""
            End If
            'スキャナー取り込み区分
            Chkスキャナー取り込み区分.Checked = False
            '追番
            Txt追番.Text = 0
            'コンボボックス 
            GS_データ種類_コンボボックス(Cmpデータ種類)
            ' The combo lists are rebuilt, while Text values kept above by checked Chk boxes are
            ' left alone.
            GS_分類名_コンボボックス(Cmb分類名01, Cmb分類名02, Cmb分類名03, Cmb分類名04, Cmb分類名05)

        Catch ex As Exception


            GS_Cursors_Default()

            MessageBox.Show(ex.Message, Me.Name & " クリアー処理", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        Finally


        End Try
    End Sub
    Private Sub B_登録_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_登録.Click
        Dim wvYesNo As Object
        Dim wvMsg As Object
        Dim wvMsgStyle As Object

        Try

            ' Nothing happens unless validation passes and the user answers Yes. "No" is the
            ' default button.
            If 入力チェック() = "OK" Then
                wvMsg = "説明=「" & Txt説明.Text & "」を新規登録してもよろしいですか？"
                wvMsgStyle = vbYesNo + vbDefaultButton2
                wvYesNo = MsgBox(wvMsg, wvMsgStyle)
                If wvYesNo <> vbYes Then Exit Sub
                '           スキャナー取り込み後画像保存

                'Max_ID取得   2011.10.11 追加

                W_Txtデータ管理ID_Text = GF_データ管理_MaxID()
                'クラス定義
                Dim clsDate As New clsT_データ管理(W_Txtデータ管理ID_Text)


                'データーセット
                '****************************************************************************
                'データ種類ID
                clsDate.pintデータ種類ID = GF_データ種類ID_設定(Cmpデータ種類.Text)  'No3追加
                '分類IDセット
                clsDate.pint分類ID01 = GF_分類ID_設定(Cmb分類名01.Text) '#No3追加 2012.03.08
                clsDate.pint分類ID02 = GF_分類ID_設定(Cmb分類名02.Text) '#No3追加 2012.03.08
                clsDate.pint分類ID03 = GF_分類ID_設定(Cmb分類名03.Text) '#No3追加 2012.03.08
                clsDate.pint分類ID04 = GF_分類ID_設定(Cmb分類名04.Text) '#No3追加 2012.03.08
                clsDate.pint分類ID05 = GF_分類ID_設定(Cmb分類名05.Text) '#No3追加 2012.03.08
                '説明
                If Txt説明.Text < " " Then
                    ' An explanation that compares below a single space is replaced with the ID,
                    ' converted by GF_数字_String変換 with argument 6, then "_" and the converted
                    ' current time.
                    Txt説明.Text = GF_数字_String変換(W_Txtデータ管理ID_Text, 6) & "_" & GF_日付_変換(Now)

                End If
                clsDate.pstr説明 = Txt説明.Text
                '保管場所
                Txt保管場所.Text = GF_PHOTOフォルダ() & "\" & GF_数字_String変換(W_Txtデータ管理ID_Text, 6) & ".png"
                clsDate.pstr保管場所 = Txt保管場所.Text

                '備考
                clsDate.pstr備考 = Txt備考.Text

                '追番
                clsDate.pint追番 = CInt(Txt追番.Text)

                'スキャナー取り込み区分
                clsDate.pblnスキャナー取り込み区分 = Chkスキャナー取り込み区分.Checked

                ''保管フォルダ
                clsDate.pstr保管フォルダ = GF_フォルダ_抽出(Txt保管場所.Text)

                '画像ファイルの保存
                画像保存処理(Txt保管場所.Text)
                ' The image is saved before the insert. If the save fails, no record is written,
                ' the fields stay as entered, and W_登録 stays "OFF".
                If W_画像保存エラー Then Exit Sub

                'インサート処理（数字項目10/文字項目10はセットしない）
                clsDate.pint数字項目10 = 0 '初期値をセット
                clsDate.pstr文字項目10 = "" '初期値をセット

                ' クリアー処理, setting W_登録 and Close all run after this whether the insert returns
                ' True or False.
                If clsDate.insertデータ管理 Then
                    GS_MSG("新規登録しました。")
                End If

                クリアー処理()

                W_登録 = "ON"

                ' W_登録 is set to "ON" first, so FormClosing does not ask about discarding the
                ' image.
                Me.Close()
            End If
        Catch ex As Exception


            GS_Cursors_Default()

            MessageBox.Show(ex.Message, Me.Name & " B_登録_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        Finally


        End Try
    End Sub
    Private Sub 画像保存処理(ByVal L_更新後画像 As String)


        Try

            ' The flag is reset on every call, so an earlier failure does not block a later
            ' registration.
            W_画像保存エラー = False
            ' With no image loaded, the method returns with the flag False, and B_登録_Click goes on
            ' to insert a record without writing a file.
            If ImageKit1.ImageHandle = 0 Then Exit Try
            If ImageKit1.ImageHandle Then
            End If

            GS_画像ファイル保存7(L_更新後画像, ImageKit1)
            ' SaveFile receives the value -1 cast to SaveFileConstants together with the current
            ' handle. ErrorStatus is added to the message to identify the failure.
            If Not ImageKit1.File.SaveFile(CType(-1, IMAGEKIT7Lib.SaveFileConstants), ImageKit1.ImageHandle) Then
                GS_ERRMSG("画像保存処理", "画像ファイルの保存に失敗しました。(" & ImageKit1.ErrorStatus & ")")
                W_画像保存エラー = True
            End If

        Catch ex As Exception


            GS_Cursors_Default()

            MessageBox.Show(ex.Message, Me.Name & " 画像保存処理", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            W_画像保存エラー = True

        Finally

        End Try

    End Sub


    Private Function 入力チェック() As String
        Dim W_分類コード As String
        Dim W_分類_分 As String
        Dim W_分類_小 As String
        Dim W_分類_中 As String
        Dim W_分類_寸 As String
        Dim W_分類_極 As String
        Try
            'OK-正常 ERR-エラー
            入力チェック = "OK"

            '追番
            If GF_Object_数字項目コード_チェック("Data", Txt追番, "追番", 0) = True Then
                GS_ERRMSG("入力チェック", "追番が数字以外が入力されています。")
                入力チェック = "ERR"
                Exit Try
            End If

            '1000以上は入力出来ない
            If CDbl(Txt追番.Text) > 999 Then
                GS_ERRMSG("入力チェック", "追番は1000以上は入力出来ません。")
                入力チェック = "ERR"
                Exit Try
            End If

            'データ種類
            If IsDBNull(Cmpデータ種類.Text) = True Or Cmpデータ種類.Text = "" Then
                GS_ERRMSG("入力チェック", "データ種類が入力されていません。")
                入力チェック = "ERR"
                Exit Try
            End If

            '分類項目チェック
            W_分類_分 = "-"
            W_分類_小 = "-"
            W_分類_中 = "-"
            W_分類_寸 = "-"
            W_分類_極 = "-"

            If IsDBNull(Cmb分類名01.Text) = True Or Cmb分類名01.Text = "" Then
                '分類名01が未入力の場合は次の「分類名02」のチェックへ
            Else : W_分類_分 = "Y"
            End If
            If IsDBNull(Cmb分類名02.Text) = True Or Cmb分類名02.Text = "" Then
            Else : W_分類_小 = "Y"
            End If
            If IsDBNull(Cmb分類名03.Text) = True Or Cmb分類名03.Text = "" Then
            Else : W_分類_中 = "Y"
            End If
            If IsDBNull(Cmb分類名04.Text) = True Or Cmb分類名04.Text = "" Then
            Else : W_分類_寸 = "Y"
            End If
            If IsDBNull(Cmb分類名05.Text) = True Or Cmb分類名05.Text = "" Then
            Else : W_分類_極 = "Y"
            End If

            W_分類コード = W_分類_分 & W_分類_小 & W_分類_中 & W_分類_寸 & W_分類_極

            ' Classifications must be filled from 01 onward with no gaps. Example: 01 and 03
            ' filled with 02 empty gives "Y-Y--", which reaches Case Else. "YY---" and "-----"
            ' both pass.
            Select Case True

                Case W_分類コード = "-----"
                Case W_分類コード = "Y----"

                Case W_分類コード = "YY---"

                Case W_分類コード = "YYY--"

                Case W_分類コード = "YYYY-"

                Case W_分類コード = "YYYYY"

                Case Else
                    GS_ERRMSG("入力チェック", "中間の分類が入力されていません。")
                    入力チェック = "ERR"
                    Exit Try
            End Select


        Catch ex As Exception

            入力チェック = "ERR"

            GS_Cursors_Default()

            MessageBox.Show(ex.Message, Me.Name & " 入力チェック", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        Finally


        End Try
    End Function

End Class
