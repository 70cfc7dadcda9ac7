''' <summary>
''' Prepares printing for a report viewer and launches a separate report program, passing it values
''' held in shared global variables. Setting the paper size looks up the requested paper by name
''' prefix on the viewer's printer, then sets orientation and margins and applies them to the
''' viewer. The launch path needs a fixed order: initialise the globals, fill slots 1 and 2 with the
''' parameter-setting method, set any other globals elsewhere, then start the program. The launcher
''' joins the globals into one argument string and blocks until the program exits. Each method
''' catches its own exceptions, resets the cursor and shows a message box without rethrowing, so
''' callers always continue.
''' </summary>
Module MD_レポート

    '==================================================================================================
    'MD_レポート.vb
    '==================================================================================================
    '【機能】レポート関連の処理を行うのに用意されているモジュールです。
    '     1.外部レポート
    '          レポート名
    '               QUAVORO-ManagerV100_Report.exe
    '--------------------------------------------------------------------------------------------------
    'Ver     日付        備考
    '       YYYY/MM/DD
    'V1.00.00 2013/06/20 新規
    '==================================================================================================

    Public Sub GS_用紙サイズ設定(ByVal L_ReportViewer1 As Object, ByVal L_用紙サイズ As String, ByVal L_印刷方向 As String)

        '==================================================================================================
        'GS_用紙サイズ設定
        '==================================================================================================
        '【機能】用紙サイズを設定します。
        '--------------------------------------------------------------------------------------------------
        '<入力>
        'L_ReportViewer1    :レポートビューワーフォームのレポートビューワーを渡します。
        'L_用紙サイズ       :用紙サイズを設定します。
        'L_印刷方向         :印刷方向を設定します。(横or縦)
        '<出力>
        '
        '【備考】
        '==================================================================================================

        Dim L_StrPaperSize As String            '用紙サイズ
        Dim L_PaperSize As Drawing.Printing.PaperSize             '用紙サイズMD

        Try

            'プリンタ登録されている用紙サイズを取得し、レポートの用紙サイズに設定します。
            L_StrPaperSize = "無し"
            ' The viewer is passed as Object, so these member calls are resolved only at run time.
            ' A viewer without these members raises an exception here, which the Catch reports.
            With L_ReportViewer1.PrinterSettings
                For Each L_PaperSize In .PaperSizes
                    ' Only the first two characters of each paper name are compared, so "A4"
                    ' matches a name such as "A4 210 x 297 mm". The loop stops at the first
                    ' paper that matches.
                    If Mid(L_PaperSize.PaperName, 1, 2) = L_用紙サイズ Then
                        ' The entry is taken from the printer's own list rather than built from
                        ' the name, so the printer recognises the size.
                        .DefaultPageSettings.PaperSize = L_PaperSize
                        L_StrPaperSize = "有り"
                        Exit For
                    End If
                Next
            End With

            'プリンタに用紙が登録されて無い時エラーメッセージを出力します。
            If L_StrPaperSize = "無し" Then
                ' A missing paper size only produces a message. Execution goes on, so orientation
                ' and margins are still applied on top of the printer's current default paper.
                Call GS_ERRMSG("", L_用紙サイズ & "用紙に印刷出来ません。手動で操作願います。")
            End If

            '印刷方向を設定します。
            If L_印刷方向 = "横" Then
                ' Only the exact text "横" selects landscape. Any other value, including an empty
                ' string, gives portrait.
                L_ReportViewer1.PrinterSettings.DefaultPageSettings.Landscape = True
            Else
                L_ReportViewer1.PrinterSettings.DefaultPageSettings.Landscape = False
            End If

            'マージンを設定します。
            L_ReportViewer1.PrinterSettings.DefaultPageSettings.Margins.Left = 20
            ' Page margins are in hundredths of an inch, so the left and top margins are 0.2 inch
            ' and the right and bottom margins are zero.
            L_ReportViewer1.PrinterSettings.DefaultPageSettings.Margins.Top = 20
            L_ReportViewer1.PrinterSettings.DefaultPageSettings.Margins.Right = 0
            L_ReportViewer1.PrinterSettings.DefaultPageSettings.Margins.Bottom = 0

            ' The viewer receives the settings only at this point. Any change made to the printer
            ' defaults after this call does not reach the viewer unless it is called again.
            L_ReportViewer1.SetPageSettings(L_ReportViewer1.PrinterSettings.DefaultPageSettings)

        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_用紙サイズ設定", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub


#Region "外部レポート呼出処理関連"

    Public Sub GS_外部レポート_パラメータ初期設定()

        '==================================================================================================
        'GS_外部レポート_パラメータ初期設定
        '==================================================================================================
        '【機能】外部レポートの呼出パラメータの初期設定を行います。
        '--------------------------------------------------------------------------------------------------
        '<入力>
        '
        '<出力>
        '
        '【備考】Report_Main実行前に必ず初期化してから使用してください。
        '==================================================================================================

        Try
            ' Only slots 1 and 2 are cleared, because the launcher reads only those two.
            G_P_フォーム(1) = ""
            G_P_フォーム(2) = ""

            G_P_Txt説明 = ""
            G_P_Txt縦横(1) = ""
            G_P_Txt縦横(2) = ""

            ' After this reset, a launch with nothing else set sends "¢¢¢¢¢0¢0¢0¢0¢0¢¢¢¢¢¢":
            ' sixteen fields, where the five IDs show as 0 and all other fields are empty.
            G_P_分類ID01 = 0
            G_P_分類ID02 = 0
            G_P_分類ID03 = 0
            G_P_分類ID04 = 0
            G_P_分類ID05 = 0
            G_P_グループ01 = ""
            G_P_グループ02 = ""
            G_P_グループ03 = ""
            G_P_グループ04 = ""
            G_P_グループ05 = ""
            G_P_グループ = ""

        Catch ex As Exception
            System.Windows.Forms.Cursor.Current = Windows.Forms.Cursors.Default
            MessageBox.Show(ex.Message, "GS_外部レポート_パラメータ初期設定", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    Public Sub GS_外部レポート_パラメータ設定(ByVal L_Index As Integer, ByVal L_フォーム As String, ByVal L_Txt縦横 As String)

        '==================================================================================================
        'GS_外部レポート_パラメータ設定
        '==================================================================================================
        '【機能】外部レポートの呼出パラメータの設定を行います。
        '--------------------------------------------------------------------------------------------------
        '<入力>
        'L_Index            :編集するパラメータ番号。
        'L_フォーム         :読み出しフォーム名
        'L_Txt縦横          :橫方向、縦方向を設定用
        '<出力>
        '
        '【備考】
        '==================================================================================================

        Try

            ' An index outside the arrays' bounds throws and is reported by the Catch. Any index
            ' other than 1 or 2 is stored but never sent by the launcher.
            G_P_フォーム(L_Index) = L_フォーム
            G_P_Txt縦横(L_Index) = L_Txt縦横

        Catch ex As Exception
            System.Windows.Forms.Cursor.Current = Windows.Forms.Cursors.Default
            MessageBox.Show(ex.Message, "GS_外部レポート_パラメータ設定", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    Public Sub GS_外部レポート起動()

        '==================================================================================================
        'GS_外部レポート起動
        '==================================================================================================
        '【機能】　外部レポート用の受け渡しパラメータはグローバル変数に設定されている物を利用します。
        '--------------------------------------------------------------------------------------------------
        '<入力>
        '
        '<出力>
        '
        '【備考】
        '==================================================================================================

        Dim L_Parameter As String '渡すパラメータ
        ' It starts as Nothing so the Finally block can tell whether construction happened before
        ' disposing.
        Dim L_Process As System.Diagnostics.Process = Nothing '起動"QUAVORO-ManagerV100_Report.exe"

        Try

            L_Process = New System.Diagnostics.Process

            System.Windows.Forms.Cursor.Current = Windows.Forms.Cursors.WaitCursor

            ' The cursor is already back to default before the program starts, so no wait cursor
            ' shows during WaitForExit.
            System.Windows.Forms.Cursor.Current = Windows.Forms.Cursors.Default

            ' The & operator turns the numeric IDs into text. The order of fields here is the
            ' positional contract with the launched program, so adding or moving a value shifts
            ' every later field.
            L_Parameter = G_P_フォーム(1) & "¢" _
                        & G_P_フォーム(2) & "¢" _
                        & G_P_Txt説明 & "¢" _
                        & G_P_Txt縦横(1) & "¢" _
                        & G_P_Txt縦横(2) & "¢" _
                        & G_P_分類ID01 & "¢" _
                        & G_P_分類ID02 & "¢" _
                        & G_P_分類ID03 & "¢" _
                        & G_P_分類ID04 & "¢" _
                        & G_P_分類ID05 & "¢" _
                        & G_P_グループ01 & "¢" _
                        & G_P_グループ02 & "¢" _
                        & G_P_グループ03 & "¢" _
                        & G_P_グループ04 & "¢" _
                        & G_P_グループ05 & "¢" _
                        & G_P_グループ

            With L_Process.StartInfo
                .Arguments = L_Parameter
                ' The working directory is set to the application's folder, so relative paths used
                ' by the launched program resolve there.
                .WorkingDirectory = Application.StartupPath
                .FileName = Application.StartupPath & "\QUAVORO-ManagerV100_Report.exe"
            End With

            ' A missing executable makes Start throw. The Catch reports it and the Finally still
            ' disposes the object.
            L_Process.Start()

            ' This blocks the calling thread, and so the UI if called from a form, until the
            ' report program closes.
            L_Process.WaitForExit()

        Catch ex As Exception
            System.Windows.Forms.Cursor.Current = Windows.Forms.Cursors.Default
            MessageBox.Show(ex.Message, "GS_外部レポート起動", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            ' Dispose releases only this Process object's resources; it does not end the launched
            ' program.
            If L_Process IsNot Nothing Then L_Process.Dispose()
        End Try

    End Sub

#End Region

End Module
