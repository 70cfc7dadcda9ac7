Option Strict Off
Imports System.IO.File    'ファイルコントロール
Imports System.IO.Directory    'ディレクトリコントロール
Imports System.IO
Imports Microsoft.VisualBasic.FileIO

Partial Public Class F_照会_Tree
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Double-clicking the first score label works only when the main menu's computer label equals
    ''' the fixed host name, and otherwise returns silently. It then requires a score 1 ID of at
    ''' least 1 that differs from score 2's, and a passing connection check. It clears and resets
    ''' the form, hides help and opens F_コード譜登録 through GS_画面OPEN, and only after that copies the
    ''' sound-source and both score names and IDs into the F_コード譜登録_ controls.
    ''' </summary>
    Private Sub lbl楽譜1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl楽譜1.DoubleClick
        Try

            If FA_メインメニュー.Label_コンピュータ１ = "DEVHOST.example" Then
            Else
                Exit Sub
            End If

            ' With Option Strict Off the ID text is converted to a number for this test, so
            ' non-numeric text raises an exception that the Catch block reports instead of the
            ' error message.
            If Txtデータ管理ID_楽譜1.Text < 1 Then
                GS_ERRMSG("lbl楽譜1_Click", "楽譜が選択されていません。")
                Exit Sub
            End If

            ' The IDs are compared as text, so 12 and 12 are refused while 12 and 012 pass.
            If True = (Txtデータ管理ID_楽譜1.Text = Txtデータ管理ID_楽譜2.Text) Then
                GS_ERRMSG("lbl楽譜1_Click", "同じものを選択されています。")
                Exit Sub
            End If

            'ネットワーク接続処理
            If GF_接続状況_CHK(0, "") = "ERR" Then
                ' Only an "ERR" result stops here; any other return value lets the clearing and
                ' screen opening go ahead.
                Exit Sub
            End If

            'クリアー処理
            GS_クリアー処理()
            'クリアー処理_RESET
            GS_クリアー処理_RESET()

            'ヘルプ非表示
            ヘルプ非表示()

            'コード譜入力画面表示 'マップ作成する。
            Call GS_画面OPEN(Me, "F_コード譜登録")


            'コード譜入力画面
            F_コード譜登録_Txt音源.Text = Txt音源.Text
            F_コード譜登録_Txtデータ管理ID_音源.Text = Txtデータ管理ID_音源.Text

            F_コード譜登録_Txt楽譜1.Text = Txt楽譜1.Text
            F_コード譜登録_Txtデータ管理ID_楽譜1.Text = Txtデータ管理ID_楽譜1.Text

            F_コード譜登録_Txt楽譜2.Text = Txt楽譜2.Text
            F_コード譜登録_Txtデータ管理ID_楽譜2.Text = Txtデータ管理ID_楽譜2.Text

            F_コード譜登録_Txt説明.Text = Txt説明_音源.Text
            F_コード譜登録_Txt説明.Text = Txt説明_楽譜1.Text


        Catch ex As Exception
            ' Each handler here ends the same way: it restores the default cursor and shows the
            ' exception text with the form and routine name, so no exception leaves the handler.
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " lbl楽譜1_DoubleClick", MessageBoxButtons.OK, MessageBoxIcon.Warning)

        End Try
    End Sub

    ''' <summary>
    ''' The second score label has the same host gate but none of the ID checks; everything else is
    ''' left to コード譜入力.
    ''' </summary>
    Private Sub lbl楽譜2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl楽譜2.DoubleClick
        Try
            If FA_メインメニュー.Label_コンピュータ１ = "DEVHOST.example" Then
            Else
                Exit Sub
            End If


            コード譜入力()

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " lbl楽譜2_DoubleClick", MessageBoxButtons.OK, MessageBoxIcon.Warning)

        End Try
    End Sub


    ''' <summary>
    ''' Only the colour changes here; the checkbox state itself is read on every mouse move over the
    ''' image to decide whether the magnifier is shown.
    ''' </summary>
    Private Sub Chk虫眼鏡_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk虫眼鏡.CheckedChanged
        Try
            If Chk虫眼鏡.Checked = True Then
                Chk虫眼鏡.BackColor = Color.LightBlue
            Else
                Chk虫眼鏡.BackColor = Color.WhiteSmoke
            End If

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " Chk虫眼鏡_CheckedChanged", MessageBoxButtons.OK, MessageBoxIcon.Warning)

        End Try
    End Sub

    ''' <summary>
    ''' The magnifier's 300 by 200 pixel size, cursor frame, edge and rounded-rectangle shape are
    ''' reapplied on every mouse-move event before Show is called.
    ''' </summary>
    Private Sub ImageKit1_MouseMoveImage(ByVal sender As Object, ByVal e As AxIMAGEKIT7Lib._IImageKitEvents_MouseMoveImageEvent) Handles ImageKit1.MouseMoveImage
        Try
            'Magnifier コントロールの高さをピクセル単位で設定します。
            ImageKit1.Magnifier.Height = 200
            ImageKit1.Magnifier.Width = 300
            'マグニファイヤが表示されている場合、カーソルの縁が示されます。
            ImageKit1.Magnifier.ShowCursor = True
            'マグニファイヤ全体のエッジを表示または非表示に設定します。
            ImageKit1.Magnifier.Edge = True
            'マグニファイヤの種類。
            ImageKit1.Magnifier.Type = IMAGEKIT7Lib.MagnifierTypeConstants.ikRoundRectMagnifier
            ' The checkbox state and the event's pointer coordinates go straight to Show, so
            ' unchecking the box takes effect on the next mouse move.
            Dim result As Boolean = ImageKit1.Magnifier.Show(Chk虫眼鏡.Checked, e.x, e.y, Val(1))

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " ImageKit1_MouseMoveImage", MessageBoxButtons.OK, MessageBoxIcon.Warning)

        End Try
    End Sub

    Private Sub Cmb第一分類名_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmb第一分類名.SelectedValueChanged
        Try
            GS_TreeView1_Load()

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " Cmb第一分類名_SelectedValueChanged", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the first category combo's text as setting 02 through a clsTK_環境設定 built with
    ''' 9999999, returning "OK" by default and "ERR" when updateTK_環境設定_設定02 reports False.
    ''' </summary>
    Private Function TK_環境設定_設定02_UPADATE() As String

        Try
            Dim clsTK_環境設定 As New clsTK_環境設定(9999999) '検索
            Dim dt As DataTable = New DataTable
            TK_環境設定_設定02_UPADATE = "OK"

            clsTK_環境設定.pstr設定02 = Cmb第一分類名.Text

            If clsTK_環境設定.updateTK_環境設定_設定02 = True Then
                '正常終了
            Else
                TK_環境設定_設定02_UPADATE = "ERR"
            End If


        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " TK_環境設定_設定02_UPADATE", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Function

    Private Sub Cmb特殊フォルダ_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmb特殊フォルダ.SelectedValueChanged
        Try
            ' GS_特殊フォルダ抽出 fills the shared G_特殊フォルダ_ドライブ and G_特殊フォルダ values read below; when the
            ' drive comes back empty, both lists are left unchanged.
            GS_特殊フォルダ抽出(Cmb特殊フォルダ.Text)
            If G_特殊フォルダ_ドライブ = "" Then
                Exit Sub
            End If

            ' The drive list is switched first, and only then is the directory list's path set to
            ' the folder.
            Drive1.Drive = G_特殊フォルダ_ドライブ
            lstDirList.Path = G_特殊フォルダ

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " Cmb特殊フォルダ_SelectedValueChanged", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Public Structure DriveParam
        ''' <summary>
        ''' Every field starts empty or zero, with TypeNo at -1 and both Exist and Ready False.
        ''' </summary>
        Public Sub New(ByVal D As String)
            Path = ""
            Letter = ""
            Exist = False
            TypeNo = -1
            TypeName = ""
            Ready = False
            FileSystem = ""
            SerialHex = ""
            VolumeName = ""
            TotalSize = 0
            FreeSpace = 0
        End Sub
        Public Path As String
        Public Letter As String
        Public Exist As Boolean
        Public TypeNo As Integer
        Public TypeName As String
        Public Ready As Boolean
        Public FileSystem As String
        Public SerialHex As String
        Public VolumeName As String
        Public TotalSize As Long
        Public FreeSpace As Long
    End Structure

End Class
