' Scans the chord-sheet text box and returns its character length adjusted by an amount per chord
' root, counting only roots that appear after the second ◆ marker. Func_P_CNT reads Txtコード譜.Text
' directly at every step rather than keeping a copy. At each position a first Select matches a
' root and stores it in a normalised ♭/♯ spelling, then a second Select turns that root into a
' change to the running length.
Partial Public Class F_コード譜表示
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the text's Len, plus 1 for each A, C, D, F or G root, minus 1 for each two-character
    ''' root (any flat, A♯, C♯, D♯, F♯, G♯), with no change for B, E, B♯ and E♯. Example: "◆◆C#G"
    ''' has length 5; C# at position 3 brings it to 4, G at position 5 brings it back to 5, so 5 is
    ''' returned. Empty text skips the loop and returns 0.
    ''' </summary>
    Public Function Func_P_CNT() As Long

        Dim Lstr長さ As Long
        ' Running count of ◆ markers at or before the current position; roots count only once it
        ' reaches 2.
        Dim Lng単位長さ As Long
        Dim Lng作業位置 As Long
        Dim strコード単位 As String

        ' The marker at a position is counted before the root test, so the second marker itself
        ' already opens the counted region (it matches no root).
        Const C_COMMA As String = "◆"
        ' Each root has an ASCII spelling (b, #) and a symbol spelling (♭, ♯); both are accepted,
        ' and the first Select stores the symbol form.
        Const C_Ab1 As String = "Ab"
        Const C_Ab2 As String = "A♭"
        Const C_A11 As String = "A#"
        Const C_A12 As String = "A♯"
        Const C_A2 As String = "A"
        Const C_Bb1 As String = "Bb"
        Const C_Bb2 As String = "B♭"
        Const C_B11 As String = "B#"
        Const C_B12 As String = "B♯"
        Const C_B2 As String = "B"
        Const C_Cb1 As String = "Cb"
        Const C_Cb2 As String = "C♭"
        Const C_C11 As String = "C#"
        Const C_C12 As String = "C♯"
        Const C_C2 As String = "C"
        Const C_Db1 As String = "Db"
        Const C_Db2 As String = "D♭"
        Const C_D11 As String = "D#"
        Const C_D12 As String = "D♯"
        Const C_D2 As String = "D"
        Const C_Eb1 As String = "Eb"
        Const C_Eb2 As String = "E♭"
        Const C_E11 As String = "E#"
        Const C_E12 As String = "E♯"
        Const C_E2 As String = "E"
        Const C_Fb1 As String = "Fb"
        Const C_Fb2 As String = "F♭"
        Const C_F11 As String = "F#"
        Const C_F12 As String = "F♯"
        Const C_F2 As String = "F"
        Const C_Gb1 As String = "Gb"
        Const C_Gb2 As String = "G♭"
        Const C_G11 As String = "G#"
        Const C_G12 As String = "G♯"
        Const C_G2 As String = "G"


        Lstr長さ = Len(Txtコード譜.Text)

        Lng単位長さ = 0

        ' The For end value is evaluated once on entry, so changing Lstr長さ inside the loop alters
        ' only the result, not how many positions are visited.
        For Lng作業位置 = 1 To Lstr長さ

            If Mid(Txtコード譜.Text, Lng作業位置, 1) = C_COMMA Then
                Lng単位長さ = Lng単位長さ + 1
            End If

            ' Reset so that a position matching no root leaves an empty string and falls into the
            ' empty case of the second Select.
            strコード単位 = ""

            ' Two-character spellings are tested before the bare letter of the same root;
            ' otherwise "Ab" would match as A and gain 1 instead of losing 1. At the last
            ' position, Mid with length 2 returns one character, so only single letters can match
            ' there. Every position is tested, so capital letters A to G inside any word after the
            ' second marker count as roots too.
            Select Case True

                Case Lng単位長さ < 2

                Case Mid(Txtコード譜.Text, Lng作業位置, 2) = C_Ab1 Or Mid(Txtコード譜.Text, Lng作業位置, 2) = C_Ab2
                    strコード単位 = C_Ab2

                Case Mid(Txtコード譜.Text, Lng作業位置, 2) = C_A11 Or Mid(Txtコード譜.Text, Lng作業位置, 2) = C_A12
                    strコード単位 = C_A12

                Case Mid(Txtコード譜.Text, Lng作業位置, 1) = C_A2
                    strコード単位 = C_A2

                Case Mid(Txtコード譜.Text, Lng作業位置, 2) = C_Bb1 Or Mid(Txtコード譜.Text, Lng作業位置, 2) = C_Bb2
                    strコード単位 = C_Bb2

                Case Mid(Txtコード譜.Text, Lng作業位置, 2) = C_B11 Or Mid(Txtコード譜.Text, Lng作業位置, 2) = C_B12
                    strコード単位 = C_B12

                Case Mid(Txtコード譜.Text, Lng作業位置, 1) = C_B2
                    strコード単位 = C_B2

                Case Mid(Txtコード譜.Text, Lng作業位置, 2) = C_Cb1 Or Mid(Txtコード譜.Text, Lng作業位置, 2) = C_Cb2
                    strコード単位 = C_Cb2

                Case Mid(Txtコード譜.Text, Lng作業位置, 2) = C_C11 Or Mid(Txtコード譜.Text, Lng作業位置, 2) = C_C12
                    strコード単位 = C_C12

                Case Mid(Txtコード譜.Text, Lng作業位置, 1) = C_C2
                    strコード単位 = C_C2

                Case Mid(Txtコード譜.Text, Lng作業位置, 2) = C_Db1 Or Mid(Txtコード譜.Text, Lng作業位置, 2) = C_Db2
                    strコード単位 = C_Db2

                Case Mid(Txtコード譜.Text, Lng作業位置, 2) = C_D11 Or Mid(Txtコード譜.Text, Lng作業位置, 2) = C_D12
                    strコード単位 = C_D12

                Case Mid(Txtコード譜.Text, Lng作業位置, 1) = C_D2
                    strコード単位 = C_D2

                Case Mid(Txtコード譜.Text, Lng作業位置, 2) = C_Eb1 Or Mid(Txtコード譜.Text, Lng作業位置, 2) = C_Eb2
                    strコード単位 = C_Eb2

                Case Mid(Txtコード譜.Text, Lng作業位置, 2) = C_E11 Or Mid(Txtコード譜.Text, Lng作業位置, 2) = C_E12
                    strコード単位 = C_E12

                Case Mid(Txtコード譜.Text, Lng作業位置, 1) = C_E2
                    strコード単位 = C_E2

                Case Mid(Txtコード譜.Text, Lng作業位置, 2) = C_Fb1 Or Mid(Txtコード譜.Text, Lng作業位置, 2) = C_Fb2
                    strコード単位 = C_Fb2

                Case Mid(Txtコード譜.Text, Lng作業位置, 2) = C_F11 Or Mid(Txtコード譜.Text, Lng作業位置, 2) = C_F12
                    strコード単位 = C_F12

                Case Mid(Txtコード譜.Text, Lng作業位置, 1) = C_F2
                    strコード単位 = C_F2

                Case Mid(Txtコード譜.Text, Lng作業位置, 2) = C_Gb1 Or Mid(Txtコード譜.Text, Lng作業位置, 2) = C_Gb2
                    strコード単位 = C_Gb2

                Case Mid(Txtコード譜.Text, Lng作業位置, 2) = C_G11 Or Mid(Txtコード譜.Text, Lng作業位置, 2) = C_G12
                    strコード単位 = C_G12

                Case Mid(Txtコード譜.Text, Lng作業位置, 1) = C_G2
                    strコード単位 = C_G2
            End Select

            ' Maps the stored root to its length change. The marker guard is repeated here, though
            ' strコード単位 is already empty in that case.
            Select Case True

                Case Lng単位長さ < 2

                Case strコード単位 = ""

                ' A two-character chord changes the length also where it ends the text: with
                ' length 10, "A♭" at position 9 gives 10 - 9 - 1 = 0, which still counts.
                Case strコード単位 = C_Ab2 And Len(Txtコード譜.Text) - Lng作業位置 - 1 >= 0
                    Lstr長さ = Lstr長さ - 1
                ' A single letter changes the length, also as the last character.
                Case strコード単位 = C_A2 And Len(Txtコード譜.Text) - Lng作業位置 >= 0
                    Lstr長さ = Lstr長さ + 1
                Case strコード単位 = C_A12 And Len(Txtコード譜.Text) - Lng作業位置 - 1 >= 0
                    Lstr長さ = Lstr長さ - 1
                Case strコード単位 = C_Bb2 And Len(Txtコード譜.Text) - Lng作業位置 - 1 >= 0
                    Lstr長さ = Lstr長さ - 1
                ' B, E, B♯ and E♯ have empty bodies, and when their guard fails no later case
                ' matches either, so these roots never change the length.
                Case strコード単位 = C_B2 And Len(Txtコード譜.Text) - Lng作業位置 > 0

                Case strコード単位 = C_B12 And Len(Txtコード譜.Text) - Lng作業位置 - 1 > 0

                Case strコード単位 = C_Cb2 And Len(Txtコード譜.Text) - Lng作業位置 - 1 >= 0
                    Lstr長さ = Lstr長さ - 1
                Case strコード単位 = C_C2 And Len(Txtコード譜.Text) - Lng作業位置 >= 0
                    Lstr長さ = Lstr長さ + 1
                Case strコード単位 = C_C12 And Len(Txtコード譜.Text) - Lng作業位置 - 1 >= 0
                    Lstr長さ = Lstr長さ - 1
                Case strコード単位 = C_Db2 And Len(Txtコード譜.Text) - Lng作業位置 - 1 >= 0
                    Lstr長さ = Lstr長さ - 1
                Case strコード単位 = C_D2 And Len(Txtコード譜.Text) - Lng作業位置 >= 0
                    Lstr長さ = Lstr長さ + 1
                Case strコード単位 = C_D12 And Len(Txtコード譜.Text) - Lng作業位置 - 1 >= 0
                    Lstr長さ = Lstr長さ - 1
                Case strコード単位 = C_Eb2 And Len(Txtコード譜.Text) - Lng作業位置 - 1 >= 0
                    Lstr長さ = Lstr長さ - 1
                Case strコード単位 = C_E2 And Len(Txtコード譜.Text) - Lng作業位置 > 0

                Case strコード単位 = C_E12 And Len(Txtコード譜.Text) - Lng作業位置 - 1 > 0

                Case strコード単位 = C_Fb2 And Len(Txtコード譜.Text) - Lng作業位置 - 1 >= 0
                    Lstr長さ = Lstr長さ - 1
                Case strコード単位 = C_F2 And Len(Txtコード譜.Text) - Lng作業位置 >= 0
                    Lstr長さ = Lstr長さ + 1
                Case strコード単位 = C_F12 And Len(Txtコード譜.Text) - Lng作業位置 - 1 >= 0
                    Lstr長さ = Lstr長さ - 1
                Case strコード単位 = C_Gb2 And Len(Txtコード譜.Text) - Lng作業位置 - 1 >= 0
                    Lstr長さ = Lstr長さ - 1
                Case strコード単位 = C_G2 And Len(Txtコード譜.Text) - Lng作業位置 >= 0
                    Lstr長さ = Lstr長さ + 1
                Case strコード単位 = C_G12 And Len(Txtコード譜.Text) - Lng作業位置 - 1 >= 0
                    Lstr長さ = Lstr長さ - 1
            End Select

        Next

        ' With fewer than two markers, no root is counted and the result equals the text's Len.
        Return Lstr長さ

    End Function


End Class
