''' <summary>
''' Works with images held in late-bound ImageKit control objects and with image files in the photo
''' folder returned by GF_PHOTOフォルダ. GS_画像パラメータ_SET1 binds the shared G_Form_* fields to the query
''' form's controls and derives the target PNG path from the data ID; the copy, resize, save and
''' delete routines then act through those fields or through the controls passed in. The copy
''' routines move an image between two controls via CopyImage, and the toolbar routines switch the
''' edit toolbar on or off. GS_印刷拡張子_ストアー must fill the extension arrays before GF_印刷拡張子_チェック and
''' GF_画像縦横判定 can find a match. GS_データ管理_縦横更新 uses these pieces to store an orientation for each
''' matching record.
''' </summary>
Module MD_画像処理
    ''' <summary>
    ''' Target size in kilobytes, compared with ImageSize / 1024 in GS_基本サイズに設定; a value of 0 is put
    ''' back to 8000 there before use.
    ''' </summary>
    Public G_画像基本サイズ As Long = 8000

    ''' <summary>
    ''' Slots 1 to G_印刷拡張子_Index hold the uppercased extensions read by GS_印刷拡張子_ストアー; slot 0 is
    ''' never used.
    ''' </summary>
    Public G_印刷拡張子(100) As String
    ''' <summary>
    ''' Length of the extension in the same slot of G_印刷拡張子, used as the count of trailing
    ''' characters to compare.
    ''' </summary>
    Public G_印刷拡張子_Len(100) As Integer
    ''' <summary>
    ''' Number of filled slots; while it is 0, GF_印刷拡張子_チェック returns "UnMatch" for every path.
    ''' </summary>
    Public G_印刷拡張子_Index As Long

    Public G_FileName As String
    Public G_ShowMode As Integer
    ''' <summary>
    ''' Target width for the resize routines; GS_画像プログラム呼び出し_SET resets it to 0, and
    ''' GS_拡大縮小_RTN_基本サイズ does nothing while it is 0.
    ''' </summary>
    Public G_新規画像_横 As Long
    Public G_新規画像_縦 As Long
    Public G_空画像表示 As String
    ''' <summary>
    ''' Full path of the PNG for the current data ID, which GS_画像保存処理 writes to.
    ''' </summary>
    Public G_更新後画像 As String
    Public G_データ管理ID_入力 As String
    Public G_画像保存フォルダ As String
    Public G_画像名 As String
    ''' <summary>
    ''' These form references are set by GS_画像パラメータ_SET1 and used late-bound, so they must be
    ''' assigned before any routine that reads them runs.
    ''' </summary>
    Public G_Form_画像 As Object
    Public G_Form_Txt保管場所 As Object
    Public G_Form_画像サイズ As Object
    Public G_Form_ImageKit As Object
    Public G_Form_ImageKit_Paint As Object
    Public G_Form_ImageKit_Paint2 As Object
    Public G_Form_画像編集_CheckBox As Object
    Public G_Form_画像削除_CheckBox As Object
    ''' <summary>
    ''' Module-level display mode, set to ikScale just before it is passed to Display.
    ''' </summary>
    Dim ShowMode As IMAGEKIT7Lib.DispModeConstants
    Public G_Object_B_スライド写真 As Object

    '-------------------------------------------------------
    '
    '   スライド画像存在チェック
    '
    '-------------------------------------------------------
    Public Function GF_スライド画像データ_チェック() As String
        Dim L_File_Name As String
        Try
            ' Default result, kept when the folder holds no matching entry or when any error
            ' occurs.
            GF_スライド画像データ_チェック = "無"
            '
            L_File_Name = Dir(GF_PHOTOフォルダ() & "\", FileAttribute.Directory)
            Do While L_File_Name <> ""
                Select Case True
                    Case L_File_Name = "."
                    Case L_File_Name = ".."
                    ' Right(..., 4) with UCase makes the test case-insensitive, so "a.jpg" and
                    ' "B.Png" match while "c.jpeg" does not; the loop keeps running after a match,
                    ' but the result stays "有".
                    Case UCase(Right(L_File_Name, 4)) = ".JPG" Or _
                         UCase(Right(L_File_Name, 4)) = ".PNG"
                        GF_スライド画像データ_チェック = "有"
                    Case Else
                        '
                End Select
                '
                L_File_Name = Dir()
            Loop
            '
        Catch ex As Exception
            GF_スライド画像データ_チェック = "無"
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_スライド画像データ_チェック", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function

    '-------------------------------------------------------
    '
    '   画像削除
    '
    '-------------------------------------------------------
    Public Sub GS_画像削除_処理(ByVal L_保管場所 As String)
        Try
            ' Select Case True runs only the first true case, so each empty case acts as a guard
            ' that skips the Kill.
            Select Case True
                ' Only the last three characters are tested, so the check does not require a dot
                ' before "PNG".
                Case UCase(Right(L_保管場所, 3)) <> "PNG"
                ' The file's folder must equal the photo folder exactly, so files elsewhere are
                ' never deleted here.
                Case GF_フォルダ_抽出(L_保管場所) <> GF_PHOTOフォルダ()
                Case GF_ファイル_フォルダ_チェック(L_保管場所, "データ") = "無"
                Case Else
                    Kill(L_保管場所)
            End Select
            '
            G_Form_ImageKit.FreeMemory(0)
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_画像削除_処理", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    '
    Public Sub GS_画像削除_処理_分類単位(ByVal L_保管場所 As String)
        Try
            Select Case True
                Case UCase(Right(L_保管場所, 3)) <> "PNG"
                Case GF_フォルダ_抽出(L_保管場所) <> GF_PHOTOフォルダ()
                Case GF_ファイル_フォルダ_チェック(L_保管場所, "データ") = "無"
                Case Else
                    Kill(L_保管場所)
            End Select
            '
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_画像削除_処理", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    '-------------------------------------------------------
    '
    '   画像プログラム呼び出し
    '
    '-------------------------------------------------------
    Public Sub GS_画像プログラム呼び出し_SET()
        Try
            ' Blank B4 bitmap kept in the application's startup folder.
            G_画像名 = Application.StartupPath & "\原紙B4.bmp"
            ' Zeroing both sizes makes GS_拡大縮小_RTN_基本サイズ return early until a caller sets real
            ' dimensions.
            G_新規画像_縦 = 0
            G_新規画像_横 = 0
            G_画像保存フォルダ = GF_PHOTOフォルダ()
            G_空画像表示 = "空画像表示"
            ' G_更新後画像 and G_FileName share the same six-digit name, one with the photo folder
            ' prefix and one without.
            G_更新後画像 = GF_PHOTOフォルダ() & "\" & GF_数字_String変換(G_データ管理ID_入力, 6) & ".png"
            G_FileName = GF_数字_String変換(G_データ管理ID_入力, 6) & ".png"
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_画像プログラム呼び出し_SET", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    '-------------------------------------------------------
    '   画像コピー
    '-------------------------------------------------------
    Public Sub GS_画像コピー_START7(ByRef L_object_ImageKit_IN As Object, _
                                    ByRef L_object_ImageKit_OUT As Object)
        Try
            L_object_ImageKit_OUT.ImageHandle = L_object_ImageKit_IN.CopyImage(L_object_ImageKit_IN.ImageHandle)
            '
            If L_object_ImageKit_OUT.ImageHandle = 0 Then
                Call GS_ERRMSG("GS_画像コピー_START7", "画像複写が出来ませんでした。")
                Exit Sub
            End If
            '
            L_object_ImageKit_IN.Edit.Modify()
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_画像コピー_START7", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    '
    Public Sub GS_画像コピー_メイン(ByRef L_object_ImageKit_IN As Object, _
                                   ByRef L_object_ImageKit_OUT As Object)
        Try
            ShowMode = IMAGEKIT7Lib.DispModeConstants.ikScale
            '
            L_object_ImageKit_OUT.ImageHandle = L_object_ImageKit_IN.CopyImage(L_object_ImageKit_IN.ImageHandle)
            '
            If L_object_ImageKit_OUT.ImageHandle = 0 Then
                Call GS_ERRMSG("GS_画像コピー_START7", "画像複写が出来ませんでした。")
                Exit Sub
            End If
            L_object_ImageKit_IN.Edit.Modify()
            '
            L_object_ImageKit_OUT.Display(ShowMode)
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_画像コピー_START7", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    '
    Public Sub GS_画像コピー_Effect7(ByRef L_object_ImageKit_IN As Object, _
                                    ByRef L_object_ImageKit_OUT As Object, _
                                    ByRef L_イベント As String)
        Try
            ' A "NO" from the filter, including one caused by an error inside it, skips the copy
            ' entirely.
            If GF_編集イベント7(L_object_ImageKit_IN, L_イベント) = "NO" Then Exit Sub
            '
            L_object_ImageKit_OUT.ImageHandle = L_object_ImageKit_IN.CopyImage(L_object_ImageKit_IN.ImageHandle)
            '
            If L_object_ImageKit_OUT.ImageHandle = 0 Then
                Call GS_ERRMSG("GS_画像コピー_Effect7", "画像複写が出来ませんでした。")
                Exit Sub
            End If
            ' Unlike GS_画像コピー_START7, Modify is called here on the output control.
            L_object_ImageKit_OUT.Edit.Modify()
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_画像コピー_Effect7", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    '-------------------------------------------------------
    '   利用可能な編集イベント
    '-------------------------------------------------------
    Public Function GF_編集イベント7(ByRef L_object_ImageKit As Object, _
                                    ByRef L_イベント As String) As String
        Try
            ' The matching cases are empty, so reaching any of them keeps this "YES"; only Case
            ' Else turns it into "NO".
            GF_編集イベント7 = "YES"
            Select Case True
                ' Actions 4 to 12 and 15 to 19 count on "MouseUp", while 13 and 14 count only on
                ' "KeyUp"; for example "MouseUp" with action 13 gives "NO", and action 0, which
                ' the hide branch of the toolbar routines sets, never matches.
                Case L_イベント = "MouseUp" And L_object_ImageKit.Edit.Action = 4 'レイヤー移動
                Case L_イベント = "MouseUp" And L_object_ImageKit.Edit.Action = 5 'レイヤー伸縮
                Case L_イベント = "MouseUp" And L_object_ImageKit.Edit.Action = 6 '四角形移動
                Case L_イベント = "MouseUp" And L_object_ImageKit.Edit.Action = 7 '四角形変形
                Case L_イベント = "MouseUp" And L_object_ImageKit.Edit.Action = 8 '楕円移動
                Case L_イベント = "MouseUp" And L_object_ImageKit.Edit.Action = 9 '楕円変形
                Case L_イベント = "MouseUp" And L_object_ImageKit.Edit.Action = 10 '鉛筆
                Case L_イベント = "MouseUp" And L_object_ImageKit.Edit.Action = 11 '消しゴム
                Case L_イベント = "MouseUp" And L_object_ImageKit.Edit.Action = 12 'パレットチェンジ
                Case L_イベント = "KeyUp" And L_object_ImageKit.Edit.Action = 13 '文字移動
                Case L_イベント = "KeyUp" And L_object_ImageKit.Edit.Action = 14 '文字回転
                Case L_イベント = "MouseUp" And L_object_ImageKit.Edit.Action = 15 'スタンプ
                Case L_イベント = "MouseUp" And L_object_ImageKit.Edit.Action = 16 '塗りつぶし
                Case L_イベント = "MouseUp" And L_object_ImageKit.Edit.Action = 17 'フレーム移動
                Case L_イベント = "MouseUp" And L_object_ImageKit.Edit.Action = 18 'フレーム変形
                Case L_イベント = "MouseUp" And L_object_ImageKit.Edit.Action = 19 'フレーム回転
                Case Else
                    GF_編集イベント7 = "NO"
            End Select
            '
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_編集イベント7", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ' On error the result is "NO", so callers such as GS_画像コピー_Effect7 skip the copy.
            GF_編集イベント7 = "NO"
        End Try
    End Function
    '
    Public Sub GS_画像コピー_Disp7(ByRef L_object_ImageKit_IN As Object, _
                                   ByRef L_object_ImageKit_OUT As Object)
        Try
            '
            If L_object_ImageKit_IN.ImageHandle = 0 Then Exit Sub
            '
            L_object_ImageKit_OUT.ImageHandle = L_object_ImageKit_IN.CopyImage(L_object_ImageKit_IN.ImageHandle)
            '
            If L_object_ImageKit_OUT.ImageHandle = 0 Then
                Call GS_ERRMSG("GS_画像コピー_Disp7", "画像複写が出来ませんでした。")
                Exit Sub
            End If
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_画像コピー_Disp7", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    '-------------------------------------------------------
    '  画像をコピーしてリセット
    '-------------------------------------------------------
    Public Sub GS_画像コピー7(ByRef L_object_ImageKit_IN As Object, _
                            ByRef L_object_ImageKit_OUT As Object, _
                            ByVal L_ShowMode As Long)
        Try
            L_object_ImageKit_OUT.ImageHandle = L_object_ImageKit_IN.CopyImage(L_object_ImageKit_IN.ImageHandle)
            '
            If L_object_ImageKit_OUT.ImageHandle = 0 Then
                Call GS_ERRMSG("GS_画像コピー7", "画像複写が出来ませんでした。")
                Exit Sub
            End If
            '
            Call GS_画像リセット7(L_object_ImageKit_OUT)
            '
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_画像コピー7", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    '
    Public Sub GS_画像リセット7(ByRef L_object_ImageKit As Object)
        Try
            'レイヤー原点
            L_object_ImageKit.RectLeft = 0
            L_object_ImageKit.RectTop = 0
            L_object_ImageKit.RectRight = 0
            L_object_ImageKit.RectBottom = 0
            '
            L_object_ImageKit.Refresh()
            '
            L_object_ImageKit.RectDraw = True
            '
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_画像リセット7", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    '
    Public Sub GS_ツールバーセット7(ByRef L_object_ImageKit As Object, _
                                    ByRef L_SET As String)
        Try
            If L_SET = "表示" Then
                L_object_ImageKit.Edit.Modify()
                '
                L_object_ImageKit.Edit.ToolBarTop = G_Form_fm_Paint.Top + 65
                L_object_ImageKit.Edit.ToolBarLeft = G_Form_fm_Paint.Left + 25
                L_object_ImageKit.Edit.ToolBarCloseBox = False
                L_object_ImageKit.Edit.ToolBarCaption = "ToolBar"
                '
                L_object_ImageKit.Edit.AirBrushSize5 = 50
                L_object_ImageKit.Edit.ForeColor = 0
                L_object_ImageKit.Edit.BackColor = &HFFFFFF
                L_object_ImageKit.Edit.FontName = "ＭＳ 明朝"
                L_object_ImageKit.Edit.FontBold = False
                L_object_ImageKit.Edit.FontItalic = False
                L_object_ImageKit.Edit.FontSize = 36
                L_object_ImageKit.Edit.FontStrikeOut = False
                L_object_ImageKit.Edit.FontUnderline = False
                ' The stamp bitmap is looked up in the current directory, which can differ from
                ' the startup folder used for the blank template.
                L_object_ImageKit.Edit.StampBmpFile = CurDir() & "\Stamp.bmp"
                '
                L_object_ImageKit.Edit.EditEnable = True
                L_object_ImageKit.Edit.ShowToolBar(IMAGEKIT7Lib.EditToolBarModeConstants.ikRaster)
            Else
                ' Resetting Action to 0 before hiding means later events no longer pass
                ' GF_編集イベント7, because 0 is not one of its accepted actions.
                L_object_ImageKit.Edit.Action = 0
                L_object_ImageKit.Edit.Modify()
                L_object_ImageKit.Edit.ShowToolBar(IMAGEKIT7Lib.EditToolBarModeConstants.ikHide)
            End If
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_ツールバーセット7", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    '
    Public Sub GS_ツールバーセット7_Paint_Edit(ByRef L_object_ImageKit As Object, _
                               ByRef L_SET As String)
        Try
            If L_SET = "表示" Then
                L_object_ImageKit.Edit.Modify()
                '
                L_object_ImageKit.Edit.ToolBarTop = G_Form_fm_Paint_Edit.Top + 65
                L_object_ImageKit.Edit.ToolBarLeft = G_Form_fm_Paint_Edit.Left + 25
                L_object_ImageKit.Edit.ToolBarCloseBox = False
                L_object_ImageKit.Edit.ToolBarCaption = "ToolBar"
                '
                L_object_ImageKit.Edit.AirBrushSize5 = 50
                L_object_ImageKit.Edit.ForeColor = 0
                L_object_ImageKit.Edit.BackColor = &HFFFFFF
                L_object_ImageKit.Edit.FontName = "ＭＳ 明朝"
                L_object_ImageKit.Edit.FontBold = False
                L_object_ImageKit.Edit.FontItalic = False
                L_object_ImageKit.Edit.FontSize = 36
                L_object_ImageKit.Edit.FontStrikeOut = False
                L_object_ImageKit.Edit.FontUnderline = False
                L_object_ImageKit.Edit.StampBmpFile = CurDir() & "\Stamp.bmp"
                '
                L_object_ImageKit.Edit.EditEnable = True
                L_object_ImageKit.Edit.ShowToolBar(IMAGEKIT7Lib.EditToolBarModeConstants.ikRaster)
            Else
                L_object_ImageKit.Edit.Action = 0
                L_object_ImageKit.Edit.Modify()
                L_object_ImageKit.Edit.ShowToolBar(IMAGEKIT7Lib.EditToolBarModeConstants.ikHide)
            End If
            '
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_ツールバーセット7_Paint_Edit", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    '
    Public Sub GS_ツールバーセット7_Edit(ByRef L_object_ImageKit As Object, _
                                        ByRef L_SET As String)
        Try
            If L_SET = "表示" Then
                L_object_ImageKit.Edit.Modify()
                '
                L_object_ImageKit.Edit.ToolBarTop = G_Form_fm_Edit.Top + 65
                L_object_ImageKit.Edit.ToolBarLeft = G_Form_fm_Edit.Left + 25
                L_object_ImageKit.Edit.ToolBarCloseBox = False
                L_object_ImageKit.Edit.ToolBarCaption = "ToolBar"
                '
                L_object_ImageKit.Edit.AirBrushSize5 = 50
                L_object_ImageKit.Edit.ForeColor = 0
                L_object_ImageKit.Edit.BackColor = &HFFFFFF
                L_object_ImageKit.Edit.FontName = "ＭＳ 明朝"
                L_object_ImageKit.Edit.FontBold = False
                L_object_ImageKit.Edit.FontItalic = False
                L_object_ImageKit.Edit.FontSize = 36
                L_object_ImageKit.Edit.FontStrikeOut = False
                L_object_ImageKit.Edit.FontUnderline = False
                L_object_ImageKit.Edit.StampBmpFile = CurDir() & "\Stamp.bmp"
                '
                L_object_ImageKit.Edit.EditEnable = True
                L_object_ImageKit.Edit.ShowToolBar(IMAGEKIT7Lib.EditToolBarModeConstants.ikRaster)
            Else
                L_object_ImageKit.Edit.Action = 0
                L_object_ImageKit.Edit.Modify()
                L_object_ImageKit.Edit.ShowToolBar(IMAGEKIT7Lib.EditToolBarModeConstants.ikHide)
            End If
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_ツールバーセット7_Edit", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    '-------------------------------------------------------
    '
    '   画像ファイル保存
    '
    '-------------------------------------------------------
    Public Sub GS_画像ファイル保存7(ByRef L_FileName As String, _
                                    ByRef L_object_ImageKit As Object)
        Try
            Dim i_Len As Integer
            Dim ls_拡張子 As String
            '
            L_object_ImageKit.File.FilePath = ""
            '
            i_Len = Len(L_FileName)
            '
            ls_拡張子 = Right(L_FileName, 3)
            ls_拡張子 = UCase(ls_拡張子)
            '
            L_object_ImageKit.File.Comment = "aaa"
            L_object_ImageKit.File.FileName = L_FileName
            '
            Select Case True
                Case UCase(ls_拡張子) = "JPG"
                    ' JPG output first goes through GS_JPEG_SET7, which can change the image's
                    ' colour depth before saving.
                    Call GS_JPEG_SET7(L_object_ImageKit)
                    L_object_ImageKit.File.SaveFile(2, _
                                                    L_object_ImageKit.ImageHandle)
                Case UCase(ls_拡張子) = "BMP"
                    L_object_ImageKit.File.SaveFile(1, _
                                                    L_object_ImageKit.ImageHandle)
                Case UCase(ls_拡張子) = "PNG"
                    L_object_ImageKit.File.SaveFile(12, _
                                                     L_object_ImageKit.ImageHandle)
                Case Else
                    '        
            End Select
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_画像ファイル保存7", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    '
    Public Sub GS_JPEG_SET7(ByRef L_object_ImageKit As Object)
        Try
            Dim Ret
            '
            'Jpeg設定
            Ret = L_object_ImageKit.GetImageType()
            If L_object_ImageKit.BitCount <> 24 Then
                Ret = L_object_ImageKit.Effect.ConvertColor(24, False, False, 255)
            End If
            L_object_ImageKit.File.JpegQuality = 100
            L_object_ImageKit.File.JpegSubsamp = 0
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_JPEG_SET7", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    '-------------------------------------------------------
    '
    '   画像拡大縮小_リターン値確認
    '
    '-------------------------------------------------------
    Public Sub GS_拡大縮小_RTN7(ByRef L_object_ImageKit As Object, _
                            ByVal ShowMode As String)
        Try
            Dim Ret As Integer
            Dim Height As Integer
            Dim Width As Integer
            '
            If L_object_ImageKit.ImageHandle = 0 Then Exit Sub ' 画像が無ければ終了
            ' The Long globals are narrowed to Integer here, so a value outside the Integer range
            ' raises an overflow that the Catch reports.
            Height = G_新規画像_縦
            Width = G_新規画像_横
            '
            Ret = L_object_ImageKit.Effect.Resize(Width, Height, True)
            If Ret = 0 Then Exit Sub
            L_object_ImageKit.Display(ShowMode)
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_拡大縮小_RTN7", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    '
    Public Sub GS_拡大縮小_RTN_基本サイズ(ByRef L_object_ImageKit_IN As Object)
        Try
            Dim ImageType As Integer
            Dim ImageType_FG As Boolean
            '
            If L_object_ImageKit_IN.ImageHandle = 0 Then Exit Sub ' 画像が無ければ終了
            ImageType_FG = True ' 基本サイズ
            '
            If G_新規画像_縦 = 0 Then Exit Sub
            If G_新規画像_横 = 0 Then Exit Sub
            '
            ImageType = L_object_ImageKit_IN.GetImageType()
            If ImageType = 0 Then Exit Sub ' 画像が無ければ終了
            ImageType = L_object_ImageKit_IN.Effect.Resize(G_新規画像_横, G_新規画像_縦, True)
            If ImageType = 0 Then Exit Sub
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_拡大縮小_RTN_基本サイズ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    '
    Public Sub GS_基本サイズに設定()
        Try
            Dim ImageType As Integer
            Dim ImageType_FG As Boolean
            Dim W As Long
            Dim Image_W As Long
            Dim Image_H As Long
            Dim ScaleFactor As Double
            Dim Perc As Double
            '
            If G_Form_ImageKit.ImageHandle = 0 Then Exit Sub ' 画像が無ければ終了
            '
            If G_画像基本サイズ = 0 Then G_画像基本サイズ = 8000
            ' Whole kilobytes; an image under 1024 bytes gives W = 0, and the Double division that
            ' follows then yields Infinity, so the exit on the next check applies.
            W = Fix(G_Form_ImageKit.ImageSize / 1024)
            ScaleFactor = G_画像基本サイズ / W
            ImageType_FG = True ' 基本サイズ
            ' A factor of 1 or more means the image is already within the limit, so it is left
            ' unchanged and the checkbox is not touched.
            If ScaleFactor >= 1 Then Exit Sub ' 画像のサイズ(Kb)が基本サイズ以下の場合は縮小しない
            '
            Perc = Math.Sqrt(ScaleFactor)
            ImageType = G_Form_ImageKit.GetImageType()
            If ImageType = 0 Then Exit Sub ' 画像が無ければ終了
            '
            Image_W = Fix(G_Form_ImageKit.ImageWidth * Perc)
            Image_H = Fix(G_Form_ImageKit.ImageHeight * Perc)
            ImageType = G_Form_ImageKit.Effect.Resize(Image_W, Image_H, True)
            If ImageType = 0 Then Exit Sub
            ' Reached only when a resize succeeded, which marks the image as edited for the form.
            G_Form_画像編集_CheckBox.Checked = True
            G_Form_画像サイズ.text = Fix(G_Form_ImageKit.ImageSize / 1024) & " Kb"
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_基本サイズに設定", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    '-------------------------------------------------------
    '
    '   画像_サイズ
    '
    '-------------------------------------------------------
    Public Sub GS_画像_サイズ(ByVal L_FileName As String, ByVal L_サイズ As Object)
        Try
            Dim i_Len As Long
            Dim i_KB As Long
            '
            i_Len = FileLen(L_FileName)
            '
            i_KB = Fix(i_Len / 1024)
            L_サイズ.Text = CStr(i_KB) & " Kb"
            If i_KB > 10000 Then
                L_サイズ.ForeColor = Color.FromArgb(255, 0, 0)
            Else
                L_サイズ.ForeColor = Color.FromArgb(0, 0, 255)
            End If
            '
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_画像_サイズ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    '-------------------------------------------------------
    '
    '   画像フォルダー
    '
    '-------------------------------------------------------
    Public Sub GS_画像フォルダ作成(ByVal L_データ管理ID As String, ByVal L_画像フォルダ As String)
        Try
            If GF_ファイル_フォルダ_チェック(L_画像フォルダ & "\" & L_データ管理ID, "フォルダ") = "無" Then
                MkDir(L_画像フォルダ & "\" & L_データ管理ID)
            End If
            '
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_画像フォルダ作成", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    '
    Public Sub GS_ImageKit1_FreeMemory(ByVal L_ImageKit1)
        Try
            If L_ImageKit1.ImageHandle <> 0 Then
                L_ImageKit1.FreeMemory(0)
                L_ImageKit1.ImageHandle = 0
            End If
            '
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_ImageKit1_FreeMemory", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    '-------------------------------------------------------
    '
    '   画像読み込み  
    '
    '-------------------------------------------------------
    Public Function GF_画像読み込み処理(ByVal L_DATA As String, _
                               ByVal L_ImageKit1 As Object) As String
        Try
            Dim ret As Boolean
            '
            If L_ImageKit1.ImageHandle <> 0 Then
                L_ImageKit1.FreeMemory(0)
                L_ImageKit1.ImageHandle = 0
            End If
            '
            ShowMode = IMAGEKIT7Lib.DispModeConstants.ikScale
            '
            Select Case True
                ' A file that fails GF_ファイル_チェック7 gives "ERR" without touching the control
                ' further.
                Case GF_ファイル_チェック7(L_DATA) = "ERR"
                    GF_画像読み込み処理 = "ERR"
                Case Else
                    ' "OK" is set before loading, and the type check and Catch overwrite it with
                    ' "ERR" when loading fails.
                    GF_画像読み込み処理 = "OK"
                    L_ImageKit1.File.FileName = L_DATA
                    L_ImageKit1.File.LoadFile(IMAGEKIT7Lib.LoadFileConstants.ikLoad)
                    ' GetImageType is stored as Boolean, so a return of 0 becomes False and is
                    ' reported as a read error.
                    ret = L_ImageKit1.GetImageType
                    '
                    If ret = False Then
                        Call GS_ERRMSG("画像読み込み処理", "画像ファイル読み込みエラー")
                        GF_画像読み込み処理 = "ERR"
                        Exit Function
                    End If
                    '
                    L_ImageKit1.ScrollBar = True
                    '
                    L_ImageKit1.Display(ShowMode)
            End Select
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_画像読み込み処理", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            GF_画像読み込み処理 = "ERR"
        End Try
    End Function
    '
    Public Sub GS_画像パラメータ_SET1()
        Try
            G_Form_Txt保管場所 = F_照会_Tree_Txt保管場所
            G_Form_画像サイズ = F_照会_Tree_Txt画像サイズ
            G_Form_ImageKit = F_照会_Tree_ImageKit1
            G_Form_画像編集_CheckBox = F_照会_Tree_Chk画像編集
            G_Form_画像削除_CheckBox = F_照会_Tree_Chk画像削除
            '
            G_データ管理ID_入力 = F_照会_Tree_Txtデータ管理ID.Text
            Call GS_画像プログラム呼び出し_SET()
            '
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_画像パラメータ_SET1", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    '
    Public Sub GS_画像保存処理()
        Try
            If G_Form_ImageKit.ImageHandle = 0 Then Exit Sub
            Call GS_基本サイズに設定()
            ' G_更新後画像 ends in ".png" when built by GS_画像プログラム呼び出し_SET, so this takes the PNG
            ' branch.
            Call GS_画像ファイル保存7(G_更新後画像, G_Form_ImageKit)
            G_Form_ImageKit.File.SaveFile(-1, G_Form_ImageKit.ImageHandle)
            '
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_画像保存処理", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    '
    Public Sub GS_データ管理_縦横更新()
        Try
            Dim L_clsT_データ管理 As New clsT_データ管理(999999)
            Dim i_Cnt As Integer
            Dim s_存在FLG As String
            Dim s_条件 As String
            Dim s_分類名01 As String
            Dim s_分類名02 As String
            Dim s_分類名03 As String
            Dim s_分類名04 As String
            Dim s_分類名05 As String
            Dim L_Table As New System.Data.DataTable
            Dim L_分類ID01 As Long
            Dim L_分類ID02 As Long
            Dim L_分類ID03 As Long
            Dim L_分類ID04 As Long
            Dim L_分類ID05 As Long
            Dim s_説明 As String
            Dim s_グループ As String
            '
            L_分類ID01 = GF_分類ID_設定(F_照会_Tree_Cmb分類名01.Text)
            L_分類ID02 = GF_分類ID_設定(F_照会_Tree_Cmb分類名02.Text)
            L_分類ID03 = GF_分類ID_設定(F_照会_Tree_Cmb分類名03.Text)
            L_分類ID04 = GF_分類ID_設定(F_照会_Tree_Cmb分類名04.Text)
            L_分類ID05 = GF_分類ID_設定(F_照会_Tree_Cmb分類名05.Text)
            '
            s_説明 = GF_禁止文字変換(F_照会_Tree_Txt説明.Text)
            ' The text is compared with a number through implicit conversion, so empty or
            ' non-numeric text raises an error that the Catch reports and nothing is updated.
            If F_照会_Tree_Txt追番.Text > 0 Then
                s_グループ = GF_禁止文字変換(F_照会_Tree_Txt説明.Text)
            Else
                s_グループ = ""
            End If
            ' When a combo's text maps to no ID (0), the typed text is matched against the group
            ' column with single quotes doubled, for example "A'B" becomes 'A''B'; otherwise that
            ' group column must be empty.
            If L_分類ID01 = 0 Then
                s_分類名01 = Replace(F_照会_Tree_Cmb分類名01.Text, "'", "''")
            Else
                s_分類名01 = ""
            End If
            If L_分類ID02 = 0 Then
                s_分類名02 = Replace(F_照会_Tree_Cmb分類名02.Text, "'", "''")
            Else
                s_分類名02 = ""
            End If
            If L_分類ID03 = 0 Then
                s_分類名03 = Replace(F_照会_Tree_Cmb分類名03.Text, "'", "''")
            Else
                s_分類名03 = ""
            End If
            If L_分類ID04 = 0 Then
                s_分類名04 = Replace(F_照会_Tree_Cmb分類名04.Text, "'", "''")
            Else
                s_分類名04 = ""
            End If
            If L_分類ID05 = 0 Then
                s_分類名05 = Replace(F_照会_Tree_Cmb分類名05.Text, "'", "''")
            Else
                s_分類名05 = ""
            End If
            '
            '  T_データ管理
            s_条件 = ""
            s_条件 = s_条件 & " 分類ID01 = " & L_分類ID01
            s_条件 = s_条件 & " and 分類ID02 = " & L_分類ID02
            s_条件 = s_条件 & " and 分類ID03 = " & L_分類ID03
            s_条件 = s_条件 & " and 分類ID04 = " & L_分類ID04
            s_条件 = s_条件 & " and 分類ID05 = " & L_分類ID05
            '
            s_条件 = s_条件 & " and グループ01 = '" & s_分類名01 & "'"
            s_条件 = s_条件 & " and グループ02 = '" & s_分類名02 & "'"
            s_条件 = s_条件 & " and グループ03 = '" & s_分類名03 & "'"
            s_条件 = s_条件 & " and グループ04 = '" & s_分類名04 & "'"
            s_条件 = s_条件 & " and グループ05 = '" & s_分類名05 & "'"
            '
            s_条件 = s_条件 & " and グループ = '" & s_グループ & "'"
            s_条件 = s_条件 & " and 説明 = '" & s_説明 & "'"
            s_条件 = s_条件 & GF_印刷拡張子()
            '
            If L_clsT_データ管理.getListデータ管理(L_Table, s_条件, "") = True Then
                i_Cnt = 0
                ' Walks rows 0 to Count - 1; an empty result runs no update.
                Do While L_Table.Rows.Count >= i_Cnt + 1
                    Call GS_データ管理_縦横更新_Update(L_Table.Rows(i_Cnt).Item("データ管理ID"), L_Table.Rows(i_Cnt).Item("保管場所"))
                    i_Cnt = i_Cnt + 1
                Loop
            End If
            '
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_データ管理_縦横更新", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    '
    Public Function GF_画像縦横判定(ByVal L_File As String) As String
        Try
            Dim Picture1 As System.Drawing.Image
            '
            Select Case True
                ' Depends on GS_印刷拡張子_ストアー having run; with no stored extensions every file
                ' returns "".
                Case GF_印刷拡張子_チェック(L_File) = "UnMatch" : GF_画像縦横判定 = "" : Exit Function
                Case Else
                    ' Reading the bytes into a memory stream first means the image is decoded from
                    ' memory rather than from an open file.
                    Picture1 = System.Drawing.Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(L_File)))
                    ' A square image gives exactly 1 and counts as "縦"; a 600 wide by 800 high
                    ' image gives about 1.33, also "縦".
                    If Picture1.Height / Picture1.Width >= 1 Then
                        GF_画像縦横判定 = "縦"
                    Else
                        GF_画像縦横判定 = "横"
                    End If
                    Picture1.Dispose()
            End Select
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_画像縦横判定", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function
    '
    Public Sub GS_データ管理_縦横更新_Update(ByVal L_データ管理ID As Long, _
                                ByVal L_保管場所 As String)
        Try
            Dim L_clsT_データ管理 As New clsT_データ管理(L_データ管理ID)
            Dim L_Table As New System.Data.DataTable
            '
            Select Case True
                Case GF_ファイル_フォルダ_チェック(L_保管場所, "データ") <> "有"
                Case Else
                    L_clsT_データ管理.pstr画像縦横 = GF_画像縦横判定(L_保管場所)
                    Select Case True
                        Case L_clsT_データ管理.updateデータ管理_画像縦横 = True
                    End Select
            End Select
            '
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_データ管理_縦横更新_Update", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    '
    Public Function GF_印刷拡張子() As String
        Try
            Dim L_clsTP_拡張子 As New clsTP_拡張子(999999)
            Dim L_Table As New System.Data.DataTable
            Dim s_条件 As String
            Dim i_Cnt As Integer
            Dim i_Len As Integer
            '
            s_条件 = "(処理 = 'ImageKit' or 処理 = 'Picture') and 印刷ボタン表示 = true"
            '
            i_Cnt = 0
            ' A single space marks "no terms yet"; if no rows come back it stays " ", so appending
            ' it adds no filter.
            GF_印刷拡張子 = " "
            '
            If L_clsTP_拡張子.getList拡張子(L_Table, s_条件) = True Then
                Do While L_Table.Rows.Count >= i_Cnt + 1
                    i_Len = Len(L_Table.Rows(i_Cnt).Item("拡張子"))
                    If GF_印刷拡張子 = " " Then
                        ' Extensions are used as stored here, unlike GS_印刷拡張子_ストアー, which
                        ' uppercases them.
                        GF_印刷拡張子 = GF_印刷拡張子 & " and ( Right(保管場所, " & i_Len & ") = '" & L_Table.Rows(i_Cnt).Item("拡張子") & "'"
                    Else
                        GF_印刷拡張子 = GF_印刷拡張子 & " or Right(保管場所, " & i_Len & ") = '" & L_Table.Rows(i_Cnt).Item("拡張子") & "'"
                    End If
                    i_Cnt = i_Cnt + 1
                Loop
                If GF_印刷拡張子 = " " Then
                Else
                    ' The closing bracket is added only when an opening "( " was written.
                    GF_印刷拡張子 = GF_印刷拡張子 & ")"
                End If
            Else
            End If

        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_印刷拡張子", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function
    '
    Public Sub GS_印刷拡張子_ストアー()
        Try
            Dim L_clsTP_拡張子 As New clsTP_拡張子(999999)
            Dim L_Table As New System.Data.DataTable
            Dim s_条件 As String
            Dim i_Cnt As Integer
            '
            G_印刷拡張子_Index = 0
            For i_Cnt = 1 To 100
                ' Clearing assigns the number 0 to the String slots, which the implicit conversion
                ' stores as "0".
                G_印刷拡張子(i_Cnt) = 0
                G_印刷拡張子_Len(i_Cnt) = 0
            Next
            '
            s_条件 = "(処理 = 'ImageKit' or 処理 = 'Picture') and 印刷ボタン表示 = true"
            i_Cnt = 0
            If L_clsTP_拡張子.getList拡張子(L_Table, s_条件) = True Then
                Do While L_Table.Rows.Count >= i_Cnt + 1
                    ' 
                    G_印刷拡張子_Index = G_印刷拡張子_Index + 1
                    G_印刷拡張子_Len(G_印刷拡張子_Index) = Len(L_Table.Rows(i_Cnt).Item("拡張子"))
                    G_印刷拡張子(G_印刷拡張子_Index) = UCase(L_Table.Rows(i_Cnt).Item("拡張子"))
                    '
                    i_Cnt = i_Cnt + 1
                Loop
            End If

        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_印刷拡張子_ストアー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    '
    Public Function GF_印刷拡張子_チェック(ByVal L_保管場所 As String) As String
        Try
            Dim i_Cnt As Integer
            Dim i_Len As Integer

            GF_印刷拡張子_チェック = "UnMatch"

            ' With G_印刷拡張子_Index at 0 the loop body never runs and the result stays "UnMatch".
            For i_Cnt = 1 To G_印刷拡張子_Index
                i_Len = G_印刷拡張子_Len(i_Cnt)
                ' For example "a.Jpg" against a stored "JPG" of length 3 gives Right = "Jpg",
                ' uppercased to "JPG", which matches; the loop keeps checking after a match, but
                ' the result stays "Match".
                If UCase(Right(L_保管場所, i_Len)) = G_印刷拡張子(i_Cnt) Then
                    GF_印刷拡張子_チェック = "Match"
                End If
            Next
        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_印刷拡張子_チェック", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function

End Module
