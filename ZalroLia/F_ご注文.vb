' An order-entry window that gathers customer details, purchase counts and a CD-ROM choice, keeps
' a computed total in 合計金額TextBox, and turns everything into a prefilled e-mail. 金額計算 is the
' single pricing routine. It runs when either quantity box passes validation, when the CD-ROM
' selection changes, when B_計算 is clicked, and again just before the mail is built so the mailed
' total matches the current inputs. The mail path runs in a fixed order: データ_チェック must return
' something other than "ERR", then the total is refreshed, then a Shift JIS percent-encoded mailto
' URI is handed to the shell. Every input control routes Enter through KeyPress_SUB, so Enter
' moves focus like Tab.
Imports System.Text
Imports System.Web

Public Class F_ご注文

    Private Sub KeyPress_SUB(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

        Try
            ' Chr(13) is the carriage return an Enter key press delivers; other keys fall through
            ' untouched.
            If e.KeyChar = Chr(13) Then
                ' The four True arguments mean forward, tab stops only, nested children included,
                ' and wrap from the last control back to the first.
                Me.SelectNextControl(DirectCast(sender, System.Windows.Forms.Control), True, True, True, True)
                ' Marking the key handled stops the control from acting on the Enter as well as
                ' moving focus.
                e.Handled = True
            End If

        Catch ex As Exception
            'エラー
            Cursor.Current = Cursors.Default
            ' A sender that is not a Control makes DirectCast throw, and that failure is reported
            ' here instead of escaping the event.
            MessageBox.Show(ex.Message, Me.Name & " KeyPress_SUB", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Sub

    Private Sub F_ご注文_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        'フォーム イベントは、閉じられる時に発生します。 
        MD_画面制御.GS_画面CLOSE(Me)

    End Sub

    Private Sub F_ご注文_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'フォーム イベントは、閉じられる時に発生します。 

        Try

        Catch Exp As Exception
            'エラー
            Cursor.Current = Cursors.Default
            MessageBox.Show(Exp.Message, Me.Name & " F_ご注文_FormClosing", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Sub

    Private Sub F_ご注文_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            Cursor.Current = Cursors.Default()

        Catch ex As Exception
            'エラー
            Cursor.Current = Cursors.Default()
            MessageBox.Show(ex.Message, Me.Name & "  F_ご注文_Load", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Sub

    Private Sub B_閉じる_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_閉じる.Click

        Try
            Me.Close()

        Catch ex As Exception
            'エラー
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & "  B_閉じる_Click", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Sub

    Private Sub F_ご注文_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize

        Try
            If Me.Height < 200 Then
                Exit Sub
            End If
            ' Every resize at 200 pixels or taller snaps the splitter back to 45, undoing any
            ' drag; under that height it is left as it is. A distance the panels cannot hold makes
            ' the property throw, and the catch below reports it.
            SplitContainer1.SplitterDistance = 45

        Catch ex As Exception
            'エラー
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & "  F_ご注文_Resize", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Sub

    Private Sub メール作成_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_メール作成.Click

        Try
            ' Validation comes first so a failed field stops the mail before any total or URI is
            ' produced.
            If データ_チェック() = "ERR" Then
                Exit Sub
            End If
            金額計算()

            'Shift JISのエンコーディング情報を取得する
            Dim enc As Encoding = Encoding.GetEncoding("shift_jis")
            '送り先
            Dim strSendEMail As String = "order@vendor.example"

            '件名
            Dim strSubject As String = "ファイル管理システム「QUAVORO-Manager Ver1.00」" & ChrW(12288) & "注文"
            ' UrlEncode writes spaces as "+", which a mailto URI would show literally, so they
            ' become %20; a real plus was already encoded as %2b and is untouched. For example "a
            ' b+c" encodes to "a+b%2bc" and ends as "a%20b%2bc".
            strSubject = HttpUtility.UrlEncode(strSubject, enc).Replace("+", "%20")

            '内容
            Dim strBody As String = "ソフトウェア工房「LORROTRA」" & ChrW(12288) & "宛" & vbNewLine & vbNewLine
            ' ChrW(12288) is the full-width ideographic space U+3000, used here and below to
            ' indent each value under its ● heading.
            strBody = strBody & vbNewLine & "ファイル管理システム「QUAVORO-Manager Ver1.00」" & ChrW(12288) & "を下記の内容で注文します。" & vbNewLine & vbNewLine

            strBody = strBody & vbNewLine & "●お客様" & vbNewLine
            strBody = strBody & vbNewLine & ChrW(12288) & お客様TextBox.Text & vbNewLine

            strBody = strBody & vbNewLine & "●フリガナ" & vbNewLine
            strBody = strBody & vbNewLine & ChrW(12288) & お客様フリガナTextBox.Text & vbNewLine

            strBody = strBody & vbNewLine & "●ご担当者" & vbNewLine
            strBody = strBody & vbNewLine & ChrW(12288) & お客様ご担当者TextBox.Text & vbNewLine

            strBody = strBody & vbNewLine & "●フリガナ" & vbNewLine
            strBody = strBody & vbNewLine & ChrW(12288) & ご担当者フリガナTextBox.Text & vbNewLine

            strBody = strBody & vbNewLine & "●郵便番号" & vbNewLine
            strBody = strBody & vbNewLine & ChrW(12288) & 郵便番号TextBox.Text & vbNewLine

            strBody = strBody & vbNewLine & "●ご住所" & vbNewLine
            ' The two address parts are joined with no separator between them.
            strBody = strBody & vbNewLine & ChrW(12288) & 住所_市区郡TextBox.Text & 住所_詳細TextBox.Text & vbNewLine

            strBody = strBody & vbNewLine & "●TEL" & vbNewLine
            strBody = strBody & vbNewLine & ChrW(12288) & TELTextBox.Text & vbNewLine

            strBody = strBody & vbNewLine & "●FAX" & vbNewLine
            strBody = strBody & vbNewLine & ChrW(12288) & FAXTextBox.Text & vbNewLine

            strBody = strBody & vbNewLine & "●E_Mail" & vbNewLine
            strBody = strBody & vbNewLine & ChrW(12288) & EMailTextBox.Text & vbNewLine

            strBody = strBody & vbNewLine & "●新規ご購入数" & vbNewLine
            strBody = strBody & vbNewLine & ChrW(12288) & 新規ご購入数TextBox.Text & "本" & vbNewLine

            strBody = strBody & vbNewLine & "●追加ご購入数" & vbNewLine
            strBody = strBody & vbNewLine & ChrW(12288) & 追加ご購入数TextBox.Text & "本" & vbNewLine

            strBody = strBody & vbNewLine & "●ご購入金額" & vbNewLine & vbNewLine
            ' The amount is read back from 合計金額TextBox, so it is the value 金額計算 wrote just before.
            strBody = strBody & vbNewLine & ChrW(12288) & 合計金額TextBox.Text & "円" & vbNewLine

            strBody = strBody & vbNewLine & "●ご要望内容" & vbNewLine
            ' The free-text request goes last with no trailing newline; any line breaks the user
            ' typed pass into the body as encoded characters.
            strBody = strBody & vbNewLine & ChrW(12288) & vbNewLine & vbNewLine & ご要望内容TextBox.Text
            strBody = HttpUtility.UrlEncode(strBody, enc).Replace("+", "%20")

            'メール作成
            Process.Start(String.Format("mailto:{0}?subject={1}&body={2}", strSendEMail, strSubject, strBody))
        Catch ex As Exception
            'エラー
            Cursor.Current = Cursors.Default
            ' A mailto handler that cannot be started makes Process.Start throw, and it lands
            ' here.
            MessageBox.Show(ex.Message, Me.Name & " メール作成_Click", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Sub

    ''' <summary>
    ''' Returns "OK" or "ERR". Each check runs even after an earlier one fails, so every field is
    ''' inspected, and W_ENV only ever moves from OK to ERR.
    ''' </summary>
    Private Function データ_チェック() As String

        Dim W_関数名 As String = "データ_チェック"
        Dim W_ENV As String = ""

        Try
            W_ENV = "OK"
            ' A True result from a GF_Object_ helper counts as a failure, the same way the
            ' Validating handlers copy it into e.Cancel.
            If GF_Object_数字項目_チェック("DATA", 新規ご購入数TextBox, "", 0) = True Then
                W_ENV = "ERR"
            End If
            If GF_Object_数字項目_チェック("DATA", 追加ご購入数TextBox, "", 0) = True Then
                W_ENV = "ERR"
            End If
            ' Both comparisons are evaluated, since And does not short-circuit, and each converts
            ' the text to a number. An error is raised only when both counts are below 1, so new 0
            ' with additional 2 passes. Text that cannot be converted throws, and the catch turns
            ' that into ERR.
            If 新規ご購入数TextBox.Text < 1 And 追加ご購入数TextBox.Text < 1 Then
                GS_ERRMSG(W_関数名, "ご購入数を入力して下さい。")
                W_ENV = "ERR"
            End If
            If GF_TEL_CHK("TEL", TELTextBox) = "ERR" Then
                W_ENV = "ERR"
            End If
            If GF_TEL_CHK("FAX", FAXTextBox) = "ERR" Then
                W_ENV = "ERR"
            End If
            If GF_Object_必須_チェック("DATA", お客様TextBox, "お客様") = True Then
                W_ENV = "ERR"
            End If
            If GF_Object_必須_チェック("DATA", お客様フリガナTextBox, "お客様フリガナ") = True Then
                W_ENV = "ERR"
            End If
            If GF_Object_必須_チェック("DATA", お客様ご担当者TextBox, "お客様ご担当者") = True Then
                W_ENV = "ERR"
            End If
            If GF_Object_必須_チェック("DATA", ご担当者フリガナTextBox, "ご担当者フリガナ") = True Then
                W_ENV = "ERR"
            End If
            If GF_Object_必須_チェック("DATA", 郵便番号TextBox, "郵便番号") = True Then
                W_ENV = "ERR"
            End If
            If GF_Object_必須_チェック("DATA", 住所_市区郡TextBox, "住所_市区郡") = True Then
                W_ENV = "ERR"
            End If
            If GF_Object_必須_チェック("DATA", TELTextBox, "TEL") = True Then
                W_ENV = "ERR"
            End If
            If GF_Object_必須_チェック("DATA", EMailTextBox, "EMail") = True Then
                W_ENV = "ERR"
            End If
            If GF_Object_必須_チェック("DATA", CDROM版ComboBox, "CDROM版") = True Then
                W_ENV = "ERR"
            End If
        Catch ex As Exception
            'エラー
            W_ENV = "ERR"
            Cursor.Current = Cursors.Default
            ' Any exception counts as a failed check, so the caller never builds a mail after one.
            MessageBox.Show(ex.Message, Me.Name & " " & W_関数名, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

        Return W_ENV

    End Function

    ''' <summary>
    ''' Writes the total into 合計金額TextBox and returns nothing.
    ''' </summary>
    Private Sub 金額計算()

        Dim CDROM数 As Long
        Dim W_購入数 As Integer = 0
        Dim W_追加数 As Integer = 0

        Try
            W_購入数 = 0
            W_追加数 = 0
            ' Only the exact text "注文する" adds one CD-ROM at 2000 yen; any other text, including
            ' empty, counts as none.
            Select Case Me.CDROM版ComboBox.Text
                Case Is = "注文しない"
                    CDROM数 = 0
                Case Is = "注文する"
                    CDROM数 = 1
                Case Else
                    CDROM数 = 0
            End Select

            ' Only one unit is charged at the new price of 3000. When the new count is above 1,
            ' the extra new units are counted at the additional price of 2000. For example new 3,
            ' additional 2 and a CD-ROM gives 1 and 2+3-1=4, so 3000+8000+2000 = 13000. New 1 and
            ' additional 2 without a CD-ROM gives 7000.
            If 新規ご購入数TextBox.Text <= 1 Then

                ' The texts are converted to Integer implicitly; non-numeric text throws and the
                ' total is left unchanged.
                W_購入数 = 新規ご購入数TextBox.Text
                W_追加数 = 追加ご購入数TextBox.Text
            Else
                W_購入数 = 1
                W_追加数 = CInt(追加ご購入数TextBox.Text) + CInt(新規ご購入数TextBox.Text) - 1
            End If
            合計金額TextBox.Text = (3000 * W_購入数 + 2000 * W_追加数 + 2000 * CDROM数)

        Catch ex As Exception
            'エラー
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " 金額計算", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Sub

    Private Sub 新規ご購入数TextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles 新規ご購入数TextBox.KeyPress

        KeyPress_SUB(sender, e)

    End Sub

    Private Sub 新規ご購入数TextBox_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles 新規ご購入数TextBox.Validating

        Try
            ' Both boxes are checked. A failure keeps focus here through e.Cancel and skips the
            ' recalculation, so the total is only refreshed from two inputs that both pass.
            e.Cancel = GF_Object_数字項目_チェック("DATA", 新規ご購入数TextBox, "", 0)
            If e.Cancel = True Then
                Exit Sub
            End If

            ' The other box is checked too, because 金額計算 reads both counts.
            e.Cancel = GF_Object_数字項目_チェック("DATA", 追加ご購入数TextBox, "", 0)
            If e.Cancel = True Then
                Exit Sub
            End If

            金額計算()

        Catch ex As Exception
            'エラー
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " 新規ご購入数", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Sub

    Private Sub 追加ご購入数TextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles 追加ご購入数TextBox.KeyPress

        KeyPress_SUB(sender, e)

    End Sub

    Private Sub 追加ご購入数TextBox_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles 追加ご購入数TextBox.Validating

        Try
            ' Mirrors the 新規ご購入数 handler with the order of the two checks swapped, so this box is
            ' inspected first.
            e.Cancel = GF_Object_数字項目_チェック("DATA", 追加ご購入数TextBox, "", 0)
            If e.Cancel = True Then
                Exit Sub
            End If

            e.Cancel = GF_Object_数字項目_チェック("DATA", 新規ご購入数TextBox, "", 0)
            If e.Cancel = True Then
                Exit Sub
            End If

            金額計算()

        Catch ex As Exception
            'エラー
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " 追加ご購入数", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Sub

    Private Sub CDROM版ComboBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CDROM版ComboBox.KeyPress

        KeyPress_SUB(sender, e)

    End Sub

    ''' <summary>
    ''' Recalculates as soon as the CD-ROM choice changes, without waiting for validation.
    ''' </summary>
    Private Sub CDROM版ComboBox_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CDROM版ComboBox.SelectedValueChanged

        Try
            金額計算()

        Catch ex As Exception
            'エラー
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " CDROM版", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Sub

    Private Sub B_計算_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_計算.Click

        Try
            金額計算()

        Catch ex As Exception
            'エラー
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, Me.Name & " B_計算_Click", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Sub

    Private Sub 住所_市区郡TextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles 住所_市区郡TextBox.KeyPress

        KeyPress_SUB(sender, e)

    End Sub

    Private Sub 郵便番号TextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles 郵便番号TextBox.KeyPress

        KeyPress_SUB(sender, e)

    End Sub

    Private Sub お客様TextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles お客様TextBox.KeyPress

        KeyPress_SUB(sender, e)

    End Sub

    Private Sub お客様フリガナTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles お客様フリガナTextBox.KeyPress

        KeyPress_SUB(sender, e)

    End Sub

    Private Sub お客様ご担当者TextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles お客様ご担当者TextBox.KeyPress

        KeyPress_SUB(sender, e)

    End Sub

    Private Sub ご担当者フリガナTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ご担当者フリガナTextBox.KeyPress

        KeyPress_SUB(sender, e)

    End Sub

    Private Sub 住所_詳細TextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles 住所_詳細TextBox.KeyPress

        KeyPress_SUB(sender, e)

    End Sub

    Private Sub TELTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TELTextBox.KeyPress

        KeyPress_SUB(sender, e)

    End Sub

    Private Sub FAXTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles FAXTextBox.KeyPress

        KeyPress_SUB(sender, e)

    End Sub

    Private Sub EMailTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles EMailTextBox.KeyPress

        KeyPress_SUB(sender, e)

    End Sub

    ''' <summary>
    ''' Fills the form with sample values for trying out the mail path. 住所_市区郡TextBox is left empty
    ''' even though データ_チェック runs a required check on it.
    ''' </summary>
    Private Sub B_TEST_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_TEST.Click
        新規ご購入数TextBox.Text = 1
        追加ご購入数TextBox.Text = 2
        ' This text matches the "注文しない" case in 金額計算, so no CD-ROM is priced.
        CDROM版ComboBox.Text = "注文しない"
        住所_市区郡TextBox.Text = ""

        郵便番号TextBox.Text = "000-0000"
        お客様TextBox.Text = "テスト商会"
        お客様フリガナTextBox.Text = "LORROTRA"
        お客様ご担当者TextBox.Text = "山田太郎"
        ご担当者フリガナTextBox.Text = "ﾔﾏﾀﾞﾀﾛｳ"
        住所_詳細TextBox.Text = "1-2-3"
        TELTextBox.Text = "000-000-0001"
        FAXTextBox.Text = "000-000-0002"
        EMailTextBox.Text = "tester@customer.example"

    End Sub
End Class
