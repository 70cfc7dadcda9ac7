Option Strict Off
Option Explicit On

''' <summary>
''' Holds the window routines of the report program. They open the eleven known help and report
''' forms by name and keep one instance of each, and they lay out and zoom the report viewer. Open
''' state lives in the G_Open_ flags, which each scan rebuilds from Application.OpenForms. The
''' G_Form_ globals keep the instances that GS_画面OPEN created. Every routine catches its own
''' exceptions, restores the default cursor with GS_Cursors_Default and shows the message titled
''' with the routine's name. The functions then return "ERR".
''' </summary>
Module MD_画面制御


    ''' <summary>
    ''' Stores the calling form's name and the clicked button's name in G_Help_Name and G_Help_ボタン
    ''' before opening FZ_説明表示, so both globals already hold this caller's values when that form is
    ''' created. The button is late bound under Option Strict Off, so any object with a name member
    ''' is accepted.
    ''' </summary>
    Public Sub GS_説明画面起動(ByVal L_Form As System.Windows.Forms.Form, ByVal L_Object_ボタン As Object)
        Try
            G_Help_Name = L_Form.Name
            G_Help_ボタン = L_Object_ボタン.name

            ' Each check rescans the open forms. It returns "ERR" only when that scan throws,
            ' because 画面状況_チェック_単独起動 returns "OK" for every name.
            If GF_起動フォーム_チェック("FZ_説明入力") = "ERR" Then Exit Sub
            If GF_起動フォーム_チェック("FZ_説明表示") = "ERR" Then Exit Sub
            ' If FZ_説明表示 is already open, GS_画面OPEN brings the existing window to the front
            ' instead of creating a second one.
            Call GS_画面OPEN(L_Form, "FZ_説明表示")

        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, L_Form.Name & " " & "GS_説明画面起動", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Sizes a report form so the viewer keeps paper proportions: "横" gives a landscape page and
    ''' any other string gives portrait. The viewer, buttons and combo box are passed as Object and
    ''' bound late, so a missing member throws and the catch shows it. At height 680 with the viewer
    ''' at top 35, the viewer height is 595. The landscape width is (595 − 20) × 29.7 / 21 = 813.2,
    ''' stored as 813 in the Long, which makes the form width 833. The portrait width is 575 × 21 /
    ''' 29.7 = 406.6, stored as 407.
    ''' </summary>
    Public Sub GS_レポート画面設定(ByVal L_Form As System.Windows.Forms.Form, ByVal L_Object_ReportViewer1 As Object, ByVal L_B_閉じる As Object, ByVal L_B_説明 As Object, ByVal L_Zoom_ComboBox As Object, ByVal L_縦横 As String, ByVal L_曲名 As String)
        Dim L_左 As Long
        Dim L_背%
        Dim L_横 As Long
        Dim L_X As Long
        Dim L_高 As Long
        Try
            ' Forms shorter than 680 are left as they are. Taller ones are shrunk to exactly 680,
            ' so every laid-out form starts from the same height.
            If L_Form.Height < 680 Then Exit Sub
            L_Form.Height = 680

            L_B_閉じる.top = 5
            L_Zoom_ComboBox.top = 5
            L_Zoom_ComboBox.left = 5
            L_Object_ReportViewer1.top = 35
            L_Object_ReportViewer1.left = 5


            ' 50 pixels are kept below the viewer, and 20 more are taken off before the width is
            ' derived from the height.
            L_高 = L_Form.Height - L_Object_ReportViewer1.top - 50
            ' 21 by 29.7 are the A4 sheet dimensions in centimetres, so the width-to-height ratio
            ' follows the page.
            If L_縦横 = "横" Then
                L_横 = (L_高 - 20) * 29.7 / 21
            Else
                L_横 = (L_高 - 20) * 21 / 29.7
            End If

            L_Form.Width = L_横 + 20
            ' L_X would put the close button's right edge on the viewer's right edge, and L_左
            ' would put it on the form's right edge. The smaller one is used, moved 20 further
            ' left. When the form takes the requested width, L_X is 15 smaller than L_左. So in the
            ' landscape example a button of width w lands at 813 + 5 − w − 20 = 798 − w.
            L_X = L_横 + L_Object_ReportViewer1.left - L_B_閉じる.width

            L_左 = L_Form.Width - L_B_閉じる.width
            If L_X < L_左 Then
                L_B_閉じる.left = L_X - 20
            Else
                L_B_閉じる.left = L_左 - 20
            End If


            ' The help button sits on the same row, directly left of the close button with a
            ' 1-pixel gap, so moving the close button moves both.
            L_B_説明.top = L_B_閉じる.top
            L_B_説明.left = L_B_閉じる.left - L_B_説明.Width - 1

            L_Object_ReportViewer1.Height = L_高
            L_Object_ReportViewer1.Width = L_横
            ' Find, stop, back and refresh are hidden. The zoom starts at full page to match the
            ' combo box text set below.
            L_Object_ReportViewer1.ShowFindControls = False
            L_Object_ReportViewer1.ShowStopButton = False
            L_Object_ReportViewer1.ShowBackButton = False
            L_Object_ReportViewer1.ShowRefreshButton = False
            L_Object_ReportViewer1.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.FullPage
            L_Object_ReportViewer1.LocalReport.DisplayName = L_曲名

            ' These item strings must match the Case labels of GS_レポート_Zoom exactly. An item
            ' without a matching label would change nothing when chosen.
            L_Zoom_ComboBox.text = "ページ全体"
            L_Zoom_ComboBox.Items.Clear()
            L_Zoom_ComboBox.Items.Add("ページ全体")
            L_Zoom_ComboBox.Items.Add("幅に合わせる")
            L_Zoom_ComboBox.Items.Add("25%")
            L_Zoom_ComboBox.Items.Add("50%")
            L_Zoom_ComboBox.Items.Add("75%")
            L_Zoom_ComboBox.Items.Add("100%")
            L_Zoom_ComboBox.Items.Add("200%")

            ' Print layout shows the pages as they will print, which the paper-shaped viewer size
            ' is made for.
            L_Object_ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)

        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, L_Form.Name & " " & "GS_レポート画面設定", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Refits the viewer when the form is resized, reusing the top and left positions set by
    ''' GS_レポート画面設定. It always uses the landscape ratio and never changes the form width. At height
    ''' 800 with top 35, the viewer height is 715 and the width is (715 − 20) × 29.7 / 21 = 982.9,
    ''' stored as 983.
    ''' </summary>
    Public Sub GS_レポート画面設定_Resize(ByVal L_Form As System.Windows.Forms.Form, ByVal L_Object_ReportViewer1 As Object, ByVal L_B_閉じる As Object, ByVal L_B_説明 As Object)
        Dim L_左 As Long
        Dim L_背%
        Dim L_横 As Long
        Dim L_X As Long
        Dim L_高 As Long
        Try
            ' Below 680 nothing is moved. Unlike the setup routine, this one does not force the
            ' height back to 680.
            If L_Form.Height < 680 Then Exit Sub

            L_高 = L_Form.Height - L_Object_ReportViewer1.top - 50
            L_横 = (L_高 - 20) * 29.7 / 21
            L_X = L_横 + L_Object_ReportViewer1.left - L_B_閉じる.width

            L_左 = L_Form.Width - L_B_閉じる.width
            ' The form width is not recomputed here, so L_左 wins whenever the form is narrower
            ' than the viewer's right edge. The button is then kept 10 pixels in from that limit.
            ' Otherwise it ends exactly at the viewer's edge.
            If L_X < L_左 Then
                L_B_閉じる.left = L_X
            Else
                L_B_閉じる.left = L_左 - 10
            End If

            L_B_説明.top = L_B_閉じる.top
            L_B_説明.left = L_B_閉じる.left - L_B_説明.Width - 1

            L_Object_ReportViewer1.Height = L_高
            L_Object_ReportViewer1.Width = L_横

        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, L_Form.Name & " " & "GS_レポート画面設定_Resize", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Maps the zoom combo's text onto the viewer. The two named modes set only ZoomMode, and each
    ''' percentage switches to Percent mode and sets that value. Text that matches no Case, such as
    ''' a value typed by hand, leaves the zoom unchanged.
    ''' </summary>
    Public Sub GS_レポート_Zoom(ByVal L_Form As System.Windows.Forms.Form, ByVal L_Zoom_ComboBox As Object, ByVal L_ReportViewer As Object)
        Try
            Select Case L_Zoom_ComboBox.Text
                Case "幅に合わせる"
                    L_ReportViewer.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.PageWidth
                Case "ページ全体"
                    L_ReportViewer.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.FullPage
                Case "25%"
                    L_ReportViewer.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent
                    L_ReportViewer.ZoomPercent = 25
                Case "50%"
                    L_ReportViewer.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent
                    L_ReportViewer.ZoomPercent = 50
                Case "75%"
                    L_ReportViewer.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent
                    L_ReportViewer.ZoomPercent = 75
                Case "100%"
                    L_ReportViewer.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent
                    L_ReportViewer.ZoomPercent = 100
                Case "200%"
                    L_ReportViewer.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent
                    L_ReportViewer.ZoomPercent = 200
            End Select

        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, L_Form.Name & " " & "GS_レポート_Zoom", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Every listed name falls into an empty Case, so the call changes nothing for any form. The
    ''' G_Open_ flags are not cleared here; the next scan rebuilds them from Application.OpenForms.
    ''' </summary>
    Public Sub GS_画面CLOSE(ByVal L_Form As System.Windows.Forms.Form)
        Try
            Select Case L_Form.Name
                Case "FZ_説明入力"
                Case "FZ_説明表示"
                Case "FZ_説明表示_Help"
                Case "FR_横_資料A4"
                Case "FR_縦_資料A4"
                Case "FR_横_資料A3"
                Case "FR_縦_資料A3"
                Case "FR_横_資料B5"
                Case "FR_縦_資料B5"
                Case "FR_横_資料B4"
                Case "FR_縦_資料B4"

            End Select


        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_画面CLOSE", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Opens a form by name and keeps to one instance: an already open form is brought to the front
    ''' instead. The first argument is only passed on to 画面OPEN, which does not read it, so Nothing
    ''' is accepted, as GS_レポート起動 passes.
    ''' </summary>
    Public Sub GS_画面OPEN(ByVal L_Form As System.Windows.Forms.Form, ByVal L_Form_Name As String)
        Try
            ' The result is ignored; the call only refreshes the G_Open_ flags.
            Call GF_起動フォーム_チェック(L_Form_Name)
            ' Or evaluates both sides, so GF_画面Activate処理 runs twice and rescans each time. Only
            ' "起動無し" goes on to create a form. "起動" means the open form was brought to the front,
            ' and "ERR" stops without opening anything.
            If GF_画面Activate処理(L_Form_Name) = "起動" Or GF_画面Activate処理(L_Form_Name) = "ERR" Then Exit Sub

            Select Case L_Form_Name
                Case "FZ_説明入力"
                    ' The new instance is stored in its G_Form_ global before it is shown, because
                    ' GF_画面Activate処理 later activates the form through that reference.
                    Dim L_Form_FZ_説明入力 As New FZ_説明入力
                    G_Form_FZ_説明入力 = L_Form_FZ_説明入力
                    Call 画面OPEN(L_Form, L_Form_FZ_説明入力, "単独フォーム")
                Case "FZ_説明表示"
                    Dim L_Form_FZ_説明表示 As New FZ_説明表示
                    G_Form_FZ_説明表示 = L_Form_FZ_説明表示
                    Call 画面OPEN(L_Form, L_Form_FZ_説明表示, "単独フォーム")
                Case "FZ_説明表示_Help"
                    Dim L_Form_FZ_説明表示_Help As New FZ_説明表示_Help
                    G_Form_FZ_説明表示_Help = L_Form_FZ_説明表示_Help
                    Call 画面OPEN(L_Form, L_Form_FZ_説明表示_Help, "単独フォーム")
                Case "FR_横_資料A4"
                    Dim L_Form_FR_横_資料A4 As New FR_横_資料A4
                    G_Form_FR_横_資料A4 = L_Form_FR_横_資料A4
                    Call 画面OPEN(L_Form, L_Form_FR_横_資料A4, "単独フォーム")
                Case "FR_縦_資料A4"
                    Dim L_Form_FR_縦_資料A4 As New FR_縦_資料A4
                    G_Form_FR_縦_資料A4 = L_Form_FR_縦_資料A4
                    Call 画面OPEN(L_Form, L_Form_FR_縦_資料A4, "単独フォーム")
                Case "FR_横_資料A3"
                    Dim L_Form_FR_横_資料A3 As New FR_横_資料A3
                    G_Form_FR_横_資料A3 = L_Form_FR_横_資料A3
                    Call 画面OPEN(L_Form, L_Form_FR_横_資料A3, "単独フォーム")
                Case "FR_縦_資料A3"
                    Dim L_Form_FR_縦_資料A3 As New FR_縦_資料A3
                    G_Form_FR_縦_資料A3 = L_Form_FR_縦_資料A3
                    Call 画面OPEN(L_Form, L_Form_FR_縦_資料A3, "単独フォーム")
                Case "FR_横_資料B5"
                    Dim L_Form_FR_横_資料B5 As New FR_横_資料B5
                    G_Form_FR_横_資料B5 = L_Form_FR_横_資料B5
                    Call 画面OPEN(L_Form, L_Form_FR_横_資料B5, "単独フォーム")
                Case "FR_縦_資料B5"
                    Dim L_Form_FR_縦_資料B5 As New FR_縦_資料B5
                    G_Form_FR_縦_資料B5 = L_Form_FR_縦_資料B5
                    Call 画面OPEN(L_Form, L_Form_FR_縦_資料B5, "単独フォーム")
                Case "FR_横_資料B4"
                    Dim L_Form_FR_横_資料B4 As New FR_横_資料B4
                    G_Form_FR_横_資料B4 = L_Form_FR_横_資料B4
                    Call 画面OPEN(L_Form, L_Form_FR_横_資料B4, "単独フォーム")
                Case "FR_縦_資料B4"
                    Dim L_Form_FR_縦_資料B4 As New FR_縦_資料B4
                    G_Form_FR_縦_資料B4 = L_Form_FR_縦_資料B4
                    Call 画面OPEN(L_Form, L_Form_FR_縦_資料B4, "単独フォーム")


                ' Any other name, such as an empty second form field from GS_レポート起動, opens nothing
                ' and shows no message.
                Case Else
            End Select

        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_画面OPEN", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Shows the form modelessly, so the call returns at once. "単独フォーム最大" also maximizes the form
    ''' after showing it. Any other mode shows a form start error through GS_ERRMSG and opens
    ''' nothing. GS_画面OPEN only passes "単独フォーム".
    ''' </summary>
    Private Sub 画面OPEN(ByVal L_Form_Main As System.Windows.Forms.Form, ByVal L_Form As System.Windows.Forms.Form, ByVal L_処理 As String)
        Try
            Select Case L_処理
                Case "単独フォーム"
                    Cursor.Current = Cursors.WaitCursor
                    L_Form.TopMost = False
                    L_Form.Show()
                Case "単独フォーム最大"
                    Cursor.Current = Cursors.WaitCursor
                    L_Form.TopMost = False
                    L_Form.Show()
                    L_Form.WindowState = FormWindowState.Maximized
                Case Else
                    Cursor.Current = Cursors.Default
                    Call GS_ERRMSG("画面OPEN", "フォーム起動エラー")
            End Select

        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "画面OPEN", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub


    ''' <summary>
    ''' Refreshes the G_Open_ flags from the open forms and returns "OK", or "ERR" if the scan
    ''' throws. Callers use it both for this result and for the refreshed flags.
    ''' </summary>
    Public Function GF_起動フォーム_チェック(ByVal L_Form_Name As String) As String
        Dim L_Loop%
        Dim L_MAX%

        Try
            GF_起動フォーム_チェック = "OK"

            ' Clearing every flag first is what makes a closed form read as closed, because the
            ' loop below only ever sets flags.
            Call 画面状況_リセット()

            ' The count goes through a string and back to a number under Option Strict Off. With
            ' no open forms L_MAX is −1 and the loop does not run; with three open forms it visits
            ' indices 0 to 2.
            L_MAX = System.Windows.Forms.Application.OpenForms.Count.ToString - 1
            For L_Loop = 0 To L_MAX
                ' Only the eleven names listed in 画面状況_セット set a flag, and forms with other names
                ' are ignored.
                Call 画面状況_セット(Application.OpenForms.Item(L_Loop).Name)
            Next L_Loop

            If 画面状況_チェック_単独起動(L_Form_Name) = "ERR" Then GF_起動フォーム_チェック = "ERR"

        Catch ex As Exception
            Call GS_Cursors_Default()
            GF_起動フォーム_チェック = "ERR"
            MessageBox.Show(ex.Message, "GF_起動フォーム_チェック", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function
    ''' <summary>
    ''' Runs the same scan as GF_起動フォーム_チェック without the single-launch check. The lookup functions
    ''' below call it first, so they read flags that match the forms open at that moment.
    ''' </summary>
    Public Sub GS_画面状況_検索()
        Dim L_Loop%
        Dim L_MAX%

        Try

            Call 画面状況_リセット()

            L_MAX = System.Windows.Forms.Application.OpenForms.Count.ToString - 1
            For L_Loop = 0 To L_MAX
                Call 画面状況_セット(Application.OpenForms.Item(L_Loop).Name)
            Next L_Loop

        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GS_画面状況_検索", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Covers the same eleven names as 画面状況_セット, GS_画面OPEN, GF_画面Activate処理 and GF_画面起動チェック. A new
    ''' form has to be added to every one of these lists, with its own G_Open_ and G_Form_ globals.
    ''' </summary>
    Private Sub 画面状況_リセット()
        Try
            G_Open_FZ_説明入力 = False
            G_Open_FZ_説明表示 = False
            G_Open_FZ_説明表示_Help = False

            G_Open_FR_横_資料A4 = False
            G_Open_FR_縦_資料A4 = False
            G_Open_FR_横_資料A3 = False
            G_Open_FR_縦_資料A3 = False
            G_Open_FR_横_資料B5 = False
            G_Open_FR_縦_資料B5 = False
            G_Open_FR_横_資料B4 = False
            G_Open_FR_縦_資料B4 = False

        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "画面状況_リセット", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Matches the form name exactly. A name that is not listed falls to Case Else and sets
    ''' nothing.
    ''' </summary>
    Private Sub 画面状況_セット(ByVal L_Form_Name As String)
        Try
            Select Case L_Form_Name
                Case "FZ_説明入力"
                    G_Open_FZ_説明入力 = True
                Case "FZ_説明表示"
                    G_Open_FZ_説明表示 = True

                Case "FZ_説明表示_Help"
                    G_Open_FZ_説明表示_Help = True

                Case "FR_横_資料A4"
                    G_Open_FR_横_資料A4 = True

                Case "FR_縦_資料A4"
                    G_Open_FR_縦_資料A4 = True

                Case "FR_横_資料A3"
                    G_Open_FR_横_資料A3 = True

                Case "FR_縦_資料A3"
                    G_Open_FR_縦_資料A3 = True

                Case "FR_横_資料B5"
                    G_Open_FR_横_資料B5 = True

                Case "FR_縦_資料B5"
                    G_Open_FR_縦_資料B5 = True

                Case "FR_横_資料B4"
                    G_Open_FR_横_資料B4 = True

                Case "FR_縦_資料B4"
                    G_Open_FR_縦_資料B4 = True

                Case Else
            End Select

        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "画面状況_セット", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Returns "起動" after bringing an open form to the front, "起動無し" when the form is not open or
    ''' the name is not listed, and "ERR" if anything throws. The open flag comes from
    ''' Application.OpenForms by name, but Activate goes through the G_Form_ reference. So this
    ''' works for forms opened through GS_画面OPEN.
    ''' </summary>
    Public Function GF_画面Activate処理(ByVal L_Form_Name As String) As String
        Try
            Call GS_画面状況_検索()
            ' This default result stays for unlisted names and for forms that are not open.
            GF_画面Activate処理 = "起動無し"
            Select Case L_Form_Name
                Case "FZ_説明入力"
                    If G_Open_FZ_説明入力 = True Then
                        G_Form_FZ_説明入力.Activate()
                        GF_画面Activate処理 = "起動"
                    End If

                Case "FZ_説明表示"
                    If G_Open_FZ_説明表示 = True Then
                        G_Form_FZ_説明表示.Activate()
                        GF_画面Activate処理 = "起動"
                    End If

                Case "FZ_説明表示_Help"
                    If G_Open_FZ_説明表示_Help = True Then
                        G_Form_FZ_説明表示_Help.Activate()
                        GF_画面Activate処理 = "起動"
                    End If

                Case "FR_横_資料A4"
                    If G_Open_FR_横_資料A4 = True Then
                        G_Form_FR_横_資料A4.Activate()
                        GF_画面Activate処理 = "起動"
                    End If

                Case "FR_縦_資料A4"
                    If G_Open_FR_縦_資料A4 = True Then
                        G_Form_FR_縦_資料A4.Activate()
                        GF_画面Activate処理 = "起動"
                    End If

                Case "FR_横_資料A3"
                    If G_Open_FR_横_資料A3 = True Then
                        G_Form_FR_横_資料A3.Activate()
                        GF_画面Activate処理 = "起動"
                    End If

                Case "FR_縦_資料A3"
                    If G_Open_FR_縦_資料A3 = True Then
                        G_Form_FR_縦_資料A3.Activate()
                        GF_画面Activate処理 = "起動"
                    End If

                Case "FR_横_資料B5"
                    If G_Open_FR_横_資料B5 = True Then
                        G_Form_FR_横_資料B5.Activate()
                        GF_画面Activate処理 = "起動"
                    End If

                Case "FR_縦_資料B5"
                    If G_Open_FR_縦_資料B5 = True Then
                        G_Form_FR_縦_資料B5.Activate()
                        GF_画面Activate処理 = "起動"
                    End If

                Case "FR_横_資料B4"
                    If G_Open_FR_横_資料B4 = True Then
                        G_Form_FR_横_資料B4.Activate()
                        GF_画面Activate処理 = "起動"
                    End If

                Case "FR_縦_資料B4"
                    If G_Open_FR_縦_資料B4 = True Then
                        G_Form_FR_縦_資料B4.Activate()
                        GF_画面Activate処理 = "起動"
                    End If


                Case Else

            End Select

        Catch ex As Exception
            GF_画面Activate処理 = "ERR"
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_画面Activate処理", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function

    ''' <summary>
    ''' Refreshes the flags, then shows a message and returns "ERR" if one of the three FZ_ help
    ''' forms is already open. Report forms and any other name always return "OK". FZ_説明表示_Help
    ''' shows the same message as FZ_説明表示.
    ''' </summary>
    Public Function GF_画面状況_チェック_２重起動(ByVal L_Form_Name As String) As String
        Try
            Call GF_起動フォーム_チェック(L_Form_Name)
            GF_画面状況_チェック_２重起動 = "OK"
            Select Case L_Form_Name
                Case "FZ_説明入力"
                    If G_Open_FZ_説明入力 = True Then
                        Call GS_ERRMSG("GF_画面状況_チェック_２重起動", "説明入力は既に起動しています。")
                        GF_画面状況_チェック_２重起動 = "ERR"
                    End If

                Case "FZ_説明表示"
                    If G_Open_FZ_説明表示 = True Then
                        Call GS_ERRMSG("GF_画面状況_チェック_２重起動", "説明表示は既に起動しています。")
                        GF_画面状況_チェック_２重起動 = "ERR"
                    End If

                Case "FZ_説明表示_Help"
                    If G_Open_FZ_説明表示_Help = True Then
                        Call GS_ERRMSG("GF_画面状況_チェック_２重起動", "説明表示は既に起動しています。")
                        GF_画面状況_チェック_２重起動 = "ERR"
                    End If

                Case Else

            End Select

        Catch ex As Exception
            GF_画面状況_チェック_２重起動 = "ERR"
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_画面状況_チェック_２重起動", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function
    ''' <summary>
    ''' Only refreshes the G_Open_ flags and returns "OK"; the name argument is not read.
    ''' </summary>
    Public Function GF_画面状況_チェック_画像処理起動(ByVal L_Form_Name As String) As String
        Try
            Call GS_画面状況_検索()
            GF_画面状況_チェック_画像処理起動 = "OK"

        Catch ex As Exception
            GF_画面状況_チェック_画像処理起動 = "ERR"
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_画面状況_チェック_画像処理起動", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function
    ''' <summary>
    ''' Returns the part of a form name after its first underscore when that underscore is at
    ''' positions 2 to 10, and otherwise the name unchanged.
    ''' </summary>
    Private Function 画面_TEXT抽出(ByVal L_Form_Name As String) As String
        Try
            Select Case True
                ' Select Case True takes the first true case, so the earliest underscore wins.
                ' "FZ_説明表示" has it at position 3, giving Mid(name, 4, 4) = "説明表示". "FR_横_資料A4"
                ' gives Mid(name, 4, 6) = "横_資料A4", which keeps the later underscore.
                Case Mid(L_Form_Name, 2, 1) = "_"
                    画面_TEXT抽出 = Mid(L_Form_Name, 3, Len(L_Form_Name) - 2)
                Case Mid(L_Form_Name, 3, 1) = "_"
                    画面_TEXT抽出 = Mid(L_Form_Name, 4, Len(L_Form_Name) - 3)
                Case Mid(L_Form_Name, 4, 1) = "_"
                    画面_TEXT抽出 = Mid(L_Form_Name, 5, Len(L_Form_Name) - 4)
                Case Mid(L_Form_Name, 5, 1) = "_"
                    画面_TEXT抽出 = Mid(L_Form_Name, 6, Len(L_Form_Name) - 5)
                Case Mid(L_Form_Name, 6, 1) = "_"
                    画面_TEXT抽出 = Mid(L_Form_Name, 7, Len(L_Form_Name) - 6)
                Case Mid(L_Form_Name, 7, 1) = "_"
                    画面_TEXT抽出 = Mid(L_Form_Name, 8, Len(L_Form_Name) - 7)
                Case Mid(L_Form_Name, 8, 1) = "_"
                    画面_TEXT抽出 = Mid(L_Form_Name, 9, Len(L_Form_Name) - 8)
                Case Mid(L_Form_Name, 9, 1) = "_"
                    画面_TEXT抽出 = Mid(L_Form_Name, 10, Len(L_Form_Name) - 9)
                Case Mid(L_Form_Name, 10, 1) = "_"
                    画面_TEXT抽出 = Mid(L_Form_Name, 11, Len(L_Form_Name) - 10)
                ' A name whose only underscores are at position 1 or beyond position 10 comes back
                ' unchanged.
                Case Else
                    画面_TEXT抽出 = L_Form_Name
            End Select

        Catch ex As Exception
            画面_TEXT抽出 = L_Form_Name
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "画面_TEXT抽出", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function

    ''' <summary>
    ''' Returns "OK" for every name, so it never makes GF_起動フォーム_チェック report "ERR".
    ''' </summary>
    Private Function 画面状況_チェック_単独起動(ByVal L_Form_Name As String) As String
        Try
            画面状況_チェック_単独起動 = "OK"

        Catch ex As Exception
            画面状況_チェック_単独起動 = "ERR"
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "画面状況_チェック_単独起動", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function


    ''' <summary>
    ''' Returns the names of open forms other than the main menu and the three help forms, joined by
    ''' commas in Application.OpenForms order, for example "FR_横_資料A4,FR_縦_資料B5". An empty string
    ''' means none of these are open, and it is also the result after an error.
    ''' </summary>
    Public Function GF_システム起動フォーム_チェック() As String
        Dim L_Loop%
        Dim L_MAX%

        Try
            GF_システム起動フォーム_チェック = ""

            L_MAX = System.Windows.Forms.Application.OpenForms.Count.ToString - 1
            For L_Loop = 0 To L_MAX
                Select Case Application.OpenForms.Item(L_Loop).Name
                    Case "FA_メインメニュー"
                    Case "FZ_説明入力"
                    Case "FZ_説明表示"
                    Case "FZ_説明表示_Help"
                    Case Else
                        ' The first name is taken as is and each later one gets a leading comma,
                        ' so the list never starts or ends with a comma.
                        If GF_システム起動フォーム_チェック = "" Then
                            GF_システム起動フォーム_チェック = Application.OpenForms.Item(L_Loop).Name
                        Else
                            GF_システム起動フォーム_チェック = GF_システム起動フォーム_チェック & "," & Application.OpenForms.Item(L_Loop).Name
                        End If
                End Select
            Next L_Loop

        Catch ex As Exception
            Call GS_Cursors_Default()
            GF_システム起動フォーム_チェック = ""
            MessageBox.Show(ex.Message, "GF_システム起動フォーム_チェック", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function

    ''' <summary>
    ''' Does the same lookup as GF_画面Activate処理 but only reports the result and activates nothing.
    ''' It returns "起動" when the form is open, "起動無し" when it is not open or the name is unlisted,
    ''' and "ERR" on an exception.
    ''' </summary>
    Public Function GF_画面起動チェック(ByVal L_Form_Name As String) As String
        Try
            Call GS_画面状況_検索()
            GF_画面起動チェック = "起動無し"

            Select Case L_Form_Name
                Case "FZ_説明入力"
                    If G_Open_FZ_説明入力 = True Then
                        GF_画面起動チェック = "起動"
                    End If

                Case "FZ_説明表示"
                    If G_Open_FZ_説明表示 = True Then
                        GF_画面起動チェック = "起動"
                    End If

                Case "FZ_説明表示_Help"
                    If G_Open_FZ_説明表示_Help = True Then
                        GF_画面起動チェック = "起動"
                    End If

                Case "FR_横_資料A4"
                    If G_Open_FR_横_資料A4 = True Then
                        GF_画面起動チェック = "起動"
                    End If

                Case "FR_縦_資料A4"
                    If G_Open_FR_縦_資料A4 = True Then
                        GF_画面起動チェック = "起動"
                    End If

                Case "FR_横_資料A3"
                    If G_Open_FR_横_資料A3 = True Then
                        GF_画面起動チェック = "起動"
                    End If

                Case "FR_縦_資料A3"
                    If G_Open_FR_縦_資料A3 = True Then
                        GF_画面起動チェック = "起動"
                    End If

                Case "FR_横_資料B5"
                    If G_Open_FR_横_資料B5 = True Then
                        GF_画面起動チェック = "起動"
                    End If

                Case "FR_縦_資料B5"
                    If G_Open_FR_縦_資料B5 = True Then
                        GF_画面起動チェック = "起動"
                    End If

                Case "FR_横_資料B4"
                    If G_Open_FR_横_資料B4 = True Then
                        GF_画面起動チェック = "起動"
                    End If

                Case "FR_縦_資料B4"
                    If G_Open_FR_縦_資料B4 = True Then
                        GF_画面起動チェック = "起動"
                    End If


                Case Else

            End Select

        Catch ex As Exception
            GF_画面起動チェック = "ERR"
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, "GF_画面起動チェック", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function

End Module
