' Prepares and closes the scanning form: on load it opens an ImageKit scanner session, sets up the
' image viewer, lists scanners and clears the entry fields. On close it asks for confirmation when
' duplex pages are still unsorted, ends the scanner session, then adds one tree node for each
' record ID collected in G_Scan_データ管理ID. Load resets that ID count to zero, so the close loop only
' covers records added while this form was open. NEW_MEセット must run before each
' GS_TreeView1_NODE追加 call, so that the G_NEW_ globals hold the current record's values.
Imports System.Data.SqlClient
Imports IMAGEKIT7Lib


Partial Public Class fm_Scan
    Inherits System.Windows.Forms.Form

    Public WithEvents B_取込後整列 As System.Windows.Forms.Button
    Public WithEvents Cmb取込方法 As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' SelectNextControl runs forward through tab stops, including nested controls, and wraps from
    ''' the last control to the first. Setting Handled stops the Enter key from being processed any
    ''' further.
    ''' </summary>
    Private Sub KeyPress_SUB(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Try
            If e.KeyChar = ChrW(Keys.Enter) Then
                Me.SelectNextControl(CType(sender, Control), True, True, True, True)
                e.Handled = True
            End If
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            Dim strErrMsg As String
            strErrMsg = ex.Message()
            MessageBox.Show(strErrMsg, Name + " KeyPress_SUB", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' These values set the order that Enter follows through KeyPress_SUB: classifications 01 to
    ''' 05, data kind, description, sequence number and remarks.
    ''' </summary>
    Private Sub TabIndex_SET()
        Try
            Cmb分類名01.TabIndex = 1
            Cmb分類名02.TabIndex = 2
            Cmb分類名03.TabIndex = 3
            Cmb分類名04.TabIndex = 4
            Cmb分類名05.TabIndex = 5
            Cmbデータ種類.TabIndex = 6
            Txt説明.TabIndex = 7
            Txt追番.TabIndex = 8
            Txt備考.TabIndex = 9
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            Dim strErrMsg As String
            strErrMsg = ex.Message()
            MessageBox.Show(strErrMsg, Name + " TabIndex_SET", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub


    Private Sub fm_Scan_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            Dim W_Rtn As Boolean
            Dim W_Mgs As Object
            Dim W_Node As TreeNode
            Dim W_Index As Integer

            ' Answering No cancels the close and exits early, so the scanner stays initialized and
            ' no tree nodes are added.
            If W_整列 = "未処理" Then
                W_Mgs = _
                "両面原稿から取り込みを行いましたが、整列を行っていません。終了してよろしいですか？"
                If MessageBox.Show(W_Mgs, " ", _
                    MessageBoxButtons.YesNo, MessageBoxIcon.Question, _
                    MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                Else
                    e.Cancel = True
                    Exit Sub
                End If
            End If

            ' The return value is not checked. The scanner session is ended before the tree loop
            ' runs.
            W_Rtn = ImageKit1.Scan.Terminate()


            ' The array is read from index 1. When the count is 0, for example when nothing was
            ' registered, the loop runs no times.
            For W_Index = 1 To G_Scan_データ管理ID_Index
                データ管理_Get(G_Scan_データ管理ID(W_Index))
                ' This copies the form's field values at this moment into the G_NEW_ globals, in
                ' the same order as the GS_TreeView1_NODE追加 call that follows.
                Call NEW_MEセット()
                Call GS_TreeView1_NODE追加()
            Next

            Call GS_接続状況_REST()

        Catch ex As Exception
            Call GS_Cursors_Default()
            Dim strErrMsg As String
            strErrMsg = ex.Message()
            MessageBox.Show(strErrMsg, Name + " fm_Scan_FormClosing", _
                        MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Each CInt throws on empty or non-numeric text. The handler then shows the message, and none
    ''' of the later assignments run. For example, if Txt追番 is "", G_NEW_Txt追番_Text and the five
    ''' globals after it keep their earlier values.
    ''' </summary>
    Private Sub NEW_MEセット()
        Try
            G_NEW_Txt説明_Text = Txt説明.Text
            G_NEW_Txt保管場所_Text = Txt保管場所.Text
            G_NEW_Cmb分類名01_Text = Cmb分類名01.Text
            G_NEW_Cmb分類名02_Text = Cmb分類名02.Text
            G_NEW_Cmb分類名03_Text = Cmb分類名03.Text
            G_NEW_Cmb分類名04_Text = Cmb分類名04.Text
            G_NEW_Cmb分類名05_Text = Cmb分類名05.Text
            G_NEW_Cmbデータ種類_Text = Cmbデータ種類.Text
            G_NEW_Txt追番_Text = CInt(Txt追番.Text)
            G_NEW_Txt備考_Text = Txt備考.Text
            G_NEW_Txt画像縦横_Text = Txt画像縦横.Text
            G_NEW_Txtグループ_Text = Txtグループ.Text
            G_NEW_TxtアイコンID_Text = CInt(TxtアイコンID.Text)
            G_NEW_Txtデータ管理ID_Text = CInt(Txtデータ管理ID.Text)
        Catch ex As Exception
            Call GS_Cursors_Default()
            Dim strErrMsg As String
            strErrMsg = ex.Message()
            MessageBox.Show(strErrMsg, Name + " NEW_MEセット", _
                        MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub


    Private Sub fm_Scan_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim W_Rtn As Boolean

            ' Resetting the count here limits the close-time tree loop to this session's records.
            G_Scan_データ管理ID_Index = 0

            W_Index = 0

            ' This opens the scanner session that FormClosing later ends with Terminate. The
            ' Boolean result is not checked.
            W_Rtn = ImageKit1.Scan.Initialize(Me.Handle.ToInt32(), 1, 0, _
                           "ImageKit7 Sample", "Takus", "ImageKit", _
                           "ImageKit7")

            '環境設定
            ImageKit1.ImageHandle = 0
            Coordinate = IMAGEKIT7Lib.UnitConstants.ikmm             ' 座標軸をマイリメートル
            ShowMode = IMAGEKIT7Lib.DispModeConstants.ikScale        ' イメージを拡大率表示
            ImageKit1.BorderVisible = True
            ImageKit1.Appearance = IMAGEKIT7Lib.AppearanceConstants.ikLowered
            ' パンウィンドウを有効にして定義、使用
            ImageKit1.PanWindow.CloseBox = True         ' クロスボックス付きキャプション
            ImageKit1.PanWindow.Caption = "Pan Windows" ' キャプション定義

            G_画面追番 = 0

            Call スキャナー抽出()

            ' These fields are cleared here and again inside 画面クリアー.
            Cmb分類名01.Text = ""
            Cmb分類名02.Text = ""
            Cmb分類名03.Text = ""
            Cmb分類名04.Text = ""
            Cmb分類名05.Text = ""
            Cmbデータ種類.Text = ""
            Txt説明.Text = ""
            Txt追番.Text = ""
            Txt備考.Text = ""
            Txt保管場所.Text = ""

            Call TabIndex_SET()

            Call 画面クリアー()

            W_取込方法 = ""
            W_並び順 = 0
            W_説明 = ""
            ' An empty W_整列 keeps the close prompt off until other code sets it to "未処理".
            W_整列 = ""

        Catch ex As Exception
            Call GS_Cursors_Default()
            Dim strErrMsg As String
            strErrMsg = ex.Message()
            MessageBox.Show(strErrMsg, Name + " F_照会_Tree_Load", _
                        MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Resets the entry form for a new record. It empties the text fields, frees any loaded image,
    ''' redraws the viewer and refills the data-kind and classification combo boxes.
    ''' </summary>
    Private Sub 画面クリアー()
        Try
            ' The ID, sequence and icon boxes get 0 instead of "", so the CInt calls in NEW_MEセット
            ' can convert them.
            Txtデータ管理ID.Text = 0
            Cmb分類名01.Text = ""
            Cmb分類名02.Text = ""
            Cmb分類名03.Text = ""
            Cmb分類名04.Text = ""
            Cmb分類名05.Text = ""
            Cmbデータ種類.Text = ""
            Txt備考.Text = ""
            Txt追番.Text = 0
            Txt説明.Text = ""
            Txt画像縦横.Text = ""
            Txt保管場所.Text = ""
            Chkスキャナー取り込み区分.Checked = False
            Txtグループ.Text = ""
            Txt保管場所.Enabled = False
            TxtアイコンID.Text = 0
            画像サイズTextBox.Text = 0

            'イメージオブジェクトの解放
            If ImageKit1.ImageHandle <> 0 Then ImageKit1.FreeMemory(0)

            ShowMode = IMAGEKIT7Lib.DispModeConstants.ikScale               ' イメージを拡大率表示

            ' Redrawing after the image is freed leaves the viewer blank in scale display mode.
            ImageKit1.Display(ShowMode)

            Call GS_データ種類_コンボボックス(Cmbデータ種類)
            Call GS_分類名_コンボボックス(Cmb分類名01, _
                                   Cmb分類名02, _
                                   Cmb分類名03, _
                                   Cmb分類名04, _
                                   Cmb分類名05)


        Catch ex As Exception
            Call GS_Cursors_Default()
            Dim strErrMsg As String
            strErrMsg = ex.Message()
            MessageBox.Show(strErrMsg, Name + " 画面クリアー", _
                        MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub fm_Scan_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Try
            ' Runs once the form is first visible, which is after Load has finished its setup.
            Call 操作順表示処理(True, "")

        Catch ex As Exception
            Call GS_Cursors_Default()
            Dim strErrMsg As String
            strErrMsg = ex.Message()
            MessageBox.Show(strErrMsg, Name + " fm_Scan_Shown", _
                        MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub B_スキャナー選択_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_スキャナー選択.Click
        Try
            ' Runs the same scanner lookup that Load runs, so the user can refresh the scanner
            ' list.
            Call スキャナー抽出()

        Catch ex As Exception
            Call GS_Cursors_Default()
            Dim strErrMsg As String
            strErrMsg = ex.Message()
            MessageBox.Show(strErrMsg, Name + " B_スキャナー選択_Click", _
                        MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
End Class
