' Shows an image in the ImageKit1 control and lets the user switch between scaled and actual-size
' display, overlay a ruler and a grid in the unit held in Coordinate, open a pan window, zoom a
' selected range, or drop a new file onto the control. ShowMode is the state shared by every
' redraw: each handler that changes the mode stores it and then passes it to ImageKit1.Display, so
' a dropped file keeps the current mode. Load initializes the scanner, sets millimetres and scaled
' mode, and then calls GS_画像コピー_メイン with G_Form_ImageKit and ImageKit1; closing terminates the
' scanner and then frees the image handle. An operation guide runs alongside: 操作順表示処理 resets
' colours and clears the ten help labels through ヘルプ非表示, which also zeroes WK_TimeCount, and
' Timer1_Tick then counts up in steps of 100, revealing labels one by one until G_Time is passed.
' ポップアップヘルプ表示 fills one label through ヘルプ表示 and places it beside a control through ヘルプ位置, which
' keeps it inside the form.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports IMAGEKIT7Lib
Public Class fm_Disp

    ' *--------------------------------------------------------------------------------------------------------*
    ' *   機能      : 画像ファイルをモデルのサイズで表示し、画像と重ね、拡大して見る。
    ' *   機能      : 上から薄く透けて見える
    ' *   特殊部分　: 画像表示(ImageKit)のままの部分が有る。
    ' *--------------------------------------------------------------------------------------------------------*
    Public SaveType As Short
    Public DxfSave As Boolean
    ''' <summary>
    ''' Unit for both the ruler and the grid; set to millimetres on load and handed to
    ''' ImageKit1.Grad, ToolTip and Grid whenever those are switched on.
    ''' </summary>
    Private Coordinate As UnitConstants
    ''' <summary>
    ''' Current display mode; every ImageKit1.Display call in this form passes it, so handlers
    ''' update it before redrawing.
    ''' </summary>
    Private ShowMode As DispModeConstants
    Private CurrentDir As String
    ''' <summary>
    ''' Elapsed count for the help-label sequence: ヘルプ非表示 resets it to 0, and Timer1_Tick adds 100
    ''' per tick and compares it against the reveal thresholds and G_Time.
    ''' </summary>
    Private WK_TimeCount As Long

    Private Sub Check4_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Check4.CheckStateChanged
        Try
            ' CheckState 1 is Checked: the ruler and its tooltip use the current unit, and any
            ' other state removes the ruler by setting ikNone.
            If Check4.CheckState = 1 Then
                '定規aとする
                ImageKit1.Grad = Coordinate
                ImageKit1.ToolTip = Coordinate
            Else
                ImageKit1.Grad = UnitConstants.ikNone
            End If
        Catch exc As System.Exception
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            System.Windows.Forms.MessageBox.Show(exc.Message, Me.Name & " Check4_CheckStateChanged", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub Check5_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Check5.CheckStateChanged
        Try
            ' The spacing from Text3 is assigned before Grid is switched on, so the grid is drawn
            ' at the current spacing; Text3.Text is converted at run time, and text that will not
            ' convert ends in the Catch below with a message box.
            If Check5.CheckState = 1 Then
                '表示グリッドaとする
                ImageKit1.GridSpace = Text3.Text
                ImageKit1.Grid = Coordinate
            Else
                ImageKit1.Grid = UnitConstants.ikNone
            End If
        Catch exc As System.Exception
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            System.Windows.Forms.MessageBox.Show(exc.Message, Me.Name & " Check5_CheckStateChanged", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Turning the pan window on or off always switches to actual size first. Setting
    ''' Option1_2.Checked raises Option1_2_CheckedChanged only if the button was not already
    ''' checked, so the next lines set ikActualSize and redraw directly to get the same mode in
    ''' either case.
    ''' </summary>
    Private Sub Check6_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Chkパンウインドウ.CheckStateChanged
        Try
            Option1_2.Checked = True
            ShowMode = DispModeConstants.ikActualSize
            ImageKit1.ScrollBar = True
            ImageKit1.Display((ShowMode))

            PanWindow_SET()
            ' The check box state is passed straight to Show, so the same call serves both
            ' checking and unchecking the box; the window is repositioned first in either case.
            ImageKit1.PanWindow.Show(Chkパンウインドウ.CheckState)
        Catch exc As System.Exception
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            System.Windows.Forms.MessageBox.Show(exc.Message, Me.Name & " Check6_CheckStateChanged", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Puts the pan window in the bottom-right corner of the form, inset by 15 beyond its Size.
    ''' Example: form Top 100, Height 600 and a pan window Size of 150 give Top = 100 + 600 - 150 -
    ''' 15 = 535; Left is worked out the same way from Left and Width.
    ''' </summary>
    Private Sub PanWindow_SET()
        Try
            ImageKit1.PanWindow.Top = Me.Top + Me.Height - ImageKit1.PanWindow.Size - 15
            ImageKit1.PanWindow.Left = Me.Left + Me.Width - ImageKit1.PanWindow.Size - 15
        Catch exc As System.Exception
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            System.Windows.Forms.MessageBox.Show(exc.Message, Me.Name & " PanWindow_SET", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub B_終了_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles B_終了.Click
        Try
            Me.Close()
        Catch exc As Exception
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            System.Windows.Forms.MessageBox.Show(exc.Message, Me.Name & " B_終了_Click", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' The scanner set up in fm_Disp_Load is terminated before the image handle is released; the
    ''' return value is stored but not checked.
    ''' </summary>
    Private Sub fm_Disp_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            Dim ret As Integer
            ret = ImageKit1.Scan.Terminate

            ImageKit_FreeMemory()
        Catch exc As Exception
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            System.Windows.Forms.MessageBox.Show(exc.Message, Me.Name & " fm_Disp_FormClosing", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Checking Option1_0 can raise Option1_0_CheckedChanged, which sets ikScale and redraws;
    ''' ShowMode is also assigned directly because that event does not fire if the button is already
    ''' checked.
    ''' </summary>
    Private Sub fm_Disp_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Try
            Dim ret As Boolean
            ' Scan.Initialize is given this form's window handle; the result is stored in ret but
            ' not examined, and Scan.Terminate in fm_Disp_FormClosing pairs with it.
            ret = ImageKit1.Scan.Initialize(Me.Handle.ToInt32, 1, 0, "ImageKit7 Sample", "ExampleMaker", "ImageKit", "ImageKit7")
            ' Starting from handle 0 means ImageKit_FreeMemory and the drop handler treat the
            ' control as holding no image until one is loaded.
            ImageKit1.ImageHandle = 0


            Coordinate = UnitConstants.ikmm
            ShowMode = DispModeConstants.ikScale
            Option1_0.Checked = True
            ImageKit1.BorderVisible = True
            ImageKit1.Appearance = AppearanceConstants.ikLowered
            ImageKit1.PanWindow.CloseBox = True
            ImageKit1.PanWindow.Caption = "Pan Windows"
            ImageKit1.ScrollBar = True


            ' GS_画像コピー_メイン is called with G_Form_ImageKit and ImageKit1 only after the border,
            ' appearance, pan window and scroll bar settings above are in place.
            GS_画像コピー_メイン(G_Form_ImageKit, ImageKit1)
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        Catch exc As System.Exception
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            System.Windows.Forms.MessageBox.Show(exc.Message, Me.Name & " fm_Disp_Load", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub fm_Disp_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Try
            '************************
            '   操作順表示処理
            '************************
            Call 操作順表示処理(True, "")
        Catch exc As Exception
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            System.Windows.Forms.MessageBox.Show(exc.Message, Me.Name & " fm_Disp_Shown", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Keeps ImageKit1 filling the form with margins of 50 below and 30 to the right. Example: form
    ''' Height 600 and ImageKit1.Top 40 give Height = 600 - 40 - 50 = 510. 操作順表示処理 then resets the
    ''' help labels and highlighting, as on Shown.
    ''' </summary>
    Private Sub fm_Disp_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
        Try
            ImageKit1.Height = Me.Height - ImageKit1.Top - 50
            ImageKit1.Width = Me.Width - ImageKit1.Left - 30
            '************************
            '   操作順表示処理
            '************************
            Call 操作順表示処理(True, "")
        Catch exc As System.Exception
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            System.Windows.Forms.MessageBox.Show(exc.Message, Me.Name & " fm_Disp_Resize", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' GS_画面CLOSE receives this form after it has closed, following the scanner and image cleanup
    ''' done in fm_Disp_FormClosing.
    ''' </summary>
    Private Sub fm_Disp_FormClosed(ByVal eventSender As Object, ByVal eventArgs As FormClosedEventArgs) Handles Me.FormClosed
        Try
            '************************
            '   画面変数の開放処理
            '************************
            GS_画面CLOSE(Me)

        Catch exc As Exception
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            System.Windows.Forms.MessageBox.Show(exc.Message, Me.Name & " fm_Disp_FormClosed", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Replaces the displayed image with a file dropped on the control. Any existing image is
    ''' released and the handle reset to 0 first, so the old image's memory is freed before the new
    ''' file is loaded.
    ''' </summary>
    Private Sub ImageKit1_GetDragDropFileName(ByVal sender As Object, ByVal e As AxIMAGEKIT7Lib._IImageKitEvents_GetDragDropFileNameEvent) Handles ImageKit1.GetDragDropFileName
        Try
            Dim rtn As Boolean
            If ImageKit1.ImageHandle <> 0 Then
                ImageKit1.FreeMemory(0)
                ImageKit1.ImageHandle = 0
            End If
            ImageKit1.File.FileName = e.fileName
            ' LoadPage takes the page number reported by the drop event, selecting which page of a
            ' multi-page file is loaded.
            ImageKit1.File.LoadPage = e.page
            ImageKit1.File.LoadFile(LoadFileConstants.ikLoad)
            rtn = ImageKit1.GetImageType()
            ' If GetImageType reports False, an error message is shown and the method returns
            ' without calling Display; the previous image was already released above, so it is not
            ' restored.
            If rtn = False Then
                GS_ERRMSG("ImageKit1_GetDragDropFileName", "画像ファイル読み込みエラー")
                Exit Sub
            End If
            ' The new image is drawn in the current ShowMode, so the user's scale or actual-size
            ' choice carries over.
            ImageKit1.Display(ShowMode)

        Catch exc As System.Exception
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            System.Windows.Forms.MessageBox.Show(exc.Message, Me.Name & " ImageKit1_GetDragDropFileName", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try

    End Sub
    ''' <summary>
    ''' After a range is selected with the zoom function, the view switches to actual size and the
    ''' radio buttons are updated to match. As in Check6_CheckStateChanged, ShowMode is set directly
    ''' because Option1_2 may already be checked and then raises no event.
    ''' </summary>
    Private Sub ImageKit1_SelEditFunc(ByVal eventSender As System.Object, ByVal eventArgs As AxIMAGEKIT7Lib._IImageKitEvents_SelEditFuncEvent) Handles ImageKit1.SelEditFunc
        Try


            '範囲選択後 m_CurFuncがZOOMの場合　拡大して表示します
            If eventArgs.selFunction = SelEditFuncConstants.ikZoom Then
                Option1_2.Checked = True
                ShowMode = DispModeConstants.ikActualSize
                ImageKit1.Display((ShowMode))
            End If
        Catch exc As System.Exception
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            System.Windows.Forms.MessageBox.Show(exc.Message, Me.Name & " ImageKit1_SelEditFunc", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Progress events are received, but the body does no work with them.
    ''' </summary>
    Private Sub ImageKit1_Progress(ByVal sender As System.Object, ByVal e As AxIMAGEKIT7Lib._IImageKitEvents_ProgressEvent) Handles ImageKit1.Progress
        Try
        Catch exc As System.Exception
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            System.Windows.Forms.MessageBox.Show(exc.Message, Me.Name & " ImageKit1_Progress", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Unchecking a radio button also raises its CheckedChanged, so eventSender.Checked, resolved
    ''' late-bound under Option Strict Off, lets only the button that became checked redraw.
    ''' </summary>
    Private Sub Option1_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option1_0.CheckedChanged
        Try
            Dim Index As Integer
            If eventSender.Checked Then

                Index = 0

                ' Select Case True runs the first case whose condition is True, so Index becomes 0
                ' for Option1_0 and 2 for Option1_2. Index 0 maps to ikScale and 2 maps to
                ' ikActualSize, and the new mode is drawn at once.
                Select Case True
                    Case Option1_0.Checked
                        Index = 0
                    Case Option1_2.Checked
                        Index = 2
                End Select
                If Index = 0 Then
                    ShowMode = DispModeConstants.ikScale
                End If
                If Index = 1 Then
                    ShowMode = DispModeConstants.ikStretch
                End If
                If Index = 2 Then
                    ShowMode = DispModeConstants.ikActualSize
                End If
                ImageKit1.Display((ShowMode))
            End If
        Catch exc As System.Exception
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            System.Windows.Forms.MessageBox.Show(exc.Message, Me.Name & " Option1_0_CheckedChanged", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try
    End Sub



    ''' <summary>
    ''' Same logic as Option1_0_CheckedChanged, so a change to the mode mapping must be made in
    ''' both. Index is not set before the Select here; an Integer local starts at 0, which maps to
    ''' ikScale if neither button is checked.
    ''' </summary>
    Private Sub Option1_2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option1_2.CheckedChanged
        Try
            Dim Index As Integer

            If eventSender.Checked Then

                Select Case True
                    Case Option1_0.Checked
                        Index = 0
                    Case Option1_2.Checked
                        Index = 2
                End Select
                If Index = 0 Then
                    ShowMode = DispModeConstants.ikScale
                End If
                If Index = 1 Then
                    ShowMode = DispModeConstants.ikStretch
                End If
                If Index = 2 Then
                    ShowMode = DispModeConstants.ikActualSize
                End If
                ImageKit1.Display((ShowMode))
            End If
        Catch exc As System.Exception
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            System.Windows.Forms.MessageBox.Show(exc.Message, Me.Name & " Option1_2_CheckedChanged", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Re-applies the grid on every key release so the spacing follows the text as it is typed. An
    ''' emptied box is set to 1 first, so GridSpace always receives a value, and the grid is
    ''' switched off instead whenever Check5 is not checked.
    ''' </summary>
    Private Sub Text3_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Text3.KeyUp
        Try
            Dim KeyCode As Short = eventArgs.KeyCode
            Dim Shift As Short = eventArgs.KeyData \ &H10000
            If Text3.Text = "" Then Text3.Text = 1
            If Check5.CheckState = 1 Then
                '表示グリッドaとする
                ImageKit1.GridSpace = Text3.Text
                ImageKit1.Grid = Coordinate
            Else
                ImageKit1.Grid = UnitConstants.ikNone
            End If
        Catch exc As System.Exception
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            System.Windows.Forms.MessageBox.Show(exc.Message, Me.Name & " Text3_KeyUp", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' GS_説明画面起動 receives this form and the button that was clicked.
    ''' </summary>
    Private Sub B_説明_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_説明.Click
        '************************
        '   説明画面処理
        '************************
        GS_説明画面起動(Me, B_説明)

    End Sub

    ''' <summary>
    ''' Releases the image only when a handle is held and then sets the handle to 0, so calling it a
    ''' second time does nothing.
    ''' </summary>
    Private Sub ImageKit_FreeMemory()

        Try
            If ImageKit1.ImageHandle <> 0 Then
                ImageKit1.FreeMemory(0)
                ImageKit1.ImageHandle = 0
            End If
        Catch exc As Exception
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            System.Windows.Forms.MessageBox.Show(exc.Message, Me.Name & " ImageKit_FreeMemory", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try
    End Sub

    '************************************************************************************************
    '*    プロシージャ名 　: 操作順表示処理
    '*    処理内容　   　　: 操作順を上から順に色を変えながら表示する処理
    '*    機能      　　　　:
    '*    戻り値    　　　　: -
    '*    備考      　　　　: -
    '*    機能      　　　　: -
    '*    機能      　　　　: -
    '************************************************************************************************
    Private Sub 操作順表示処理(ByVal L_表示 As Boolean, ByVal L_処理 As String)

        ' Refreshes the operation guide. Colours go back to defaults and all help labels are
        ' cleared first, whatever the argument. L_表示 True then applies the highlight for the
        ' selected operation pattern, and False stops after the reset. Shown, Resize and checking
        ' Chk操作順連続表示 pass True; unchecking passes False.
        Dim WK_Visible As Boolean
        Dim WK_Color As Color

        Try

            'ヘルプテキスト　非表示
            Call カラー_初期設定()
            ' カラー_初期設定 runs just before this, so a highlight left from an earlier pattern is
            ' cleared before one may be set again; ヘルプ非表示 also restarts the timer count.
            Call ヘルプ非表示()

            ' WK_Visible is the inverse of L_表示, and only its False branch below does any work.
            If L_表示 = False Then
                WK_Visible = True
            Else
                WK_Visible = False
            End If

            Select Case WK_Visible
                Case True

                Case False
                ' The pattern text must match G_Cmb操作パターン exactly, including its full-width
                ' spaces. For this pattern G_Time becomes 5500, so every label's reveal point (the
                ' last is passed at 4600) comes before the count passes G_Time, and the three
                ' controls tied to that step get the operation colour. Any other pattern leaves
                ' G_Time unchanged and nothing highlighted.
                Select Case G_Cmb操作パターン
                    Case "画像処理　　　　　　　　　　左ツリーの画像を実寸表示"
                        G_Time = 5500
                        Chkパンウインドウ.BackColor = G_操作デフォルトカラー_BackColor
                        Frame表示モード.BackColor = G_操作デフォルトカラー_BackColor
                        Frame表示.BackColor = G_操作デフォルトカラー_BackColor
                        End Select
            End Select

        Catch exc As Exception
            ' エラー時処理　-------------------------------------------------------------------------
            Call GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(exc.Message, Me.Name & " 操作順表示処理", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
            ' ---------------------------------------------------------------------------------------
        End Try
    End Sub


    '************************************************************************************************
    '*    プロシージャ名 　: ヘルプ非表示
    '*    処理内容　   　　: 全てのヘルプテキストを非表示にする
    '*    機能      　　　　:
    '*    戻り値    　　　　: -
    '*    備考      　　　　: -
    '*    機能      　　　　: -
    '*    機能      　　　　: -
    '************************************************************************************************
    Private Sub ヘルプ非表示()

        Try


            ' Each label is brought to the front so that, when Timer1_Tick shows it, it draws over
            ' the controls it is placed beside.
            lblヘルプ01.BringToFront()
            lblヘルプ02.BringToFront()
            lblヘルプ03.BringToFront()
            lblヘルプ04.BringToFront()
            lblヘルプ05.BringToFront()
            lblヘルプ06.BringToFront()
            lblヘルプ07.BringToFront()
            lblヘルプ08.BringToFront()
            lblヘルプ09.BringToFront()
            lblヘルプ10.BringToFront()

            ' Only lblヘルプ01 reads the shared globals; the other nine copy from it, so all ten
            ' share one style.
            lblヘルプ01.BackColor = G_操作ヘルプカラー_BackColor
            lblヘルプ02.BackColor = lblヘルプ01.BackColor
            lblヘルプ03.BackColor = lblヘルプ01.BackColor
            lblヘルプ04.BackColor = lblヘルプ01.BackColor
            lblヘルプ05.BackColor = lblヘルプ01.BackColor
            lblヘルプ06.BackColor = lblヘルプ01.BackColor
            lblヘルプ07.BackColor = lblヘルプ01.BackColor
            lblヘルプ08.BackColor = lblヘルプ01.BackColor
            lblヘルプ09.BackColor = lblヘルプ01.BackColor
            lblヘルプ10.BackColor = lblヘルプ01.BackColor

            lblヘルプ01.ForeColor = G_操作ヘルプカラー_ForeColor
            lblヘルプ02.ForeColor = lblヘルプ01.ForeColor
            lblヘルプ03.ForeColor = lblヘルプ01.ForeColor
            lblヘルプ04.ForeColor = lblヘルプ01.ForeColor
            lblヘルプ05.ForeColor = lblヘルプ01.ForeColor
            lblヘルプ06.ForeColor = lblヘルプ01.ForeColor
            lblヘルプ07.ForeColor = lblヘルプ01.ForeColor
            lblヘルプ08.ForeColor = lblヘルプ01.ForeColor
            lblヘルプ09.ForeColor = lblヘルプ01.ForeColor
            lblヘルプ10.ForeColor = lblヘルプ01.ForeColor

            ' This copy of G_操作ヘルプ_BorderStyle is overwritten by the Fixed3D assignments further
            ' down, so the labels finish with Fixed3D.
            lblヘルプ01.BorderStyle = G_操作ヘルプ_BorderStyle
            lblヘルプ02.BorderStyle = lblヘルプ01.BorderStyle
            lblヘルプ03.BorderStyle = lblヘルプ01.BorderStyle
            lblヘルプ04.BorderStyle = lblヘルプ01.BorderStyle
            lblヘルプ05.BorderStyle = lblヘルプ01.BorderStyle
            lblヘルプ06.BorderStyle = lblヘルプ01.BorderStyle
            lblヘルプ07.BorderStyle = lblヘルプ01.BorderStyle
            lblヘルプ08.BorderStyle = lblヘルプ01.BorderStyle
            lblヘルプ09.BorderStyle = lblヘルプ01.BorderStyle
            lblヘルプ10.BorderStyle = lblヘルプ01.BorderStyle

            ' Clearing the text keeps the labels hidden afterwards, because Timer1_Tick only
            ' reveals a label whose text compares greater than a single space.
            lblヘルプ01.Text = ""
            lblヘルプ02.Text = ""
            lblヘルプ03.Text = ""
            lblヘルプ04.Text = ""
            lblヘルプ05.Text = ""
            lblヘルプ06.Text = ""
            lblヘルプ07.Text = ""
            lblヘルプ08.Text = ""
            lblヘルプ09.Text = ""
            lblヘルプ10.Text = ""

            lblヘルプ01.Visible = False
            lblヘルプ02.Visible = False
            lblヘルプ03.Visible = False
            lblヘルプ04.Visible = False
            lblヘルプ05.Visible = False
            lblヘルプ06.Visible = False
            lblヘルプ07.Visible = False
            lblヘルプ08.Visible = False
            lblヘルプ09.Visible = False
            lblヘルプ10.Visible = False

            lblヘルプ01.BorderStyle = BorderStyle.Fixed3D
            lblヘルプ02.BorderStyle = BorderStyle.Fixed3D
            lblヘルプ03.BorderStyle = BorderStyle.Fixed3D
            lblヘルプ04.BorderStyle = BorderStyle.Fixed3D
            lblヘルプ05.BorderStyle = BorderStyle.Fixed3D
            lblヘルプ06.BorderStyle = BorderStyle.Fixed3D
            lblヘルプ07.BorderStyle = BorderStyle.Fixed3D
            lblヘルプ08.BorderStyle = BorderStyle.Fixed3D
            lblヘルプ09.BorderStyle = BorderStyle.Fixed3D
            lblヘルプ10.BorderStyle = BorderStyle.Fixed3D

            ' Zeroing the count restarts the staggered reveal in Timer1_Tick for any label given
            ' text after this call.
            WK_TimeCount = 0

        Catch exc As Exception
            ' エラー時処理　-------------------------------------------------------------------------
            Call GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(exc.Message, Me.Name & " ヘルプ非表示", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
            ' ---------------------------------------------------------------------------------------
        End Try

    End Sub


    '************************************************************************************************
    '*    プロシージャ名 　: ポップアップヘルプ表示
    '*    処理内容　   　　: ツールチップ毎のポップアップヘルプを表示する
    '*    機能      　　　　:
    '*    戻り値    　　　　: -
    '*    備考      　　　　: -
    '*    機能      　　　　: -
    '*    機能      　　　　: -
    '************************************************************************************************
    Private Sub ポップアップヘルプ表示(ByVal L_ToolTipNo As Integer, _
                              ByVal L_ヘルプ内容 As String, _
                              ByVal L_Object_CTL As Object, _
                              ByVal L_表示位置 As String, _
                              ByVal L_調整_left As Long, _
                              ByVal L_調整_top As Long)
        ' Shows help text beside a control. L_ToolTipNo picks one of lblヘルプ01 to 10, and any other
        ' number falls back to 01. L_表示位置 is read as two characters: the first places the label
        ' horizontally (左, 右, 中) and the second vertically (上, 下, 中). L_調整_left and L_調整_top are
        ' added as fine offsets. Visibility is not changed here; Timer1_Tick decides when the
        ' label appears.
        Dim WK_Left As Long
        Dim WK_Top As Long
        Dim WK_ヘルプ As String

        Dim WK_Object_lblヘルプ As Object

        Try

            Select Case True

                Case L_ToolTipNo = 1
                    WK_Object_lblヘルプ = lblヘルプ01

                Case L_ToolTipNo = 2
                    WK_Object_lblヘルプ = lblヘルプ02

                Case L_ToolTipNo = 3
                    WK_Object_lblヘルプ = lblヘルプ03

                Case L_ToolTipNo = 4
                    WK_Object_lblヘルプ = lblヘルプ04

                Case L_ToolTipNo = 5
                    WK_Object_lblヘルプ = lblヘルプ05

                Case L_ToolTipNo = 6
                    WK_Object_lblヘルプ = lblヘルプ06

                Case L_ToolTipNo = 7
                    WK_Object_lblヘルプ = lblヘルプ07

                Case L_ToolTipNo = 8
                    WK_Object_lblヘルプ = lblヘルプ08

                Case L_ToolTipNo = 9
                    WK_Object_lblヘルプ = lblヘルプ09

                Case L_ToolTipNo = 10
                    WK_Object_lblヘルプ = lblヘルプ10

                Case Else
                    WK_Object_lblヘルプ = lblヘルプ01

            End Select

            ' The prefix depends on the vertical code: 中 gets a left arrow, 上 and 下 get a
            ' full-width space, and anything else gets a half-width space. Every prefix keeps
            ' non-empty help text above a single space, which is what Timer1_Tick checks.
            Select Case Mid$(L_表示位置, 2, 1)

                Case "上"

                    WK_ヘルプ = "　" & L_ヘルプ内容

                Case "下"

                    WK_ヘルプ = "　" & L_ヘルプ内容

                Case "中"

                    WK_ヘルプ = "←" & L_ヘルプ内容

                Case Else

                    WK_ヘルプ = " " & L_ヘルプ内容

            End Select

            ヘルプ表示(WK_Object_lblヘルプ, WK_ヘルプ, WK_Left, WK_Top)

            ' The text is set before any position is worked out, and WK_Left and WK_Top are still
            ' 0 in that call. Horizontal example with control Left 100, Width 80 and L_調整_left 5:
            ' 左 gives 105, 右 gives 185, 中 gives 145, and an unknown code falls back to the 左
            ' result.
            Select Case Mid$(L_表示位置, 1, 1)

                Case "左"

                    WK_Left = L_Object_CTL.Left + L_調整_left

                Case "右"

                    WK_Left = L_Object_CTL.Left + L_Object_CTL.Width + L_調整_left

                Case "中"

                    ' L_Object_CTL is typed Object, so Left, Width, Top and height are resolved
                    ' late-bound and any control with those members works. Halves from / are
                    ' Doubles, rounded to the nearest whole number (ties to even) when stored in a
                    ' Long.
                    WK_Left = L_Object_CTL.Left + L_Object_CTL.Width / 2 + L_調整_left

                Case Else

                    WK_Left = L_Object_CTL.Left + L_調整_left

            End Select

            ' Vertical example with control Top 200, Height 40, label Height 20 and L_調整_top 0: 上
            ' gives 180, so the label ends at the control's top; 下 gives 240; 中 gives 200 + (20 -
            ' 10) = 210; an unknown code falls back to the 上 result.
            Select Case Mid$(L_表示位置, 2, 1)

                Case "上"

                    WK_Top = L_Object_CTL.Top + L_調整_top - WK_Object_lblヘルプ.height

                Case "下"

                    WK_Top = L_Object_CTL.Top + L_Object_CTL.height + L_調整_top

                Case "中"

                    WK_Top = L_Object_CTL.Top + (L_Object_CTL.height / 2 - WK_Object_lblヘルプ.height / 2) + L_調整_top

                Case Else

                    WK_Top = L_Object_CTL.Top + L_調整_top - WK_Object_lblヘルプ.height

            End Select

            ヘルプ位置(WK_Object_lblヘルプ, WK_ヘルプ, WK_Left, WK_Top)

        Catch exc As Exception
            ' エラー時処理　-------------------------------------------------------------------------
            Call GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(exc.Message, Me.Name & " ポップアップヘルプ表示", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
            ' ---------------------------------------------------------------------------------------
        End Try
    End Sub

    '************************************************************************************************
    '*    プロシージャ名 　: ヘルプ表示
    '*    処理内容　   　　: 指定されたヘルプテキストを指定の位置の上に表示する
    '*    機能      　　　　:
    '*    戻り値    　　　　: -
    '*    備考      　　　　: -
    '*    機能      　　　　: -
    '*    機能      　　　　: -
    '************************************************************************************************
    Private Sub ヘルプ表示(ByVal L_Object_lblヘルプ As System.Windows.Forms.Label, _
                           ByVal L_ヘルプ As String, _
                           ByVal L_Left As Long, _
                           ByVal L_Top As Long)

        ' Only the text is applied here; placement is left to ヘルプ位置.
        Try
            L_Object_lblヘルプ.Text = L_ヘルプ

        Catch exc As Exception
            ' エラー時処理　-------------------------------------------------------------------------
            Call GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(exc.Message, Me.Name & " ヘルプ表示", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
            ' ---------------------------------------------------------------------------------------
        End Try

    End Sub

    '************************************************************************************************
    '*    プロシージャ名 　: ヘルプ位置
    '*    処理内容　   　　: 指定されたヘルプテキストを指定の位置の上に表示する
    '*    機能      　　　　:
    '*    戻り値    　　　　: -
    '*    備考      　　　　: -
    '*    機能      　　　　: -
    '*    機能      　　　　: -
    '************************************************************************************************
    Private Sub ヘルプ位置(ByVal L_Object_lblヘルプ As System.Windows.Forms.Label, _
                           ByVal L_ヘルプ As String, _
                           ByVal L_Left As Long, _
                           ByVal L_Top As Long)

        ' Places the label at L_Left and L_Top, then pulls it back inside the form. WK_X is a
        ' 15-unit margin used for both axes. Each adjust starts at 1, so even a label that fits is
        ' moved 1 left and 1 up, and a position that would reach 0 or below is set to 1 instead.
        Dim WK_X As Long

        Dim WK_X_Adjust As Long
        Dim WK_Y_Adjust As Long

        Try

            WK_X = 15

            L_Object_lblヘルプ.Left = L_Left
            L_Object_lblヘルプ.Top = L_Top

            WK_X_Adjust = 1
            WK_Y_Adjust = 1

            'ヘルプがFormの範囲を越えていたら（右おぼり）補正する
            If Me.Width < L_Object_lblヘルプ.Left + L_Object_lblヘルプ.Width + 10 Then
                WK_X_Adjust = L_Object_lblヘルプ.Left + L_Object_lblヘルプ.Width - Me.Width + WK_X
            End If

            ' The bottom edge is checked the same way against Me.Height, again using the margin
            ' from WK_X.
            If Me.Height < L_Object_lblヘルプ.Top + L_Object_lblヘルプ.Height + 10 Then
                WK_Y_Adjust = L_Object_lblヘルプ.Top + L_Object_lblヘルプ.Height - Me.Height + WK_X
            End If

            ' If the shift would push the label to 0 or past the left edge, it is pinned at 1, so
            ' a label wider than the form still starts at the form's left edge and overhangs on
            ' the right.
            If L_Object_lblヘルプ.Left - WK_X_Adjust <= 0 Then
                L_Object_lblヘルプ.Left = 1
            Else
                L_Object_lblヘルプ.Left = L_Object_lblヘルプ.Left - WK_X_Adjust
            End If

            If L_Object_lblヘルプ.Top - WK_Y_Adjust <= 0 Then
                L_Object_lblヘルプ.Top = 1
            Else
                L_Object_lblヘルプ.Top = L_Object_lblヘルプ.Top - WK_Y_Adjust
            End If

        Catch exc As Exception
            ' エラー時処理　-------------------------------------------------------------------------
            Call GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(exc.Message, Me.Name & " ヘルプ位置", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
            ' ---------------------------------------------------------------------------------------
        End Try

    End Sub


    ''' <summary>
    ''' Drives the help sequence. Each tick adds 100 to WK_TimeCount. The first Select hides and
    ''' resets everything once the count passes G_Time, unless Chk操作順連続表示 is checked, in which case
    ''' the labels stay up. ヘルプ非表示 clears the texts and zeroes the count, so nothing reappears until
    ''' new text is set.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        Try

            WK_TimeCount = WK_TimeCount + 100

            Select Case True

                Case Chk操作順連続表示.Checked = True

                Case WK_TimeCount > G_Time
                    ヘルプ非表示()

                Case Else

            End Select

            ' Each following block shows one label when it has text and its threshold is passed:
            ' 100 for label 01, then every 500 up to 4500 for label 10. Example: label 01 appears
            ' at count 200 and label 10 at 4600. Once the count is past G_Time, the first case
            ' leaves the labels as they are.
            Select Case True

                Case WK_TimeCount > G_Time

                ' Text > " " is a string comparison, so a cleared label never qualifies.
                Case lblヘルプ01.Text > " " And WK_TimeCount > 100
                    lblヘルプ01.Visible = True

                Case Else

            End Select

            Select Case True

                Case WK_TimeCount > G_Time

                Case lblヘルプ02.Text > " " And WK_TimeCount > 500
                    lblヘルプ02.Visible = True

                Case Else

            End Select

            Select Case True

                Case WK_TimeCount > G_Time

                Case lblヘルプ03.Text > " " And WK_TimeCount > 1000
                    lblヘルプ03.Visible = True

                Case Else

            End Select

            Select Case True

                Case WK_TimeCount > G_Time

                Case lblヘルプ04.Text > " " And WK_TimeCount > 1500
                    lblヘルプ04.Visible = True

                Case Else

            End Select

            Select Case True

                Case WK_TimeCount > G_Time

                Case lblヘルプ05.Text > " " And WK_TimeCount > 2000
                    lblヘルプ05.Visible = True

                Case Else

            End Select

            Select Case True

                Case WK_TimeCount > G_Time

                Case lblヘルプ06.Text > " " And WK_TimeCount > 2500
                    lblヘルプ06.Visible = True

                Case Else

            End Select

            Select Case True

                Case WK_TimeCount > G_Time

                Case lblヘルプ07.Text > " " And WK_TimeCount > 3000
                    lblヘルプ07.Visible = True

                Case Else

            End Select

            Select Case True

                Case WK_TimeCount > G_Time

                Case lblヘルプ08.Text > " " And WK_TimeCount > 3500
                    lblヘルプ08.Visible = True

                Case Else

            End Select

            Select Case True

                Case WK_TimeCount > G_Time

                Case lblヘルプ09.Text > " " And WK_TimeCount > 4000
                    lblヘルプ09.Visible = True

                Case Else

            End Select

            Select Case True

                Case WK_TimeCount > G_Time

                Case lblヘルプ10.Text > " " And WK_TimeCount > 4500
                    lblヘルプ10.Visible = True

                Case Else

            End Select

        Catch exc As Exception
            ' エラー時処理　-------------------------------------------------------------------------
            Call GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(exc.Message, Me.Name & " Timer1_Tick", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
            ' ---------------------------------------------------------------------------------------
        End Try

    End Sub

    '************************************************************************************************
    '*    プロシージャ名 　: カラー_初期設定
    '*    処理内容　   　　: 操作順表示処理での背景色、文字色を登録する
    '*    機能      　　　　:
    '*    戻り値    　　　　: -
    '*    備考      　　　　: -
    '*    機能      　　　　: -
    '*    機能      　　　　: -
    '************************************************************************************************
    Private Sub カラー_初期設定()

        ' Returns the three controls that 操作順表示処理 can highlight to the default background colour;
        ' 操作順表示処理 calls it before any highlight is applied.
        Dim WK_Color As Color

        Try

            Chkパンウインドウ.BackColor = G_デフォルトカラー_BackColor
            Frame表示モード.BackColor = G_デフォルトカラー_BackColor
            Frame表示.BackColor = G_デフォルトカラー_BackColor

        Catch exc As Exception
            ' エラー時処理　-------------------------------------------------------------------------
            Call GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(exc.Message, Me.Name & " カラー_初期設定", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
            ' ---------------------------------------------------------------------------------------
        End Try

    End Sub

    ''' <summary>
    ''' Checking the box reruns the guide with highlighting; unchecking it only resets colours and
    ''' labels. The same box also keeps Timer1_Tick from hiding the labels once G_Time is passed.
    ''' </summary>
    Private Sub Chk操作順連続表示_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk操作順連続表示.CheckedChanged

        Try

            If Chk操作順連続表示.Checked = True Then
                Call 操作順表示処理(True, "")
            Else
                Call 操作順表示処理(False, "")
            End If
        Catch exc As Exception
            ' エラー時処理　-------------------------------------------------------------------------
            Call GS_Cursors_Default()
            System.Windows.Forms.MessageBox.Show(exc.Message, Me.Name & " Chk操作順連続表示_CheckedChanged", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ' ---------------------------------------------------------------------------------------
        End Try

    End Sub

End Class
