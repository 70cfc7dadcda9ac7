Imports Microsoft.VisualBasic.Compatibility
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices.Marshal

Partial Public Class F_コード譜表示
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Walks the chord-chart text box without changing it and works out how long the text will be
    ''' once Button_M_Click has lowered every root after the second ◆. Button_M_Click uses that
    ''' figure as its loop bound. B_入力_Click lets only one computer reach コード譜入力, which closes the
    ''' media player and hands over to the input form, and then closes this form. Button_S_Click
    ''' respells flat roots after the second ◆ as sharps or naturals of the same pitch, with its
    ''' bound coming from Func_S_CNT.
    ''' </summary>
    Public Function Func_M_CNT() As Long

        Dim LL_Max_Cnt As Long
        Dim LL_P_Cnt As Long
        Dim LS_Target As String

        Dim LL_I As Long
        Dim LL_LOOP As Long
        Dim LL_LOOP_Max As Long
        Dim LS_Mov_Txt As String
        Dim LF_LOOP As Boolean

        ' The count starts at the current length. A VB For loop reads its end value once, so the
        ' changes made to LL_Max_Cnt below never change how many characters are scanned.
        LL_Max_Cnt = Len(Txtコード譜.Text)
        LL_P_Cnt = 0

        For LL_I = 1 To LL_Max_Cnt

            ' As in Button_M_Click, the count includes the current character, so roots are looked
            ' for only after the second ◆ and never at that ◆ itself.
            If Mid(Txtコード譜.Text, LL_I, 1) = "◆" Then
                LL_P_Cnt = LL_P_Cnt + 1
            End If

            LS_Mov_Txt = ""
            LF_LOOP = True

            ' LF_LOOP is True here, so this acts as Select Case True: the first Case whose
            ' condition is True wins. That is why each two-character root is tested before its
            ' bare letter.
            Select Case LF_LOOP
                Case LL_P_Cnt < 2
                    Exit Select

                Case Mid(Txtコード譜.Text, LL_I, 2) = "Ab" Or Mid(Txtコード譜.Text, LL_I, 2) = "A♭"
                    LS_Mov_Txt = "A♭"
                Case Mid(Txtコード譜.Text, LL_I, 2) = "A#" Or Mid(Txtコード譜.Text, LL_I, 2) = "A♯"
                    LS_Mov_Txt = "A♯"
                Case Mid(Txtコード譜.Text, LL_I, 1) = "A"
                    LS_Mov_Txt = "A"

                Case Mid(Txtコード譜.Text, LL_I, 2) = "Bb" Or Mid(Txtコード譜.Text, LL_I, 2) = "B♭"
                    LS_Mov_Txt = "B♭"
                Case Mid(Txtコード譜.Text, LL_I, 2) = "B#" Or Mid(Txtコード譜.Text, LL_I, 2) = "B♯"
                    LS_Mov_Txt = "B♯"
                Case Mid(Txtコード譜.Text, LL_I, 1) = "B"
                    LS_Mov_Txt = "B"

                Case Mid(Txtコード譜.Text, LL_I, 2) = "Cb" Or Mid(Txtコード譜.Text, LL_I, 2) = "C♭"
                    LS_Mov_Txt = "C♭"
                Case Mid(Txtコード譜.Text, LL_I, 2) = "C#" Or Mid(Txtコード譜.Text, LL_I, 2) = "C♯"
                    LS_Mov_Txt = "C♯"
                Case Mid(Txtコード譜.Text, LL_I, 1) = "C"
                    LS_Mov_Txt = "C"

                Case Mid(Txtコード譜.Text, LL_I, 2) = "Db" Or Mid(Txtコード譜.Text, LL_I, 2) = "D♭"
                    LS_Mov_Txt = "D♭"
                Case Mid(Txtコード譜.Text, LL_I, 2) = "D#" Or Mid(Txtコード譜.Text, LL_I, 2) = "D♯"
                    LS_Mov_Txt = "D♯"
                Case Mid(Txtコード譜.Text, LL_I, 1) = "D"
                    LS_Mov_Txt = "D"

                Case Mid(Txtコード譜.Text, LL_I, 2) = "Eb" Or Mid(Txtコード譜.Text, LL_I, 2) = "E♭"
                    LS_Mov_Txt = "E♭"
                Case Mid(Txtコード譜.Text, LL_I, 2) = "E#" Or Mid(Txtコード譜.Text, LL_I, 2) = "E♯"
                    LS_Mov_Txt = "E♯"
                Case Mid(Txtコード譜.Text, LL_I, 1) = "E"
                    LS_Mov_Txt = "E"

                Case Mid(Txtコード譜.Text, LL_I, 2) = "Fb" Or Mid(Txtコード譜.Text, LL_I, 2) = "F♭"
                    LS_Mov_Txt = "F♭"
                Case Mid(Txtコード譜.Text, LL_I, 2) = "F#" Or Mid(Txtコード譜.Text, LL_I, 2) = "F♯"
                    LS_Mov_Txt = "F♯"
                Case Mid(Txtコード譜.Text, LL_I, 1) = "F"
                    LS_Mov_Txt = "F"

                Case Mid(Txtコード譜.Text, LL_I, 2) = "Gb" Or Mid(Txtコード譜.Text, LL_I, 2) = "G♭"
                    LS_Mov_Txt = "G♭"
                Case Mid(Txtコード譜.Text, LL_I, 2) = "G#" Or Mid(Txtコード譜.Text, LL_I, 2) = "G♯"
                    LS_Mov_Txt = "G♯"
                Case Mid(Txtコード譜.Text, LL_I, 1) = "G"
                    LS_Mov_Txt = "G"

            End Select

            LF_LOOP = True

            ' Each root found moves the count by the amount its replacement in Button_M_Click
            ' changes the text length. Example: "◆x◆Am" has length 5. The A at position 4 becomes
            ' A♭ there, so 6 is returned.
            Select Case LF_LOOP
                Case LL_P_Cnt < 2
                    Exit Select

                Case LS_Mov_Txt = ""
                    Exit Select

                ' A two-character root is rewritten as one letter, e.g. A♭ to G, so the text loses
                ' one character.
                Case LS_Mov_Txt = "A♭" And (Len(Txtコード譜.Text) - LL_I - 1) >= 0
                    LL_Max_Cnt = LL_Max_Cnt - 1

                ' A bare letter gains a ♭, so the text grows by one.
                Case LS_Mov_Txt = "A" And (Len(Txtコード譜.Text) - LL_I) >= 0
                    LL_Max_Cnt = LL_Max_Cnt + 1

                Case LS_Mov_Txt = "A♯" And (Len(Txtコード譜.Text) - LL_I - 1) >= 0
                    LL_Max_Cnt = LL_Max_Cnt - 1

                Case LS_Mov_Txt = "B♭" And (Len(Txtコード譜.Text) - LL_I - 1) >= 0
                    LL_Max_Cnt = LL_Max_Cnt - 1

                Case LS_Mov_Txt = "B" And (Len(Txtコード譜.Text) - LL_I) >= 0
                    LL_Max_Cnt = LL_Max_Cnt + 1

                Case LS_Mov_Txt = "B♯" And (Len(Txtコード譜.Text) - LL_I - 1) >= 0
                    LL_Max_Cnt = LL_Max_Cnt - 1

                Case LS_Mov_Txt = "C♭" And (Len(Txtコード譜.Text) - LL_I - 1) >= 0
                    LL_Max_Cnt = LL_Max_Cnt + 1

                ' C becomes B in Button_M_Click with no change in length, so the count is left
                ' alone. When C is the last character this condition fails, but no later Case
                ' matches C, so the result is the same.
                Case LS_Mov_Txt = "C" And (Len(Txtコード譜.Text) - LL_I) > 0
                    GoTo Next_Loop

                Case LS_Mov_Txt = "C♯" And (Len(Txtコード譜.Text) - LL_I - 1) >= 0
                    LL_Max_Cnt = LL_Max_Cnt - 1

                Case LS_Mov_Txt = "D♭" And (Len(Txtコード譜.Text) - LL_I - 1) >= 0
                    LL_Max_Cnt = LL_Max_Cnt - 1

                Case LS_Mov_Txt = "D" And (Len(Txtコード譜.Text) - LL_I) >= 0
                    LL_Max_Cnt = LL_Max_Cnt + 1

                Case LS_Mov_Txt = "D♯" And (Len(Txtコード譜.Text) - LL_I - 1) >= 0
                    LL_Max_Cnt = LL_Max_Cnt - 1

                Case LS_Mov_Txt = "E♭" And (Len(Txtコード譜.Text) - LL_I - 1) >= 0
                    LL_Max_Cnt = LL_Max_Cnt - 1

                Case LS_Mov_Txt = "E" And (Len(Txtコード譜.Text) - LL_I) >= 0
                    LL_Max_Cnt = LL_Max_Cnt + 1

                Case LS_Mov_Txt = "E♯" And (Len(Txtコード譜.Text) - LL_I - 1) >= 0
                    LL_Max_Cnt = LL_Max_Cnt - 1

                ' F♭ to E♭ and F to E keep the same length, so these also jump to Next_Loop
                ' untouched.
                Case LS_Mov_Txt = "F♭" And (Len(Txtコード譜.Text) - LL_I - 1) > 0
                    GoTo Next_Loop

                Case LS_Mov_Txt = "F" And (Len(Txtコード譜.Text) - LL_I) > 0
                    GoTo Next_Loop

                Case LS_Mov_Txt = "F♯" And (Len(Txtコード譜.Text) - LL_I - 1) >= 0
                    LL_Max_Cnt = LL_Max_Cnt - 1

                Case LS_Mov_Txt = "G♭" And (Len(Txtコード譜.Text) - LL_I - 1) >= 0
                    LL_Max_Cnt = LL_Max_Cnt - 1

                Case LS_Mov_Txt = "G" And (Len(Txtコード譜.Text) - LL_I) >= 0
                    LL_Max_Cnt = LL_Max_Cnt + 1

                Case LS_Mov_Txt = "G♯" And (Len(Txtコード譜.Text) - LL_I - 1) >= 0
                    LL_Max_Cnt = LL_Max_Cnt - 1

            End Select

Next_Loop:
        Next LL_I

        ' The scanned length plus the net change from every root after the second ◆.
        Return LL_Max_Cnt

    End Function

    Private Sub B_入力_Click(sender As System.Object, e As System.EventArgs) Handles B_入力.Click

        Try

            ' G_Form_Msg is set before the computer check, so it points at this form even when the
            ' click does nothing else.
            G_Form_Msg = Me

            ' The input screen is reached only when the main menu's computer label equals this
            ' fixed value. Otherwise the handler returns and this form stays open.
            If FA_メインメニュー.Label_コンピュータ１ = "DEVHOST7-PC" Then

                Call コード譜入力()

            Else

                Exit Sub

            End If

            ' Runs after コード譜入力 returns, whatever path it took. That includes a failed connection
            ' check, a 0 from GF_Play_Display, or an error it caught itself, so this form closes
            ' even when no input form was opened.
            Call Me.Close()

        Catch ex As Exception
            ' The cursor is reset before the message box is shown, so it does not stay in a busy
            ' state.
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " B_入力_Click", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try


    End Sub

    Private Sub コード譜入力()

        Try

            ' A result of 0 does nothing. OK and Cancel run identical steps.
            Select Case GF_Play_Display()

                Case 0

                Case vbOK
                    'メディアプレイヤークローズ
                    AxWindowsMediaPlayer1.close()

                    ' An ERR from the connection check stops here, after the player has already
                    ' been closed, so the input form is not opened.
                    If GF_接続状況_CHK(0, "") = "ERR" Then
                        Exit Sub
                    End If

                    Call ヘルプ非表示()

                    ' This form is passed along with the target form's name.
                    Call GS_画面OPEN(Me, "F_コード譜入力")

                Case vbCancel
                    'メディアプレイヤークローズ
                    AxWindowsMediaPlayer1.close()

                    If GF_接続状況_CHK(0, "") = "ERR" Then
                        Exit Sub
                    End If

                    Call ヘルプ非表示()

                    Call GS_画面OPEN(Me, "F_コード譜入力")


            End Select

        Catch ex As Exception
            Call GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " コード譜入力", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Sub

    ''' <summary>
    ''' Only flat roots are rewritten; naturals and sharps are left as they are. The bound from
    ''' Func_S_CNT is read once as the For end value, while the edits below can shorten the text.
    ''' </summary>
    Public Sub Button_S_Click()

        Dim LL_Max_Cnt As Long
        Dim LL_P_Cnt As Long
        Dim LS_Target As String

        Dim LL_I As Long
        Dim LL_LOOP As Long
        Dim LL_LOOP_Max As Long
        Dim LS_Mov_Txt As String
        Dim LF_LOOP As Boolean

        LL_Max_Cnt = Func_S_CNT()
        LL_P_Cnt = 0

        For LL_I = 1 To LL_Max_Cnt

            If Mid(Txtコード譜.Text, LL_I, 1) = "◆" Then
                LL_P_Cnt = LL_P_Cnt + 1
            End If

            LS_Mov_Txt = ""
            LF_LOOP = True

            ' Flats are accepted with either b or ♭. Any capital A to G followed by b counts, so
            ' ordinary words are changed too. Example: "B♭m7" becomes "A♯m7", and "Ebm" becomes
            ' "D♯m".
            Select Case LF_LOOP
                Case LL_P_Cnt < 2
                    Exit Select

                Case Mid(Txtコード譜.Text, LL_I, 2) = "Ab" Or Mid(Txtコード譜.Text, LL_I, 2) = "A♭"
                    LS_Mov_Txt = "G♯"
                Case Mid(Txtコード譜.Text, LL_I, 2) = "Bb" Or Mid(Txtコード譜.Text, LL_I, 2) = "B♭"
                    LS_Mov_Txt = "A♯"
                Case Mid(Txtコード譜.Text, LL_I, 2) = "Cb" Or Mid(Txtコード譜.Text, LL_I, 2) = "C♭"
                    LS_Mov_Txt = "B"
                Case Mid(Txtコード譜.Text, LL_I, 2) = "Db" Or Mid(Txtコード譜.Text, LL_I, 2) = "D♭"
                    LS_Mov_Txt = "C♯"
                Case Mid(Txtコード譜.Text, LL_I, 2) = "Eb" Or Mid(Txtコード譜.Text, LL_I, 2) = "E♭"
                    LS_Mov_Txt = "D♯"
                Case Mid(Txtコード譜.Text, LL_I, 2) = "Fb" Or Mid(Txtコード譜.Text, LL_I, 2) = "F♭"
                    LS_Mov_Txt = "E"
                Case Mid(Txtコード譜.Text, LL_I, 2) = "Gb" Or Mid(Txtコード譜.Text, LL_I, 2) = "G♭"
                    LS_Mov_Txt = "F♯"

            End Select

            LF_LOOP = True

            Select Case LF_LOOP
                Case LL_P_Cnt < 2
                    Exit Select

                Case LS_Mov_Txt = ""
                    Exit Select

                ' The two characters at LL_I are replaced by two, so the length stays the same and
                ' later positions do not move.
                Case LS_Mov_Txt = "G♯" And (Len(Txtコード譜.Text) - LL_I - 1) >= 0
                    Txtコード譜.Text = Mid(Txtコード譜.Text, 1, LL_I - 1) + "G♯" + Mid(Txtコード譜.Text, LL_I + 2, Len(Txtコード譜.Text) - LL_I - 1)

                Case LS_Mov_Txt = "A♯" And (Len(Txtコード譜.Text) - LL_I - 1) >= 0
                    Txtコード譜.Text = Mid(Txtコード譜.Text, 1, LL_I - 1) + "A♯" + Mid(Txtコード譜.Text, LL_I + 2, Len(Txtコード譜.Text) - LL_I - 1)

                ' C♭ and F♭ become a single letter, shortening the text by one. The character that
                ' followed now sits at LL_I + 1 and is still checked next.
                Case LS_Mov_Txt = "B" And (Len(Txtコード譜.Text) - LL_I - 1) >= 0
                    Txtコード譜.Text = Mid(Txtコード譜.Text, 1, LL_I - 1) + "B" + Mid(Txtコード譜.Text, LL_I + 2, Len(Txtコード譜.Text) - LL_I - 1)

                Case LS_Mov_Txt = "C♯" And (Len(Txtコード譜.Text) - LL_I - 1) >= 0
                    Txtコード譜.Text = Mid(Txtコード譜.Text, 1, LL_I - 1) + "C♯" + Mid(Txtコード譜.Text, LL_I + 2, Len(Txtコード譜.Text) - LL_I - 1)

                Case LS_Mov_Txt = "D♯" And (Len(Txtコード譜.Text) - LL_I - 1) >= 0
                    Txtコード譜.Text = Mid(Txtコード譜.Text, 1, LL_I - 1) + "D♯" + Mid(Txtコード譜.Text, LL_I + 2, Len(Txtコード譜.Text) - LL_I - 1)

                Case LS_Mov_Txt = "E" And (Len(Txtコード譜.Text) - LL_I - 1) >= 0
                    Txtコード譜.Text = Mid(Txtコード譜.Text, 1, LL_I - 1) + "E" + Mid(Txtコード譜.Text, LL_I + 2, Len(Txtコード譜.Text) - LL_I - 1)

                Case LS_Mov_Txt = "F♯" And (Len(Txtコード譜.Text) - LL_I - 1) >= 0
                    Txtコード譜.Text = Mid(Txtコード譜.Text, 1, LL_I - 1) + "F♯" + Mid(Txtコード譜.Text, LL_I + 2, Len(Txtコード譜.Text) - LL_I - 1)

            End Select

        Next LL_I


    End Sub

End Class
