Partial Public Class F_コード譜表示
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Forwards the checkbox state to 操作順表示処理 with an empty second argument: checked passes True,
    ''' unchecked passes False.
    ''' </summary>
    Private Sub Chk操作順連続表示_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk操作順連続表示.CheckedChanged
        Try
            If Chk操作順連続表示.Checked Then
                操作順表示処理(True, "")
            Else
                操作順表示処理(False, "")
            End If

        Catch ex As Exception
            ' GS_Cursors_Default runs before the message box, so the error is shown with the
            ' default cursor.
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " Chk操作順連続表示_CheckedChanged", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub B_登録_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try


            System.Windows.Forms.Cursor.Current = Cursors.Default


        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, Me.Name + " B_登録_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    ''' <summary>
    ''' Loads one record by its management ID and copies four of its columns into the form: 説明 into
    ''' Txt説明, 文字項目01 into Txtジャンル, 文字項目02 into Txtアーティスト and 文字項目11 into Txtコード譜, the text that
    ''' Button_P_Click later rewrites.
    ''' </summary>
    Private Sub READ処理(ByVal L_データ管理ID As Long)
        Try
            Dim W_T_データ管理 As New clsT_データ管理(L_データ管理ID)
            Dim dt As New DataTable

            ' Only the first row is used. If getデータ管理 returns True with no rows, Rows(0) throws
            ' and the catch below reports it. A DBNull column also fails its conversion to String,
            ' and the boxes after it are then left unfilled.
            If W_T_データ管理.getデータ管理(dt) Then
                Me.Txt説明.Text = dt.Rows(0)("説明")
                Me.Txtジャンル.Text = dt.Rows(0)("文字項目01")
                Me.Txtアーティスト.Text = dt.Rows(0)("文字項目02")
                Me.Txtコード譜.Text = dt.Rows(0)("文字項目11")
            End If


        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "READ処理", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Zoom toggle for the left pane. Checked stretches WebBrowser1 across the saved span of both
    ''' panes and hides the right pair. Unchecked restores every Left, Width and Visible value that
    ''' F_コード譜表示_Resize saved in the WK_ fields.
    ''' </summary>
    Private Sub Chk拡大1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk拡大1.CheckedChanged
        Try
            If Chk拡大1.Checked Then
                ' Width runs from WebBrowser1's saved left edge to WebBrowser2's saved right edge:
                ' with lefts 10 and 315 and a width of 300 it is 315 + 300 - 10 = 605.
                ' WebBrowser1.Left is not reset here, so it keeps its current position.
                WebBrowser1.Width = WK_WebBrowser2_Left + WK_WebBrowser2_Width - WK_WebBrowser1_Left
                WebBrowser1.Visible = True
                ImageKit1.Visible = WK_ImageKit1_Visible
                WebBrowser2.Visible = False
                ImageKit2.Visible = False

            Else
                ' Restores both panes from the saved layout; each ImageKit takes its browser's
                ' width rather than its own saved width.
                WebBrowser1.Left = WK_WebBrowser1_Left
                ImageKit1.Left = WK_ImageKit1_Left
                WebBrowser2.Left = WK_WebBrowser2_Left
                ImageKit2.Left = WK_ImageKit2_Left
                WebBrowser1.Width = WK_WebBrowser1_Width
                ImageKit1.Width = WebBrowser1.Width
                WebBrowser2.Width = WK_WebBrowser2_Width
                ImageKit2.Width = WebBrowser2.Width
                WebBrowser1.Visible = WK_WebBrowser1_Visible
                ImageKit1.Visible = WK_ImageKit1_Visible
                WebBrowser2.Visible = WK_WebBrowser2_Visible
                ImageKit2.Visible = WK_ImageKit2_Visible
            End If
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "Chk拡大1_CheckedChanged", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Zoom toggle for the right pane. WebBrowser2 moves to the left pane's saved position and
    ''' takes the same combined width, and the left pair is hidden. Unchecking restores the saved
    ''' layout exactly as Chk拡大1 does.
    ''' </summary>
    Private Sub Chk拡大2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk拡大2.CheckedChanged
        Try
            If Chk拡大2.Checked Then
                WebBrowser2.Left = WK_WebBrowser1_Left
                WebBrowser2.Width = WK_WebBrowser2_Left + WK_WebBrowser2_Width - WK_WebBrowser1_Left
                WebBrowser2.Visible = True
                WebBrowser1.Visible = False
                ImageKit1.Visible = False
                ' This reassignment overrides the True set just above, so WebBrowser2 ends up with
                ' its saved visibility.
                WebBrowser2.Visible = WK_WebBrowser2_Visible
                ImageKit2.Visible = WK_ImageKit2_Visible
            Else
                WebBrowser1.Left = WK_WebBrowser1_Left
                ImageKit1.Left = WK_ImageKit1_Left
                WebBrowser2.Left = WK_WebBrowser2_Left
                ImageKit2.Left = WK_ImageKit2_Left
                WebBrowser1.Width = WK_WebBrowser1_Width
                ImageKit1.Width = WebBrowser1.Width
                WebBrowser2.Width = WK_WebBrowser2_Width
                ImageKit2.Width = WebBrowser2.Width
                WebBrowser1.Visible = WK_WebBrowser1_Visible
                ImageKit1.Visible = WK_ImageKit1_Visible
                WebBrowser2.Visible = WK_WebBrowser2_Visible
                ImageKit2.Visible = WK_ImageKit2_Visible
            End If
        Catch ex As Exception
            GS_Cursors_Default()
            MessageBox.Show(ex.Message, "Chk拡大1_CheckedChanged", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Marks the text as edited: while W_登録 is "OFF", F_コード譜表示_FormClosing asks for confirmation
    ''' before discarding.
    ''' </summary>
    Private Sub Txtコード譜_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txtコード譜.GotFocus
        W_登録 = "OFF"
    End Sub

    Private Sub B_M_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B_M.Click
        Button_M_Click()
    End Sub

    ''' <summary>
    ''' Button_P_Click is public, so other code can run the same transposition without a click.
    ''' </summary>
    Private Sub B_P_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B_P.Click
        Button_P_Click()

    End Sub

    ''' <summary>
    ''' Raises every chord root after the second ◆ in Txtコード譜 by one semitone, rewriting the text
    ''' box in place. At each position it first names the note found there, then splices in the next
    ''' note up. Naturals gain ♯ (C→C♯), except that B→C and E→F. Sharps move to the next natural
    ''' (C♯→D, G♯→A). Flats drop the ♭ (D♭→D). B♯ and E♯ become C♯ and F♯, while C♭ and F♭ become C
    ''' and F.
    ''' </summary>
    Public Sub Button_P_Click()
        Dim cntP As Long
        Dim strCurrent_Chord As String
        Dim j As Long
        ' The scan limit comes from Func_P_CNT once, before the loop; it is not recomputed as
        ' replacements make the text longer (C→C♯) or shorter (D♭→D).
        cntP = Func_P_CNT()
        j = 0
        For i = 1 To cntP
            ' j counts the ◆ marks seen so far, including one at i, so only text from the second ◆
            ' onward is transposed. The marker itself matches no note and is left as it is.
            If Mid(Txtコード譜.Text, i, 1) = "◆" Then
                j = j + 1
            End If

            strCurrent_Chord = ""
            ' Select Case True runs the first Case whose expression is True, so the order decides
            ' the match. While j < 2, the empty first Case ends the Select and the position stays
            ' unnamed.
            Select Case True
                Case j < 2
                ' Two-character spellings are tested before the bare letter, so A♭ or A♯ is taken
                ' as one token rather than as A. ASCII b and # are accepted but normalised to ♭
                ' and ♯.
                Case Mid(Txtコード譜.Text, i, 2) = "Ab" Or Mid(Txtコード譜.Text, i, 2) = "A♭"
                    strCurrent_Chord = "A♭"
                Case Mid(Txtコード譜.Text, i, 2) = "A#" Or Mid(Txtコード譜.Text, i, 2) = "A♯"
                    strCurrent_Chord = "A♯"
                ' Any uppercase A to G counts as a root whatever follows it, so Am7 is handled
                ' through its A alone.
                Case Mid(Txtコード譜.Text, i, 1) = "A"
                    strCurrent_Chord = "A"
                Case Mid(Txtコード譜.Text, i, 2) = "Bb" Or Mid(Txtコード譜.Text, i, 2) = "B♭"
                    strCurrent_Chord = "B♭"
                Case Mid(Txtコード譜.Text, i, 2) = "B#" Or Mid(Txtコード譜.Text, i, 2) = "B♯"
                    strCurrent_Chord = "B♯"
                Case Mid(Txtコード譜.Text, i, 1) = "B"
                    strCurrent_Chord = "B"
                Case Mid(Txtコード譜.Text, i, 2) = "Cb" Or Mid(Txtコード譜.Text, i, 2) = "C♭"
                    strCurrent_Chord = "C♭"
                Case Mid(Txtコード譜.Text, i, 2) = "C#" Or Mid(Txtコード譜.Text, i, 2) = "C♯"
                    strCurrent_Chord = "C♯"
                Case Mid(Txtコード譜.Text, i, 1) = "C"
                    strCurrent_Chord = "C"
                Case Mid(Txtコード譜.Text, i, 2) = "Db" Or Mid(Txtコード譜.Text, i, 2) = "D♭"
                    strCurrent_Chord = "D♭"
                Case Mid(Txtコード譜.Text, i, 2) = "D#" Or Mid(Txtコード譜.Text, i, 2) = "D♯"
                    strCurrent_Chord = "D♯"
                Case Mid(Txtコード譜.Text, i, 1) = "D"
                    strCurrent_Chord = "D"
                Case Mid(Txtコード譜.Text, i, 2) = "Eb" Or Mid(Txtコード譜.Text, i, 2) = "E♭"
                    strCurrent_Chord = "E♭"
                Case Mid(Txtコード譜.Text, i, 2) = "E#" Or Mid(Txtコード譜.Text, i, 2) = "E♯"
                    strCurrent_Chord = "E♯"
                Case Mid(Txtコード譜.Text, i, 1) = "E"
                    strCurrent_Chord = "E"
                Case Mid(Txtコード譜.Text, i, 2) = "Fb" Or Mid(Txtコード譜.Text, i, 2) = "F♭"
                    strCurrent_Chord = "F♭"
                Case Mid(Txtコード譜.Text, i, 2) = "F#" Or Mid(Txtコード譜.Text, i, 2) = "F♯"
                    strCurrent_Chord = "F♯"
                Case Mid(Txtコード譜.Text, i, 1) = "F"
                    strCurrent_Chord = "F"

                Case Mid(Txtコード譜.Text, i, 2) = "Gb" Or Mid(Txtコード譜.Text, i, 2) = "G♭"
                    strCurrent_Chord = "G♭"
                Case Mid(Txtコード譜.Text, i, 2) = "G#" Or Mid(Txtコード譜.Text, i, 2) = "G♯"
                    strCurrent_Chord = "G♯"
                Case Mid(Txtコード譜.Text, i, 1) = "G"
                    strCurrent_Chord = "G"

            End Select

            ' Second pass on the same position: an empty name or j < 2 leaves the text unchanged;
            ' otherwise the matching Case replaces the token at i.
            Select Case True

                Case j < 2
                Case strCurrent_Chord = ""

                ' Len - i - 1 >= 0 holds when the text has at least i + 1 characters, i.e. the
                ' two-character token fits. The prefix up to i - 1, the new note and everything
                ' from i + 2 onward rebuild the string.
                Case strCurrent_Chord = "A♭" And Len(Txtコード譜.Text) - i - 1 >= 0
                    ' Example: for "◆a◆A♭m" with i = 4, the prefix "◆a◆" plus "A" plus Mid from
                    ' position 6 ("m") gives "◆a◆Am".
                    Txtコード譜.Text = Mid(Txtコード譜.Text, 1, i - 1) + "A" + Mid(Txtコード譜.Text, i + 2, Len(Txtコード譜.Text) - i - 1)
                Case strCurrent_Chord = "A" And Len(Txtコード譜.Text) - i >= 0
                    ' A one-letter root becomes two characters, so the text grows by one; "◆◆A" at
                    ' i = 3 becomes "◆◆A♯". The next iteration lands on the inserted ♯, which
                    ' names no note and is skipped.
                    Txtコード譜.Text = Mid(Txtコード譜.Text, 1, i - 1) + "A♯" + Mid(Txtコード譜.Text, i + 1, Len(Txtコード譜.Text) - i)

                Case strCurrent_Chord = "A♯" And Len(Txtコード譜.Text) - i - 1 >= 0
                    Txtコード譜.Text = Mid(Txtコード譜.Text, 1, i - 1) + "B" + Mid(Txtコード譜.Text, i + 2, Len(Txtコード譜.Text) - i - 1)

                Case strCurrent_Chord = "B♭" And Len(Txtコード譜.Text) - i - 1 >= 0
                    Txtコード譜.Text = Mid(Txtコード譜.Text, 1, i - 1) + "B" + Mid(Txtコード譜.Text, i + 2, Len(Txtコード譜.Text) - i - 1)
                ' E and B get no sharp in this scheme, so they step straight to F and C.
                Case strCurrent_Chord = "B" And Len(Txtコード譜.Text) - i >= 0
                    Txtコード譜.Text = Mid(Txtコード譜.Text, 1, i - 1) + "C" + Mid(Txtコード譜.Text, i + 1, Len(Txtコード譜.Text) - i)

                ' B♯ and E♯ step to C♯ and F♯ and keep their two-character width.
                Case strCurrent_Chord = "B♯" And Len(Txtコード譜.Text) - i - 1 >= 0
                    Txtコード譜.Text = Mid(Txtコード譜.Text, 1, i - 1) + "C♯" + Mid(Txtコード譜.Text, i + 2, Len(Txtコード譜.Text) - i - 1)

                Case strCurrent_Chord = "C♭" And Len(Txtコード譜.Text) - i - 1 >= 0
                    Txtコード譜.Text = Mid(Txtコード譜.Text, 1, i - 1) + "C" + Mid(Txtコード譜.Text, i + 2, Len(Txtコード譜.Text) - i - 1)
                Case strCurrent_Chord = "C" And Len(Txtコード譜.Text) - i >= 0
                    Txtコード譜.Text = Mid(Txtコード譜.Text, 1, i - 1) + "C♯" + Mid(Txtコード譜.Text, i + 1, Len(Txtコード譜.Text) - i)

                Case strCurrent_Chord = "C♯" And Len(Txtコード譜.Text) - i - 1 >= 0
                    Txtコード譜.Text = Mid(Txtコード譜.Text, 1, i - 1) + "D" + Mid(Txtコード譜.Text, i + 2, Len(Txtコード譜.Text) - i - 1)

                Case strCurrent_Chord = "D♭" And Len(Txtコード譜.Text) - i - 1 >= 0
                    Txtコード譜.Text = Mid(Txtコード譜.Text, 1, i - 1) + "D" + Mid(Txtコード譜.Text, i + 2, Len(Txtコード譜.Text) - i - 1)
                Case strCurrent_Chord = "D" And Len(Txtコード譜.Text) - i >= 0
                    Txtコード譜.Text = Mid(Txtコード譜.Text, 1, i - 1) + "D♯" + Mid(Txtコード譜.Text, i + 1, Len(Txtコード譜.Text) - i)

                Case strCurrent_Chord = "D♯" And Len(Txtコード譜.Text) - i - 1 >= 0
                    Txtコード譜.Text = Mid(Txtコード譜.Text, 1, i - 1) + "E" + Mid(Txtコード譜.Text, i + 2, Len(Txtコード譜.Text) - i - 1)

                Case strCurrent_Chord = "E♭" And Len(Txtコード譜.Text) - i - 1 >= 0
                    Txtコード譜.Text = Mid(Txtコード譜.Text, 1, i - 1) + "E" + Mid(Txtコード譜.Text, i + 2, Len(Txtコード譜.Text) - i - 1)
                Case strCurrent_Chord = "E" And Len(Txtコード譜.Text) - i >= 0
                    Txtコード譜.Text = Mid(Txtコード譜.Text, 1, i - 1) + "F" + Mid(Txtコード譜.Text, i + 1, Len(Txtコード譜.Text) - i)

                Case strCurrent_Chord = "E♯" And Len(Txtコード譜.Text) - i - 1 >= 0
                    Txtコード譜.Text = Mid(Txtコード譜.Text, 1, i - 1) + "F♯" + Mid(Txtコード譜.Text, i + 2, Len(Txtコード譜.Text) - i - 1)

                Case strCurrent_Chord = "F♭" And Len(Txtコード譜.Text) - i - 1 >= 0
                    Txtコード譜.Text = Mid(Txtコード譜.Text, 1, i - 1) + "F" + Mid(Txtコード譜.Text, i + 2, Len(Txtコード譜.Text) - i - 1)
                Case strCurrent_Chord = "F" And Len(Txtコード譜.Text) - i >= 0
                    Txtコード譜.Text = Mid(Txtコード譜.Text, 1, i - 1) + "F♯" + Mid(Txtコード譜.Text, i + 1, Len(Txtコード譜.Text) - i)

                Case strCurrent_Chord = "F♯" And Len(Txtコード譜.Text) - i - 1 >= 0
                    Txtコード譜.Text = Mid(Txtコード譜.Text, 1, i - 1) + "G" + Mid(Txtコード譜.Text, i + 2, Len(Txtコード譜.Text) - i - 1)

                Case strCurrent_Chord = "G♭" And Len(Txtコード譜.Text) - i - 1 >= 0
                    Txtコード譜.Text = Mid(Txtコード譜.Text, 1, i - 1) + "G" + Mid(Txtコード譜.Text, i + 2, Len(Txtコード譜.Text) - i - 1)
                Case strCurrent_Chord = "G" And Len(Txtコード譜.Text) - i >= 0
                    Txtコード譜.Text = Mid(Txtコード譜.Text, 1, i - 1) + "G♯" + Mid(Txtコード譜.Text, i + 1, Len(Txtコード譜.Text) - i)

                ' G♯ wraps round to A, closing the cycle.
                Case strCurrent_Chord = "G♯" And Len(Txtコード譜.Text) - i - 1 >= 0
                    Txtコード譜.Text = Mid(Txtコード譜.Text, 1, i - 1) + "A" + Mid(Txtコード譜.Text, i + 2, Len(Txtコード譜.Text) - i - 1)

            End Select

        Next

    End Sub
End Class
