' Respells chord names in the Txtコード譜 text box between sharp and flat forms, changing only text
' after the second ◆ marker. Button_F_Click rewrites each sharp spelling (A# or A♯ style) as a
' flat one. It first calls Func_F_CNT to predict the text length after the rewrite and uses that
' as its loop bound, because B♯→C and E♯→F each shorten the text by one. Func_S_CNT predicts the
' length for the opposite, flat-to-sharp direction, where C♭→B and F♭→E shorten it. The two click
' handlers wrap the rewrite routines and report any exception in a message box.
Imports System.IO.File

Partial Public Class F_コード譜表示
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the length the text would have if each flat spelling past the second ◆ became its
    ''' sharp form, without changing the text. Only C♭ and F♭ shrink (to B and E), so k starts at
    ''' the current length and drops by one per such match. For example ◆◆Cbm has length 5 and gives
    ''' 4.
    ''' </summary>
    Public Function Func_S_CNT() As Int64
        Dim i As Int64
        Dim NowKey As String
        Dim j As Int64 = 0
        Dim k As Int64
        k = Len(Txtコード譜.Text)

        ' The For bound is evaluated once, so decrementing k inside the loop changes the returned
        ' count but not the number of positions scanned.
        For i = 1 To k
            ' j counts ◆ markers up to and including position i. Everything before the second
            ' marker is left alone, and the marker itself never matches a two-character pattern.
            If Mid(Txtコード譜.Text, i, 1) = "◆" Then j = j + 1

            NowKey = ""
            ' Both an ASCII b and the ♭ sign are accepted. The first matching case wins, and
            ' NowKey stays empty when nothing matches.
            Select Case True
                Case j < 2
                    'Do Nothing

                Case Mid(Txtコード譜.Text, i, 2) = "Ab" Or Mid(Txtコード譜.Text, i, 2) = "A♭" 'A♭
                    NowKey = "G♯"
                Case Mid(Txtコード譜.Text, i, 2) = "Bb" Or Mid(Txtコード譜.Text, i, 2) = "B♭" 'B♭
                    NowKey = "A♯"
                Case Mid(Txtコード譜.Text, i, 2) = "Cb" Or Mid(Txtコード譜.Text, i, 2) = "C♭" 'C♭
                    NowKey = "B"
                Case Mid(Txtコード譜.Text, i, 2) = "Db" Or Mid(Txtコード譜.Text, i, 2) = "D♭" 'D♭
                    NowKey = "C♯"
                Case Mid(Txtコード譜.Text, i, 2) = "Eb" Or Mid(Txtコード譜.Text, i, 2) = "E♭" 'E♭
                    NowKey = "D♯"
                Case Mid(Txtコード譜.Text, i, 2) = "Fb" Or Mid(Txtコード譜.Text, i, 2) = "F♭" 'F♭
                    NowKey = "E"
                Case Mid(Txtコード譜.Text, i, 2) = "Gb" Or Mid(Txtコード譜.Text, i, 2) = "G♭" 'G♭
                    NowKey = "F♯"

            End Select

            ' Len - i - 1 is the number of characters after the two-character match, 0 for a
            ' match that ends the text. The rewrite uses the same tail condition, which keeps
            ' this count equal to its result.
            Select Case True
                Case j < 2
                    'Do Nothing

                Case NowKey = ""
                    'Do Nothing
                Case NowKey = "G♯" And Len(Txtコード譜.Text) - i - 1 > 0
                    'Do Nothing
                Case NowKey = "A♯" And Len(Txtコード譜.Text) - i - 1 > 0
                    'Do Nothing
                Case NowKey = "B" And Len(Txtコード譜.Text) - i - 1 >= 0
                    ' C♭ becomes the single character B, one shorter than the two-character match.
                    k = k - 1
                Case NowKey = "C♯" And Len(Txtコード譜.Text) - i - 1 > 0
                    'Do Nothing
                Case NowKey = "D♯" And Len(Txtコード譜.Text) - i - 1 > 0
                    'Do Nothing
                Case NowKey = "E" And Len(Txtコード譜.Text) - i - 1 >= 0
                    k = k - 1
                Case NowKey = "F♯" And Len(Txtコード譜.Text) - i - 1 > 0

            End Select
        Next
        Return k
    End Function

    ''' <summary>
    ''' Rewrites the text box in place, replacing each two-character sharp spelling after the second
    ''' ◆ with its flat form. The loop runs to the post-rewrite length from Func_F_CNT, so it covers
    ''' every position of the final text once B♯ and E♯ matches have shrunk it. Txtコード譜.Text is
    ''' reread on every step, so later positions are tested against already rewritten text.
    ''' </summary>
    Public Sub Button_F_Click()
        Dim SCnt As Int64
        SCnt = Func_F_CNT()

        Dim i As Int64
        Dim NowKey As String, j As Int64 = 0
        For i = 1 To SCnt

            ' Replacements never insert or remove ◆, so this count stays the same as it would be
            ' on the original text.
            If Mid(Txtコード譜.Text, i, 1) = "◆" Then j = j + 1

            NowKey = ""
            ' After a replacement such as D♭ at i, position i+1 starts with ♭, and no pattern
            ' begins with ♭, so a rewritten name is not matched again.
            Select Case True
                Case j < 2
                    'Do Nothing

                Case Mid(Txtコード譜.Text, i, 2) = "A#" Or Mid(Txtコード譜.Text, i, 2) = "A♯" 'A♯
                    NowKey = "B♭"
                Case Mid(Txtコード譜.Text, i, 2) = "B#" Or Mid(Txtコード譜.Text, i, 2) = "B♯" 'B♯
                    NowKey = "C"
                Case Mid(Txtコード譜.Text, i, 2) = "C#" Or Mid(Txtコード譜.Text, i, 2) = "C♯" 'C♯
                    NowKey = "D♭"
                Case Mid(Txtコード譜.Text, i, 2) = "D#" Or Mid(Txtコード譜.Text, i, 2) = "D♯" 'D♯
                    NowKey = "E♭"
                Case Mid(Txtコード譜.Text, i, 2) = "E#" Or Mid(Txtコード譜.Text, i, 2) = "E♯" 'E♯
                    NowKey = "F"
                Case Mid(Txtコード譜.Text, i, 2) = "F#" Or Mid(Txtコード譜.Text, i, 2) = "F♯" 'F♯
                    NowKey = "G♭"
                Case Mid(Txtコード譜.Text, i, 2) = "G#" Or Mid(Txtコード譜.Text, i, 2) = "G♯" 'G♯
                    NowKey = "A♭"
            End Select

            Select Case True
                Case j < 2
                    'Do Nothing


                Case NowKey = ""
                    'Do Nothing
                Case NowKey = "B♭" And Len(Txtコード譜.Text) - i - 1 >= 0
                    ' Keeps the prefix before i, inserts the flat form, then appends the Len - i -
                    ' 1 characters that follow the two-character match. That tail is empty when
                    ' the match ends the text.
                    Txtコード譜.Text = Mid(Txtコード譜.Text, 1, i - 1) + "B♭" + Mid(Txtコード譜.Text, i + 2, Len(Txtコード譜.Text) - i - 1)
                Case NowKey = "C" And Len(Txtコード譜.Text) - i - 1 >= 0
                    ' One character replaces two, so the text shortens by one here; Func_F_CNT
                    ' counted this in advance.
                    Txtコード譜.Text = Mid(Txtコード譜.Text, 1, i - 1) + "C" + Mid(Txtコード譜.Text, i + 2, Len(Txtコード譜.Text) - i - 1)
                Case NowKey = "D♭" And Len(Txtコード譜.Text) - i - 1 >= 0
                    Txtコード譜.Text = Mid(Txtコード譜.Text, 1, i - 1) + "D♭" + Mid(Txtコード譜.Text, i + 2, Len(Txtコード譜.Text) - i - 1)
                Case NowKey = "E♭" And Len(Txtコード譜.Text) - i - 1 >= 0
                    Txtコード譜.Text = Mid(Txtコード譜.Text, 1, i - 1) + "E♭" + Mid(Txtコード譜.Text, i + 2, Len(Txtコード譜.Text) - i - 1)
                Case NowKey = "F" And Len(Txtコード譜.Text) - i - 1 >= 0
                    Txtコード譜.Text = Mid(Txtコード譜.Text, 1, i - 1) + "F" + Mid(Txtコード譜.Text, i + 2, Len(Txtコード譜.Text) - i - 1)
                Case NowKey = "G♭" And Len(Txtコード譜.Text) - i - 1 >= 0
                    ' For example ◆◆F#7 at i = 3 becomes ◆◆ + G♭ + 7, giving ◆◆G♭7 with the same
                    ' length.
                    Txtコード譜.Text = Mid(Txtコード譜.Text, 1, i - 1) + "G♭" + Mid(Txtコード譜.Text, i + 2, Len(Txtコード譜.Text) - i - 1)
                Case NowKey = "A♭" And Len(Txtコード譜.Text) - i - 1 >= 0
                    Txtコード譜.Text = Mid(Txtコード譜.Text, 1, i - 1) + "A♭" + Mid(Txtコード譜.Text, i + 2, Len(Txtコード譜.Text) - i - 1)
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Runs the same scan as Button_F_Click without changing the text. It returns the current
    ''' length minus one for each B♯ or E♯ past the second ◆, the only sharps whose flat forms (C,
    ''' F) are shorter. For example ◆◆B#m, length 5, gives 4, matching the rewritten ◆◆Cm.
    ''' </summary>
    Public Function Func_F_CNT() As Int64
        Dim i As Int64
        Dim NowKey As String
        Dim j As Int64 = 0
        Dim k As Int64
        k = Len(Txtコード譜.Text)

        For i = 1 To k
            If Mid(Txtコード譜.Text, i, 1) = "◆" Then j = j + 1

            NowKey = ""
            Select Case True
                Case j < 2
                    'Do Nothing

                Case Mid(Txtコード譜.Text, i, 2) = "A#" Or Mid(Txtコード譜.Text, i, 2) = "A♯" 'A♯
                    NowKey = "B♭"
                Case Mid(Txtコード譜.Text, i, 2) = "B#" Or Mid(Txtコード譜.Text, i, 2) = "B♯" 'B♯
                    NowKey = "C"
                Case Mid(Txtコード譜.Text, i, 2) = "C#" Or Mid(Txtコード譜.Text, i, 2) = "C♯" 'C♯
                    NowKey = "D♭"
                Case Mid(Txtコード譜.Text, i, 2) = "D#" Or Mid(Txtコード譜.Text, i, 2) = "D♯" 'D♯
                    NowKey = "E♭"
                Case Mid(Txtコード譜.Text, i, 2) = "E#" Or Mid(Txtコード譜.Text, i, 2) = "E♯" 'E♯
                    NowKey = "F"
                Case Mid(Txtコード譜.Text, i, 2) = "F#" Or Mid(Txtコード譜.Text, i, 2) = "F♯" 'F♯
                    NowKey = "G♭"
                Case Mid(Txtコード譜.Text, i, 2) = "G#" Or Mid(Txtコード譜.Text, i, 2) = "G♯" 'G♯
                    NowKey = "A♭"
            End Select

            Select Case True
                Case j < 2
                    'Do Nothing

                Case NowKey = ""
                    'Do Nothing
                Case NowKey = "A♭" And Len(Txtコード譜.Text) - i - 1 > 0
                    'Do Nothing
                Case NowKey = "B♭" And Len(Txtコード譜.Text) - i - 1 > 0
                    'Do Nothing
                Case NowKey = "C" And Len(Txtコード譜.Text) - i - 1 >= 0
                    ' B♯ becomes the single character C, so the final text is one character
                    ' shorter.
                    k = k - 1
                Case NowKey = "D♭" And Len(Txtコード譜.Text) - i - 1 > 0
                    'Do Nothing
                Case NowKey = "E♭" And Len(Txtコード譜.Text) - i - 1 > 0
                    'Do Nothing
                Case NowKey = "F" And Len(Txtコード譜.Text) - i - 1 >= 0
                    k = k - 1
                Case NowKey = "G♭" And Len(Txtコード譜.Text) - i - 1 > 0
                    'Do Nothing

                Case NowKey = "A♭" And Len(Txtコード譜.Text) - i - 1 > 0


            End Select

        Next
        Return k
    End Function
    ''' <summary>
    ''' Runs Button_S_Click. On any exception it calls GS_Cursors_Default, then shows the message in
    ''' a warning box whose title names this form and handler.
    ''' </summary>
    Private Sub B_S_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_S.Click
        Try
            Button_S_Click()

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_S_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Same wrapper for the sharp-to-flat rewrite in Button_F_Click, titled with this handler's
    ''' name.
    ''' </summary>
    Private Sub B_F_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_F.Click
        Try
            Button_F_Click()

        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name & " B_F_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
End Class
