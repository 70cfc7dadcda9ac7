Partial Public Class F_コード譜表示
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rewrites chord roots in the chord-sheet text box by editing Txtコード譜.Text in place, one
    ''' character position at a time. The first Select Case reads the root that starts at Cnt1, and
    ''' the second writes its replacement back into the text.
    ''' </summary>
    Public Sub Button_M_Click()
        '半音下げる
        Dim ArrayCnt, Cnt1, Cnt2 As Long
        Dim ROOT As String

        ' The scan limit is read once, before any rewriting starts. The loop bound is not read
        ' again, so text that grows or shrinks during the loop does not change how many positions
        ' are visited.
        ArrayCnt = Func_M_CNT()

        ' Cnt2 counts the ◆ markers seen so far, including one at the current position. It reaches
        ' 2 at the second marker and stays at 2 or more for every later position.
        Cnt2 = 0
        For Cnt1 = 1 To ArrayCnt
            If Mid(Me.Txtコード譜.Text, Cnt1, 1) = "◆" Then Cnt2 = Cnt2 + 1

            ' ROOT is cleared on each pass, so a position that matches nothing cannot reuse the
            ' previous root.
            ROOT = ""
            Select Case True
                ' Positions before the second ◆ match this empty case, so ROOT stays empty and the
                ' text there is never changed.
                Case Cnt2 < 2

                ' In each letter group, the two-character spellings are tested before the bare
                ' letter so that "Ab" is not taken as a plain "A". Both the ASCII b/# and the ♭/♯
                ' signs are stored in ROOT as ♭/♯. At the last character Mid returns only one
                ' character, so there only the bare-letter case can match.
                Case Mid(Me.Txtコード譜.Text, Cnt1, 2) = "Ab" Or Mid(Me.Txtコード譜.Text, Cnt1, 2) = "A♭"
                    ROOT = "A♭"
                Case Mid(Me.Txtコード譜.Text, Cnt1, 2) = "A#" Or Mid(Me.Txtコード譜.Text, Cnt1, 2) = "A♯"
                    ROOT = "A♯"
                ' After the second marker, any letter from A to G is read as a root, whatever
                ' follows it.
                Case Mid(Me.Txtコード譜.Text, Cnt1, 1) = "A"
                    ROOT = "A"

                Case Mid(Me.Txtコード譜.Text, Cnt1, 2) = "Bb" Or Mid(Me.Txtコード譜.Text, Cnt1, 2) = "B♭"
                    ROOT = "B♭"
                Case Mid(Me.Txtコード譜.Text, Cnt1, 2) = "B#" Or Mid(Me.Txtコード譜.Text, Cnt1, 2) = "B♯"
                    ROOT = "B♯"
                Case Mid(Me.Txtコード譜.Text, Cnt1, 1) = "B"
                    ROOT = "B"

                Case Mid(Me.Txtコード譜.Text, Cnt1, 2) = "Cb" Or Mid(Me.Txtコード譜.Text, Cnt1, 2) = "C♭"
                    ROOT = "C♭"
                Case Mid(Me.Txtコード譜.Text, Cnt1, 2) = "C#" Or Mid(Me.Txtコード譜.Text, Cnt1, 2) = "C♯"
                    ROOT = "C♯"
                Case Mid(Me.Txtコード譜.Text, Cnt1, 1) = "C"
                    ROOT = "C"

                Case Mid(Me.Txtコード譜.Text, Cnt1, 2) = "Db" Or Mid(Me.Txtコード譜.Text, Cnt1, 2) = "D♭"
                    ROOT = "D♭"
                Case Mid(Me.Txtコード譜.Text, Cnt1, 2) = "D#" Or Mid(Me.Txtコード譜.Text, Cnt1, 2) = "D♯"
                    ROOT = "D♯"
                Case Mid(Me.Txtコード譜.Text, Cnt1, 1) = "D"
                    ROOT = "D"

                Case Mid(Me.Txtコード譜.Text, Cnt1, 2) = "Eb" Or Mid(Me.Txtコード譜.Text, Cnt1, 2) = "E♭"
                    ROOT = "E♭"
                Case Mid(Me.Txtコード譜.Text, Cnt1, 2) = "E#" Or Mid(Me.Txtコード譜.Text, Cnt1, 2) = "E♯"
                    ROOT = "E♯"
                Case Mid(Me.Txtコード譜.Text, Cnt1, 1) = "E"
                    ROOT = "E"

                Case Mid(Me.Txtコード譜.Text, Cnt1, 2) = "Fb" Or Mid(Me.Txtコード譜.Text, Cnt1, 2) = "F♭"
                    ROOT = "F♭"
                Case Mid(Me.Txtコード譜.Text, Cnt1, 2) = "F#" Or Mid(Me.Txtコード譜.Text, Cnt1, 2) = "F♯"
                    ROOT = "F♯"
                Case Mid(Me.Txtコード譜.Text, Cnt1, 1) = "F"
                    ROOT = "F"

                Case Mid(Me.Txtコード譜.Text, Cnt1, 2) = "Gb" Or Mid(Me.Txtコード譜.Text, Cnt1, 2) = "G♭"
                    ROOT = "G♭"
                Case Mid(Me.Txtコード譜.Text, Cnt1, 2) = "G#" Or Mid(Me.Txtコード譜.Text, Cnt1, 2) = "G♯"
                    ROOT = "G♯"
                Case Mid(Me.Txtコード譜.Text, Cnt1, 1) = "G"
                    ROOT = "G"
            End Select

            ' A bare letter becomes its flat, which makes the text one character longer. A sharp
            ' becomes its bare letter, and a flat becomes the next letter down, which makes the
            ' text one character shorter. For example, at "C#m7" ROOT is "C♯". The prefix up to
            ' Cnt1-1 is kept, "C" is written, and the tail from Cnt1+2 is "m7", giving "Cm7".
            Select Case True
                Case Cnt2 < 2
                Case ROOT = ""
                ' A root is rewritten also where it ends the text; the tail after it (after the
                ' accidental for two-character roots) is then empty.
                Case ROOT = "A♭" And Len(Me.Txtコード譜.Text) - Cnt1 - 1 >= 0
                    ' A♭ has no flat letter above G in this scheme, so it becomes plain G.
                    Me.Txtコード譜.Text = Mid(Me.Txtコード譜.Text, 1, Cnt1 - 1) & "G" & Mid(Me.Txtコード譜.Text, Cnt1 + 2, Len(Me.Txtコード譜.Text) - Cnt1 - 1)
                Case ROOT = "A" And Len(Me.Txtコード譜.Text) - Cnt1 >= 0
                    ' The tail starts at Cnt1+1, right after the single letter. After "A" becomes
                    ' "A♭", the next loop position lands on the inserted ♭, which matches no root,
                    ' so the new root is not lowered a second time.
                    Me.Txtコード譜.Text = Mid(Me.Txtコード譜.Text, 1, Cnt1 - 1) & "A♭" & Mid(Me.Txtコード譜.Text, Cnt1 + 1, Len(Me.Txtコード譜.Text) - Cnt1)
                Case ROOT = "A♯" And Len(Me.Txtコード譜.Text) - Cnt1 - 1 >= 0
                    Me.Txtコード譜.Text = Mid(Me.Txtコード譜.Text, 1, Cnt1 - 1) & "A" & Mid(Me.Txtコード譜.Text, Cnt1 + 2, Len(Me.Txtコード譜.Text) - Cnt1 - 1)
                Case ROOT = "B♭" And Len(Me.Txtコード譜.Text) - Cnt1 - 1 >= 0
                    ' B♭ and A♯ both end as A. The next position is whatever followed the
                    ' accidental, so "Bbm" becomes "Am" and the "m" is then read as a non-root.
                    Me.Txtコード譜.Text = Mid(Me.Txtコード譜.Text, 1, Cnt1 - 1) & "A" & Mid(Me.Txtコード譜.Text, Cnt1 + 2, Len(Me.Txtコード譜.Text) - Cnt1 - 1)
                Case ROOT = "B" And Len(Me.Txtコード譜.Text) - Cnt1 >= 0
                    Me.Txtコード譜.Text = Mid(Me.Txtコード譜.Text, 1, Cnt1 - 1) & "B♭" & Mid(Me.Txtコード譜.Text, Cnt1 + 1, Len(Me.Txtコード譜.Text) - Cnt1)
                Case ROOT = "B♯" And Len(Me.Txtコード譜.Text) - Cnt1 - 1 >= 0
                    ' B♯ sounds as C, so a semitone lower is plain B. E♯ likewise becomes E.
                    Me.Txtコード譜.Text = Mid(Me.Txtコード譜.Text, 1, Cnt1 - 1) & "B" & Mid(Me.Txtコード譜.Text, Cnt1 + 2, Len(Me.Txtコード譜.Text) - Cnt1 - 1)
                Case ROOT = "C♭" And Len(Me.Txtコード譜.Text) - Cnt1 - 1 >= 0
                    ' C♭ sounds as B, so a semitone lower is written B♭. F♭ is treated the same
                    ' way below and becomes E♭.
                    Me.Txtコード譜.Text = Mid(Me.Txtコード譜.Text, 1, Cnt1 - 1) & "B♭" & Mid(Me.Txtコード譜.Text, Cnt1 + 2, Len(Me.Txtコード譜.Text) - Cnt1 - 1)
                Case ROOT = "C" And Len(Me.Txtコード譜.Text) - Cnt1 >= 0
                    Me.Txtコード譜.Text = Mid(Me.Txtコード譜.Text, 1, Cnt1 - 1) & "B" & Mid(Me.Txtコード譜.Text, Cnt1 + 1, Len(Me.Txtコード譜.Text) - Cnt1)
                Case ROOT = "C♯" And Len(Me.Txtコード譜.Text) - Cnt1 - 1 >= 0
                    Me.Txtコード譜.Text = Mid(Me.Txtコード譜.Text, 1, Cnt1 - 1) & "C" & Mid(Me.Txtコード譜.Text, Cnt1 + 2, Len(Me.Txtコード譜.Text) - Cnt1 - 1)
                Case ROOT = "D♭" And Len(Me.Txtコード譜.Text) - Cnt1 - 1 >= 0
                    Me.Txtコード譜.Text = Mid(Me.Txtコード譜.Text, 1, Cnt1 - 1) & "C" & Mid(Me.Txtコード譜.Text, Cnt1 + 2, Len(Me.Txtコード譜.Text) - Cnt1 - 1)
                Case ROOT = "D" And Len(Me.Txtコード譜.Text) - Cnt1 >= 0
                    Me.Txtコード譜.Text = Mid(Me.Txtコード譜.Text, 1, Cnt1 - 1) & "D♭" & Mid(Me.Txtコード譜.Text, Cnt1 + 1, Len(Me.Txtコード譜.Text) - Cnt1)
                Case ROOT = "D♯" And Len(Me.Txtコード譜.Text) - Cnt1 - 1 >= 0
                    Me.Txtコード譜.Text = Mid(Me.Txtコード譜.Text, 1, Cnt1 - 1) & "D" & Mid(Me.Txtコード譜.Text, Cnt1 + 2, Len(Me.Txtコード譜.Text) - Cnt1 - 1)
                Case ROOT = "E♭" And Len(Me.Txtコード譜.Text) - Cnt1 - 1 >= 0
                    Me.Txtコード譜.Text = Mid(Me.Txtコード譜.Text, 1, Cnt1 - 1) & "D" & Mid(Me.Txtコード譜.Text, Cnt1 + 2, Len(Me.Txtコード譜.Text) - Cnt1 - 1)
                Case ROOT = "E" And Len(Me.Txtコード譜.Text) - Cnt1 >= 0
                    Me.Txtコード譜.Text = Mid(Me.Txtコード譜.Text, 1, Cnt1 - 1) & "E♭" & Mid(Me.Txtコード譜.Text, Cnt1 + 1, Len(Me.Txtコード譜.Text) - Cnt1)
                Case ROOT = "E♯" And Len(Me.Txtコード譜.Text) - Cnt1 - 1 >= 0
                    Me.Txtコード譜.Text = Mid(Me.Txtコード譜.Text, 1, Cnt1 - 1) & "E" & Mid(Me.Txtコード譜.Text, Cnt1 + 2, Len(Me.Txtコード譜.Text) - Cnt1 - 1)
                Case ROOT = "F♭" And Len(Me.Txtコード譜.Text) - Cnt1 - 1 >= 0
                    Me.Txtコード譜.Text = Mid(Me.Txtコード譜.Text, 1, Cnt1 - 1) & "E♭" & Mid(Me.Txtコード譜.Text, Cnt1 + 2, Len(Me.Txtコード譜.Text) - Cnt1 - 1)
                Case ROOT = "F" And Len(Me.Txtコード譜.Text) - Cnt1 >= 0
                    Me.Txtコード譜.Text = Mid(Me.Txtコード譜.Text, 1, Cnt1 - 1) & "E" & Mid(Me.Txtコード譜.Text, Cnt1 + 1, Len(Me.Txtコード譜.Text) - Cnt1)
                Case ROOT = "F♯" And Len(Me.Txtコード譜.Text) - Cnt1 - 1 >= 0
                    Me.Txtコード譜.Text = Mid(Me.Txtコード譜.Text, 1, Cnt1 - 1) & "F" & Mid(Me.Txtコード譜.Text, Cnt1 + 2, Len(Me.Txtコード譜.Text) - Cnt1 - 1)
                Case ROOT = "G♭" And Len(Me.Txtコード譜.Text) - Cnt1 - 1 >= 0
                    Me.Txtコード譜.Text = Mid(Me.Txtコード譜.Text, 1, Cnt1 - 1) & "F" & Mid(Me.Txtコード譜.Text, Cnt1 + 2, Len(Me.Txtコード譜.Text) - Cnt1 - 1)
                ' Natural roots never wrap around. G becomes G♭, and C becomes B with no
                ' accidental because B to C is already a semitone.
                Case ROOT = "G" And Len(Me.Txtコード譜.Text) - Cnt1 >= 0
                    Me.Txtコード譜.Text = Mid(Me.Txtコード譜.Text, 1, Cnt1 - 1) & "G♭" & Mid(Me.Txtコード譜.Text, Cnt1 + 1, Len(Me.Txtコード譜.Text) - Cnt1)
                Case ROOT = "G♯" And Len(Me.Txtコード譜.Text) - Cnt1 - 1 >= 0
                    Me.Txtコード譜.Text = Mid(Me.Txtコード譜.Text, 1, Cnt1 - 1) & "G" & Mid(Me.Txtコード譜.Text, Cnt1 + 2, Len(Me.Txtコード譜.Text) - Cnt1 - 1)
            End Select

        Next Cnt1

    End Sub

End Class
