Option Strict Off
Option Explicit On
Imports Microsoft.Win32
Imports System.Web.HttpUtility
''' <summary>
''' Registers a purchase: the user enters a name, a unit count from 1 to 10 and a key, and the entry
''' is accepted when GF_パスワード_チェック returns less than 99. Other buttons continue without registering,
''' close the form or open an explanation screen, and every close runs GS_画面CLOSE and GS_接続状況_REST.
''' Load fills ラベル_契約状況TextBox from GF_購入数_表示. String fields record which controls have been
''' double-clicked. When all eight required flags are "ON", the count is valid and the main menu's
''' Label_コンピュータ１ matches a fixed name, double-clicking the status box or title label runs
''' GS_利用者_初期設定.
''' </summary>
Public Class F_パスワード

    ''' <summary>
    ''' Checks run in a fixed order, and each failure ends the handler: the numeric check on the
    ''' count, the 1 to 10 range, a non-empty name, then the key check. Any exception is shown in a
    ''' message box captioned with the form and handler name. This includes one raised when
    ''' non-numeric text reaches the range comparison.
    ''' </summary>
    Private Sub B_登録_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_登録.Click
        Try
            Cursor.Current = Cursors.WaitCursor

            ' A True result is treated as failing input, and the handler stops without adding a
            ' message of its own.
            If GF_Object_数字項目_チェック("DATA", 購入数TextBox, "購入数", 0) = True Then
                Exit Sub
            End If

            ' With Option Strict Off, the text is converted to a number for each comparison, so
            ' "10" passes while "0" and "11" fail. And evaluates both sides.
            If 購入数TextBox.Text > 0 And 購入数TextBox.Text < 11 Then
                '処理継続
            Else
                GS_ERRMSG("B_登録_Click", "ご購入数は１～１０台になります。")
                Exit Sub
            End If

            ' Text that sorts before a single space, such as an empty string, counts as no name
            ' entered.
            If ご利用者名TextBox.Text < " " Then
                GS_ERRMSG("B_登録_Click", "ご利用者名が入力されていません。")
                Exit Sub
            End If

            ' A result below 99 means the name, count and key match. For example, 0 is accepted
            ' and 99 shows the error below.
            If GF_パスワード_チェック(ご利用者名TextBox.Text, 購入数TextBox.Text, パスワードTextBox.Text) < 99 Then
                '処理継続
                MessageBox.Show("ご購入ありがとうございました。")
                FA_メインメニュー.FormName = ""
                ' The return value is ignored. The call is made after a successful registration
                ' and before the form closes.
                GF_利用者情報_チェック(Me)
                Me.Close()
            Else
                GS_ERRMSG("B_登録_Click", "ご利用者名、ご購入数、登録ＫＥＹに間違いがあります。")
            End If

            Cursor.Current = Cursors.Default
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            Call MessageBox.Show(ex.Message, Me.Name & " B_登録_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Both outcomes close the form. Only when GF_データベース_存在チェック returns "有" is the main menu's
    ''' FormName cleared first, as in a successful registration.
    ''' </summary>
    Private Sub B_試用_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_試用.Click

        Try
            Cursor.Current = Cursors.WaitCursor

            If GF_データベース_存在チェック() = "有" Then
                FA_メインメニュー.FormName = ""
                Me.Close()
            Else
                Me.Close()
            End If

            Cursor.Current = Cursors.Default
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            Call MessageBox.Show(ex.Message, Me.Name & " B_試用_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub


    Private Sub B_閉じる_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_閉じる.Click
        Try

            ' A result of "パスワード" shows the message and then closes this form followed by the main
            ' menu. Any other result closes only this form.
            If GF_利用者情報_チェック(Me) = "パスワード" Then
                GS_ERRMSG("パスワード", "ご契約よろしくお願いいたします。")
                Me.Close()
                FA_メインメニュー.Close()
            Else
                Me.Close()
            End If

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            Call MessageBox.Show(ex.Message, Me.Name & " B_閉じる_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub


    Private Sub B_説明_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_説明.Click
        Call GS_説明画面起動(Me, B_説明)
    End Sub

    ''' <summary>
    ''' Runs on every close, whichever button or path closed the form.
    ''' </summary>
    Private Sub F_パスワード_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call GS_画面CLOSE(Me)
        Call GS_接続状況_REST()
    End Sub

    Private Sub F_パスワード_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    End Sub


    ''' <summary>
    ''' The status box is filled once here, and again only after the initial setup runs.
    ''' </summary>
    Private Sub F_パスワード_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ラベル_契約状況TextBox.Text = GF_購入数_表示()

            Cursor.Current = Cursors.Default

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            Call MessageBox.Show(ex.Message, Me.Name & " F_パスワード_Load", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Each flag stays Nothing until its control is double-clicked, then stays "ON" for the life of
    ''' the form. Nothing resets them, so the double-clicks may come in any order.
    ''' </summary>
    Dim L_パスワードTextBox_DoubleClick As String
    Private Sub パスワードTextBox_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles パスワードTextBox.DoubleClick
        L_パスワードTextBox_DoubleClick = "ON"

    End Sub

    Dim L_ラベル_購入状況TextBox_DoubleClick As String
    ''' <summary>
    ''' Handles the contract-status box despite the 購入状況 name. Its flag is set only after the count
    ''' passes both checks, so a double-click with an invalid count does not arm it.
    ''' </summary>
    Private Sub ラベル_購入状況TextBox_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ラベル_契約状況TextBox.DoubleClick
        Try

            If GF_Object_数字項目_チェック("DATA", 購入数TextBox, "購入数", 0) = True Then
                Exit Sub
            End If

            If 購入数TextBox.Text > 0 And 購入数TextBox.Text < 11 Then
                '処理継続
            Else
                Exit Sub
            End If

            L_ラベル_購入状況TextBox_DoubleClick = "ON"
            ' Setup runs only when the main menu's Label_コンピュータ１ equals this literal and all eight
            ' flags are "ON". Otherwise the double-click does nothing further.
            If FA_メインメニュー.Label_コンピュータ１ = "DEVPC-01" Then
                If L_パスワードTextBox_DoubleClick = "ON" And L_ラベル_購入状況TextBox_DoubleClick = "ON" _
                    And L_Label_01_DoubleClick = "ON" And L_Label_02_DoubleClick = "ON" _
                    And L_Label_03_DoubleClick = "ON" And L_Label_04_DoubleClick = "ON" _
                    And L_Label_05_DoubleClick = "ON" And L_Label_パスワード_DoubleClick = "ON" Then

                    ' After setup, the count display is refreshed and the key box is replaced with
                    ' GF_パスワード's result for the current name, count and key text.
                    Call GS_利用者_初期設定()
                    Call MessageBox.Show("初期設定が完了しました。")

                    ラベル_契約状況TextBox.Text = GF_購入数_表示()

                    パスワードTextBox.Text = GF_パスワード(ご利用者名TextBox.Text, 購入数TextBox.Text, パスワードTextBox.Text)

                End If
            End If
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            Call MessageBox.Show(ex.Message, Me.Name & " ラベル_購入状況TextBox_DoubleClick", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub


    ''' <summary>
    ''' The Label_01 to Label_05 handlers only set their flag, which is read by the two setup
    ''' handlers.
    ''' </summary>
    Dim L_Label_01_DoubleClick As String
    Private Sub Label_01_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label_01.DoubleClick
        L_Label_01_DoubleClick = "ON"
    End Sub
    Dim L_Label_02_DoubleClick As String
    Private Sub Label_02_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label_02.DoubleClick
        L_Label_02_DoubleClick = "ON"
    End Sub
    Dim L_Label_03_DoubleClick As String
    Private Sub Label_03_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label_03.DoubleClick
        L_Label_03_DoubleClick = "ON"
    End Sub
    Dim L_Label_04_DoubleClick As String
    Private Sub Label_04_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label_04.DoubleClick
        L_Label_04_DoubleClick = "ON"
    End Sub
    Dim L_Label_05_DoubleClick As String
    Private Sub Label_05_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label_05.DoubleClick
        L_Label_05_DoubleClick = "ON"
    End Sub
    Dim L_Label_表題_DoubleClick As String
    ''' <summary>
    ''' Repeats the setup path of the contract-status handler. Its own flag is set before validation
    ''' but is not among the eight the condition checks. Setup here therefore completes only after
    ''' ラベル_契約状況TextBox has already been double-clicked with a valid count.
    ''' </summary>
    Private Sub Label_表題_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label_表題.DoubleClick
        Try
            L_Label_表題_DoubleClick = "ON"
            If GF_Object_数字項目_チェック("DATA", 購入数TextBox, "購入数", 0) = True Then
                Exit Sub
            End If

            If 購入数TextBox.Text > 0 And 購入数TextBox.Text < 11 Then
                '処理継続
            Else
                Exit Sub
            End If

            If FA_メインメニュー.Label_コンピュータ１ = "DEVPC-01" Then
                If L_パスワードTextBox_DoubleClick = "ON" And L_ラベル_購入状況TextBox_DoubleClick = "ON" _
                    And L_Label_01_DoubleClick = "ON" And L_Label_02_DoubleClick = "ON" _
                    And L_Label_03_DoubleClick = "ON" And L_Label_04_DoubleClick = "ON" _
                    And L_Label_05_DoubleClick = "ON" And L_Label_パスワード_DoubleClick = "ON" Then

                    Call GS_利用者_初期設定()
                    Call MessageBox.Show("初期設定が完了しました。")

                    ラベル_契約状況TextBox.Text = GF_購入数_表示()

                    パスワードTextBox.Text = GF_パスワード(ご利用者名TextBox.Text, 購入数TextBox.Text, パスワードTextBox.Text)

                End If
            End If
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            Call MessageBox.Show(ex.Message, Me.Name & " Label_表題_DoubleClick", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    Dim L_Label_パスワード_DoubleClick As String
    Private Sub Label_パスワード_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label_パスワード.DoubleClick
        L_Label_パスワード_DoubleClick = "ON"
    End Sub

    Private Sub F_パスワード_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

        Try
            ' Heights under 200 skip the reset. Otherwise every resize puts the splitter back at
            ' 45.
            If Me.Height < 200 Then Exit Sub
            SplitContainer1.SplitterDistance = 45
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            Call MessageBox.Show(ex.Message, Me.Name & " F_パスワード_Resize", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try


    End Sub

    Private Sub ご利用者名TextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ご利用者名TextBox.KeyPress
        Call KeyPress_SUB(sender, e)
    End Sub
    Private Sub 購入数TextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles 購入数TextBox.KeyPress
        Call KeyPress_SUB(sender, e)
    End Sub

    Private Sub パスワードTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles パスワードTextBox.KeyPress
        Call KeyPress_SUB(sender, e)
    End Sub
    ''' <summary>
    ''' Shared by the three input boxes. Enter moves focus forward to the next tab stop, including
    ''' nested controls, and wraps past the last one. Setting Handled stops the key from being
    ''' processed further.
    ''' </summary>
    Private Sub KeyPress_SUB(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Try
            If e.KeyChar = Chr(Keys.Return) Then
                Me.SelectNextControl(sender, True, True, True, True)
                e.Handled = True
            End If
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            Call MessageBox.Show(ex.Message, Me.Name & " KeyPress_SUB", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub ラベル_契約状況TextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ラベル_契約状況TextBox.TextChanged

    End Sub

    Private Sub パスワードTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles パスワードTextBox.TextChanged

    End Sub
End Class
